''' <summary>
''' A dialog form that lets the user choose a rectangle on an image, keeping the requested
''' width-to-height proportion, and hands the chosen region back in target_image. The constructor
''' shrinks oversized images to fit MaxSize. Load sizes the form and centres the selection. Clicks
''' move the selection, while the wheel and the zoom buttons resize it through target_size's ratio.
''' Paint shades everything outside the selection. Save copies the selected pixels, rescales them to
''' the requested size if the selection was resized, sets OK and disposes the previous image; Cancel
''' disposes the image and returns Nothing.
''' </summary>
Public Class Image_Crop
  Const MaxSize As Integer = 650

  Dim t As target_size
  Private Class target_size
    Public width As Integer
    Public height As Integer

    ''' <summary>
    ''' r_ratio accumulates zoom steps, and w_ratio and h_ratio are 10% of the requested size; both
    ''' ratios stay 0 until set_ratio runs.
    ''' </summary>
    Dim r_ratio As Single
    Dim w_ratio, h_ratio As Single
    Sub New(ByVal _width As Integer, _height As Integer)
      width = _width
      height = _height
    End Sub
    ''' <summary>
    ''' Width 200 gives w_ratio 20, so r_ratio -0.5 yields 200 + (-0.5 * 20) = 190; before
    ''' set_ratio, w simply equals width.
    ''' </summary>
    ReadOnly Property w As Integer
      Get
        Return width + r_ratio * w_ratio
      End Get
    End Property
    ReadOnly Property h As Integer
      Get
        Return height + r_ratio * h_ratio
      End Get
    End Property
    ''' <summary>
    ''' Load calls this only after placing the first selection, so that selection uses the unscaled
    ''' requested size.
    ''' </summary>
    Sub set_ratio()
      w_ratio = width * 0.1
      h_ratio = height * 0.1
    End Sub
    Sub Adjust_Ratio(ByVal s As Single)
      r_ratio += s
    End Sub
    Function has_zoomed() As Boolean
      Return r_ratio <> 0
    End Function
  End Class
  Public target_image As Bitmap

  Private target_center As Point
  Private selected_corner As Point
  ''' <summary>
  ''' The caller passes height before width, while target_size takes width first.
  ''' </summary>
  Sub New(ByVal bm As Bitmap, ByVal img_height As Integer, ByVal img_width As Integer)
    InitializeComponent()
    'need to resize the imported pic...
    t = New target_size(img_width, img_height)
    ' If the image cannot be read or resized, the dialog result is set to Cancel.
    Try
      'handle if bm is larger than our size limit
      If bm.Width > MaxSize Or bm.Height > MaxSize Then
        Dim new_bmp = Resize_Img__by_limit(bm)
        target_image = new_bmp
        Me.BackgroundImage = new_bmp
      Else
        target_image = bm
        Me.BackgroundImage = bm
      End If

    Catch ex As Exception
      DialogResult = Windows.Forms.DialogResult.Cancel
    End Try
    
  End Sub

  Private Sub Image_Crop_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    ' The form is 180 pixels wider than the image and at least 260 pixels tall.
    Me.Width = target_image.Width + 180
    Me.Height = target_image.Height + 40

    If Me.Height < 260 Then Me.Height = 260
    'setup center of image
    target_center = New Point(target_image.Width / 2, target_image.Height / 2)
    ' The selection starts centred: a 600x400 image with a 200x100 target gives centre (300,200)
    ' and corner (200,150).
    selected_corner = New Point(target_center.X - t.w / 2, target_center.Y - t.h / 2)
    t.set_ratio()
  End Sub
  ''' <summary>
  ''' The divisor starts at 2 and grows until the longer side fits MaxSize, and the shorter side
  ''' uses the same divisor. For example, 1500x900 gives 750 at 2, which is too big, then 500 at 3,
  ''' so the result is 500x300.
  ''' </summary>
  Private Function Resize_Img__by_limit(ByRef bm As Bitmap) As Bitmap
    'convert size to fit display screen ( exceeds MaxSize )
    Dim scale As Integer = 2 'scaling factor
    Dim newWidth, newHeight As Integer

    If bm.Width > bm.Height Then 'width is larger
      Do
        newWidth = bm.Width / scale
        If newWidth <= MaxSize Then Exit Do
        scale += 1
      Loop
      newHeight = bm.Height / scale
    Else 'height is larger
      Do
        newHeight = bm.Height / scale
        If newHeight <= MaxSize Then Exit Do
        scale += 1
      Loop
      newWidth = bm.Width / scale
    End If
    Dim new_bmp = New Bitmap(newWidth, newHeight)
    Dim graph = Graphics.FromImage(new_bmp)
    graph.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
    graph.DrawImage(bm, New Rectangle(0, 0, newWidth, newHeight), _
                  New Rectangle(0, 0, bm.Width, bm.Height), GraphicsUnit.Pixel)
    graph.Dispose()
    Return new_bmp
  End Function
  Private Sub Image_Crop_MouseClick(sender As Object, e As MouseEventArgs) Handles Me.MouseClick
    ' The selection is centred on the pointer and pushed back inside the right and bottom edges.
    ' The left and top clamps come last, so a selection larger than the image is pinned at 0.
    selected_corner = New Point(e.Location.X - t.w / 2, e.Location.Y - t.h / 2)
    If selected_corner.X + t.w > target_image.Width Then selected_corner.X -= (selected_corner.X + t.w - target_image.Width)
    If selected_corner.Y + t.h > target_image.Height Then selected_corner.Y -= (selected_corner.Y + t.h - target_image.Height)
    If selected_corner.X < 0 Then selected_corner.X = 0
    If selected_corner.Y < 0 Then selected_corner.Y = 0
    Me.Refresh()
  End Sub
  Private Sub Image_Crop_MouseWheel(sender As Object, e As MouseEventArgs) Handles Me.MouseWheel
    Dim h = t.h
    ' One wheel notch, usually a delta of 120, becomes 60 here and a ratio step of -0.5 in
    ' Adjust_Selection. Scrolling forward therefore shrinks the selection by 5% of the requested
    ' size.
    Adjust_Selection(e.Delta / 2)
    Me.Refresh()
  End Sub
  Private Sub Adjust_Selection(ByVal amt As Integer)
    t.Adjust_Ratio((amt * -1) / 120)
    ' For each edge the grown selection overflows, the opposite step is applied once.
    If selected_corner.X + t.w > target_image.Width Then t.Adjust_Ratio(amt / 120)
    If selected_corner.Y + t.h > target_image.Height Then t.Adjust_Ratio(amt / 120)
  End Sub
  Private Sub Image_Crop_Paint(sender As Object, e As PaintEventArgs) Handles Me.Paint
    Dim g = e.Graphics
    Dim shading As New SolidBrush(Color.FromArgb(100, 0, 0, 0))  '1st argument is alpha (transparency)
    Dim selection As New Rectangle(selected_corner, New Size(t.w, t.h))
    g.DrawRectangle(Pens.Red, selection)
    ' Four translucent strips are drawn: the full-height areas left and right of the selection,
    ' and the areas above and below it within its columns.
    g.FillRectangle(shading, 0, 0, selection.Left, Me.Height)
    g.FillRectangle(shading, selection.Left + selection.Width, 0, Me.Width, Me.Height)
    g.FillRectangle(shading, selection.Left, 0, selection.Width, selection.Top)
    g.FillRectangle(shading, selection.Left, selection.Height + selection.Top, selection.Width, Me.Height)
    shading.Dispose()
  End Sub
  Private Sub buttZoomIn_Click(sender As Object, e As EventArgs) Handles buttZoomIn.Click
    t.Adjust_Ratio(-0.1)
    'if we wind up outside the picture, undo the zoom...
    If selected_corner.X + t.w > target_image.Width Then t.Adjust_Ratio(0.1)
    If selected_corner.Y + t.h > target_image.Height Then t.Adjust_Ratio(0.1)

    Me.Refresh()
  End Sub
  Private Sub buttZoomOut_Click(sender As Object, e As EventArgs) Handles buttZoomOut.Click
    t.Adjust_Ratio(0.1)
    If selected_corner.X + t.w > target_image.Width Then t.Adjust_Ratio(-0.1)
    If selected_corner.Y + t.h > target_image.Height Then t.Adjust_Ratio(-0.1)

    Me.Refresh()
  End Sub
  Private Sub buttSave_Click(sender As Object, e As EventArgs) Handles buttSave.Click
    'grab selected portion and store in target image
    Dim w = t.w
    Dim h = t.h
    'create new bitmap same size as selected area
    Dim new_bmp As New Bitmap(w, h)
    Dim graph As Graphics = Graphics.FromImage(new_bmp)
    graph.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic

    ' Pixels are copied 1:1 from the displayed image, which may be the downscaled copy.
    graph.DrawImage(target_image, New Rectangle(0, 0, w, h), _
                  New Rectangle(selected_corner.X, selected_corner.Y, w, h), _
                  GraphicsUnit.Pixel)

    graph.Dispose()
    Dim old_image = target_image
    ' After any zoom the crop size differs from the requested one, so it is stretched to t.width
    ' by t.height.
    If t.has_zoomed() Then
      Dim new_new_bmp = Resize_Img(new_bmp, True)
      new_bmp.Dispose()
      target_image = new_new_bmp
    Else
      target_image = new_bmp
    End If
    DialogResult = Windows.Forms.DialogResult.OK
    ' BackgroundImage is cleared before the old bitmap is disposed, so the form never paints a
    ' disposed image.
    Me.BackgroundImage = Nothing
    old_image.Dispose()
  End Sub
  ''' <summary>
  ''' The whole source bitmap is stretched to the requested size, whatever its proportions.
  ''' </summary>
  Private Function Resize_Img(ByRef bm As Bitmap, port As Boolean) As Bitmap
    'resize back to original size

    Dim new_bmp = New Bitmap(t.width, t.height)
    Dim graph = Graphics.FromImage(new_bmp)
    graph.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
    graph.DrawImage(bm, New Rectangle(0, 0, t.width, t.height), _
                    New Rectangle(0, 0, bm.Width, bm.Height), GraphicsUnit.Pixel)
    graph.Dispose()

    Return new_bmp
  End Function
  Private Sub buttCancel_Click(sender As Object, e As EventArgs) Handles buttCancel.Click
    ' After Cancel, callers receive Nothing in target_image.
    target_image.Dispose()
    target_image = Nothing
    Me.BackgroundImage = Nothing
    DialogResult = Windows.Forms.DialogResult.Cancel
  End Sub
End Class
