Imports System.IO.Compression

Namespace PRIRELOR
''' <summary>
''' Holds the running version read from ver.dat and start-up options from the command line. It also
''' runs a background download that unpacks an update into a local folder and reports the outcome
''' through Update_Finished.
''' </summary>
Public Class Versioning
    Private Const FILE_TAG As String = "Versioning"
    Public Shared Current_Version As String
    Public Shared Minor_Version As Integer
    Public Shared Current_Version_Varient As String
    Public Shared Event Update_Finished(result As Boolean)

    Friend Shared MyHash As String = ""
    ''' <summary>
    ''' Stays 0 unless a t option sets it: L gives 10, 1 gives 1 and 2 gives 2.
    ''' </summary>
    Friend Shared Loaded_Target As Integer = 0

    Friend Shared Sub Setup_Command_Check()
        If Command.Length > 0 Then
            Try
                ' Options are separated by dashes and told apart by their first character. For
                ' example, "-hABC -t1" sets MyHash to "ABC" and Loaded_Target to 1. Unknown
                ' letters and t values are ignored.
                For Each arg In Command.Split("-"c)
                    ' Text before the first dash splits into an empty entry, which this check
                    ' skips.
                    If Not String.IsNullOrEmpty(arg) Then
                        Select Case arg(0)
                            'Hash
                            Case "h"c
                                MyHash = arg.Substring(1).Trim
                            Case "t"c
                                Select Case arg.Substring(1).Trim
                                    Case "L"
                                        Loaded_Target = 10
                                    Case "1"
                                        Loaded_Target = 1
                                    Case "2"
                                        Loaded_Target = 2
                                End Select
                        End Select
                    End If
                Next
            Catch ex As Exception
                Loggingx.Logger.Record(ex, NameOf(Setup_Command_Check), FILE_TAG, True)
            End Try
        End If
    End Sub

    Friend Shared Sub Setup_Version()
        Try
            Dim ver As String = ""
            ' Prefers ver.dat in the install folder and falls back to the copy under code\_Core\.
            If Not IO.File.Exists(Paths.Install & "ver.dat") Then
                ver = IO.File.ReadAllText(Paths.Install & "code\" & "_Core\" & "ver.dat")
            Else
                ver = IO.File.ReadAllText(Paths.Install & "ver.dat")
            End If
            ' The file holds the version and the minor number separated by "*". For example,
            ' "4.2*3" gives Current_Version "4.2", Minor_Version 3 and variant "c", while minor 0
            ' gives no variant letter.
            Current_Version = Cut(ver, "*")
            Minor_Version = sInt(ver)
            Current_Version_Varient = IIf(Minor_Version = 0, "", Chr(97 + Minor_Version - 1))
        Catch ex As Exception
            Loggingx.Logger.Record(ex, NameOf(Setup_Version), FILE_TAG, True)
        End Try
    End Sub

    ''' <summary>
    ''' The work runs on a new thread, so Update_Finished handlers are called on that thread, not on
    ''' the caller's.
    ''' </summary>
    Friend Shared Sub Run_Shift()
        Dim T As New Threading.Thread(AddressOf shift__Thread)
        T.Start()
    End Sub

    Private Shared Sub shift__Thread()
        Try
            ' Targets 0, 2 and L unpack into v1 and target 1 into v2. Any other value reports
            ' failure without downloading.
            If Loaded_Target = 0 Or Loaded_Target = 2 Or Loaded_Target = 10 Then
                Shift__Start(Paths.App_Data_Local & "v1\")
            ElseIf Loaded_Target = 1 Then
                Shift__Start(Paths.App_Data_Local & "v2\")
            Else
                RaiseEvent Update_Finished(False)
            End If
        Catch ex As Exception
            Loggingx.Logger.Record(ex, NameOf(shift__Thread), FILE_TAG, True)
            RaiseEvent Update_Finished(False)
        End Try
    End Sub
    Private Shared Sub Shift__Start(targetPath As String)
        Try
            ' The folder is emptied first because ZipFile.ExtractToDirectory throws if a file it
            ' extracts already exists.
            If IO.Directory.Exists(targetPath) Then
                IO.Directory.Delete(targetPath, True)
                My.Application.DoEvents()
            End If
            IO.Directory.CreateDirectory(targetPath)
            My.Computer.Network.DownloadFile("https://downloads.example/download/pdat.apk", targetPath & "pulsar.zip")
            My.Application.DoEvents()
            Threading.Thread.Sleep(500)
            ZipFile.ExtractToDirectory(targetPath & "pulsar.zip", targetPath)
            My.Application.DoEvents()
            RaiseEvent Update_Finished(True)
        Catch
            ' Any failure in deleting, downloading or extracting reports False instead of
            ' throwing.
            RaiseEvent Update_Finished(False)
        End Try
    End Sub
End Class
End Namespace
