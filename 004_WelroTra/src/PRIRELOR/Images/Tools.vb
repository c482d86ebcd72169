' Downloads an image from a URL into a PictureBox and turns it upright from its EXIF orientation
' tag. The response is copied into a memory stream, decoded, assigned to the box and then rotated
' in place; any failure is logged rather than thrown.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Net

Namespace PRIRELOR.Images
Public Class Tools
    Const FILE_TAG = "images.Tools"

    Friend Shared Image_URL As String = "https://images.example/pullimg.ashx?tf="

    Friend Shared Sub LoadImageFromUrl(ByRef pb As PictureBox, ByVal url As String)
        If String.IsNullOrEmpty(url) = False Then
            Try
                Dim webReq As HttpWebRequest = WebRequest.Create(url)
                Dim webResp As HttpWebResponse = webReq.GetResponse
                Dim ms As New IO.MemoryStream()
                Using webResp
                    webResp.GetResponseStream.CopyTo(ms)
                End Using
                ms.Position = 0
                ' The memory stream is left open because GDI+ needs an image's source stream for
                ' the image's whole lifetime.
                Dim img As Image = Image.FromStream(ms)
                pb.Image = img
                Dim rotate As RotateFlipType = -1
                Dim value As Int16
                For Each pi As Imaging.PropertyItem In img.PropertyItems
                    'rotate
                    If pi.Id = 274 Then
                        value = BitConverter.ToInt16(pi.Value, 0)
                        ' Values 1, 3, 6 and 8 map to no turn, 180, 90 and 270 degrees; others,
                        ' such as 2, leave rotate at -1.
                        Select Case value
                            Case 1
                                rotate = RotateFlipType.RotateNoneFlipNone
                            Case 3
                                rotate = RotateFlipType.Rotate180FlipNone
                            Case 6
                                rotate = RotateFlipType.Rotate90FlipNone
                            Case 8
                                rotate = RotateFlipType.Rotate270FlipNone
                        End Select
                        Exit For
                    End If
                    'autorotate true?
                    If pi.Id = 20625 Then
                        value = BitConverter.ToInt16(pi.Value, 0)
                        Select Case value
                            Case 17
                            Case 3
                                rotate = RotateFlipType.RotateNoneFlipNone
                            Case 9
                                rotate = RotateFlipType.RotateNoneFlipNone
                        End Select
                    End If
                    'have we reached the end exif data?
                    If pi.Id = 20624 Then
                        value = BitConverter.ToInt16(pi.Value, 0)
                    End If
                Next
                ' With no orientation tag, or an unmapped value, the image is turned 270 degrees;
                ' one without the tag whose 20625 item held 3 or 9 is left unturned.
                If rotate = -1 Then
                    rotate = RotateFlipType.Rotate270FlipNone

                End If
                pb.Image.RotateFlip(rotate)
            Catch ex As Exception
                Loggingx.Logger.Record(ex, "LoadImageFromUrl", FILE_TAG, True)
            End Try
        End If
    End Sub

End Class
End Namespace
