Option Explicit On
Imports System.Runtime.InteropServices
Imports System.Drawing.Printing
Imports System.Drawing.Drawing2D

Public Class clsFormPrint
    Dim FormToPrint As New Form
    Dim Print_Image As Image
    Dim ImageFitToPage As Boolean
    Dim PrintDlg As New PrintDialog
    Dim PrintDoc As New PrintDocument
    Dim PageSetLandscape As Boolean
    Private Declare Auto Function BitBlt Lib "GDI32.DLL" (ByVal hdcDest As IntPtr,
                ByVal nXDest As Integer, ByVal nYDest As Integer, ByVal nWidth As Integer,
                ByVal nHeight As Integer, ByVal hdcSrc As IntPtr, ByVal nXSrc As Integer,
                ByVal nYSrc As Integer, ByVal dwRop As Integer) As Boolean

    Public WriteOnly Property Form() As Form
        Set(ByVal value As Form)
            FormToPrint = value
        End Set
    End Property

    Public WriteOnly Property Landscape As Boolean
        Set(value As Boolean)
            PageSetLandscape = value
        End Set
    End Property

    Public WriteOnly Property FitToPage() As Boolean
        Set(ByVal value As Boolean)
            ImageFitToPage = value
        End Set
    End Property

    Private Sub PrintDoc_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        Dim m As RectangleF
        Dim des As New RectangleF
        Dim ratio As Double

        If ImageFitToPage Then
            m = e.Graphics.VisibleClipBounds 'get page rectangle
            ' Scales by width only, e.g. page 800 wide, image 1600x1200 gives ratio 0.5 and
            ' 800x600.
            ratio = m.Width / Print_Image.Width 'get ratio image to page
            des.Width = CInt(Print_Image.Width * ratio) 'calculate destination width (which will not exceed page width)
            des.Height = CInt(Print_Image.Height * ratio) 'calculate destination height (also will not exceed)

            e.Graphics.SmoothingMode = SmoothingMode.AntiAlias
            e.Graphics.InterpolationMode = InterpolationMode.HighQualityBicubic
            e.Graphics.PixelOffsetMode = PixelOffsetMode.HighQuality
            e.Graphics.DrawImage(Print_Image, des)
        Else
            e.Graphics.DrawImage(Print_Image, 0, 0)
        End If
    End Sub

    Public Sub New()
        ' The handler is attached here because PrintDoc is not declared WithEvents.
        AddHandler PrintDoc.PrintPage, AddressOf PrintDoc_PrintPage
    End Sub

    Public Sub Print()

        'Doing the following is strictly to allow all stock events in the form to run
        Application.DoEvents()
        FormToPrint.Refresh()
        Application.DoEvents()

        Dim dstPicctr As Graphics = FormToPrint.CreateGraphics

        'Dst Bitmap is used to create the place where it paints
        Dim dstBmap As New Bitmap(FormToPrint.Width, FormToPrint.Height, dstPicctr)
        Dim dstGrfx As Graphics = Graphics.FromImage(dstBmap)

        'Create both destinations that would allow the bitblt of the form
        'copying to present bitmap for present surface of the form

        Dim hdcDest As IntPtr = dstPicctr.GetHdc()
        Dim hdcSrc As IntPtr = dstGrfx.GetHdc()

        ' Copies the form's on-screen client area into the bitmap, so the first handle is the
        ' target and the second the source. &HCC0020 is GDI's SRCCOPY, a straight pixel copy. The
        ' bitmap is full form size, so any area outside the client rectangle stays blank.
        Dim lRet As Boolean = BitBlt(hdcSrc, 0, 0, FormToPrint.ClientRectangle.Width, FormToPrint.ClientRectangle.Height, hdcDest, 0, 0, &HCC0020)

        ' Each device context must be released before its Graphics is disposed.
        dstPicctr.ReleaseHdc(hdcDest)
        dstGrfx.ReleaseHdc(hdcSrc)

        ' The clone keeps the image usable after dstBmap is disposed below.
        Print_Image = dstBmap.Clone
        dstPicctr.Dispose()
        dstGrfx.Dispose()
        dstBmap.Dispose()

        PrintDlg.Document = PrintDoc
        PrintDoc.DefaultPageSettings.Landscape = PageSetLandscape
        Dim result As DialogResult = PrintDlg.ShowDialog

        If result = DialogResult.OK Then
            PrintDoc.Print()
        End If


        ' PrintDoc.Print raises PrintPage before returning, so the image is no longer needed here.
        Print_Image.Dispose()
    End Sub
End Class
