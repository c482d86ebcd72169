' Picks, shrinks, previews and uploads images, with helpers to resize and save bitmaps.
' Update_Image halves a chosen picture with Shrink_This until get_Size's estimate falls below
' 600000, saves it as a temporary JPEG for a preview form, and on confirmation uploads it and
' deletes the temp file. ResizeImage fits an image inside a target size keeping its proportions,
' while Resize_Img stretches to a fixed thumbnail.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging

Namespace PRIRELOR
Public Class Image_Storage

    Friend Shared ICode As String

    Friend Const URL__Images As String = "https://storage.example/img-open/"

    Public Enum Source_Types
        sigs = 1
        pulsarattachments = 2
        img_ids = 3
        memos = 4
    End Enum

    ''' <summary>
    ''' Returns False when the user cancels either dialog or any step throws; True only after the
    ''' upload call returns.
    ''' </summary>
    Friend Shared Function Update_Image(ByVal fileid As Guid) As Boolean
        Try


            Dim ofd As New OpenFileDialog


            If ofd.ShowDialog <> Windows.Forms.DialogResult.OK Then
                Return False
            End If
            Dim bmImage As System.Drawing.Bitmap = Bitmap.FromFile(ofd.FileName)

            Dim size As Long = get_Size(bmImage)

            Dim loops = 0

            ' Each pass halves both sides, cutting the estimate about fourfold: 2000x1500 gives
            ' 900006, one halving to 1000x750 gives 225006 and stops. After 11 halvings the loop
            ' throws, which the outer Catch turns into False.
            While size >= 600000
                Dim bmPrevious = bmImage
                bmImage = Shrink_This(bmPrevious)
                bmPrevious.Dispose()
                size = get_Size(bmImage)
                loops += 1
                If loops > 10 Then Throw New Exception("Endless Resizing")
            End While

            Dim sFullPath = Paths.Images_Temp & Misc.Get_Special_ID.ToString & ".jpg"


            bmImage.Save(sFullPath, ImageFormat.Jpeg)
            My.Application.DoEvents()

            Dim ipreview = New frm_Image_Preview

            ipreview.pbImage.BackgroundImage = Image.FromFile(sFullPath)
            ipreview.Width = bmImage.Width
            ipreview.Height = bmImage.Height + 81
            bmImage.Dispose()


            Dim previewResult = ipreview.ShowDialog()
            ' Disposing the preview image releases the lock Image.FromFile holds on the temp file,
            ' so it can be deleted or uploaded.
            ipreview.pbImage.BackgroundImage.Dispose()
            If previewResult <> DialogResult.OK Then
                My.Application.DoEvents()
                Try
                    System.IO.File.Delete(sFullPath)
                Catch ex As Exception

                End Try

                Return False
            End If

            ' A failing upload lands in the outer Catch and returns False, skipping the delete
            ' below.
            My.Computer.Network.UploadFile(sFullPath, "https://connect.example/uploadthis.aspx?cid=" & ICode & "&st=2&id1=" & My_Settings.MeMe.Emp_ID.ToString & "&id2=0&fid=" & fileid.ToString)
            My.Application.DoEvents()
            Try
                System.IO.File.Delete(sFullPath)
            Catch ex As Exception

            End Try

            Return True
        Catch ex As Exception
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Returns a new half-size bitmap and leaves disposing the source to the caller; 1001x600
    ''' becomes 500x300 because CInt rounds 500.5 to the even 500.
    ''' </summary>
    Friend Shared Function Shrink_This(ByRef bm_source As Bitmap) As Bitmap
        Dim new_size = 0.5F
        Dim bm_new = New Bitmap(CInt(bm_source.Width * new_size), CInt(bm_source.Height * new_size))
        Dim g = Graphics.FromImage(bm_new)

        g.DrawImage(bm_source, 0, 0, bm_new.Width + 1, bm_new.Height + 1)
        g.Dispose()

        Return bm_new
    End Function
    ''' <summary>
    ''' For 1000x1000 the formula gives 300005.8, rounded to 300006 on conversion to Long.
    ''' </summary>
    Friend Shared Function get_Size(ByRef b As Bitmap) As Long
        Return (58 + 3 * b.Width * b.Height) / 10
    End Function



    ''' <summary>
    ''' Works on a Bitmap copy so any Image can be resized; the copy is disposed after the result is
    ''' drawn from it.
    ''' </summary>
    Public Shared Function ResizeImage(ByVal SourceImage As System.Drawing.Image, ByVal TargetWidth As Integer, ByVal TargetHeight As Integer) As Bitmap
        Using bmCopy As New System.Drawing.Bitmap(SourceImage)
            Return ResizeImage(bmCopy, TargetWidth, TargetHeight)
        End Using
    End Function

    ''' <summary>
    ''' Scales the source to fit inside the target keeping its proportions, centered, with the
    ''' uncovered margin left transparent in the ARGB result. Source 400x200 into 100x100 takes the
    ''' last branch: height 50, drawn at y 25.
    ''' </summary>
    Public Shared Function ResizeImage(ByVal bmSource As System.Drawing.Bitmap, ByVal TargetWidth As Integer, ByVal TargetHeight As Integer) As Bitmap

        Dim bmDest As New Bitmap(TargetWidth, TargetHeight, PixelFormat.Format32bppArgb)

        Dim nSourceAspectRatio As Decimal = bmSource.Width / bmSource.Height
        Dim nDestAspectRatio As Decimal = bmDest.Width / bmDest.Height

        Dim NewX As Decimal = 0
        Dim NewY As Decimal = 0
        Dim NewWidth As Decimal = bmDest.Width
        Dim NewHeight As Decimal = bmDest.Height

        If nDestAspectRatio = nSourceAspectRatio Then
            ' Same ration, no cropping needed
        ElseIf nDestAspectRatio > nSourceAspectRatio Then
            ' Source is taller than dest.
            NewWidth = CInt(Math.Floor(nSourceAspectRatio * NewHeight))
            NewX = CInt(Math.Floor((bmDest.Width - NewWidth) / 2))
        Else
            ' Source is wider than dest.
            NewHeight = CInt(Math.Floor(1 / nSourceAspectRatio * NewWidth))
            NewY = CInt(Math.Floor((bmDest.Height - NewHeight) / 2))
        End If

        Using GraphicsImage As Graphics = Graphics.FromImage(bmDest)
            With GraphicsImage
                .CompositingQuality = Drawing2D.CompositingQuality.HighQuality
                .InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
                .PixelOffsetMode = Drawing2D.PixelOffsetMode.HighQuality
                .SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
                .CompositingMode = Drawing2D.CompositingMode.SourceOver

                .DrawImage(bmSource, NewX, NewY, NewWidth, NewHeight)
            End With

        End Using

        Return bmDest
    End Function
    ''' <summary>
    ''' Uses the first encoder whose MIME type is image/jpeg and returns the saved path; returns an
    ''' empty string when no such encoder exists or saving fails, the latter after a message box.
    ''' </summary>
    Friend Shared Function Save_This(ByRef bm As Bitmap) As String

        Dim sid = Gen.Gen.Get_Special_ID_lng() & ".jpg"

        Try
            Dim myImageCodecInfo As ImageCodecInfo
            Dim myEncoder As System.Drawing.Imaging.Encoder
            Dim myImageCodecInfos() As ImageCodecInfo
            myImageCodecInfo = Nothing
            myEncoder = Nothing
            myImageCodecInfos = ImageCodecInfo.GetImageEncoders()
            For Each myImageCodecInfo In myImageCodecInfos
                If (myImageCodecInfo.MimeType = "image/jpeg") Then
                    Dim imagePath = Paths.Data & sid
                    bm.Save(imagePath, myImageCodecInfo, Nothing)

                    Return imagePath

                End If
                myImageCodecInfo = Nothing
            Next myImageCodecInfo


        Catch ex As Exception
            MessageBox.Show("Error saving image, " & ex.Message)
        End Try

        Return ""
    End Function
    ''' <summary>
    ''' Stretches the whole source to 153x243 for portrait or 243x153 otherwise, without keeping its
    ''' proportions.
    ''' </summary>
    Friend Shared Function Resize_Img(ByRef bm As Bitmap, ByVal port As Boolean) As Bitmap

        Dim new_width, new_height As Integer
        If port Then
            new_width = 153
            new_height = 243
        Else
            new_height = 153
            new_width = 243
        End If


        Dim bm_thumb As New Bitmap(new_width, new_height)

        Dim gr As Graphics = Graphics.FromImage(bm_thumb)
        gr.InterpolationMode = InterpolationMode.HighQualityBicubic
        gr.DrawImage(bm, New Rectangle(0, 0, new_width, new_height), New Rectangle(0, 0, bm.Width, bm.Height), GraphicsUnit.Pixel)
        gr.Dispose()

        Return bm_thumb


    End Function
End Class
End Namespace
