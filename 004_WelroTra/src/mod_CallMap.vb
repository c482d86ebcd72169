' Connects the program to a call map. A socket on port 4502 sends call add, update and remove
' messages, and the Silverlight launcher opens the map from its out-of-browser folder. Set
' Call_Map__Active before calling Call_Map__StartEnd, because that routine listens or closes based
' on the flag. Each message is a five-digit prefix followed by fields joined with fixed tokens.
Option Explicit On
Option Strict On

Imports System.IO

Module mod_CallMap

#Region "Connection Stuff"

    ''' <summary>
    ''' One socket instance, created with the module and used by every send here.
    ''' </summary>
    Public WithEvents Call_Map__Connection As New cls_Socket(4502)
    Public Call_Map__Active As Boolean = False

    Public Sub Call_Map__StartEnd()
        If Call_Map__Active Then
            Call_Map__Connection.Listen()
        Else
            Call_Map__Connection.Close()
        End If
    End Sub

#End Region

#Region "Map"

    ''' <summary>
    ''' Starts the launcher with the first out-of-browser subfolder whose name contains either of
    ''' two host-name fragments. A failed start shows a message and moves on to the next folder; a
    ''' successful start ends the search. Nothing happens when the launcher or the folder is
    ''' missing.
    ''' </summary>
    Public Sub Call_Map__Open()
        Dim SLFilePath As String = Get_SLL()
        If String.IsNullOrEmpty(SLFilePath) Then Exit Sub

        Dim SL_Folder As String = Get_SLFolder()
        If String.IsNullOrEmpty(SL_Folder) Then Exit Sub

        Dim s As String
        For Each s In Directory.GetDirectories(SL_Folder)
            If s.ToLower.Contains("hs.brivator2.com") Then
                Try
                    Process.Start(SLFilePath, s)
                    Exit For
                Catch ex As Exception
                    MessageBox.Show("Failed to open map: " & vbNewLine & SLFilePath & vbNewLine & s)
                End Try
            End If
            If s.ToLower.Contains("mapping.idssonline.com") Then
                Try
                    Process.Start(SLFilePath, s)
                Catch ex As Exception
                    MessageBox.Show("Failed to open map: " & vbNewLine & SLFilePath & vbNewLine & s)
                    Continue For
                End Try

                Exit For
            End If
        Next
    End Sub
    ''' <summary>
    ''' Runs the same search without launching, returning true when the launcher exists and some
    ''' subfolder matches either fragment.
    ''' </summary>
    Public Function Call_Map__Verify() As Boolean
        Dim SLFilePath As String = Get_SLL()
        If String.IsNullOrEmpty(SLFilePath) Then Return False

        Dim SL_Folder As String = Get_SLFolder()
        If String.IsNullOrEmpty(SL_Folder) Then Return False

        Dim s As String
        For Each s In Directory.GetDirectories(SL_Folder)
            If s.ToLower.Contains("hs.brivator2.com") Or s.ToLower.Contains("mapping.idssonline.com") Then
                Return True
            End If
        Next

        Return False
    End Function
    ''' <summary>
    ''' Tries the local app-data path first, then a path built from the roaming app-data path
    ''' through Cut. Returns an empty string when neither exists or any step throws.
    ''' </summary>
    Private Function Get_SLFolder() As String
        Try
            Dim Folder As String = Environment.GetFolderPath(System.Environment.SpecialFolder.LocalApplicationData) & "\Microsoft\Silverlight\OutOfBrowser\"
            If Not String.IsNullOrEmpty(Folder) AndAlso Directory.Exists(Folder) Then
                Return Folder
            End If

            Folder = My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData
            Folder = Cut(Folder, "\Roaming\") & "\Local\Microsoft\Silverlight\OutOfBrowser\"
            If Not String.IsNullOrEmpty(Folder) AndAlso Directory.Exists(Folder) Then
                Return Folder
            End If
        Catch ex As Exception
        End Try
        Return ""
    End Function

    ''' <summary>
    ''' Checks three candidate launcher paths in order and returns the first that exists, or an
    ''' empty string.
    ''' </summary>
    Private Function Get_SLL() As String
        Try
            Dim FilePath As String

            FilePath = "C:\Program Files\Microsoft Silverlight\sllauncher.exe"
            If Not String.IsNullOrEmpty(FilePath) AndAlso File.Exists(FilePath) Then
                Return FilePath
            End If

            FilePath = "C:\Program Files (x86)\Microsoft Silverlight\sllauncher.exe"
            If Not String.IsNullOrEmpty(FilePath) AndAlso File.Exists(FilePath) Then
                Return FilePath
            End If
            FilePath = My.Computer.FileSystem.SpecialDirectories.ProgramFiles & "\Microsoft Silverlight\sllauncher.exe"
            If Not String.IsNullOrEmpty(FilePath) AndAlso File.Exists(FilePath) Then
                Return FilePath
            End If
        Catch ex As Exception
        End Try
        Return ""
    End Function

    Private Sub Call_Map__Connection_New_Data(ByVal Data As String) Handles Call_Map__Connection.New_Data

    End Sub

    ''' <summary>
    ''' Twelve fields, each followed by the same token, then a closing token. The dispatched time is
    ''' converted to local time, but the scheduled date is sent unchanged. Field eleven is a
    ''' multi-line block of name, address, callback phone, a blank line and notes.
    ''' </summary>
    Public Sub Call_Map__Update_Call(ByVal oCall As Call_old__Detail)
        Dim s As String = ""

        s &= oCall.Cus_Name & "\p7H"
        s &= CStr(oCall.GPS_Lat) & "\p7H"
        s &= CStr(oCall.GPS_Lon) & "\p7H"
        s &= oCall.Loc & "\p7H"
        s &= oCall.Tech_Displayed_ID & "\p7H"
        s &= oCall.Task & "\p7H"
        s &= PRIRELOR.Date_TS.SDT(oCall.StatusGMTDate.Dispatched.ToLocalTime) & "\p7H"
        s &= CStr(oCall.Call_ID) & "\p7H"
        s &= CStr(oCall.Status) & "\p7H"
        s &= PRIRELOR.Date_TS.SDT(oCall.Scheduled_Date) & "\p7H"
        s &= oCall.Cus_Name & vbNewLine & oCall.Address & vbNewLine & oCall.Phone_CallBack & vbNewLine & vbNewLine & oCall.Extra_Notes & "\p7H"
        s &= oCall.Tech_Direct_ & "\p7H"
        s &= "P:/L?"


        Call_Map__Connection.Send_Data("06004" & s)
    End Sub

    ''' <summary>
    ''' Builds the same field list as Call_Map__Update_Call with a different prefix, so a change to
    ''' the fields must be made in both.
    ''' </summary>
    Public Sub Call_Map__New_Call(ByVal oCall As Call_old__Detail)

        Dim s As String = ""

        s &= oCall.Cus_Name & "\p7H"
        s &= CStr(oCall.GPS_Lat) & "\p7H"
        s &= CStr(oCall.GPS_Lon) & "\p7H"
        s &= oCall.Loc & "\p7H"
        s &= oCall.Tech_Displayed_ID & "\p7H"
        s &= oCall.Task & "\p7H"
        s &= PRIRELOR.Date_TS.SDT(oCall.StatusGMTDate.Dispatched.ToLocalTime) & "\p7H"
        s &= CStr(oCall.Call_ID) & "\p7H"
        s &= CStr(oCall.Status) & "\p7H"
        s &= PRIRELOR.Date_TS.SDT(oCall.Scheduled_Date) & "\p7H"
        s &= oCall.Cus_Name & vbNewLine & oCall.Address & vbNewLine & oCall.Phone_CallBack & vbNewLine & vbNewLine & oCall.Extra_Notes & "\p7H"
        s &= oCall.Tech_Direct_ & "\p7H"
        s &= "P:/L?"


        Call_Map__Connection.Send_Data("06006" & s)
    End Sub

    ''' <summary>
    ''' Sends only the prefix followed by the call ID digits.
    ''' </summary>
    Public Sub Call_Map__Remove_Call(ByVal Call_ID As Long)
        Call_Map__Connection.Send_Data("06003" & Call_ID)
    End Sub

    Private Sub Call_Map__Connection_SError(Section As String, ex As Exception) Handles Call_Map__Connection.SError

    End Sub

#End Region


End Module
