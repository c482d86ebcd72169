Imports System.Drawing.Drawing2D
Module Goodies
    Public Last_Call_Location As Integer
	
	Public Delegate Sub PassStringDelegate(ByVal s As String)
    Public Const The_Code As String = "THE_CODE_PLACEHOLDER"
    Public Storage_Path As String
    Public Storage_Path__Mapping As String
    Public Storage_Path__Data As String
    Public Storage_Path__Logs As String
    Public MM As IDSS.MM_Manager
    Public The_Des As cls_TripleDes
    Public Server_ShuttingDown As Boolean 'True when Shutdown all has been initiated
    Public IP_Active_Now As Integer
    Public Sub Setup_Stuff(ByVal args As String)
        ' Fields are "*"-separated in a fixed order, and the first and sixth are skipped. Missing
        ' fields come back as "" rather than failing.
        Cut(args, "*")
        My_Settings.Call_Type = Cut(args, "*")
        My_Settings.My_ID = Cut(args, "*")
        My_Settings.My_Center = Cut(args, "*")
        My_Settings.Login_Name = Cut(args, "*")
        Cut(args, "*")

        My_Settings.MeMe.Per_Name = My_Settings.Login_Name
        My_Settings.MeMe.Login_Name = My_Settings.Login_Name
        My_Settings.Login_Name = My_Settings.Login_Name

        ' Each path ends in a backslash so file names can be appended directly.
        Storage_Path = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\Pulsar\"
        Storage_Path__Mapping = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\Pulsar\Maps\"
        Storage_Path__Data = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\Pulsar\Data\"
        Storage_Path__Logs = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\Pulsar\Logs\"
        MM = New IDSS.MM_Manager
        Server_ShuttingDown = False
        IP_Active_Now = 0 'Start out at 0. Every launch of a internet sub-processes, (Directions, weather, etc) this will increase by 1. Every termination of these processes will reduce it by 1. If the number is 0 when you attempt to close pulsar, then auto-terminate.
        The_Des = New cls_TripleDes("TRIPLEDES_KEY_PLACEHOLDER")

        ' The (0) bounds make one-element arrays holding a default record, not empty arrays.
        Locs.Area = New List(Of strucArea)
        Acc.Accounts = New strucAccounts(0) {}
        Locs.Location = New strucLocation(0) {}
        Locs.TimeCode = New strucTimeCodeSet(0) {}
        Personnel = New Per.mod_Per.strucPersonnel(0) {}

        MM.Load()
    End Sub
    Public Sub Load_Stuff() 'This should be used to load the stuff that wont need to be reloaded after a change is made (SubAreas)
        Call SubAreas.Load_SubAreas()
    End Sub
#Region "Pretty Stuff"
    Public Sub DrawFormGradient(ByVal Gfx As Graphics, ByVal Lbl As Label, ByVal StartColour As Color, ByVal EndColour As Color, ByVal Pen_Color As Color)
        ' This procedure is the one that does the background gradient.

        ' Create the gradient brush
        Dim gb As LinearGradientBrush

        gb = New LinearGradientBrush(Lbl.DisplayRectangle, StartColour, EndColour, LinearGradientMode.BackwardDiagonal)


        ' Fill the label with the gradient
        Gfx.FillRectangle(gb, Lbl.DisplayRectangle)

        ' Destroy the gradient brush
        gb.Dispose()

        Dim p As SolidBrush

        Dim _SizeF As SizeF
        _SizeF = Gfx.MeasureString(Lbl.Text, Lbl.Font)
        Dim txtX As Integer
        Dim txtY As Integer
        ' Here we set the positions of the text
        txtY = (Lbl.Height - _SizeF.Height) / 2
        ' Only MiddleLeft gets the fixed 10-pixel indent. Every other alignment is centred
        ' horizontally.
        If Lbl.TextAlign = ContentAlignment.MiddleLeft Then
            txtX = 10 ' Give it a nice little indent of 10 pixels
        Else
            txtX = (Lbl.Width - _SizeF.Width) / 2
        End If

        ' Define the font colour of the label
        p = New SolidBrush(Pen_Color)
        ' Draw the text onto the label
        Gfx.DrawString(Lbl.Text, Lbl.Font, p, txtX, txtY)
        p.Dispose()


    End Sub
    Public Sub DoEvents()
        My.Application.DoEvents()
    End Sub
    Public Function Get_Location_Color(ByVal c As Color) As Color
        Dim a As Byte = c.A
        Dim r As Byte = c.R
        Dim g As Byte = c.G
        Dim b As Byte = c.B
        ' Byte plus an Integer literal is evaluated as Integer, so nothing overflows. Values up to
        ' 130 gain 120 and higher ones become 255, so 100 gives 220 and 131 gives 255. Alpha is
        ' raised too.
        If a + 120 <= 250 Then
            a += 120
        Else
            a = 255
        End If
        If b + 120 <= 250 Then
            b += 120
        Else
            b = 255
        End If
        If r + 120 <= 250 Then
            r += 120
        Else
            r = 255
        End If
        If g + 120 <= 250 Then
            g += 120
        Else
            g = 255
        End If
        Return Color.FromArgb(a, r, g, b)
    End Function
