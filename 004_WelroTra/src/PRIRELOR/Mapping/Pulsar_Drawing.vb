' Builds the WPF controls that show jobs, technicians, history points and zone titles on the
' Microsoft Maps WPF control's MapLayer layers. Each control is placed at a map Location with a
' PositionOrigin anchor. A job marker is a stack of a task sign, a status label, a tech-name box
' and an age or schedule label. All four carry the job's Call_UID and share one mouse handler,
' which looks the call up through Calls.Mgr and raises Job_Opened or Job__Right_Clicked.
' Technician markers keep their image, name and count controls on the passed profile, so Move_Tech
' can later remove them and re-add them at a new position. Every image path is built by appending
' a file name to the shared Image_Folder, so it must be set before anything is drawn.
Imports Microsoft.Maps.MapControl.WPF
Imports System.Windows
Imports System.Windows.Media
Imports System.Windows.Media.Imaging
Imports System.Windows.Controls
Imports WelroTra.PRIRELOR
Imports System.Windows.Input

Namespace PRIRELOR.Mapping
''' <summary>
''' Has only Shared members and state, so every map in the process shares Image_Folder, the Dots
''' cache and the event subscribers.
''' </summary>
Public Class Pulsar_Drawing


    ''' <summary>
    ''' Joined to each image file name by plain string concatenation and then passed to New Uri. It
    ''' must therefore end with a path separator and form an absolute URI. A relative result makes
    ''' the Uri constructor throw, which the drawing methods catch and show in a message box.
    ''' </summary>
    Public Shared Image_Folder As String
    ''' <summary>
    ''' Cache of ten dot bitmaps. Setup_Dots fills it on the first Draw_Tech__Draw_Dots call;
    ''' Nothing means it is not built yet.
    ''' </summary>
    Public Shared Dots() As BitmapImage = Nothing

    ''' <summary>
    ''' Raised with a zone label's text when the mouse enters a label that PlaceText created with
    ''' include__txtInTag set.
    ''' </summary>
    Friend Shared Event Zone_Title_Enter(ByVal title As String)

    ''' <summary>
    ''' Adds a black 18-point label centred on loc. Only when include__txtInTag is True does the
    ''' text also go into Tag and the label get the MouseEnter handler, so plain labels never raise
    ''' Zone_Title_Enter. No control is returned, so the caller can remove these labels only through
    ''' the layer itself.
    ''' </summary>
    Public Shared Sub PlaceText(ByVal loc As Microsoft.Maps.MapControl.WPF.Location, ByRef layer As MapLayer, ByVal txt As String, Optional include__txtInTag As Boolean = False)
        Dim newImage As New Label
        If include__txtInTag Then
            newImage.Tag = txt
            AddHandler newImage.MouseEnter, AddressOf draw_Zones__Full__Enter_Label
        End If

        newImage.Content = txt

        newImage.Foreground = New SolidColorBrush(Colors.Black)
        newImage.FontSize = 18
        layer.AddChild(newImage, loc, PositionOrigin.Center)
    End Sub
    ''' <summary>
    ''' MouseEnter handler. Its sender is typed as Label, which VB's relaxed delegate binding
    ''' accepts. The Tag it forwards is the text that PlaceText stored.
    ''' </summary>
    Private Shared Sub draw_Zones__Full__Enter_Label(sender As Label, e As MouseEventArgs)
        RaiseEvent Zone_Title_Enter(sender.Tag)

    End Sub
    ''' <summary>
    ''' Builds the same black 18-point centred label as PlaceText, but takes a Tag of any type and
    ''' wires no mouse handler. The label is returned so the caller can keep it, attach handlers or
    ''' remove it later.
    ''' </summary>
    Public Shared Function CreateText(ByVal loc As Microsoft.Maps.MapControl.WPF.Location, ByRef layer As MapLayer, ByVal txt As String, ByVal tag As Object) As Label
        Dim newImage As New Label
        newImage.Content = txt

        newImage.Foreground = New SolidColorBrush(Colors.Black)
        newImage.FontSize = 18
        newImage.Tag = tag

        layer.AddChild(newImage, loc, PositionOrigin.Center)

        Return newImage
    End Function
    ''' <summary>
    ''' Raised with the looked-up call when a part of a job marker is clicked while the right button
    ''' is not pressed.
    ''' </summary>
    Public Shared Event Job_Opened(ByVal c As WelroTra.PRIRELOR.Calls.Call__Detail)

    ''' <summary>
    ''' Raised instead of Job_Opened when the right button is down during the click.
    ''' </summary>
    Public Shared Event Job__Right_Clicked(ByVal c As WelroTra.PRIRELOR.Calls.Call__Detail)
    ''' <summary>
    ''' Turns the GUID stored in a marker's Tag back into the current call. If Calls.Mgr returns
    ''' Nothing for the id, the click is ignored and no event is raised.
    ''' </summary>
    Private Shared Sub Open_Job(ByVal calluid As Guid)
        Dim c As Calls.Call__Detail = Calls.Mgr.Get__Call(calluid)

        If IsNothing(c) Then Return

        RaiseEvent Job_Opened(c)
    End Sub
    ''' <summary>
    ''' Works like Open_Job but raises Job__Right_Clicked, and returns silently in the same way for
    ''' unknown ids.
    ''' </summary>
    Private Shared Sub Open_Menu(ByVal calluid As Guid)
        Dim c As Calls.Call__Detail = Calls.Mgr.Get__Call(calluid)

        If IsNothing(c) Then Return

        RaiseEvent Job__Right_Clicked(c)
    End Sub
    ''' <summary>
    ''' Shared MouseDown handler for the job marker parts. sender.Tag is read late-bound and
    ''' converted to the Guid parameter. This works only for controls whose Tag holds a Call_UID, as
    ''' Draw_Job and Draw_Report_Job set before attaching the handler.
    ''' </summary>
    Private Shared Sub Img_Click__Open_Job(ByVal sender As Object, ByVal e As MouseButtonEventArgs)

        ' The right-button test runs first, so a press with both buttons down counts as a right
        ' click.
        If e.RightButton = MouseButtonState.Pressed Then
            Open_Menu(sender.Tag)
            Return
        End If


        Open_Job(sender.Tag)
    End Sub
    ''' <summary>
    ''' Draws a live job as four controls at the job's GPS point: the task sign sitting on the
    ''' point, then the status, tech name and age or schedule labels, each placed by its own
    ''' PositionOrigin offset. All four get Call_UID as Tag and the same handler, so clicking any of
    ''' them opens the same call.
    ''' </summary>
    Public Shared Sub Draw_Job(ByRef layer As MapLayer, ByRef job As Calls.Call__Detail)
        Dim isLs As Boolean = mod_General.Task_Is_Locksmith(job.Task)
        Dim Location As New Microsoft.Maps.MapControl.WPF.Location(Convert.ToDouble(job.GPS_Lat), Convert.ToDouble(job.GPS_Lon))
        Dim img_sign As Image = Draw_Job__Draw_Sign(Location, layer, job.Task, isLs, job.Sleeper_Schedule_Active)


        ' Draw_Job__Draw_Sign returns Nothing after showing a message when the sign can't be
        ' built. In that case the sign is skipped, but the text parts are still drawn.
        If Not IsNothing(img_sign) Then
            img_sign.Tag = job.Call_UID

            AddHandler img_sign.MouseDown, AddressOf Img_Click__Open_Job
        End If

        Dim sText As String = ""
        ' The status is shown as it is; only the report view maps statuses to single letters.
        sText = job.Status
        Dim lbl_Status As Label = Draw_Job__Place_Status(Location, layer, sText)

        lbl_Status.Tag = job.Call_UID

        AddHandler lbl_Status.MouseDown, AddressOf Img_Click__Open_Job

        Dim txtTechName As TextBlock
        ' Uses the tech record's Get_Name when a detail object is attached, and falls back to the
        ' raw Tech_Direct value otherwise.
        If IsNothing(job.Tech_Direct__Detail) Then
            txtTechName = Draw_Job__Place_Tech_Name(Location, layer, job.Tech_Direct)
        Else
            txtTechName = Draw_Job__Place_Tech_Name(Location, layer, job.Tech_Direct__Detail.Get_Name)
        End If

        txtTechName.Tag = job.Call_UID

        AddHandler txtTechName.MouseDown, AddressOf Img_Click__Open_Job


        ' BEGIN AGE ************************************************************************************
        Dim iAge As Integer = DateDiff(DateInterval.Minute, job.StatusGMTDate.Dispatched, Now.ToUniversalTime)
        ' iEta holds the promised arrival minutes parsed from getETA_Given. It stays 0 when no
        ' usable number is found, and 0 selects the fixed age limits below.
        Dim iEta As Integer
        Dim cColor As Color

        ' Three display modes are tested in this order. Locksmith tasks show their scheduled date
        ' or time. Active sleeper schedules show the sleeper time. Everything else shows the age
        ' computed above, in whole minutes from Dispatched to the current UTC time; a job
        ' dispatched 42 minutes ago shows "42m".
        If isLs Then
            ' Display Sched
            If Date_TS.Is_Today(job.Scheduled_Date) Then
                ' A schedule that falls today shows its short time string: light green while still
                ' ahead, light gray once passed.
                If job.Scheduled_Date > Now Then
                    sText = (job.Scheduled_Date.ToShortTimeString)

                    cColor = Color.FromArgb(255, 140, 255, 140)
                Else
                    sText = (job.Scheduled_Date.ToShortTimeString)
                    cColor = Colors.LightGray
                End If

            ElseIf job.Scheduled_Date < Now Then
                ' A schedule on another day shows month/day with no padding and no year: light red
                ' for an earlier day, light gray for a later one.
                sText = job.Scheduled_Date.Month & "/" & job.Scheduled_Date.Day
                cColor = Color.FromArgb(255, 255, 140, 140)
            Else
                sText = job.Scheduled_Date.Month & "/" & job.Scheduled_Date.Day
                cColor = Colors.LightGray
            End If

        ElseIf job.Sleeper_Schedule_Active Then
            ' The day test uses the GMT sleeper time converted to local time. The text shown comes
            ' from Sleeper_Schedule_Local with Sleeper_Schedule_TZ appended. Today's sleeper is
            ' shown in light green; other days show month/day in light gray.
            If Date_TS.Is_Today(job.Sleeper_Schedule_GMT.ToLocalTime) Then
                sText = (job.Sleeper_Schedule_Local.ToShortTimeString & " " & job.Sleeper_Schedule_TZ)
                cColor = Color.FromArgb(255, 140, 255, 140)

            Else
                sText = job.Sleeper_Schedule_Local.Month & "/" & job.Sleeper_Schedule_Local.Day
                cColor = Colors.LightGray

            End If
        Else
            ' Display Age
            sText = iAge.ToString & "m"

            ' Takes the leading number of the ETA text. For "20-30" the part before the first dash
            ' gives 20; for "45 min" the part before the first space gives 45; otherwise the whole
            ' string goes to Val. Val stops at the first non-numeric character, so text like "-10"
            ' leaves an empty prefix and yields 0.
            If String.IsNullOrEmpty(job.getETA_Given) Then
                iEta = 0
            ElseIf job.getETA_Given.Contains("-") Then
                iEta = Val(job.getETA_Given.Substring(0, job.getETA_Given.IndexOf("-")))
            ElseIf job.getETA_Given.Contains(" ") Then
                iEta = Val(job.getETA_Given.Substring(0, job.getETA_Given.IndexOf(" ")))
            Else
                iEta = Val(job.getETA_Given)
            End If

            ' With an ETA, the colour depends on how close the age is to it. For ETA 30, ages
            ' below 25 are light green, 25 to 29 light yellow, and 30 and above light red. Without
            ' an ETA the limits are fixed: under 35 green, 35 to 44 yellow, 45 and above red.
            If iEta > 0 Then
                If iAge < (iEta - 5) Then

                    cColor = Color.FromArgb(255, 140, 255, 140)

                ElseIf iAge < iEta Then

                    cColor = Color.FromArgb(255, 255, 255, 140)

                Else

                    cColor = Color.FromArgb(255, 255, 140, 140)

                End If
            Else
                If iAge < 35 Then

                    cColor = Color.FromArgb(255, 140, 255, 140)
                ElseIf iAge < 45 Then

                    cColor = Color.FromArgb(255, 255, 255, 140)
                Else

                    cColor = Color.FromArgb(255, 255, 140, 140)
                End If
            End If
        End If
        ' END AGE ************************************************************************************

        Dim lbl_age = Draw_Job__Place_Age(Location, layer, sText, cColor)
        ' The age label gets the same tag and handler, so it can be clicked like the rest of the
        ' marker.
        lbl_age.Tag = job.Call_UID
        AddHandler lbl_age.MouseDown, AddressOf Img_Click__Open_Job
    End Sub
    ''' <summary>
    ''' Report version of Draw_Job for finished calls. The status becomes a one-letter code, the
    ''' tech box prefers Tech_Displayed_ID, and the age runs from Dispatched to CompleteJob instead
    ''' of to now. There is no sleeper branch, so non-locksmith sleeper jobs show their age, while
    ''' their sign still uses the scheduled image.
    ''' </summary>
    Public Shared Sub Draw_Report_Job(ByRef layer As MapLayer, ByRef job As Calls.Call__Detail)
        Dim isLs As Boolean = mod_General.Task_Is_Locksmith(job.Task)
        Dim Location As New Microsoft.Maps.MapControl.WPF.Location(Convert.ToDouble(job.GPS_Lat), Convert.ToDouble(job.GPS_Lon))
        ' Any exception while drawing the sign is swallowed here, on top of the message-box
        ' handling inside Draw_Job__Draw_Sign, so the text parts below are always attempted.
        Try
            Dim img_sign As Image


            img_sign = Draw_Job__Draw_Sign(Location, layer, job.Task, isLs, job.Sleeper_Schedule_Active)
            If Not IsNothing(img_sign) Then
                img_sign.Tag = job.Call_UID
                AddHandler img_sign.MouseDown, AddressOf Img_Click__Open_Job
            End If

        Catch ex As Exception

        End Try
        Dim sText As String = ""
        ' Canceled, Completed, GOA, Quote and Message become X, C, G, Q and M. Any other status
        ' leaves the status label empty.
        Select Case job.Status
            Case Pulsar_Call_Screen.Call_Status.Canceled
                sText = "X"
            Case Pulsar_Call_Screen.Call_Status.Completed
                sText = "C"
            Case Pulsar_Call_Screen.Call_Status.GOA
                sText = "G"
            Case Pulsar_Call_Screen.Call_Status.Quote
                sText = "Q"
            Case Pulsar_Call_Screen.Call_Status.Message
                sText = "M"

        End Select
        Dim lbl_Status As Label = Draw_Job__Place_Status(Location, layer, sText)
        lbl_Status.Tag = job.Call_UID
        AddHandler lbl_Status.MouseDown, AddressOf Img_Click__Open_Job

        Dim txtTechName As TextBlock
        ' Tech_Displayed_ID is used whenever it is non-empty; Tech_Direct is used only when the ID
        ' is null or empty.
        If String.IsNullOrEmpty(job.Tech_Displayed_ID) Then
            txtTechName = Draw_Job__Place_Tech_Name(Location, layer, job.Tech_Direct)
        Else
            txtTechName = Draw_Job__Place_Tech_Name(Location, layer, job.Tech_Displayed_ID)
        End If

        txtTechName.Tag = job.Call_UID
        AddHandler txtTechName.MouseDown, AddressOf Img_Click__Open_Job


        ' BEGIN AGE ************************************************************************************
        Dim iAge As Integer = DateDiff(DateInterval.Minute, job.StatusGMTDate.Dispatched, job.StatusGMTDate.CompleteJob)
        ' iAge, computed just above, spans Dispatched to CompleteJob. A job completed 50 minutes
        ' after dispatch always shows "50m", whatever the current time.
        Dim iEta As Integer
        Dim cColor As Color

        ' The schedule, ETA-parsing and colour rules repeat those in Draw_Job, so both copies must
        ' change together for live and report markers to agree.
        If isLs Then
            ' Display Sched
            If Date_TS.Is_Today(job.Scheduled_Date) Then
                If job.Scheduled_Date > Now Then
                    sText = (job.Scheduled_Date.ToShortTimeString)

                    cColor = Color.FromArgb(255, 140, 255, 140)
                Else
                    sText = (job.Scheduled_Date.ToShortTimeString)
                    cColor = Colors.LightGray
                End If

            ElseIf job.Scheduled_Date < Now Then
                sText = job.Scheduled_Date.Month & "/" & job.Scheduled_Date.Day
                cColor = Color.FromArgb(255, 255, 140, 140)
            Else
                sText = job.Scheduled_Date.Month & "/" & job.Scheduled_Date.Day
                cColor = Colors.LightGray
            End If

        Else
            ' Display Age
            sText = iAge.ToString & "m"

            If String.IsNullOrEmpty(job.getETA_Given) Then
                iEta = 0
            ElseIf job.getETA_Given.Contains("-") Then
                iEta = Val(job.getETA_Given.Substring(0, job.getETA_Given.IndexOf("-")))
            ElseIf job.getETA_Given.Contains(" ") Then
                iEta = Val(job.getETA_Given.Substring(0, job.getETA_Given.IndexOf(" ")))
            Else
                iEta = Val(job.getETA_Given)
            End If

            If iEta > 0 Then
                If iAge < (iEta - 5) Then

                    cColor = Color.FromArgb(255, 140, 255, 140)

                ElseIf iAge < iEta Then

                    cColor = Color.FromArgb(255, 255, 255, 140)

                Else

                    cColor = Color.FromArgb(255, 255, 140, 140)

                End If
            Else
                If iAge < 35 Then

                    cColor = Color.FromArgb(255, 140, 255, 140)
                ElseIf iAge < 45 Then

                    cColor = Color.FromArgb(255, 255, 255, 140)
                Else

                    cColor = Color.FromArgb(255, 255, 140, 140)
                End If
            End If
        End If
        ' END AGE ************************************************************************************

        Dim lbl_age = Draw_Job__Place_Age(Location, layer, sText, cColor)
        lbl_age.Tag = job.Call_UID
        AddHandler lbl_age.MouseDown, AddressOf Img_Click__Open_Job
    End Sub
    ''' <summary>
    ''' Builds a small light-gray 9-point label. CenterRight is X 1, Y 0.5; after the offsets the
    ''' anchor is X 0.5, Y 1.4. The label is therefore centred horizontally on the point, with its
    ''' middle 0.9 of its own height above it.
    ''' </summary>
    Private Shared Function Draw_Job__Place_Status(ByVal loc As Microsoft.Maps.MapControl.WPF.Location,
                                ByRef layer As MapLayer,
                                ByVal txt As String) As Label

        Dim lblStatus As New Label
        lblStatus.Content = txt

        lblStatus.Foreground = New SolidColorBrush(Colors.LightGray)
        lblStatus.FontSize = 9
        Dim origin As PositionOrigin = PositionOrigin.CenterRight
        origin.Y = origin.Y + 0.9
        origin.X = origin.X + -0.5
        layer.AddChild(lblStatus, loc, origin)

        Return lblStatus
    End Function
    ''' <summary>
    ''' Builds the dark slate tech box as a centred TextBlock. The name is cut to six characters and
    ''' trimmed, then padded with three spaces on each side to widen the background: "Bobby Jones"
    ''' becomes "Bobby " then "Bobby", shown as "   Bobby   ". txt must not be Nothing, because
    ''' Length is read before the empty check.
    ''' </summary>
    Private Shared Function Draw_Job__Place_Tech_Name(ByVal loc As Microsoft.Maps.MapControl.WPF.Location,
                                                      ByRef layer As MapLayer,
                                                      ByVal txt As String) As TextBlock
        Dim sTechName As New TextBlock
        sTechName.TextAlignment = TextAlignment.Center

        If txt.Length > 6 Then
            txt = txt.Substring(0, 6).Trim
        End If

        ' An empty name shows a padded NONE in pink on the same background. This includes a name
        ' whose first six characters are all spaces, which trims to empty.
        If String.IsNullOrEmpty(txt) Then
            txt = "   NONE   "
            sTechName.Foreground = New SolidColorBrush(Color.FromArgb(255, 255, 150, 255))
            sTechName.Text = txt
            sTechName.Background = New SolidColorBrush(Color.FromArgb(255, 55, 70, 86))

        Else

            txt = "   " & txt & "   "
            sTechName.Text = txt
            sTechName.Foreground = New SolidColorBrush(Colors.White)
            sTechName.Background = New SolidColorBrush(Color.FromArgb(255, 55, 70, 86))
        End If

        sTechName.FontSize = 9
        ' The anchor ends at X 0.5, Y 5.0. This is the largest upward offset among the job marker
        ' parts, measured in units of the box's own height.
        Dim origin As PositionOrigin = PositionOrigin.CenterRight
        origin.Y = origin.Y + 4.5
        origin.X = origin.X + -0.5
        Dim Label As New Label
        Label.Content = txt
        Label.Foreground = New SolidColorBrush(Colors.White)
        Label.FontSize = 9

        layer.AddChild(sTechName, loc, origin)

        Return sTechName
    End Function
    ''' <summary>
    ''' Right-aligned version of the tech-name placement. It uses the same six-character cut but
    ''' shows NONE or the name with no padding or background. It is lifted by anchor Y 2.4 and
    ''' shifted by a -22 right margin.
    ''' </summary>
    Private Shared Function Draw_Job__Place_Tech_Name__OLD(ByVal loc As Microsoft.Maps.MapControl.WPF.Location,
                                                      ByRef layer As MapLayer,
                                                      ByVal txt As String) As TextBlock
        Dim sTechName As New TextBlock
        sTechName.TextAlignment = TextAlignment.Right

        If txt.Length > 6 Then
            txt = txt.Substring(0, 6).Trim
        End If

        If String.IsNullOrEmpty(txt) Then
            sTechName.Foreground = New SolidColorBrush(Color.FromArgb(255, 255, 150, 255))
            sTechName.Text = "NONE"
        Else
            sTechName.Text = txt
            sTechName.Foreground = New SolidColorBrush(Colors.White)

        End If
        sTechName.FontSize = 9
        Dim origin As PositionOrigin = PositionOrigin.CenterRight
        origin.Y = origin.Y + 1.9

        sTechName.Margin = New Thickness(0, 0, -22, 0)

        Dim Label As New Label
        Label.Content = txt
        Label.Foreground = New SolidColorBrush(Colors.White)
        Label.FontSize = 9

        layer.AddChild(sTechName, loc, origin)

        Return sTechName
    End Function
    ''' <summary>
    ''' Builds the colour-coded 9-point label for the age or schedule text, with content
    ''' right-aligned. The CenterRight anchor raised to Y 2.1 ties the label's right edge to the
    ''' point's vertical line, with its middle 1.6 label heights above the point.
    ''' </summary>
    Private Shared Function Draw_Job__Place_Age(ByVal loc As Microsoft.Maps.MapControl.WPF.Location,
                                                ByRef layer As MapLayer,
                                                ByVal txt As String,
                                                ByVal txtColor As Color) As Label

        Dim lblStatus As New Label
        lblStatus.Content = txt

        lblStatus.Foreground = New SolidColorBrush(txtColor)
        lblStatus.FontSize = 9
        lblStatus.HorizontalContentAlignment = HorizontalAlignment.Right

        lblStatus.Margin = New Thickness(0, 0, -28, 0)
        Dim origin As PositionOrigin = PositionOrigin.CenterRight
        origin.Y = origin.Y + 1.6
        layer.AddChild(lblStatus, loc, origin)

        Return lblStatus
    End Function

    ''' <summary>
    ''' Chooses and places the 54x42 task sign, anchored BottomCenter so its lower middle sits on
    ''' the job location. If anything fails, such as a bad Image_Folder URI, the error is shown in a
    ''' WinForms message box and Nothing is returned; callers check for Nothing before tagging.
    ''' </summary>
    Private Shared Function Draw_Job__Draw_Sign(ByVal loc As Microsoft.Maps.MapControl.WPF.Location,
                                            ByRef layer As MapLayer,
                                            ByVal task As String,
                                            ByVal is_LS As Boolean,
                                            ByVal is_Scheduled As Boolean) As Image
        Try

            ' INNER
            Dim img As New Image()
            img.Height = 42

            img.Width = 54

            Dim src1 As New BitmapImage()
            src1.BeginInit()
            ' Tests run in order and use case-sensitive Contains, so an earlier match wins. The
            ' locksmith flag beats the scheduled flag. "EDU.Pick" is tested before both "EDU" and
            ' "Pick". "Jump" and "JS" share one image. A task that matches nothing gets
            ' sign__uk.png.
            If is_LS Then
                If task.Contains("Res.LS") Then
                    src1.UriSource = New Uri(Image_Folder & "sign__lsr.png")
                ElseIf task.Contains("Bus.LS") Then
                    src1.UriSource = New Uri(Image_Folder & "sign__lorrilia.png")
                Else
                    src1.UriSource = New Uri(Image_Folder & "sign__lsa.png")
                End If
            ElseIf is_Scheduled Then
                src1.UriSource = New Uri(Image_Folder & "sign__sch.png")
            ElseIf task.Contains("Tire") Then
                src1.UriSource = New Uri(Image_Folder & "sign__tire.png")
            ElseIf task.Contains("EDU.Pick") Then
                src1.UriSource = New Uri(Image_Folder & "sign__edup.png")
            ElseIf task.Contains("EDU") Then
                src1.UriSource = New Uri(Image_Folder & "sign__edu.png")
            ElseIf task.Contains("Gas") Then
                src1.UriSource = New Uri(Image_Folder & "sign__gas.png")
            ElseIf task.Contains("Jump") Then
                src1.UriSource = New Uri(Image_Folder & "sign__jump.png")
            ElseIf task.Contains("JS") Then
                src1.UriSource = New Uri(Image_Folder & "sign__jump.png")
            ElseIf task.Contains("CDU") Then
                src1.UriSource = New Uri(Image_Folder & "sign__cdu.png")
            ElseIf task.Contains("Pick") Then
                src1.UriSource = New Uri(Image_Folder & "sign__pick.png")
            ElseIf task.Contains("Bat") Then
                src1.UriSource = New Uri(Image_Folder & "sign__bat.png")
            ElseIf task.Contains("Air") Then
                src1.UriSource = New Uri(Image_Folder & "sign__air.png")
            Else
                src1.UriSource = New Uri(Image_Folder & "sign__uk.png")
            End If

            src1.EndInit()
            img.Source = src1
            img.Opacity = 1.0
            img.Stretch = Stretch.Fill
            layer.AddChild(img, loc, PositionOrigin.BottomCenter)
            Return img
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(ex.Message)
        End Try

        Return Nothing
    End Function
    ''' <summary>
    ''' Marks a history point with a bold black 10-point label and an 8x8 red dot, both centred on
    ''' loc. Both are tagged with id, so a caller can find all controls of one point by their tag.
    ''' Nothing is returned. A failure is shown in a message box; if the dot fails, the label has
    ''' already been added.
    ''' </summary>
    Public Shared Sub Draw_History(ByVal loc As Microsoft.Maps.MapControl.WPF.Location,
                                   ByRef layer As MapLayer,
                                   ByVal txt As String,
                                   ByVal id As String)
        Try


            Dim img_label As New Label
            img_label.Content = txt

            img_label.Foreground = New SolidColorBrush(Colors.Black)
            img_label.FontSize = 10
            img_label.FontWeight = FontWeights.Bold
            img_label.HorizontalContentAlignment = HorizontalAlignment.Center
            img_label.Margin = New Thickness(0, 0, -58, 0)
            img_label.Tag = id
            Dim origin As PositionOrigin = PositionOrigin.Center
            layer.AddChild(img_label, loc, origin)


            Dim img As New Image()
            img.Height = 8

            img.Width = 8

            Dim src_dot As New BitmapImage()
            src_dot.BeginInit()

            src_dot.UriSource = New Uri(Image_Folder & "dot_red.png")
            src_dot.EndInit()

            img.Height = 8

            img.Width = 8
            img.Tag = id
            img.Source = src_dot
            img.Opacity = 1
            img.Stretch = Stretch.Fill
            origin = PositionOrigin.Center
            layer.AddChild(img, loc, origin)
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Adds a fixed "60mins" red-gradient badge and a 15x15 GPS icon near a position. Both are
    ''' handed back through the ByRef image and Label parameters so the caller can remove them. The
    ''' badge's anchor X is -0.5 of its 60-pixel width, so its left edge lands 30 pixels right of
    ''' the point. The icon's anchor X is -2.1 of 15 pixels, so its left edge lands 31.5 pixels
    ''' right. The icon therefore sits inside the badge's 18-pixel left padding.
    ''' </summary>
    Public Shared Sub Draw_Tech__Disconnects(ByVal loc As Microsoft.Maps.MapControl.WPF.Location,
                                            ByRef layer As MapLayer,
                                            ByRef image As Image,
                                            ByRef Label As Label)

        Try


            ' INNER

            Label = New Label
            Label.Content = "60mins"

            Label.Foreground = New SolidColorBrush(Colors.Black)
            Label.Background = New RadialGradientBrush(Colors.Red, Color.FromArgb(255, 255, 100, 100))
            Label.BorderBrush = New SolidColorBrush(Colors.DarkGray)
            Label.BorderThickness = New Thickness(0.5)
            Label.FontSize = 10

            Label.HorizontalContentAlignment = HorizontalAlignment.Center
            Label.Margin = New Thickness(0, 0, 0, 0)
            Label.Padding = New Thickness(18, 4.5, 2, 4.5)
            Label.Width = 60

            Dim origin As PositionOrigin = PositionOrigin.Center
            origin.Y = origin.Y + 2.3
            origin.X = origin.X + -1
            layer.AddChild(Label, loc, origin)

            image = New Image()
            image.Height = 15
            image.Width = 15
            Dim src1 As New BitmapImage()
            src1.BeginInit()
            src1.UriSource = New Uri(Image_Folder & "gpsdisconnected.png")
            src1.EndInit()
            image.Source = src1
            image.Opacity = 1.0
            image.Stretch = Stretch.Fill
            origin = PositionOrigin.Center
            origin.Y = origin.Y + 3.25
            origin.X = origin.X + -2.6
            layer.AddChild(image, loc, origin)

        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Builds a technician marker from a GPS_Profile: vehicle icon, name and job count, all at loc
    ''' with the same opacity. The controls are stored in tech.mapTechImg, mapTechName and mapCount
    ''' through ByRef. These are the controls Move_Tech removes and re-adds, so this must run before
    ''' Move_Tech.
    ''' </summary>
    Public Shared Sub Draw_Tech(ByRef loc As Microsoft.Maps.MapControl.WPF.Location,
                                            ByRef layer As MapLayer,
                                            ByRef tech As GPS_Profile,
                                            ByVal opac As Double)

        ' INNER
        Draw_Tech__Draw_Tech(loc, layer, tech.per_detail.JobTitle, opac, tech.mapTechImg, tech.Job_Count, tech)
        ' Commas in the name become spaces before the six-character cut: "Smith,John" becomes
        ' "Smith John" and then "Smith".
        Draw_Tech__Tech_Name(loc, layer, tech.per_detail.Get_Name.Replace(",", " "), opac, tech.mapTechName)
        Draw_Tech__Count(loc, layer, tech.Job_Count, opac, tech.mapCount)


    End Sub
    ''' <summary>
    ''' Builds the same three-part marker for an Overlap_Selector profile, using the _nb vehicle
    ''' images and storing the controls on the selector profile.
    ''' </summary>
    Friend Shared Sub Draw_Tech_Selector(ByRef loc As Microsoft.Maps.MapControl.WPF.Location,
                                            ByRef layer As MapLayer,
                                            ByRef tech As Overlap_Selector.Selector_Profile,
                                            ByVal opac As Double)


        Draw_Tech__Draw_Tech_Selector(loc, layer, tech.per_detail.JobTitle, opac, tech.mapTechImg, tech.Job_Count, tech)
        Draw_Tech__Tech_Name(loc, layer, tech.per_detail.Get_Name.Replace(",", " "), opac, tech.mapTechName, tech.Slot)
        Draw_Tech__Count(loc, layer, tech.Job_Count, opac, tech.mapCount, tech.Slot, tech.per_detail.ID)


    End Sub
    ''' <summary>
    ''' Moves an existing technician marker by removing each control from layerTechs and re-adding
    ''' it at the new centre, because a WPF element already in a panel can't be added again. The
    ''' vehicle bitmap is rebuilt only when the icon number differs from p.Current_Icon. Returns at
    ''' once if mapTechImg is Nothing. mapTechName and mapCount are used without a check whenever
    ''' the image exists.
    ''' </summary>
    Public Shared Sub Move_Tech(ByRef layerTechs As MapLayer, ByRef p As GPS_Profile, ByRef Prediction_Mode As Boolean)
        If IsNothing(p.mapTechImg) Then Return

        Dim center As Microsoft.Maps.MapControl.WPF.Location
        ' Prediction mode uses the computed Current_Position; otherwise the last received
        ' Current_Ping is used.
        If Prediction_Mode Then
            center = New Microsoft.Maps.MapControl.WPF.Location(Convert.ToDouble(p.Current_Position.Lat), Convert.ToDouble(p.Current_Position.Lon))

        Else
            center = New Microsoft.Maps.MapControl.WPF.Location(Convert.ToDouble(p.Current_Ping.Lat), Convert.ToDouble(p.Current_Ping.Lon))
        End If
        Dim origin As PositionOrigin = PositionOrigin.BottomCenter
        layerTechs.Children.Remove(p.mapTechImg)

        ' CHECK WHICH PIC TO DISPLAY
        Dim sIconFile As String
        Dim iIcon As Integer

        ' Icon by job count. For locksmiths: 0 gives sign3, 1 or 2 gives sign2, more than 2 gives
        ' sign4. For everyone else: 0 gives sign3, 1 gives sign2, more than 1 gives sign4. Only a
        ' negative count reaches sign5. These rules repeat those in Draw_Tech__Draw_Tech, which
        ' sets the Current_Icon compared here.
        If p.per_detail.JobTitle = Personnel.Mgr.Job_Titles.Locksmith Then
            If p.Job_Count = 0 Then
                sIconFile = "sign3"
                iIcon = 3
            ElseIf p.Job_Count = 1 Or p.Job_Count = 2 Then
                sIconFile = "sign2"
                iIcon = 2
            ElseIf p.Job_Count > 2 Then
                sIconFile = "sign4"
                iIcon = 4
            Else
                sIconFile = "sign5"
                iIcon = 5
            End If
        Else
            If p.Job_Count = 0 Then
                sIconFile = "sign3"
                iIcon = 3
            ElseIf p.Job_Count = 1 Then
                sIconFile = "sign2"
                iIcon = 2
            ElseIf p.Job_Count > 1 Then
                sIconFile = "sign4"
                iIcon = 4
            Else
                sIconFile = "sign5"
                iIcon = 5
            End If
        End If
        ' SET IMAGE
        If iIcon <> p.Current_Icon Then
            p.Current_Icon = iIcon

            Dim src1 As New BitmapImage()
            src1.BeginInit()
            ' The file is the sign prefix plus a vehicle suffix by job title; sign2 for a tech
            ' becomes sign2__tech_vehicle.png. Titles other than tech and locksmith use the
            ' manager vehicle file.
            If p.per_detail.JobTitle = Personnel.Mgr.Job_Titles.Tech Then
                src1.UriSource = New Uri(Image_Folder & sIconFile & "__tech_vehicle.png")
            ElseIf p.per_detail.JobTitle = Personnel.Mgr.Job_Titles.Locksmith Then
                src1.UriSource = New Uri(Image_Folder & sIconFile & "__ls_vehicle.png")
            Else
                src1.UriSource = New Uri(Image_Folder & sIconFile & "__mgr_vehicle.png")
            End If

            src1.EndInit()
            p.mapTechImg.Source = src1


        End If

        layerTechs.AddChild(p.mapTechImg, center, origin)


        ' TECH NAME
        layerTechs.Children.Remove(p.mapTechName)
        ' The name and count anchors repeat those in Draw_Tech__Tech_Name and Draw_Tech__Count, so
        ' a moved marker matches a newly drawn one.
        origin = PositionOrigin.Center
        origin.Y = origin.Y + 2.05
        origin.X = origin.X + 0.01
        layerTechs.AddChild(p.mapTechName, center, origin)

        ' JOB COUNT
        origin = PositionOrigin.Center
        layerTechs.Children.Remove(p.mapCount)

        ' The count label is refreshed from Job_Count. Zero shows "clear" at 9 points, anchored a
        ' little higher; any other count shows the number at 12 points.
        If p.Job_Count = 0 Then
            p.mapCount.Content = "clear"
            p.mapCount.FontSize = 9
            origin.Y = origin.Y + 1.7
            p.mapCount.Foreground = New SolidColorBrush(Colors.Black)
        Else
            p.mapCount.Content = (p.Job_Count)
            p.mapCount.FontSize = 12
            origin.Y = origin.Y + 1.45
            p.mapCount.Foreground = New SolidColorBrush(Colors.Black)
        End If

        layerTechs.AddChild(p.mapCount, center, origin)
    End Sub


    ''' <summary>
    ''' Adds an 8x8 dot using the cached Dots(0) bitmap, building the cache on first use so later
    ''' dots don't reload the file. Returns the image, or Nothing after a message box on failure.
    ''' </summary>
    Public Shared Function Draw_Tech__Draw_Dots(ByVal loc As Microsoft.Maps.MapControl.WPF.Location,
                                            ByRef layer As MapLayer) As Image
        Try


            If IsNothing(Dots) Then
                Setup_Dots()
            End If


            Dim itemImage1 As New Image()

            ' INNER
            itemImage1.Height = 8

            itemImage1.Width = 8

            itemImage1.Source = Dots(0)
            itemImage1.Opacity = 1.0
            itemImage1.Stretch = Stretch.Fill

            layer.AddChild(itemImage1, loc, PositionOrigin.BottomCenter)
            Return itemImage1
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(ex.Message)
        End Try

        Return Nothing
    End Function
    ''' <summary>
    ''' Adds the same 8x8 bottom-centred dot, but loads dot_red.png into a new BitmapImage on every
    ''' call instead of using the cache.
    ''' </summary>
    Public Shared Function Draw_Tech__Draw_Red_Dot(ByVal loc As Microsoft.Maps.MapControl.WPF.Location,
                                            ByRef layer As MapLayer) As Image
        Try


            ' setup image src

            ' INNER
            Dim itemImage1 As New Image()
            Dim src1 As New BitmapImage()
            src1.BeginInit()
            src1.UriSource = New Uri(Image_Folder & "dot_red.png")
            src1.EndInit()
            itemImage1.Height = 8

            itemImage1.Width = 8
            itemImage1.Source = src1
            itemImage1.Opacity = 1
            itemImage1.Stretch = Stretch.Fill

            layer.AddChild(itemImage1, loc, PositionOrigin.BottomCenter)

            Return itemImage1
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(ex.Message)
        End Try

        Return Nothing
    End Function

    ''' <summary>
    ''' Fills indices 0 to 9 with dot bitmaps from Image_Folder. The file numbers skip values, so
    ''' from index 1 onward the index and the file number differ; index 1 loads dot_04.png.
    ''' </summary>
    Private Shared Sub Setup_Dots()

        Dots = New BitmapImage(9) {}
        For x = 0 To 9
            Dim dot As New BitmapImage()
            dot.BeginInit()
            Select Case x

                Case 0


                    dot.UriSource = New Uri(Image_Folder & "dot_00.png")

                Case 1


                    dot.UriSource = New Uri(Image_Folder & "dot_04.png")

                Case 2


                    dot.UriSource = New Uri(Image_Folder & "dot_05.png")
                Case 3


                    dot.UriSource = New Uri(Image_Folder & "dot_07.png")

                Case 4


                    dot.UriSource = New Uri(Image_Folder & "dot_08.png")

                Case 5


                    dot.UriSource = New Uri(Image_Folder & "dot_09.png")

                Case 6


                    dot.UriSource = New Uri(Image_Folder & "dot_10.png")
                Case 7


                    dot.UriSource = New Uri(Image_Folder & "dot_11.png")

                Case 8


                    dot.UriSource = New Uri(Image_Folder & "dot_12.png")

                Case 9


                    dot.UriSource = New Uri(Image_Folder & "dot_14.png")
            End Select

            dot.EndInit()
            Dots(x) = dot
        Next

    End Sub

    ''' <summary>
    ''' Builds the job-count label and returns it through the ByRef Label so it can be kept on the
    ''' profile. Zero shows "clear" at 9 points with anchor Y 2.2. Any other count shows the number
    ''' at 12 points with anchor Y 1.95. Both are centred horizontally on the point.
    ''' </summary>
    Private Shared Sub Draw_Tech__Count(ByVal loc As Microsoft.Maps.MapControl.WPF.Location,
                                            ByRef layer As MapLayer,
                                            ByVal iCount As Integer,
                                            ByVal opac As Double,
                                            ByRef Label As Label,
                                            Optional ByVal slotAdj As Integer = 0,
                                            Optional ByVal perid As String = "")

        ' INNER


        Label = New Label

        Dim origin As PositionOrigin = PositionOrigin.Center
        If iCount = 0 Then
            Label.Content = "clear"
            Label.FontSize = 9
            origin.Y = origin.Y + 1.7
            Label.Foreground = New SolidColorBrush(Colors.Black)
        Else
            Label.Content = (iCount)
            Label.FontSize = 12
            origin.Y = origin.Y + 1.45
            Label.Foreground = New SolidColorBrush(Colors.Black)
        End If
        Label.Opacity = opac
        Label.HorizontalContentAlignment = HorizontalAlignment.Center
        Label.Margin = New Thickness(0, 0, 0, 0)

        layer.AddChild(Label, loc, origin)

    End Sub
    ''' <summary>
    ''' Builds the 13-point black name label, returned through ByRef Label. The text is cut to six
    ''' characters and trimmed, and txt must not be Nothing. The anchor is Center shifted to X 0.51,
    ''' Y 2.55.
    ''' </summary>
    Private Shared Sub Draw_Tech__Tech_Name(ByVal loc As Microsoft.Maps.MapControl.WPF.Location,
                                            ByRef layer As MapLayer,
                                            ByVal txt As String,
                                            ByVal opac As Double,
                                            ByRef Label As Label,
                                            Optional ByVal slotAdj As Integer = 0)
        ' INNER

        Label = New Label


        If txt.Length > 6 Then
            txt = txt.Substring(0, 6).Trim
        End If

        Label.Content = txt
        Label.Foreground = New SolidColorBrush(Colors.Black)
        Label.FontSize = 13
        Label.HorizontalContentAlignment = HorizontalAlignment.Center
        Label.Margin = New Thickness(0, 0, 0, 0)
        Label.Opacity = opac
        Dim origin As PositionOrigin = PositionOrigin.Center
        origin.Y = origin.Y + 2.05
        origin.X = origin.X + 0.01
        layer.AddChild(Label, loc, origin)

    End Sub
    ''' <summary>
    ''' Builds the 72x64 vehicle image, anchored BottomCenter and returned through ByRef image. It
    ''' records the chosen icon number in p.Current_Icon, which Move_Tech later compares. Title
    ''' codes 20 and 21 pick the tech and ls vehicle files; any other value picks the mgr file.
    ''' </summary>
    Private Shared Sub Draw_Tech__Draw_Tech(ByVal loc As Microsoft.Maps.MapControl.WPF.Location,
                                            ByRef layer As MapLayer,
                                            ByVal iTitle As Integer,
                                            ByVal opac As Double,
                                            ByRef image As Image,
                                            ByVal iCount As Integer, ByRef p As GPS_Profile)
        Try

            ' INNER
            image = New Image()
            image.Height = 64
            image.Width = 72
            Dim src1 As New BitmapImage()
            src1.BeginInit()
            ' CHECK WHICH PIC TO DISPLAY
            Dim sIconFile As String

            ' Code 21 uses the wider 1-or-2 band for sign2: with two jobs, code 21 gives sign2,
            ' while any other code gives sign4.
            If iTitle = 21 Then
                If iCount = 0 Then
                    sIconFile = "sign3"
                    p.Current_Icon = 3
                ElseIf iCount = 1 Or iCount = 2 Then
                    sIconFile = "sign2"
                    p.Current_Icon = 2
                ElseIf iCount > 2 Then
                    sIconFile = "sign4"
                    p.Current_Icon = 4
                Else
                    sIconFile = "sign5"
                    p.Current_Icon = 5
                End If
            Else
                If iCount = 0 Then
                    sIconFile = "sign3"
                    p.Current_Icon = 3
                ElseIf iCount = 1 Then
                    sIconFile = "sign2"
                    p.Current_Icon = 2
                ElseIf iCount > 1 Then
                    sIconFile = "sign4"
                    p.Current_Icon = 4
                Else
                    sIconFile = "sign5"
                    p.Current_Icon = 5
                End If
            End If
            ' SET IMAGE

            If iTitle = 20 Then
                src1.UriSource = New Uri(Image_Folder & sIconFile & "__tech_vehicle.png")
            ElseIf iTitle = 21 Then
                src1.UriSource = New Uri(Image_Folder & sIconFile & "__ls_vehicle.png")
            Else
                src1.UriSource = New Uri(Image_Folder & sIconFile & "__mgr_vehicle.png")
            End If

            src1.EndInit()
            image.Source = src1
            image.Opacity = opac
            image.Stretch = Stretch.Fill
            layer.AddChild(image, loc, PositionOrigin.BottomCenter)

        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Selector version of the vehicle image. It uses the same size, icon rules and Current_Icon
    ''' update as Draw_Tech__Draw_Tech, but loads the _nb files.
    ''' </summary>
    Private Shared Sub Draw_Tech__Draw_Tech_Selector(ByVal loc As Microsoft.Maps.MapControl.WPF.Location,
                                        ByRef layer As MapLayer,
                                        ByVal iTitle As Integer,
                                        ByVal opac As Double,
                                        ByRef image As Image,
                                        ByVal iCount As Integer, ByRef p As Overlap_Selector.Selector_Profile)
        Try


            ' INNER
            image = New Image()
            image.Height = 64
            image.Width = 72
            Dim src1 As New BitmapImage()
            src1.BeginInit()
            ' CHECK WHICH PIC TO DISPLAY
            Dim sIconFile As String
            If iTitle = 21 Then
                If iCount = 0 Then
                    sIconFile = "sign3"
                    p.Current_Icon = 3
                ElseIf iCount = 1 Or iCount = 2 Then
                    sIconFile = "sign2"
                    p.Current_Icon = 2
                ElseIf iCount > 2 Then
                    sIconFile = "sign4"
                    p.Current_Icon = 4
                Else
                    sIconFile = "sign5"
                    p.Current_Icon = 5
                End If
            Else

                If iCount = 0 Then
                    sIconFile = "sign3"
                    p.Current_Icon = 3
                ElseIf iCount = 1 Then
                    sIconFile = "sign2"
                    p.Current_Icon = 2
                ElseIf iCount > 1 Then
                    sIconFile = "sign4"
                    p.Current_Icon = 4
                Else
                    sIconFile = "sign5"
                    p.Current_Icon = 5
                End If
            End If
            ' SET IMAGE

            If iTitle = 20 Then
                src1.UriSource = New Uri(Image_Folder & sIconFile & "__tech_vehicle_nb.png")
            ElseIf iTitle = 21 Then
                src1.UriSource = New Uri(Image_Folder & sIconFile & "__ls_vehicle_nb.png")
            Else
                src1.UriSource = New Uri(Image_Folder & sIconFile & "__mgr_vehicle_nb.png")
            End If

            src1.EndInit()
            image.Source = src1
            image.Opacity = opac
            image.Stretch = Stretch.Fill
            Dim origin As PositionOrigin = PositionOrigin.BottomCenter
            Dim a As New Point
            set_Slot_Adj(p.Slot, a)

            layer.AddChild(image, loc, origin)

        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(ex.Message)
        End Try
    End Sub
    Private Shared Sub set_Slot_Adj(ByVal slot As Integer, ByRef x As Double, ByRef y As Double)
    End Sub
    Private Shared Sub set_Slot_Adj(ByVal slot As Integer, ByRef p As Point)
    End Sub


End Class
End Namespace
