''' <summary>
''' Shows download progress and swaps an updated file into place, reporting any failure through
''' Auto_Updater.Update_Failed. On load it resets the progress bar, deletes any old copy named
''' File_Name plus an underscore, and starts Auto_Updater.Downloader on File_Name. All_Done then
''' deletes the current File_Name and renames the underscore copy to that name, closing the form on
''' success or failure.
''' </summary>
Public Class frm_Update

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Public Done_Running As Boolean = False

    Private Sub frm_Update_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Fire up the Downloader Component
        progBar.Maximum = 100
        progBar.Minimum = 0
        progBar.Value = 0

        lblCap.Text = "Downloading Update..."

        ' If the old underscore copy cannot be deleted, the form closes with Update_Failed set and
        ' the download never starts.
        If System.IO.File.Exists(Auto_Updater.File_Name & "_") = True Then
            Try
                Kill((Auto_Updater.File_Name) & "_")
            Catch
                MsgBox("The File could not be updated.  Please reboot and run the updater again.", MsgBoxStyle.Exclamation, "Update Failed")
                Auto_Updater.Update_Failed = True
                Me.Close()
                Exit Sub
            End Try
        End If

        Auto_Updater.Downloader.FileName = Auto_Updater.File_Name
        Auto_Updater.Downloader.Start()


    End Sub

    Public Sub All_Done()
        lblCap.Text = "Updating File"

        ' Exit Do makes a successful Kill run the body once; only answering Yes after a failed
        ' delete repeats it.
        Do While System.IO.File.Exists(Auto_Updater.File_Name) = True
            Try
                Kill((Auto_Updater.File_Name))
            Catch
                If MsgBox("The file could not be updated possibly because the program is/was still running,  would you like to try again?" & vbNewLine & vbNewLine & "(note: If this keeps appearing then you must reboot and run the update again.)", MsgBoxStyle.YesNo, "Update Failed") = MsgBoxResult.Yes Then
                    Continue Do
                Else
                    Auto_Updater.Update_Failed = True
                    Me.Close()
                    Exit Sub
                End If
            End Try
            Exit Do
        Loop

        Try
            ' Rename throws when no underscore copy exists, which is reported as a missing
            ' download.
            Rename(Auto_Updater.File_Name & "_", Auto_Updater.File_Name)
        Catch
            MsgBox("The Downloaded Update was not found.  Please run the updater again.", MsgBoxStyle.Exclamation, "Update Failed")
            Auto_Updater.Update_Failed = True
            Me.Close()
            Exit Sub
        End Try

        lblCap.Text = "Update Complete"

        MsgBox("Update Complete!", MsgBoxStyle.OKOnly, "Update")
        Me.Close()

    End Sub
End Class
