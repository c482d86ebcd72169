Option Strict On
Imports System.IO
Imports System.Net

''' <summary>
''' The updater's own downloader, in the shape of 004's cls_Downloader (004 can't be referenced: the
''' updater replaces TPop.exe).
''' Events are raised from the read callback, which runs on a thread-pool thread, so UI handlers
''' must marshal back to the UI thread.
''' </summary>
Public Class cls_Downloader

    Public Event PercentChange(ByVal per As Integer)
    Public Event Download_Complete()


    Private _FileName As String
#Region " Async Function"

    Private Class MyAsyncReaderClass
        Public TotalBytes As Integer
        Public SavedBytes As Integer
        Public Writer As StreamWriter
        Public Reader As StreamReader
        Public bBuffer(4096) As Byte
    End Class

    Public Sub Start()
        ' The file comes from the update site in the updater's settings and is saved beside the old
        ' one (the current folder) with a trailing underscore, where frm_Update looks for it.
        DownloadFile(My.Settings.Update_Site & _FileName, _FileName & "_")
    End Sub

    Private Sub DownloadFile(ByVal DownloadURL As String, ByVal LocalFile As String)
        Dim MyAsyncReader As New MyAsyncReaderClass
        ' This first request only reads ContentLength. The file body comes from a second request
        ' below.
        Dim myWebResponse As HttpWebResponse = CType(CType(HttpWebRequest.Create(DownloadURL), HttpWebRequest).GetResponse(), System.Net.HttpWebResponse)
        MyAsyncReader.TotalBytes = CInt(myWebResponse.ContentLength)
        MyAsyncReader.SavedBytes = 0

        myWebResponse.Close()
        myWebResponse = Nothing

        Dim MyWebClient As New WebClient
        Dim MyWebStream As Stream = MyWebClient.OpenRead(DownloadURL)

        MyAsyncReader.Writer = New StreamWriter(LocalFile)
        MyAsyncReader.Reader = New StreamReader(MyWebStream)

        MyAsyncReader.Reader.BaseStream.BeginRead(MyAsyncReader.bBuffer, 0, 4096, New AsyncCallback(AddressOf myCallBackFunction), MyAsyncReader)

    End Sub
    Private Sub myCallBackFunction(ByVal asyncResult As IAsyncResult)
        Dim MyAsyncReader As MyAsyncReaderClass = CType(asyncResult.AsyncState, MyAsyncReaderClass)

        Dim iReadCount As Integer
        Try
            iReadCount = MyAsyncReader.Reader.BaseStream.EndRead(asyncResult)
        Catch ex As Exception
            MyAsyncReader.Writer.Close()
            MyAsyncReader.Reader.Close()
            MyAsyncReader.Writer = Nothing
            MyAsyncReader.Reader = Nothing
            Return
        End Try
        MyAsyncReader.SavedBytes += iReadCount

        ' For example, 2048 of 8192 bytes gives 25. No percent is raised when the length is unknown or zero.
        If MyAsyncReader.TotalBytes > 0 Then RaiseEvent PercentChange(CInt(MyAsyncReader.SavedBytes * 100 / MyAsyncReader.TotalBytes))

        ' Raw bytes go to the underlying stream, bypassing the StreamWriter's text encoding.
        MyAsyncReader.Writer.BaseStream.Write(MyAsyncReader.bBuffer, 0, iReadCount)

        ' Reading stops at the advertised length or at the end of the stream, and Download_Complete
        ' fires only when the whole file has arrived.
        If iReadCount > 0 AndAlso (MyAsyncReader.TotalBytes < 0 OrElse MyAsyncReader.SavedBytes < MyAsyncReader.TotalBytes) Then
            MyAsyncReader.Reader.BaseStream.BeginRead(MyAsyncReader.bBuffer, 0, 4096, New AsyncCallback(AddressOf myCallBackFunction), MyAsyncReader)
        Else
            MyAsyncReader.Writer.Close()
            MyAsyncReader.Reader.Close()
            MyAsyncReader.Writer = Nothing
            MyAsyncReader.Reader = Nothing

            If MyAsyncReader.TotalBytes < 0 OrElse MyAsyncReader.SavedBytes >= MyAsyncReader.TotalBytes Then RaiseEvent Download_Complete()
        End If
    End Sub

#End Region

    Public Property FileName() As String
        Get
            Return _FileName
        End Get
        Set(ByVal value As String)
            _FileName = value
        End Set
    End Property
End Class
