' Pulls a report from the reporting service one day at a time and shows it in a Janus GridEX grid,
' either as customer-detail rows or as parts-and-labor totals. Pull_Setup checks that a location
' is picked, resets the running maxima, queues each day from start to end and rebuilds the
' columns, then calls Pull_Next, which sends one request per queued day tagged with this form's
' page ID. Connection__Response moves each matching reply to the UI thread, and for the 3000 and
' 3010 replies it decodes the data and then calls Pull_Next again, so only one request is
' outstanding at a time. Parts-and-labor replies build up in Pulled_EIs, per-tech totals and
' all-tech totals, and after the last day the rows are rebuilt from those lists whenever the
' grouping, colouring or keyword controls change.
Imports Janus.Windows.GridEX
Imports Newtonsoft.Json
Imports WelroTra.PRIRELOR.EI
Imports WelroTra.PRIRELOR.WCF_Engine

Public Class frm_Report__EI__Detail
    Dim Approved_MAs As New List(Of Long)
    ''' <summary>
    ''' Tags every request this form sends, so Connection__Response can ignore replies meant for
    ''' other pages that share Req.
    ''' </summary>
    Dim my_page_id As Long = PRIRELOR.Misc.Get_Special_ID

    Dim oTax As Boolean
    ''' <summary>
    ''' Cache of people already resolved by Show_Report; pIDLst holds the same people's IDs, so a
    ''' Contains check decides whether Get_Per must be called.
    ''' </summary>
    Dim pLst As New List(Of PRIRELOR.Personnel.Personnel__Detail)
    Dim pIDLst As New List(Of String)
    ''' <summary>
    ''' Running maxima of aggregated line totals, one per grouping and line type, used as the
    ''' divisor for pay-scale row shading; Pull_Setup zeroes them before each pull.
    ''' </summary>
    Dim Amount_NoGroup_Highest_Parts As Decimal = 0
    Dim Amount_NoGroup_Highest_Labor As Decimal = 0
    Dim Amount_Tech_Highest_Parts As Decimal = 0
    Dim Amount_Tech_Highest_Labor As Decimal = 0
    ''' <summary>
    ''' Largest pre-tax invoice total. It is filled only in Pull_Next after the last day has
    ''' arrived, so it spans the whole pull.
    ''' </summary>
    Dim Amount_EI_Highest As Decimal = 0

    ''' <summary>
    ''' One customer-detail record as carried in the 3000 reply: fields joined by MidKey and closed
    ''' by ZndKey, in the order Compile writes and Decopmile reads.
    ''' </summary>
    Private Class EI__Detail__Result_Detail
        Public Cust_First_Name As String
        Public Cust_Last_Name As String
        Public Account As String
        Public Tech As String
        Public Total As Decimal
        Public Task As String
        Public GMT_Stamp As String
        Public Cust_Contact As String
        Public Cust_Email_Address As String
        Public AREA As String
        Public YEAR As String
        Public MAKE As String
        Public MODEL As String
        Public Zipcode As String
        Public UID As Guid

        ''' <summary>
        ''' Compile does not escape field values, so a value containing either marker could not be
        ''' told apart from a separator.
        ''' </summary>
        Const MidKey As String = "*Am#f"
        Const ZndKey As String = "z^9@f4"
        ''' <summary>
        ''' The tail order is UID then Zipcode, and Decopmile reads in this same order, so adding or
        ''' moving a field means changing both. Total becomes text through VB string concatenation,
        ''' which uses the current culture.
        ''' </summary>
        Friend Function Compile() As String
            Return "" & Cust_First_Name & MidKey &
                Cust_Last_Name & MidKey &
                Account & MidKey &
                Tech & MidKey &
                Total & MidKey &
                Task & MidKey &
                GMT_Stamp & MidKey &
                Cust_Contact & MidKey &
                Cust_Email_Address & MidKey &
                AREA & MidKey &
                YEAR & MidKey &
                MAKE & MidKey &
                MODEL & MidKey &
                UID.ToString & MidKey &
                Zipcode & MidKey &
                ZndKey
        End Function

        ''' <summary>
        ''' Cut is called over and over on the same Working string and returns successive fields, so
        ''' each call removes what it returns. data is consumed the same way, which is why it is
        ''' ByRef and why Show_Report's loop comes to an end.
        ''' </summary>
        Friend Sub Decopmile(ByRef data As String)
            Dim Working As String
            Working = Cut(data, ZndKey)
            Cust_First_Name = Cut(Working, MidKey)
            Cust_Last_Name = Cut(Working, MidKey)
            Account = Cut(Working, MidKey)
            Tech = Cut(Working, MidKey)
            ' sDecimal and sGuid turn the field text back into typed values for Total and UID.
            Total = sDecimal(Cut(Working, MidKey))
            Task = Cut(Working, MidKey)
            GMT_Stamp = Cut(Working, MidKey)
            Cust_Contact = Cut(Working, MidKey)
            Cust_Email_Address = Cut(Working, MidKey)
            AREA = Cut(Working, MidKey)
            YEAR = Cut(Working, MidKey)
            MAKE = Cut(Working, MidKey)
            MODEL = Cut(Working, MidKey)
            UID = sGuid(Cut(Working, MidKey))
            Zipcode = Cut(Working, MidKey)
        End Sub

    End Class
    Private Class EI__Parts_Lbor__Item__Detail
        Public Call_UID As Guid
        Public EI_UID As Guid
        Public Parts As New List(Of LS_LineItem)
        Public Labor As New List(Of LS_LineItem)
        Public EI_Number__Tech As Long
        Public EI_Number__Loc As Long
        Public GMT_Created As Date
        Public Tech As String
        Public UserName As String
        Public Indexed As String
        Public Total_Before_Tax As Decimal
        ''' <summary>
        ''' Builds the keyword-search text from the invoice's two numbers, creation date, tech ID,
        ''' tech name and each line item's own Indexed text, passed through Index_This. It needs
        ''' UserName set and the line items indexed first, which holds because Pull_Next calls it
        ''' only after all days are decoded.
        ''' </summary>
        Public Sub setIndexed()
            Dim str As String = ""
            For Each p In Parts
                str &= " " & p.Indexed
            Next
            For Each p In Labor
                str &= " " & p.Indexed
            Next
            Me.Indexed = PRIRELOR.Misc.Index_This(EI_Number__Loc & " " & EI_Number__Tech & " " & GMT_Created.ToShortDateString & " " & Tech & " " & UserName & " " & str)
        End Sub


        ''' <summary>
        ''' Builds one fixed-width menu line: the local creation time padded to 26 characters, the
        ''' quantity padded to 8, then the currency total. In the Courier New menu font these line
        ''' up under the Date/Qty/Total header. Under "###0.#" a quantity of 3 shows as "3" and 2.5
        ''' as "2.5".
        ''' </summary>
        Public Function getMenuText(ByVal lsitem As LS_LineItem) As String
            Return PadStringForColumn(Me.GMT_Created.ToLocalTime.ToString, 26, " ") & PadStringForColumn(lsitem.Qty.ToString("###0.#"), 8, " ") & lsitem.Total.ToString("c")
        End Function
        ''' <summary>
        ''' Forces input to exactly totalWidth characters by cutting longer text and right-padding
        ''' shorter text. For example, "Date" at width 26 gets 22 trailing spaces, and a
        ''' 30-character timestamp keeps only its first 26.
        ''' </summary>
        Function PadStringForColumn(ByVal input As String, ByVal totalWidth As Integer, Optional ByVal paddingChar As Char = " "c) As String
            If input.Length > totalWidth Then
                Return input.Substring(0, totalWidth)
            End If
            Return input.PadRight(totalWidth, paddingChar)
        End Function
    End Class
    ''' <summary>
    ''' Parts and labor totals for one tech, keyed by trimmed description; NoTech_Totals reuses this
    ''' type with no Tech_ID for the all-techs view.
    ''' </summary>
    Private Class parts_labor__Item__TechGroup__Detail
        Public Tech_ID As String
        Public User_Name As String
        Public Parts__Totals As New List(Of LS_LineItem)
        Public Labor__Totals As New List(Of LS_LineItem)
        ''' <summary>
        ''' Linear search by exact description. Nothing means the description has not been seen yet,
        ''' and callers then add a new total.
        ''' </summary>
        Public Function getLabor__Totals_Item(ByVal title As String) As LS_LineItem
            For Each i In Labor__Totals
                If i.Description = title Then Return i
            Next
            Return Nothing
        End Function
        Function getParts__Totals_Item(ByVal title As String) As LS_LineItem
            For Each i In Parts__Totals
                If i.Description = title Then Return i
            Next
            Return Nothing
        End Function
    End Class

    ''' <summary>
    ''' Raw invoices from every pulled day, plus the two aggregated views built from them;
    ''' Pull_Setup resets all three for a parts-and-labor pull.
    ''' </summary>
    Dim Pulled_EIs As New List(Of EI__Parts_Lbor__Item__Detail)
    Dim Tech_Breakdown As New List(Of parts_labor__Item__TechGroup__Detail)
    Dim NoTech_Totals As New parts_labor__Item__TechGroup__Detail
    ''' <summary>
    ''' Columns are kept as fields so the refresh can show or hide them per grouping; they are
    ''' created anew on each parts-and-labor Pull_Setup.
    ''' </summary>
    Dim Tech_Column As Janus.Windows.GridEX.GridEXColumn
    Dim Invoice_Number_Column As Janus.Windows.GridEX.GridEXColumn
    Dim Tech_Number_Column As Janus.Windows.GridEX.GridEXColumn
    Dim LineItem_Column As Janus.Windows.GridEX.GridEXColumn
    ''' <summary>
    ''' Days still to request. Pull_Next dequeues one per call and ends the pull when the queue is
    ''' empty.
    ''' </summary>
    Dim Dates_To_Pull As New Queue(Of Date)
    ''' <summary>
    ''' The menu currently open on a row, kept so that it and its font can be disposed before the
    ''' next menu is built or when the form goes away.
    ''' </summary>
    Dim Last_Menu As ContextMenuStrip
    ''' <summary>
    ''' The Font assigned in gx_MouseUp is captured before the menu is disposed so it can be
    ''' disposed separately as well.
    ''' </summary>
    Private Sub Release_Last_Menu()
        If IsNothing(Last_Menu) Then Exit Sub
        Dim f As Font = Last_Menu.Font
        Last_Menu.Dispose()
        f.Dispose()
        Last_Menu = Nothing
    End Sub
    ''' <summary>
    ''' Clears the global frmR_EI__Detail reference that Load set, so later code does not reach this
    ''' disposed form through it.
    ''' </summary>
    Private Sub frm_Report__EI__Detail_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        Release_Last_Menu()
        frmR_EI__Detail = Nothing
    End Sub


    ''' <summary>
    ''' Registers this instance globally, sets the icon, calls rf.Setup, gives the grid an empty
    ''' root table for Pull_Setup to fill, and subscribes to Req.Response; FormClosing removes the
    ''' subscription.
    ''' </summary>
    Private Sub frm_Report__EI__Detail_Load(sender As Object, e As EventArgs) Handles Me.Load
        frmR_EI__Detail = Me
        Icon = My.Resources.icon_report
        rf.Setup(Per.Access_Levels.Reports_Marketing, False, ucReport_Feilds.BGStyles.Normal, 0)
        gx.RootTable = New GridEXTable

        AddHandler Req.Response, AddressOf Connection__Response

    End Sub
    Private Sub Connection__Response(ByVal r As Request_Details)
        ' The Req.Response event is shared, so replies carrying another page's ID are ignored
        ' here.
        If r.Page_ID = my_page_id Then
            ' Replies arrive here off the form's thread, and Invoke runs the action on the UI
            ' thread. Any exception from Invoke or from the action itself is caught and dropped
            ' here.
            Try
                Me.Invoke(New Delegate__Response(AddressOf Connection__Response__Action), r)
            Catch ex As Exception
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Decodes a reply by its request header, then asks for the next day. Pull_Next sits outside
    ''' the Try, so a day whose data fails to decode is dropped and the chain of requests still
    ''' carries on.
    ''' </summary>
    Private Sub Connection__Response__Action(ByVal r As Request_Details)
        Select Case r.header
            Case 3000
                Try
                    Show_Report(r.Results)
                Catch ex As Exception
                End Try
                Pull_Next()
            Case 3010
                Try
                    Parts_Labor__Decompile(r.Results)
                Catch ex As Exception
                End Try
                Pull_Next()

        End Select
    End Sub
    ''' <summary>
    ''' Linear search of Tech_Breakdown by exact tech ID; returns Nothing when this tech has no
    ''' totals yet.
    ''' </summary>
    Private Function getTech(ByVal Tech_ID As String) As parts_labor__Item__TechGroup__Detail
        For Each Tech In Tech_Breakdown
            If Tech.Tech_ID = Tech_ID Then Return Tech
        Next
        Return Nothing
    End Function
    ''' <summary>
    ''' Adds one day's invoices from the JSON reply to Pulled_EIs and folds every line into the
    ''' all-tech totals and the per-tech totals, keyed by description. An empty reply adds nothing.
    ''' </summary>
    Private Sub Parts_Labor__Decompile(ByVal results As String)
        If Not String.IsNullOrEmpty(results) Then
            Dim lst = JsonConvert.DeserializeObject(Of List(Of EI__Parts_Lbor__Item__Detail))(results)

            ' Descriptions are trimmed before anything matches on them, so "Oil Filter " and "Oil
            ' Filter" merge into one total, and each line's search text is built from the trimmed
            ' value.
            For Each i In lst
                For Each p In i.Parts
                    p.Description = p.Description.Trim
                    p.setIndexed()
                Next
                For Each p In i.Labor
                    p.Description = p.Description.Trim
                    p.setIndexed()
                Next
            Next

            Pulled_EIs.AddRange(lst.ToArray)
            Dim Approved_Advisor As New List(Of Guid)
            For Each m In lst
                If Not IsNothing(m) Then
                    Dim item As LS_LineItem
                    For Each p In m.Parts
                        ' The first line with a given description seeds the total through Clone,
                        ' and later lines with that description add their Qty and Total into it.
                        ' For example, Filter lines of 10 and then 15 leave one total of 25, and
                        ' Amount_NoGroup_Highest_Parts rises to 25 if that is the largest so far.
                        item = NoTech_Totals.getParts__Totals_Item(p.Description)
                        If IsNothing(item) Then
                            item = p.Clone
                            NoTech_Totals.Parts__Totals.Add(item)
                        Else
                            item.Qty += p.Qty
                            item.Total += p.Total
                        End If
                        ' The maximum is checked after each merge, so it tracks running totals
                        ' rather than single lines.
                        If item.Total > Amount_NoGroup_Highest_Parts Then Amount_NoGroup_Highest_Parts = item.Total
                    Next
                    For Each l In m.Labor
                        item = NoTech_Totals.getLabor__Totals_Item(l.Description)
                        If IsNothing(item) Then
                            item = l.Clone
                            NoTech_Totals.Labor__Totals.Add(item)
                        Else
                            item.Qty += l.Qty
                            item.Total += l.Total
                        End If
                        If item.Total > Amount_NoGroup_Highest_Labor Then Amount_NoGroup_Highest_Labor = item.Total
                    Next


                    ' Techs are grouped by the invoice's tech ID. A new group resolves its display
                    ' name once through Get_Per__Name_or_ID, and the invoice takes that same name
                    ' for its grid rows and search text.
                    Dim Tech As parts_labor__Item__TechGroup__Detail = getTech(m.Tech)
                    If IsNothing(Tech) Then
                        Tech = New parts_labor__Item__TechGroup__Detail
                        Tech.Tech_ID = m.Tech
                        Tech.User_Name = PRIRELOR.Personnel.Mgr.Get_Per__Name_or_ID(m.Tech)
                        Tech_Breakdown.Add(Tech)
                    End If
                    m.UserName = Tech.User_Name
                    For Each p In m.Parts
                        item = Tech.getParts__Totals_Item(p.Description)
                        If IsNothing(item) Then
                            item = p.Clone
                            Tech.Parts__Totals.Add(item)
                        Else
                            item.Qty += p.Qty
                            item.Total += p.Total
                        End If
                        ' The per-tech total is re-indexed with the tech's name and ID on every
                        ' merge, so a keyword search in tech grouping can match them.
                        item.setIndexed(Tech.User_Name & " " & Tech.Tech_ID)
                        If item.Total > Amount_Tech_Highest_Parts Then Amount_Tech_Highest_Parts = item.Total
                    Next
                    For Each l In m.Labor
                        item = Tech.getLabor__Totals_Item(l.Description)
                        If IsNothing(item) Then
                            item = l.Clone
                            Tech.Labor__Totals.Add(item)
                        Else
                            item.Qty += l.Qty
                            item.Total += l.Total
                        End If
                        item.setIndexed(Tech.User_Name & " " & Tech.Tech_ID)
                        If item.Total > Amount_Tech_Highest_Labor Then Amount_Tech_Highest_Labor = item.Total
                    Next

                End If
            Next

        End If
    End Sub
    ''' <summary>
    ''' Rebuilds the rows from data already pulled, without sending any request. Tech grouping lists
    ''' Tech_Breakdown totals, invoice grouping lists every line of each invoice in Pulled_EIs, and
    ''' no grouping lists NoTech_Totals. Each row's colour goes into the hidden BG cell, which
    ''' gx_FormattingRow applies.
    ''' </summary>
    Private Sub parts_labor__Refresh_Report()
        gx.ClearItems()

        Dim BG As New Color
        ' Band colour for alternate rows in gray mode. BG_Toggle starts True, so the first row is
        ' white, the second this gray, and so on.
        BG = Color.FromArgb(255, 230, 230, 230)

        Dim status_item As GridEXRow
        Dim BG_Toggle As Boolean = True


        ' The search text is trimmed and upper-cased. An empty box turns filtering off; otherwise
        ' a row is kept only if its Indexed text contains the keyword as a substring.
        Dim KeyWord As String = txtKeyWord.Text.Trim.ToUpper
        Dim KeySearch As Boolean = Not String.IsNullOrEmpty(KeyWord)

        Dim num As Decimal
        ' Tech grouping hides the invoice-only columns and shows one row per tech per description,
        ' for labor or parts depending on the option buttons.
        If rbGroup_Tech.Checked Then
            Tech_Column.Visible = True
            Invoice_Number_Column.Visible = False
            LineItem_Column.Visible = False
            Tech_Number_Column.Visible = False
            For Each tech In Tech_Breakdown
                If rbLabor.Checked Then
                    For Each main In tech.Labor__Totals
                        If KeySearch Then

                            If Not main.Indexed.Contains(KeyWord) Then
                                Continue For
                            End If

                        End If

                        status_item = gx.AddItem
                        status_item.BeginEdit()
                        status_item.Cells("TechID").Value = tech.Tech_ID
                        status_item.Cells("Tech").Value = tech.User_Name
                        status_item.Cells("Part").Value = main.Description
                        status_item.Cells("SKU").Value = main.SKU
                        status_item.Cells("QTY").Value = main.Qty
                        status_item.Cells("Total").Value = main.Total.ToString("c")

                        If rbColor_Gray.Checked Then
                            If BG_Toggle Then
                                BG_Toggle = False
                                status_item.Cells("BG").Value = Color.White
                            Else
                                BG_Toggle = True
                                status_item.Cells("BG").Value = BG
                            End If
                        Else
                            ' Pay-scale shading takes the row's share of the largest total, and
                            ' the bigger the share, the greener the row. For example, 50 out of a
                            ' highest 200 gives 0.25, so 255 - 25 = 230 and the colour
                            ' (230,255,230); the highest row itself gets (155,255,155). Zero or
                            ' negative totals, or a zero maximum, stay white, which also avoids
                            ' dividing by zero.
                            If main.Total <= 0 Or Amount_Tech_Highest_Labor = 0 Then
                                status_item.Cells("BG").Value = Color.White
                            Else
                                num = main.Total / Amount_Tech_Highest_Labor
                                num = 255 - (num * 100)
                                If num > 255 Then num = 255
                                status_item.Cells("BG").Value = Color.FromArgb(255, num, 255, num)
                            End If
                        End If
                        status_item.EndEdit()
                        status_item = Nothing
                    Next
                ElseIf rbParts.Checked Then
                    For Each main In tech.Parts__Totals
                        If KeySearch Then

                            If Not main.Indexed.Contains(KeyWord) Then
                                Continue For
                            End If

                        End If

                        status_item = gx.AddItem
                        status_item.BeginEdit()
                        status_item.Cells("TechID").Value = tech.Tech_ID
                        status_item.Cells("Tech").Value = tech.User_Name
                        status_item.Cells("Part").Value = main.Description
                        status_item.Cells("SKU").Value = main.SKU
                        status_item.Cells("QTY").Value = main.Qty
                        status_item.Cells("Total").Value = main.Total.ToString("c")
                        If rbColor_Gray.Checked Then
                            If BG_Toggle Then
                                BG_Toggle = False
                                status_item.Cells("BG").Value = Color.White
                            Else
                                BG_Toggle = True
                                status_item.Cells("BG").Value = BG
                            End If
                        Else
                            ' Same shading as the labor rows, scaled by the largest per-tech parts
                            ' total.
                            If main.Total <= 0 Or Amount_Tech_Highest_Parts = 0 Then
                                status_item.Cells("BG").Value = Color.White
                            Else
                                num = main.Total / Amount_Tech_Highest_Parts
                                num = 255 - (num * 100)
                                If num > 255 Then num = 255
                                status_item.Cells("BG").Value = Color.FromArgb(255, num, 255, num)
                            End If
                        End If
                        status_item.EndEdit()
                        status_item = Nothing
                    Next
                End If
            Next
        ElseIf rbGroup_Invoice.Checked Then
            ' Invoice grouping shows every column, and one colour covers all labor and part rows
            ' of an invoice.
            Tech_Column.Visible = True
            Invoice_Number_Column.Visible = True
            LineItem_Column.Visible = True
            Tech_Number_Column.Visible = True

            Dim BG_Pay As Color = Color.White
            For Each EI As EI__Parts_Lbor__Item__Detail In Pulled_EIs

                ' With the checkbox ticked, invoices that have labor lines only are left out
                ' entirely.
                If cbHideInvoiceswithoutParts.Checked Then
                    If EI.Parts.Count = 0 Then
                        Continue For
                    End If
                End If

                If KeySearch Then
                    If Not EI.Indexed.Contains(KeyWord) Then
                        Continue For
                    End If
                End If


                ' The colour is picked once per invoice, so gray banding alternates between
                ' invoices rather than rows, and pay-scale mode scales by Amount_EI_Highest, the
                ' largest pre-tax invoice.
                If rbColor_Gray.Checked Then
                    If BG_Toggle Then
                        BG_Toggle = False
                        BG_Pay = Color.White
                    Else
                        BG_Toggle = True
                        BG_Pay = BG
                    End If
                Else
                    If EI.Total_Before_Tax <= 0 Or Amount_EI_Highest = 0 Then
                        BG_Pay = Color.White
                    Else
                        num = EI.Total_Before_Tax / Amount_EI_Highest
                        num = 255 - (num * 100)
                        If num > 255 Then num = 255
                        BG_Pay = Color.FromArgb(255, num, 255, num)
                    End If
                End If
                ' Within each invoice, labor rows come before part rows, and the LineItem cell
                ' marks which is which.
                For Each item In EI.Labor
                    status_item = gx.AddItem()
                    status_item.BeginEdit()
                    status_item.Cells("TechID").Value = EI.Tech
                    status_item.Cells("Tech").Value = EI.UserName
                    status_item.Cells("Loc Number").Value = EI.EI_Number__Loc
                    status_item.Cells("Tech Number").Value = EI.EI_Number__Tech
                    status_item.Cells("EI_UID").Value = EI.EI_UID

                    status_item.Cells("Part").Value = item.Description
                    status_item.Cells("SKU").Value = item.SKU
                    status_item.Cells("QTY").Value = item.Qty
                    status_item.Cells("Total").Value = item.Total.ToString("c")
                    status_item.Cells("LineItem").Value = "Labor"
                    status_item.Cells("BG").Value = BG_Pay
                    status_item.EndEdit()
                Next
                For Each item In EI.Parts
                    status_item = gx.AddItem()
                    status_item.BeginEdit()
                    status_item.Cells("TechID").Value = EI.Tech
                    status_item.Cells("Tech").Value = EI.UserName
                    status_item.Cells("Loc Number").Value = EI.EI_Number__Loc
                    status_item.Cells("Tech Number").Value = EI.EI_Number__Tech
                    status_item.Cells("EI_UID").Value = EI.EI_UID

                    status_item.Cells("Part").Value = item.Description
                    status_item.Cells("SKU").Value = item.SKU
                    status_item.Cells("QTY").Value = item.Qty
                    status_item.Cells("Total").Value = item.Total.ToString("c")
                    status_item.Cells("LineItem").Value = "Part"

                    Dim ss As New GridEXFormatStyle
                    ss.BackColor = Color.Green
                    status_item.RowStyle = ss

                    status_item.Cells("BG").Value = BG_Pay
                    status_item.EndEdit()
                Next
            Next
        ElseIf rbGroup_None.Checked Then
            ' With no grouping the tech columns are hidden and rows come from the all-tech totals,
            ' with the tech cells left blank.
            Tech_Column.Visible = False
            Invoice_Number_Column.Visible = False
            LineItem_Column.Visible = False
            Tech_Number_Column.Visible = False


            If rbLabor.Checked Then
                For Each main In NoTech_Totals.Labor__Totals

                    If KeySearch Then

                        If Not main.Indexed.Contains(KeyWord) Then
                            Continue For
                        End If

                    End If

                    status_item = gx.AddItem
                    status_item.BeginEdit()
                    status_item.Cells("TechID").Value = ""
                    status_item.Cells("Tech").Value = ""
                    status_item.Cells("Part").Value = main.Description
                    status_item.Cells("SKU").Value = main.SKU
                    status_item.Cells("QTY").Value = main.Qty
                    status_item.Cells("Total").Value = main.Total.ToString("c")

                    If rbColor_Gray.Checked Then

                        If BG_Toggle Then
                            BG_Toggle = False
                            status_item.Cells("BG").Value = Color.White
                        Else
                            BG_Toggle = True
                            status_item.Cells("BG").Value = BG
                        End If
                    Else
                        ' Scaled by the all-tech labor maximum, using the same formula as the tech
                        ' view.
                        If main.Total <= 0 Or Amount_NoGroup_Highest_Labor = 0 Then
                            status_item.Cells("BG").Value = Color.White
                        Else
                            num = main.Total / Amount_NoGroup_Highest_Labor
                            num = 255 - (num * 100)
                            If num > 255 Then num = 255
                            status_item.Cells("BG").Value = Color.FromArgb(255, num, 255, num)
                        End If
                    End If
                    status_item.EndEdit()
                    status_item = Nothing
                Next
            ElseIf rbParts.Checked Then
                For Each main In NoTech_Totals.Parts__Totals

                    If KeySearch Then

                        If Not main.Indexed.Contains(KeyWord) Then
                            Continue For
                        End If

                    End If
                    status_item = gx.AddItem
                    status_item.BeginEdit()
                    status_item.Cells("TechID").Value = ""
                    status_item.Cells("Tech").Value = ""
                    status_item.Cells("Part").Value = main.Description
                    status_item.Cells("SKU").Value = main.SKU
                    status_item.Cells("QTY").Value = main.Qty
                    status_item.Cells("Total").Value = main.Total.ToString("c")
                    If rbColor_Gray.Checked Then
                        If BG_Toggle Then
                            BG_Toggle = False
                            status_item.Cells("BG").Value = Color.White
                        Else
                            BG_Toggle = True
                            status_item.Cells("BG").Value = BG
                        End If
                    Else
                        ' Scaled by the all-tech parts maximum.
                        If main.Total <= 0 Or Amount_NoGroup_Highest_Parts = 0 Then
                            status_item.Cells("BG").Value = Color.White
                        Else
                            num = main.Total / Amount_NoGroup_Highest_Parts
                            num = 255 - (num * 100)
                            If num > 255 Then num = 255
                            status_item.Cells("BG").Value = Color.FromArgb(255, num, 255, num)
                        End If
                    End If
                    status_item.EndEdit()
                    status_item = Nothing
                Next
            End If
        End If
        ' Column widths are refitted after each rebuild, because row content changes with grouping
        ' and filter.
        gx.AutoSizeColumns()
    End Sub
    ''' <summary>
    ''' Decodes a 3000 reply into customer-detail rows and appends them to the grid. Rows from
    ''' earlier days stay, since only Pull_Setup clears the grid.
    ''' </summary>
    Private Sub Show_Report(ByVal results As String)

        Dim CRList As New List(Of EI__Detail__Result_Detail)

        Dim CR As EI__Detail__Result_Detail
        Dim Per As PRIRELOR.Personnel.Personnel__Detail

        ' Each pass removes one record from results through Decopmile's ByRef parameter, and the
        ' loop ends when nothing is left; an empty or null reply adds no rows.
        While Not String.IsNullOrEmpty(results)
            CR = New EI__Detail__Result_Detail
            CR.Decopmile(results)
            ' Tech IDs are replaced by display names. A cached person is found in pLst; otherwise
            ' Get_Per is called once and the result is cached. If Get_Per finds nobody, the raw ID
            ' stays, and the next record with that ID is looked up again.
            If pIDLst.Contains(CR.Tech) Then
                For Each P In pLst
                    If P.ID = CR.Tech Then
                        CR.Tech = P.Display_Name
                        Exit For
                    End If
                Next
            Else
                Per = PRIRELOR.Personnel.Mgr.Get_Per(CR.Tech)
                If Not IsNothing(Per) Then
                    CR.Tech = Per.Display_Name
                    pLst.Add(Per)
                    pIDLst.Add(Per.ID)
                End If
            End If
            ' The contact is cleaned and then reformatted through the phone-number helpers, and
            ' Task passes through convert_IDs before it is displayed.
            CR.Cust_Contact = PRIRELOR.Misc.PhoneNumber_Pretty(PRIRELOR.Misc.PhoneNumber_Clean(CR.Cust_Contact))
            CR.Task = PRIRELOR.Services.Mgr.convert_IDs(CR.Task)

            CRList.Add(CR)
        End While

        For Each d In CRList
            Dim status_item = gx.AddItem
            status_item.BeginEdit()
            status_item.Cells("Cust First Name").Value = d.Cust_First_Name
            status_item.Cells("Cust Last Name").Value = d.Cust_Last_Name
            status_item.Cells("Account").Value = d.Account
            status_item.Cells("Tech").Value = d.Tech
            status_item.Cells("Total").Value = d.Total
            status_item.Cells("Task").Value = d.Task

            ' GMT_Stamp is parsed by set_SDT and shown in local time.
            status_item.Cells("Date").Value = PRIRELOR.Date_TS.set_SDT(d.GMT_Stamp).ToLocalTime

            status_item.Cells("Cust Contact").Value = d.Cust_Contact
            status_item.Cells("Cust Email Address").Value = d.Cust_Email_Address
            status_item.Cells("Area").Value = d.AREA


            ' The year text is parsed with sLong and passed through Empty_Or_Long before it goes
            ' into the cell.
            status_item.Cells("Veh Year").Value = PRIRELOR.Currency.Empty_Or_Long(sLong(d.YEAR))
            status_item.Cells("Veh Make").Value = d.MAKE
            status_item.Cells("Veh Model").Value = d.MODEL

            ' The hidden UID cell is what gx_MouseDoubleClick reads to open the invoice.
            status_item.Cells("UID").Value = d.UID

            status_item.Cells("Zipcode").Value = d.Zipcode

            status_item.EndEdit()

        Next

        gx.AutoSizeColumns()


    End Sub

    ''' <summary>
    ''' Ends a pull: re-enables both pull buttons and the grid that Pull_Setup disabled, plays sound
    ''' 1 and hides the progress bar.
    ''' </summary>
    Private Sub Report_Finished()
        buttPullv7.Enabled = True
        buttPullParts.Enabled = True


        Me.gx.Enabled = True
        Play_Sound(1)
        ProgressBar1.Visible = False
    End Sub
    Private Sub Refresh_Location_List()


    End Sub

    ''' <summary>
    ''' Minimizes this form, and the reports form if it is open, before passing the grid with its
    ''' current rows to Export_PHASEOUT.v2 under the report title.
    ''' </summary>
    Private Sub buttExport_Click(sender As Object, e As EventArgs) Handles buttExport.Click, buttExport2.Click
        Me.WindowState = FormWindowState.Minimized
        If Not IsNothing(frmNewReports) Then frmNewReports.WindowState = FormWindowState.Minimized
        PRIRELOR.Export_PHASEOUT.v2(Me.gx, "Digital Invoice Detail", "", "", False, False, False, False)
    End Sub

    ''' <summary>
    ''' Unsubscribes from Req.Response so replies stop reaching this form once it closes; Load made
    ''' the subscription.
    ''' </summary>
    Private Sub frm_Report__Tax_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        RemoveHandler Req.Response, AddressOf Connection__Response
    End Sub

    Private Sub Pull_Setup()
        ' Nothing is cleared or sent unless rf.is_Loc_Checked reports a checked location.
        If Not rf.is_Loc_Checked() Then
            MsgBox("You must select a location.", vbOKOnly, "Pull Report")
            Exit Sub
        End If

        gx.ClearItems()
        Me.gx.Enabled = False


        ' The maxima restart at zero, so shading reflects only the new pull.
        Amount_EI_Highest = 0
        Amount_NoGroup_Highest_Parts = 0
        Amount_NoGroup_Highest_Labor = 0
        Amount_Tech_Highest_Parts = 0
        Amount_Tech_Highest_Labor = 0

        ' Queues each day from start to end inclusive; for example, a start on a Monday and an end
        ' on Wednesday gives three requests. If the end comes before the start the queue stays
        ' empty, and Pull_Next finishes straight away.
        Dim At As Date = rf.getDate_Start
        Dates_To_Pull.Clear()
        While At <= rf.getDate_End
            Dates_To_Pull.Enqueue(At)
            At = At.AddDays(1)
        End While


        ' Columns are rebuilt for the chosen report. Row cells are later set by these keys, so
        ' renaming a key here means renaming it wherever rows are filled.
        gx.RootTable.Columns.Clear()

        If Report_Pulling = Report_Type.Parts_Labor Then
            parts_labor_pTools.Visible = True
            Pulled_EIs.Clear()
            ' NoTech_Totals is replaced, and Pulled_EIs and Tech_Breakdown are emptied, so totals
            ' from an earlier pull do not carry over.
            NoTech_Totals = New parts_labor__Item__TechGroup__Detail
            Tech_Breakdown.Clear()
            LineItem_Column = New GridEXColumn("LineItem")
            gx.RootTable.Columns.Add(LineItem_Column)
            ' The hidden TechID column lets gx_MouseUp find the tech's group from a selected row.
            gx.RootTable.Columns.Add("TechID").Visible = False
            Tech_Column = New GridEXColumn("Tech")
            gx.RootTable.Columns.Add(Tech_Column)
            Invoice_Number_Column = New GridEXColumn("Loc Number")
            Tech_Number_Column = New GridEXColumn("Tech Number")
            gx.RootTable.Columns.Add(Invoice_Number_Column)
            gx.RootTable.Columns.Add(Tech_Number_Column)
            gx.RootTable.Columns.Add("Part").Caption = "Description"
            gx.RootTable.Columns.Add("SKU")
            gx.RootTable.Columns.Add("QTY")

            gx.RootTable.Columns.Add("Total")
            ' EI_UID and BG are hidden: the first feeds the receipt menu, and the second holds
            ' each row's colour for gx_FormattingRow.
            gx.RootTable.Columns.Add("EI_UID").Visible = False
            gx.RootTable.Columns.Add("BG").Visible = False

        ElseIf Report_Pulling = Report_Type.Detail Then
            parts_labor_pTools.Visible = False
            gx.RootTable.Columns.Add("Cust First Name")
            gx.RootTable.Columns.Add("Cust Last Name")
            gx.RootTable.Columns.Add("Account")
            gx.RootTable.Columns.Add("Tech")
            ' Negative totals show in parentheses and zero as a blank, following the three
            ' sections of the format string.
            gx.RootTable.Columns.Add("Total").FormatString = "$#,##0.00;($#,##0.00); "
            gx.RootTable.Columns.Add("Task")
            gx.RootTable.Columns.Add("Date")

            gx.RootTable.Columns.Add("Cust Contact")
            gx.RootTable.Columns.Add("Cust Email Address")
            gx.RootTable.Columns.Add("Area")
            gx.RootTable.Columns.Add("Veh Year")
            gx.RootTable.Columns.Add("Veh Make")
            gx.RootTable.Columns.Add("Veh Model")


            gx.RootTable.Columns.Add("Zipcode")


            gx.RootTable.Columns.Add("UID").Visible = False

        End If
        ProgressBar1.Value = 0
        ProgressBar1.Maximum = Dates_To_Pull.Count
        ProgressBar1.Visible = True
        ' Both pull buttons stay disabled until Report_Finished, so a second pull cannot reset the
        ' queue and lists partway through the chain.
        buttPullv7.Enabled = False
        buttPullParts.Enabled = False
        TabControl1.SelectTab(1)
        ' Sends the first request; each later one is sent from Connection__Response__Action.
        Pull_Next()
    End Sub
    ''' <summary>
    ''' Sets the report type before Pull_Setup, which branches on it for the columns, as Pull_Next
    ''' does for the request header.
    ''' </summary>
    Private Sub buttPullv7_Click(sender As Object, e As EventArgs) Handles buttPullv7.Click
        Report_Pulling = Report_Type.Detail


        Pull_Setup()

    End Sub
    Private Sub buttPullParts_Click(sender As Object, e As EventArgs) Handles buttPullParts.Click
        Report_Pulling = Report_Type.Parts_Labor


        Pull_Setup()
    End Sub

    ''' <summary>
    ''' Picks the request header Pull_Next sends: 3000 for Detail, 3010 for Parts_Labor, 3020 for
    ''' Labor.
    ''' </summary>
    Private Enum Report_Type
        Detail
        Parts_Labor
        Labor
    End Enum
    Dim Report_Pulling As Report_Type
    ''' <summary>
    ''' Sends the request for the next queued day or, when none remain, finishes the pull.
    ''' </summary>
    Private Sub Pull_Next()
        If Dates_To_Pull.Count = 0 Then
            If Report_Pulling = Report_Type.Parts_Labor Then
                ' Totals are computed only after every day has arrived. Each invoice is indexed,
                ' its pre-tax total is the sum of all labor and part line totals, and the largest
                ' becomes Amount_EI_Highest; for example, labor 80 plus parts 20 and 15 gives 115.
                For Each EI As EI__Parts_Lbor__Item__Detail In Pulled_EIs
                    EI.setIndexed()

                    EI.Total_Before_Tax = 0
                    For Each l In EI.Labor
                        EI.Total_Before_Tax += l.Total
                    Next
                    For Each p In EI.Parts
                        EI.Total_Before_Tax += p.Total
                    Next
                    If EI.Total_Before_Tax > Amount_EI_Highest Then Amount_EI_Highest = EI.Total_Before_Tax
                Next

                parts_labor__Refresh_Report()

            End If
            Report_Finished()
        Else
            ' Progress moves up once per request and never goes past Maximum.
            If ProgressBar1.Value + 1 > ProgressBar1.Maximum Then
                ProgressBar1.Value = ProgressBar1.Maximum
            Else
                ProgressBar1.Value += 1
            End If

            Dim d = Dates_To_Pull.Dequeue

            ' Each request covers d through 23:59:59.998 of the same calendar day, both converted
            ' with get_SDT, together with the values from rf.get_Locs and rf.getMA_ID.
            Dim d_end = New Date(d.Year, d.Month, d.Day, 23, 59, 59, 998)

            Select Case Report_Pulling
                Case Report_Type.Detail
                    PRIRELOR.WCF_Engine.SendData(3000, PRIRELOR.WCF_Engine.Sections.Reporting, 0, my_page_id, New String() {rf.get_Locs, PRIRELOR.Date_TS.get_SDT(d), PRIRELOR.Date_TS.get_SDT(d_end)}, New Long() {rf.getMA_ID}, Nothing)
                Case Report_Type.Parts_Labor
                    PRIRELOR.WCF_Engine.SendData(3010, PRIRELOR.WCF_Engine.Sections.Reporting, 0, my_page_id, New String() {rf.get_Locs, PRIRELOR.Date_TS.get_SDT(d), PRIRELOR.Date_TS.get_SDT(d_end)}, New Long() {rf.getMA_ID}, Nothing)
                Case Report_Type.Labor
                    PRIRELOR.WCF_Engine.SendData(3020, PRIRELOR.WCF_Engine.Sections.Reporting, 0, my_page_id, New String() {rf.get_Locs, PRIRELOR.Date_TS.get_SDT(d), PRIRELOR.Date_TS.get_SDT(d_end)}, New Long() {rf.getMA_ID}, Nothing)
            End Select


        End If
    End Sub
    Private Sub old_report()

    End Sub

    ''' <summary>
    ''' For the detail report only, opens the invoice whose hidden UID is on the first selected
    ''' record row, using the URL from Generate_URL; an empty UID does nothing.
    ''' </summary>
    Private Sub gx_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles gx.MouseDoubleClick
        If gx.SelectedItems.Count = 0 Then Exit Sub
        If gx.SelectedItems(0).RowType = RowType.Record Then
            If Report_Pulling = Report_Type.Detail Then
                Dim UID As Guid = gx.SelectedItems(0).GetRow.Cells("UID").Value
                If UID = Guid.Empty Then
                Else
                    Process.Start(PRIRELOR.EI.mgr.Generate_URL(UID, rf.getMA_ID))
                End If
            End If
        End If
    End Sub


    ''' <summary>
    ''' Switching between labor and parts raises CheckedChanged on both buttons. Only the focused
    ''' one, the one the user clicked, triggers a refresh, so the rows are rebuilt once and
    ''' programmatic changes do not rebuild them.
    ''' </summary>
    Private Sub rbParts_CheckedChanged(sender As Object, e As EventArgs) Handles rbLabor.CheckedChanged, rbParts.CheckedChanged
        If sender.Focused Then
            parts_labor__Refresh_Report()
        End If
    End Sub

    ''' <summary>
    ''' Finds a top-level menu entry by its exact text, so each creation date gets only one submenu.
    ''' </summary>
    Private Function getMenuItem(ByVal title As String, ByVal items As ToolStripItemCollection) As ToolStripMenuItem
        For Each toolitem As ToolStripItem In items
            If toolitem.Text = title Then Return toolitem
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' For parts-and-labor reports, builds a context menu that lists the invoice lines behind the
    ''' selected row, and each entry opens that invoice's receipt.
    ''' </summary>
    Private Sub gx_MouseUp(sender As Object, e As MouseEventArgs) Handles gx.MouseUp
        If gx.SelectedItems.Count = 0 Then Exit Sub
        If gx.SelectedItems(0).RowType = RowType.Record Then
            If Report_Pulling = Report_Type.Parts_Labor Then
                ' Qty decides the layout: above 30 the lines are grouped into one submenu per
                ' creation date, and otherwise they are listed flat under a single header.
                Dim Qty As Integer = gx.SelectedItems(0).GetRow.Cells("Qty").Value


                ' The previous menu is released first, so only one menu and its font exist at a
                ' time.
                Release_Last_Menu()
                Dim cms As New ContextMenuStrip
                cms.Font = New Font("Courier New", 10, FontStyle.Regular)
                Last_Menu = cms


                ' There is no top-level header when lines go into date submenus, which each get
                ' their own, or in invoice grouping, which shows a single item.
                If Qty > 30 Or rbGroup_Invoice.Checked Then
                Else
                    cms.Items.Add(New ToolStripMenuItem(Me.PadStringForColumn("Date", 26, " ") & Me.PadStringForColumn("Qty", 8, " ") & "Total"))
                    cms.Items.Add(New ToolStripSeparator)
                End If


                Dim sTemp As String
                Dim t As ToolStripMenuItem

                Dim Description As String = gx.SelectedItems(0).GetRow.Cells("Part").Value

                ' Tech grouping matches lines by the row's tech and description, invoice grouping
                ' needs only the row's invoice ID, and no grouping matches the description across
                ' all invoices.
                If rbGroup_Tech.Checked Then

                    Dim Tech_ID As String = (gx.SelectedItems(0).GetRow.Cells("TechID").Value & "").trim
                    Dim Tech As parts_labor__Item__TechGroup__Detail = getTech(Tech_ID)
                    ' If the tech is unknown, the menu stays built but is never shown;
                    ' Release_Last_Menu disposes it on the next click.
                    If IsNothing(Tech) Then Exit Sub
                    For Each i In Pulled_EIs
                        If i.Tech = Tech.Tech_ID Then
                            If rbParts.Checked Then


                                For Each p In i.Parts
                                    If p.Description = Description Then

                                        ' For example, Qty 45 with lines created on two different
                                        ' days gives two date submenus, each starting with the
                                        ' Date/Qty/Total header and a separator.
                                        If Qty > 30 Then
                                            sTemp = i.GMT_Created.ToShortDateString
                                            t = getMenuItem(sTemp, cms.Items)
                                            If IsNothing(t) Then
                                                t = New ToolStripMenuItem(sTemp)
                                                t.DropDownItems.Add(New ToolStripMenuItem(Me.PadStringForColumn("Date", 26, " ") & Me.PadStringForColumn("Qty", 8, " ") & "Total"))
                                                t.DropDownItems.Add(New ToolStripSeparator)
                                                cms.Items.Add(t)
                                            End If
                                            t.DropDownItems.Add(New ToolStripMenuItem(i.getMenuText(p), Nothing, AddressOf menu__Open_Receipt) With {.Tag = i.EI_UID})
                                        Else
                                            cms.Items.Add(New ToolStripMenuItem(i.getMenuText(p), Nothing, AddressOf menu__Open_Receipt) With {.Tag = i.EI_UID})
                                        End If

                                    End If
                                Next
                            Else


                                For Each p In i.Labor
                                    If p.Description = Description Then
                                        If Qty > 30 Then
                                            sTemp = i.GMT_Created.ToShortDateString
                                            t = getMenuItem(sTemp, cms.Items)
                                            If IsNothing(t) Then
                                                t = New ToolStripMenuItem(sTemp)
                                                t.DropDownItems.Add(New ToolStripMenuItem(Me.PadStringForColumn("Date", 26, " ") & Me.PadStringForColumn("Qty", 8, " ") & "Total"))
                                                t.DropDownItems.Add(New ToolStripSeparator)
                                                cms.Items.Add(t)
                                            End If
                                            t.DropDownItems.Add(New ToolStripMenuItem(i.getMenuText(p), Nothing, AddressOf menu__Open_Receipt) With {.Tag = i.EI_UID})
                                        Else
                                            cms.Items.Add(New ToolStripMenuItem(i.getMenuText(p), Nothing, AddressOf menu__Open_Receipt) With {.Tag = i.EI_UID})
                                        End If
                                    End If
                                Next

                            End If
                        End If
                    Next
                ElseIf rbGroup_Invoice.Checked Then
                    Dim EI_UID As Guid = gx.SelectedItems(0).GetRow.Cells("EI_UID").Value
                    cms.Items.Add(New ToolStripMenuItem("Open Receipt", Nothing, AddressOf menu__Open_Receipt) With {.Tag = EI_UID})
                Else
                    For Each i In Pulled_EIs
                        If rbParts.Checked Then
                            For Each p In i.Parts
                                If p.Description = Description Then
                                    If Qty > 30 Then
                                        sTemp = i.GMT_Created.ToShortDateString
                                        t = getMenuItem(sTemp, cms.Items)
                                        If IsNothing(t) Then
                                            t = New ToolStripMenuItem(sTemp)
                                            t.DropDownItems.Add(New ToolStripMenuItem(Me.PadStringForColumn("Date", 26, " ") & Me.PadStringForColumn("Qty", 8, " ") & "Total"))
                                            t.DropDownItems.Add(New ToolStripSeparator)
                                            cms.Items.Add(t)
                                        End If
                                        t.DropDownItems.Add(New ToolStripMenuItem(i.getMenuText(p), Nothing, AddressOf menu__Open_Receipt) With {.Tag = i.EI_UID})
                                    Else
                                        cms.Items.Add(New ToolStripMenuItem(i.getMenuText(p), Nothing, AddressOf menu__Open_Receipt) With {.Tag = i.EI_UID})
                                    End If
                                End If
                            Next

                        Else
                            For Each p In i.Labor
                                If p.Description = Description Then

                                    If Qty > 30 Then
                                        sTemp = i.GMT_Created.ToShortDateString
                                        t = getMenuItem(sTemp, cms.Items)
                                        If IsNothing(t) Then
                                            t = New ToolStripMenuItem(sTemp)
                                            t.DropDownItems.Add(New ToolStripMenuItem(Me.PadStringForColumn("Date", 26, " ") & Me.PadStringForColumn("Qty", 8, " ") & "Total"))
                                            t.DropDownItems.Add(New ToolStripSeparator)
                                            cms.Items.Add(t)
                                        End If
                                        t.DropDownItems.Add(New ToolStripMenuItem(i.getMenuText(p), Nothing, AddressOf menu__Open_Receipt) With {.Tag = i.EI_UID})
                                    Else
                                        cms.Items.Add(New ToolStripMenuItem(i.getMenuText(p), Nothing, AddressOf menu__Open_Receipt) With {.Tag = i.EI_UID})
                                    End If

                                End If
                            Next
                        End If
                    Next
                End If
                ' Shown at the mouse position relative to the control that was clicked.
                cms.Show(CType(sender, Control), e.Location)
            End If
        End If
    End Sub
    Function PadStringForColumn(ByVal input As String, ByVal totalWidth As Integer, Optional ByVal paddingChar As Char = " "c) As String
        If input.Length > totalWidth Then
            Return input.Substring(0, totalWidth)
        End If
        Return input.PadRight(totalWidth, paddingChar)
    End Function
    ''' <summary>
    ''' Draws the first 10 characters of the item's text at the left edge and the rest 100 pixels
    ''' further right.
    ''' </summary>
    Private Sub ContextMenuStrip1_DrawItem(sender As Object, e As DrawItemEventArgs)
        Dim SmallBox As ToolStripMenuItem = sender.Items(e.Index)
        Dim v2 As Integer = 100

        e.Graphics.DrawString(SmallBox.Text.Substring(0, 10), e.Font, Brushes.Black, e.Bounds.Left, e.Bounds.Top)
        e.Graphics.DrawString(SmallBox.Text.Substring(10), e.Font, Brushes.Black, e.Bounds.Left + v2, e.Bounds.Top)


    End Sub
    ''' <summary>
    ''' Opens the receipt for the invoice ID stored in the clicked item's Tag; empty IDs are
    ''' ignored.
    ''' </summary>
    Private Sub menu__Open_Receipt(sender As Object, e As EventArgs)
        Dim EI_UID As Guid = sender.Tag
        If EI_UID = Guid.Empty Then
        Else
            Process.Start(PRIRELOR.EI.mgr.Generate_URL(EI_UID, rf.getMA_ID))
        End If

    End Sub
    ''' <summary>
    ''' Regrouping refreshes once per user click, as the labor/parts buttons do, and the
    ''' hide-without-parts checkbox is enabled only in invoice grouping, the only view that reads
    ''' it.
    ''' </summary>
    Private Sub rbGroup_Tech_CheckedChanged(sender As Object, e As EventArgs) Handles rbGroup_Invoice.CheckedChanged, rbGroup_Tech.CheckedChanged, rbGroup_None.CheckedChanged
        If Not sender.Focused = False Then
            parts_labor__Refresh_Report()
            cbHideInvoiceswithoutParts.Enabled = rbGroup_Invoice.Checked
        End If
    End Sub

    ''' <summary>
    ''' Applies each parts-and-labor row's stored BG colour as its back colour when the row is
    ''' formatted; detail reports keep the default styling.
    ''' </summary>
    Private Sub gx_FormattingRow(sender As Object, e As RowLoadEventArgs) Handles gx.FormattingRow
        If Report_Pulling = Report_Type.Parts_Labor Then
            If e.Row.RowType = RowType.Record Then
                e.Row.RowStyle = New GridEXFormatStyle With {.BackColor = e.Row.Cells("BG").Value}
            End If
        End If
    End Sub

    ''' <summary>
    ''' Fills the panel with a left-to-right gradient from white to green, the same colours as the
    ''' pay-scale shading.
    ''' </summary>
    Private Sub Panel2_Paint(sender As Object, e As PaintEventArgs) Handles Panel2.Paint

        ' Create a rectangle that fills the panel's client area.
        Dim panel_rect As Rectangle = Me.Panel2.ClientRectangle

        ' Create a linear gradient brush (left to right) 
        Using brush As New System.Drawing.Drawing2D.LinearGradientBrush(panel_rect, Color.White, Color.Green, System.Drawing.Drawing2D.LinearGradientMode.Horizontal)

            ' Fill the panel's rectangle with brush)
            e.Graphics.FillRectangle(brush, panel_rect)
        End Using

    End Sub

    ''' <summary>
    ''' Refreshes only on a change the user made, using the same focus check as the option buttons.
    ''' </summary>
    Private Sub cbHideInvoiceswithoutParts_CheckedChanged(sender As Object, e As EventArgs) Handles cbHideInvoiceswithoutParts.CheckedChanged
        If Not sender.Focused = False Then parts_labor__Refresh_Report()
    End Sub

    ''' <summary>
    ''' Switching between gray banding and pay-scale colouring rebuilds the rows once per user
    ''' click.
    ''' </summary>
    Private Sub rbColor_Gray_CheckedChanged(sender As Object, e As EventArgs) Handles rbColor_PayScale.CheckedChanged, rbColor_Gray.CheckedChanged
        If Not sender.Focused = False Then parts_labor__Refresh_Report()
    End Sub

    ''' <summary>
    ''' Filters again on every keystroke with no focus check, rebuilding all rows each time.
    ''' </summary>
    Private Sub txtKeyWord_TextChanged(sender As Object, e As EventArgs) Handles txtKeyWord.TextChanged
        parts_labor__Refresh_Report()
    End Sub
End Class
