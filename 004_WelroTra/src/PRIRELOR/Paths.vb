' Works out the install, data, image, audio and per-user folder paths once at startup, and creates
' the folders the program writes to. Setup must run before anything reads these shared fields,
' which stay empty or Nothing until then. It also hands the image folder to Pulsar_Drawing, which
' needs it before drawing.
Imports System.IO
Namespace PRIRELOR
Public Class Paths
    Const FILE_TAG As String = "Paths"
    Friend Shared Images As String
    Public Shared Install As String = ""
    Public Shared Install__Data As String = ""
    Public Shared Root As String = ""
    Public Shared Mapping As String = ""
    Public Shared Data As String = ""
    Public Shared Data_Parts As String = ""
    Public Shared Logs As String = ""
    Public Shared Export As String = ""
    Public Shared User As String = ""
    Public Shared App_Data_Local As String = ""
    Friend Shared Required_Files As String = "WelroTra\RequiredFiles"
    Friend Shared Debug_Path As String = "WelroTra\bin\Debug"
    Friend Shared Audio As String
    Friend Shared Images_Temp As String
    Public Shared Sub Setup()
        Try
            ' Each folder takes this machine's separator, so it is a real folder also for code that
            ' reads "\" as part of a name (Bitmap.Save and Image.FromFile under Mono).
            Dim Here = Function(f As String) f.Replace("\"c, Path.DirectorySeparatorChar)
            App_Data_Local = Here(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\PRIRELOR\Pulsar\")
            Paths.Install = Here(My.Application.Info.DirectoryPath & "\")
            Install__Data = Here(Paths.Install & "data\")
            ' This runs outside the inner Try, so a failure here lands in the outer Catch and
            ' skips every path set after it.
            If Directory.Exists(Install__Data) = False Then Directory.CreateDirectory(Install__Data)
            ' When run from WelroTra\bin\Debug, images and audio come from
            ' WelroTra\RequiredFiles instead. For example, "...\WelroTra\bin\Debug\" gives
            ' "...\WelroTra\RequiredFiles\images\".
            If Install.Contains(Debug_Path) Then
                Images = Paths.Install.Replace(Debug_Path, Required_Files) & "images\"
                Audio = Paths.Install.Replace(Debug_Path, Required_Files) & "Audio\"
            Else
                Images = Here(Paths.Install & "images\")
                Audio = Here(Paths.Install & "Audio\")
            End If
            WelroTra.PRIRELOR.Mapping.Pulsar_Drawing.Image_Folder = Images

            Dim m As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments
            ' Falls back to "C:" when My Documents is empty or shorter than 5 characters, which
            ' puts the Pulsar folders at the root of C:.
            If m = "" Or (m & "").Length < 5 Then m = "C:"
            Paths.Root = Here(m & "\Pulsar\")
            Paths.Mapping = Here(m & "\Pulsar\Maps\")
            Paths.Data = Here(m & "\Pulsar\Data\")
            Paths.Data_Parts = Here(m & "\Pulsar\Data\Parts\")
            Paths.Logs = Here(m & "\Pulsar\Logs\")
            Images_Temp = Here(m & "\Pulsar\Data\Temp_Images\")
            Paths.Export = Here(m & "\Pulsar\Export\")
            ' User points at the same folder as Data, not at a separate directory.
            Paths.User = Paths.Data


            ' Folder-creation errors are swallowed here, so the path fields stay set even when a
            ' folder cannot be made.
            Try
                If Directory.Exists(Paths.Root) = False Then Directory.CreateDirectory(Paths.Root)
                If Directory.Exists(Paths.Mapping) = False Then Directory.CreateDirectory(Paths.Mapping)
                If Directory.Exists(Paths.Data) = False Then Directory.CreateDirectory(Paths.Data)
                If Directory.Exists(Paths.Logs) = False Then Directory.CreateDirectory(Paths.Logs)
                If Directory.Exists(Paths.Export) = False Then Directory.CreateDirectory(Paths.Export)
                If Directory.Exists(Images_Temp) = False Then Directory.CreateDirectory(Images_Temp)
            Catch ioex As Exception

            End Try

        Catch ex As Exception
            ' An earlier failure leaves the later fields at their previous values, and it is only
            ' recorded.
            Loggingx.Logger.Record(ex, "Setup", FILE_TAG, False)
        End Try
    End Sub
End Class
End Namespace
