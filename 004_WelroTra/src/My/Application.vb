Imports WelroTra.PRIRELOR

Namespace My
    ''' <summary>
    ''' The start of TPop: the paths, the version and the local data folder are set up, the
    ''' sign-in screen connects, signs in and waits for the boot sync, and then the call board
    ''' opens as the main window. Closing the board logs off and ends the program.
    ''' </summary>
    Partial Friend Class MyApplication

        Public Sub New()
            MyBase.New(Global.Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows)
            Me.IsSingleInstance = False
            Me.EnableVisualStyles = True
            Me.SaveMySettingsOnExit = True
            Me.ShutdownStyle = Global.Microsoft.VisualBasic.ApplicationServices.ShutdownMode.AfterMainFormCloses
        End Sub

        Private Sub MyApplication_Startup(sender As Object, e As ApplicationServices.StartupEventArgs) Handles Me.Startup
            Paths.Setup()
            Versioning.Setup_Command_Check()
            Versioning.Setup_Version()
            Connection.Auto_Update.Check_Status()

            Using f As New frm_Sign_In
                If f.ShowDialog() <> Global.System.Windows.Forms.DialogResult.OK Then
                    ' As closing the board does: the engine's threads stop and the program ends.
                    WCF_Engine.Shutdown()
                    End
                End If
            End Using
        End Sub

        Protected Overrides Sub OnCreateMainForm()
            ' The user's settings came with the boot sync, so the font size can be read now.
            Core.setupSelected_Font_Size()
            Calls.Mgr.Call_Board = New frm_CallList_v6
            Me.MainForm = Calls.Mgr.Call_Board
        End Sub

    End Class
End Namespace