#End Region
#Region "Error Handling"
    Public Sub Local_Report_Error(ByVal ex As Exception, ByVal owner As String, ByVal Subject As String)
        MsgBox("LRE-" & owner & " (" & Subject & "): " & ex.Message)
    End Sub
#End Region
#Region "TIME STUFF"
    ''' <summary>
    ''' Only hour and minute count, and dates and seconds are ignored. Adj shifts the current time
    ''' by hours first, and both ends are inclusive.
    ''' </summary>
    Public Function Time_Within(ByVal CurrentTime As Date, ByVal StartTime As Date, ByVal EndTime As Date, Optional ByVal Adj As Single = 0) As Boolean
        CurrentTime = CurrentTime.AddHours(Adj)
        Dim Current As Integer = (CurrentTime.Hour * 60) + CurrentTime.Minute
        Dim Ending As Long
        Dim Starting As Long

        Starting = (StartTime.Hour * 60) + StartTime.Minute
        Ending = (EndTime.Hour * 60) + EndTime.Minute
        ' A start later than the end means the window crosses midnight. For 22:00–06:00, 23:30 and
        ' 05:00 match but 12:00 does not. An equal start and end match only that minute.
        If Starting > Ending Then
            If Current >= Starting Then Return True
            If Ending >= Current Then Return True
        Else
            If Current >= Starting Then
                If Ending >= Current Then Return True
            End If
        End If
        Return False
    End Function
#End Region
#Region "Task Stuff"
    Public Function Task_Is_Locksmith(ByVal sTask As String) As Boolean
        ' The check is case-insensitive, and Nothing becomes "". "tire ls" and "LS.2" give True,
        ' while "ALSO" gives False. Once "LS" is found the length is at least 2, so the Substring
        ' below is valid.
        sTask = String.Concat(sTask, "").ToUpper
        If sTask.IndexOf("LS") > -1 Then
            If sTask = "LS" Then Return True
            If sTask.Substring(sTask.Length - 2) = "LS" Then Return True
            If sTask.IndexOf("LS.") > -1 Then Return True
        End If
        Return False
    End Function
#End Region
#Region "Cleaning"
    Function Clean_Key(ByVal s As String) As String 'Removes Break-Keys
        s = s.Replace("<", "")
        s = s.Replace(">", "")
        s = s.Replace("*", "")
        s = s.Replace("Ǵ", "")
        s = s.Replace("ǵ", "")
        s = s.Trim
        Return s
    End Function
    Function Clean_This(ByVal s As String) As String 'Removes Break-Keys
        s = s.Trim
        s = s.Replace("<", "")
        s = s.Replace("`", "")
        s = s.Replace("'", "")
        s = s.Replace("""", "")
        s = s.Replace("`", "")
        s = s.Replace("%", "")
        s = s.Replace("&", "")
        Return s
    End Function
    Public Function Fit_For_SQL(ByVal sString As String) As String
        sString = Replace(sString, "<", "")
        sString = Replace(sString, ">", "")
        Return sString
    End Function
#End Region
#Region "Phone Number"
    Public Function Fix_PhoneNumber(ByVal Phone_Number As String) As String
        ' Text that Val reads as 0, such as "" or "(555) 123", is returned unchanged.
        If Val(Phone_Number) = 0 Then Return Phone_Number

        ' Only lengths of exactly 7 or 10 are reformatted. "5678901" becomes "567-8901" and
        ' "2345678901" becomes "234-567-8901", while text that already has dashes is left as is.
        If Phone_Number.Length = 7 Then
            'No Area Code. 567-8901
            Return Phone_Number.Substring(0, 3) & "-" & Phone_Number.Substring(3)
        ElseIf Phone_Number.Length = 10 Then
            Return Mid(Phone_Number, 1, 3) & "-" & Mid(Phone_Number, 4, 3) & "-" & Mid(Phone_Number, 7)
        Else
            'Don't know the phone number format. Just return what we have
            Return Phone_Number
        End If
    End Function
#End Region
End Module
