Public Class frm_Calllist__BluePhone
    Dim lCallID As Long = 0
    ''' <summary>
    ''' Holds the caller number from the constructor so that Load__Call_Screen can pass it to the
    ''' new call screen.
    ''' </summary>
    Public sCallerID As String = ""
    Private Sub frm_Calllist__BluePhone_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
    Public Delegate Sub View_CallD(ByVal lCallID As Long)

    ''' <summary>
    ''' x and y are screen coordinates for the window. sLoc is shown verbatim in lblLocation,
    ''' separate from the name derived from iLine.
    ''' </summary>
    Public Sub New(iLine As Integer, CallerID_Name As String, CallerID As String, DNIS As String, sLoc As String, x As Integer, y As Integer)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.Location = New Point(x, y)

        ' Stays "Unknown" for any line with no case below, such as 251 or 269, and this text is
        ' then the key given to Get_Color.
        Me.lblLoc.Text = "Unknown"
        ' The integer is converted implicitly to its decimal text, e.g. 245 becomes "245".
        Me.lblLine.Text = iLine
        Dim Fore As Drawing.Color
        Dim Back As Drawing.Color
        ' Maps each known line number to a display name. These names must equal Loc_Name entries
        ' in Locs.Location for Get_Color to find their colors.
        Select Case iLine
            Case 241
                Me.lblLoc.Text = "Public Core"
            Case 242
                Me.lblLoc.Text = "Lafayette"
            Case 243
                Me.lblLoc.Text = "Baton Rouge"
            Case 244
                Me.lblLoc.Text = "New Orleans"
            Case 245
                Me.lblLoc.Text = "Houston"
            Case 246
                Me.lblLoc.Text = "Atlanta"
            Case 247
                Me.lblLoc.Text = "Fort Collins"
            Case 248
                Me.lblLoc.Text = "Colorado Springs"
            Case 249
                Me.lblLoc.Text = "Conroe/Woodlands"
            Case 250
                Me.lblLoc.Text = "N Cook County"
            Case 252
                Me.lblLoc.Text = "Charlotte"
            Case 253
                Me.lblLoc.Text = "Daytona"
            Case 254
                Me.lblLoc.Text = "Denver"
            Case 255
                Me.lblLoc.Text = "San Diego"
            Case 256
                Me.lblLoc.Text = "St Tammany"
            Case 257
                Me.lblLoc.Text = "Eugene"
            Case 258
                Me.lblLoc.Text = "Collin County"
            Case 259
                Me.lblLoc.Text = "Fort Walton"
            Case 260
                Me.lblLoc.Text = "Brevard County"
            Case 261
                Me.lblLoc.Text = "Kansas City"
            Case 262
                Me.lblLoc.Text = "Knoxville"
            Case 263
                Me.lblLoc.Text = "Las Vegas"
            Case 264
                Me.lblLoc.Text = "Louisville"
            Case 265
                Me.lblLoc.Text = "Memphis"
            Case 266
                Me.lblLoc.Text = "Milwaukee"
            Case 267
                Me.lblLoc.Text = "Minneapolis"
            Case 268
                Me.lblLoc.Text = "Montgomery County"
            Case 270
                Me.lblLoc.Text = "Nashville"
            Case 271
                Me.lblLoc.Text = "Oakland County"
            Case 272
                Me.lblLoc.Text = "Maricopa County"
            Case 273
                Me.lblLoc.Text = "Portland"
            Case 274
                Me.lblLoc.Text = "Palm Beach"
            Case 275
                Me.lblLoc.Text = "Sacramento, Placer"
            Case 276
                Me.lblLoc.Text = "Riverside County"
            Case 277
                Me.lblLoc.Text = "Utah, Salt Lake City"
            Case 278
                Me.lblLoc.Text = "San Angelo"
            Case 279
                Me.lblLoc.Text = "Pensacola"
            Case 280
                Me.lblLoc.Text = "San Francisco"
            Case 281
                Me.lblLoc.Text = "Santa Clara"
            Case 283
                Me.lblLoc.Text = "St Louis"
            Case 284
                Me.lblLoc.Text = "Texas"
            Case 286
                Me.lblLoc.Text = "Tulsa"
            Case 288
                Me.lblLoc.Text = "Fl"
            Case 295
                Me.lblLoc.Text = "Fort Lauderdale"
            Case 298
                Me.lblLoc.Text = "New Braunfels"
            Case 299
                Me.lblLoc.Text = "George"
            Case 300
                Me.lblLoc.Text = "Washington Metro"
            Case 301
                Me.lblLoc.Text = "Dare County"
            Case 302
                Me.lblLoc.Text = "Wilmington"
            Case 303
                Me.lblLoc.Text = "Bucks County"
            Case 304
                Me.lblLoc.Text = "Lake County"
            Case 305
                Me.lblLoc.Text = "Chattanooga"
            Case 306
                Me.lblLoc.Text = "Boise"
            Case 307
                Me.lblLoc.Text = "Toledo"
            Case 308
                Me.lblLoc.Text = "Reno"
        End Select
        ' Fore and Back are filled by reference from the displayed name. They are only applied in
        ' the Case Else branch below.
        Get_Color(Me.lblLoc.Text, Fore, Back)
        Select Case iLine
            Case 241
                Me.lblLoc.ForeColor = Drawing.Color.Black
                Me.lblLoc.BackColor = Drawing.Color.LightSteelBlue
            Case 323
                Me.lblLoc.Text = "Road Club"
                Me.lblLoc.BackColor = Drawing.Color.Yellow
            Case Else
                Me.lblLoc.ForeColor = Fore
                Me.lblLoc.BackColor = Back
        End Select
        Select Case DNIS
            Case "1156"
                Me.lblLoc.Text = "Road Club"
                Me.lblLoc.BackColor = Drawing.Color.Yellow
        End Select

        sCallerID = CallerID
        Me.lblCallerName.Text = CallerID_Name
        Me.lblCallerNumber.Text = CallerID

        Me.lblLocation.Text = sLoc

    End Sub

    ''' <summary>
    ''' Scans Locs.Location from index 1 up to its upper bound, so element 0 is never compared. The
    ''' first entry whose name matches exactly wins.
    ''' </summary>
    Private Sub Get_Color(sLoc As String, ByRef oFore As Drawing.Color, ByRef oBack As Drawing.Color)

        'Gets the Fore and Back colors based on a string value of the location.
        For i = 1 To Locs.Location.GetUpperBound(0)

            If Locs.Location(i).Loc_Name = sLoc Then
                oFore = Locs.Location(i).Color_Fore
                oBack = Locs.Location(i).Color_Back
                Exit Sub
            End If

        Next

        'Couldn't find a location match - default to black on white smoke
        oFore = Drawing.Color.Black
        ' Reached only when no entry matched, including when the array has no elements past index
        ' 0.
        oBack = Drawing.Color.WhiteSmoke
    End Sub
    Private Sub llNew_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles llNew.LinkClicked

        ' Job titles 10, 31 and 11 must have a non-empty Dispatch_Center in their
        ' Personnel_OLD_LIST entry before any access check runs.
        If My_Settings.MeMe.JobTitle = 10 Or My_Settings.MeMe.JobTitle = 31 Or My_Settings.MeMe.JobTitle = 11 Then '======== DISPATCHER JOB TITLE = 10 OR 31
            If Personnel_OLD_LIST(My_Settings.iPer).Dispatch_Center = "" Then
                MessageBox.Show("Dispatchers, Navigators and Supervisors can not add calls into Pulsar without being setup in a 'Center'.", "New Call", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
        End If

        ' Job title 100 is let through even when Check_My_Access denies the new-call level.
        If Per.mod_Per.Check_My_Access(Per.mod_Per.Access_Levels.Main_Screen_New_Call) Or My_Settings.MeMe.JobTitle = 100 Then '========== NEW CALL
            Dim thdCallScreen As New System.Threading.Thread(AddressOf Load__Call_Screen)
            ' The call screen is a form shown with ShowDialog, so its thread must be
            ' single-threaded apartment to host Windows Forms UI.
            thdCallScreen.SetApartmentState(System.Threading.ApartmentState.STA)
            thdCallScreen.Start()
            ' This window closes right away, while the call screen runs on its own thread.
            Me.Close()
        Else
            MsgBox("You do not have access to add new calls into the system.", vbExclamation, "No Access")
        End If

    End Sub

    ''' <summary>
    ''' Runs on the worker thread. ShowDialog blocks there until the call screen closes, then the
    ''' form is disposed and the thread ends.
    ''' </summary>
    Private Sub Load__Call_Screen()
        ' Opens a Sub_Call screen seeded with this call's caller number. The remaining arguments
        ' are fixed literals.
        Dim f As New frm_CallScreen_New(frm_CallScreen_New.CallTypes.Sub_Call, Nothing, Me.sCallerID, "", 157, "", "", "Standard", "", "", False, "", False, 0)
        f.ShowDialog()
        f.Dispose()
    End Sub

End Class
