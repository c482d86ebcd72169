''' <summary>
''' The master account tab "Customer Page": what the account's customers are shown of it - the
''' company name and, for each of its locations, the name, office number and advertised address and
''' web page. The lines are read from the loaded master account and locations; the view is rebuilt
''' when another account is picked, and only while the tab is in view.
''' </summary>
Public Class uc_Customer_Page
    Inherits System.Windows.Forms.UserControl

    Private Const FILE_TAG As String = "uc_Customer_Page"
    Private Selected_MA As IDSS.Master_Account.Master_Account__Detail
    Private Refresh_Needed As Boolean = True
    Private Screen_InView As Boolean = False

    Friend WithEvents lblCompany As New Label With {.Dock = DockStyle.Top, .Height = 36, .Font = New Font("Microsoft Sans Serif", 14.0!, FontStyle.Bold)}
    Friend WithEvents lvLocations As New ListView With {.Dock = DockStyle.Fill, .View = View.Details, .FullRowSelect = True, .GridLines = True}

    Public Sub New()
        lvLocations.Columns.Add("Location", 220)
        lvLocations.Columns.Add("Office Number", 120)
        lvLocations.Columns.Add("Address", 320)
        lvLocations.Columns.Add("Web Page", 240)
        Controls.Add(lvLocations)
        Controls.Add(lblCompany)
    End Sub

    Public Sub Refresh_Screen(ByRef MA As IDSS.Master_Account.Master_Account__Detail)
        Selected_MA = MA
        If Screen_InView Then
            Show_Page()
        Else
            Refresh_Needed = True
        End If
    End Sub
    Public Sub Screen_Viewed()
        Screen_InView = True
        If Refresh_Needed Then Show_Page()
    End Sub
    Public Sub Screen_Unviewed()
        Screen_InView = False
    End Sub
    Public Sub Shutdown()
        Selected_MA = Nothing
    End Sub

    Private Sub Show_Page()
        Refresh_Needed = False
        lvLocations.Items.Clear()
        If IsNothing(Selected_MA) Then
            lblCompany.Text = ""
            Exit Sub
        End If
        Try
            lblCompany.Text = If(String.IsNullOrEmpty(Selected_MA.Company_Name), Selected_MA.Title, Selected_MA.Company_Name)
            For Each l As IDSS.Location.Location__Detail In Selected_MA.Locations
                If l.Disabled Then Continue For
                Dim li As ListViewItem = lvLocations.Items.Add(l.Loc_Name__Full)
                li.SubItems.Add(IDSS.Misc.PhoneNumber_Pretty(l.Office_Number))
                li.SubItems.Add(String.Join(", ", New String() {l.Adv_Address, l.Adv_City, (l.Adv_State & " " & l.Adv_Zipcode).Trim}.Where(Function(x) Not String.IsNullOrEmpty(x))))
                li.SubItems.Add(l.Adv_Webpage)
            Next
        Catch ex As Exception
            IDSS.Loggingx.Logger.Record(ex, "Show Page", FILE_TAG, False)
        End Try
    End Sub
End Class
