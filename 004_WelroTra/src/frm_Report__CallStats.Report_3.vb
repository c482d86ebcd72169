' Fills the lvAcQB list view with a call-statistics summary taken entirely from RC__Counts(0). The
' rows are grouped into Locksmith, Roadside and Combined sections, then CDU, Pick, Tire, Jump and
' Gas sections. Each section opens with a colored header row holding its total, followed by
' per-outcome counts and percentage ratios. Show_Report_3 rebuilds the whole list on each call,
' and Format_Ratio turns each part/whole pair into a one-decimal percentage string.
Imports Janus.Windows.GridEX
Imports Janus.Windows.UI.Tab

Imports Microsoft.Web.WebView2.Core 'https://developer.microsoft.com/en-us/microsoft-edge/webview2/
Imports Microsoft.Web.WebView2.WinForms

Partial Public Class frm_Report__CallStats
    Inherits System.Windows.Forms.Form

#Region "Declarations"

#End Region

#Region "Report 3"

    Private Sub Show_Report_3()

        Dim lvAIw As ListView.ListViewItemCollection
        Dim itmAIw As ListViewItem

        ' Clearing the items first lets the report be shown again without appending a second copy
        ' below the first.
        lvAIw = Me.lvAcQB.Items
        lvAIw.Clear()

        'Account Only Calls

        lvAIw.Add("Account Only")
        ' Empty-text rows act as visual spacers between the title and each section.
        lvAIw.Add("")

        itmAIw = New ListViewItem("Locksmith")
        ' The header total adds the four locksmith outcome counts, so it always equals Quote +
        ' Complete + Cancel/GOA shown in the rows beneath it.
        itmAIw.SubItems.Add(RC__Counts(0).LS_Quote + RC__Counts(0).LS_Complete + RC__Counts(0).LS_Cancel + RC__Counts(0).LS_GOA)
        ' An empty third-column cell is added so the row has a cell in that column.
        itmAIw.SubItems.Add("")
        itmAIw.BackColor = Color.LightCoral
        lvAIw.Add(itmAIw)

        itmAIw = New ListViewItem("Quote")
        itmAIw.SubItems.Add(RC__Counts(0).LS_Quote)
        lvAIw.Add(itmAIw)

        itmAIw = New ListViewItem("Complete")
        itmAIw.SubItems.Add(RC__Counts(0).LS_Complete)
        lvAIw.Add(itmAIw)

        itmAIw = New ListViewItem("Cancel/GOA")
        ' Cancel and GOA are kept as separate counts but shown merged in one row, and every ratio
        ' below treats them as one group.
        itmAIw.SubItems.Add(RC__Counts(0).LS_Cancel + RC__Counts(0).LS_GOA)
        lvAIw.Add(itmAIw)

        itmAIw = New ListViewItem("Cancel Ratio")
        ' The cancel ratio leaves quotes out of the denominator; with 3 cancels, 1 GOA and 12
        ' completes it is 4 / 16 = 25.0%.
        itmAIw.SubItems.Add(Format_Ratio(RC__Counts(0).LS_Cancel + RC__Counts(0).LS_GOA, RC__Counts(0).LS_Cancel + RC__Counts(0).LS_GOA + RC__Counts(0).LS_Complete))
        lvAIw.Add(itmAIw)

        itmAIw = New ListViewItem("Quote Ratio")
        ' The quote ratio divides by all four outcomes; with 4 quotes, 4 cancel/GOA and 12
        ' completes it is 4 / 20 = 20.0%.
        itmAIw.SubItems.Add(Format_Ratio(RC__Counts(0).LS_Quote, RC__Counts(0).LS_Cancel + RC__Counts(0).LS_GOA + RC__Counts(0).LS_Complete + RC__Counts(0).LS_Quote))
        lvAIw.Add(itmAIw)

        itmAIw = New ListViewItem("Capture Ratio")
        ' The capture ratio uses the same four-outcome denominator as the quote ratio, so with the
        ' figures above it is 12 / 20 = 60.0%.
        itmAIw.SubItems.Add(Format_Ratio(RC__Counts(0).LS_Complete, RC__Counts(0).LS_Cancel + RC__Counts(0).LS_GOA + RC__Counts(0).LS_Complete + RC__Counts(0).LS_Quote))
        lvAIw.Add(itmAIw)

        lvAIw.Add("")

        'Road Side Calls

        itmAIw = New ListViewItem("Roadside")
        ' The roadside section reads the unprefixed Quote, Complete, Cancel and GOA fields and
        ' mirrors the locksmith rows and ratios exactly.
        itmAIw.SubItems.Add(RC__Counts(0).Complete + RC__Counts(0).Cancel + RC__Counts(0).GOA + RC__Counts(0).Quote)
        itmAIw.BackColor = Color.LightCoral
        lvAIw.Add(itmAIw)

        itmAIw = New ListViewItem("Quote")
        itmAIw.SubItems.Add(RC__Counts(0).Quote)
        lvAIw.Add(itmAIw)

        itmAIw = New ListViewItem("Complete")
        itmAIw.SubItems.Add(RC__Counts(0).Complete)
        lvAIw.Add(itmAIw)

        itmAIw = New ListViewItem("Cancel/GOA")
        itmAIw.SubItems.Add(RC__Counts(0).Cancel + RC__Counts(0).GOA)
        lvAIw.Add(itmAIw)

        itmAIw = New ListViewItem("Cancel Ratio")
        ' Same denominator rule as the locksmith cancel ratio: quotes are excluded.
        itmAIw.SubItems.Add(Format_Ratio(RC__Counts(0).Cancel + RC__Counts(0).GOA, RC__Counts(0).Cancel + RC__Counts(0).GOA + RC__Counts(0).Complete))
        lvAIw.Add(itmAIw)

        itmAIw = New ListViewItem("Quote Ratio")
        itmAIw.SubItems.Add(Format_Ratio(RC__Counts(0).Quote, RC__Counts(0).Cancel + RC__Counts(0).GOA + RC__Counts(0).Complete + RC__Counts(0).Quote))
        lvAIw.Add(itmAIw)

        itmAIw = New ListViewItem("Capture Ratio")
        itmAIw.SubItems.Add(Format_Ratio(RC__Counts(0).Complete, RC__Counts(0).Cancel + RC__Counts(0).GOA + RC__Counts(0).Complete + RC__Counts(0).Quote))
        lvAIw.Add(itmAIw)

        lvAIw.Add("")

        'Add together for Combined Locksmith and Road Side Calls

        itmAIw = New ListViewItem("Combined")
        ' The combined total is the sum of all eight locksmith and roadside outcome counts.
        itmAIw.SubItems.Add(RC__Counts(0).Quote + RC__Counts(0).LS_Quote + RC__Counts(0).Complete + RC__Counts(0).LS_Complete + RC__Counts(0).Cancel + RC__Counts(0).GOA + RC__Counts(0).LS_Cancel + RC__Counts(0).LS_GOA)
        itmAIw.BackColor = Color.LightCoral
        lvAIw.Add(itmAIw)

        itmAIw = New ListViewItem("Quote")
        itmAIw.SubItems.Add(RC__Counts(0).Quote + RC__Counts(0).LS_Quote)
        lvAIw.Add(itmAIw)

        itmAIw = New ListViewItem("Complete")
        itmAIw.SubItems.Add(RC__Counts(0).Complete + RC__Counts(0).LS_Complete)
        lvAIw.Add(itmAIw)

        itmAIw = New ListViewItem("Cancel/GOA")
        itmAIw.SubItems.Add(RC__Counts(0).Cancel + RC__Counts(0).GOA + RC__Counts(0).LS_Cancel + RC__Counts(0).LS_GOA)
        lvAIw.Add(itmAIw)

        itmAIw = New ListViewItem("Cancel Ratio")
        ' Combined ratios pool the raw counts before dividing instead of averaging the two section
        ' ratios; a locksmith 1 of 2 and a roadside 9 of 10 give 10 / 12 = 83.3%, not 70.0%.
        itmAIw.SubItems.Add(Format_Ratio(RC__Counts(0).Cancel + RC__Counts(0).GOA + RC__Counts(0).LS_Cancel + RC__Counts(0).LS_GOA, RC__Counts(0).Cancel + RC__Counts(0).GOA + RC__Counts(0).Complete + RC__Counts(0).LS_Cancel + RC__Counts(0).LS_GOA + RC__Counts(0).LS_Complete))
        lvAIw.Add(itmAIw)

        itmAIw = New ListViewItem("Quote Ratio")
        ' The quote ratio's denominator is the combined total from the header row.
        itmAIw.SubItems.Add(Format_Ratio(RC__Counts(0).Quote + RC__Counts(0).LS_Quote, RC__Counts(0).Cancel + RC__Counts(0).GOA + RC__Counts(0).Complete + RC__Counts(0).Quote + RC__Counts(0).LS_Cancel + RC__Counts(0).LS_GOA + RC__Counts(0).LS_Complete + RC__Counts(0).LS_Quote))
        lvAIw.Add(itmAIw)

        itmAIw = New ListViewItem("Capture Ratio")
        itmAIw.SubItems.Add(Format_Ratio(RC__Counts(0).Complete + RC__Counts(0).LS_Complete, RC__Counts(0).Cancel + RC__Counts(0).GOA + RC__Counts(0).Complete + RC__Counts(0).Quote + RC__Counts(0).LS_Cancel + RC__Counts(0).LS_GOA + RC__Counts(0).LS_Complete + RC__Counts(0).LS_Quote))
        lvAIw.Add(itmAIw)

        lvAIw.Add("")

        'CDU Calls

        itmAIw = New ListViewItem("CDU")
        ' The CDU section and the sections after it have no quote count and hold cancel and GOA in
        ' a single field, so each offers only totals and a cancel ratio. LightBlue headers set
        ' these apart from the LightCoral sections above.
        itmAIw.SubItems.Add(RC__Counts(0).CDU_Complete + RC__Counts(0).CDU_CancelGOA)
        itmAIw.SubItems.Add("")
        itmAIw.BackColor = Color.LightBlue
        lvAIw.Add(itmAIw)

        itmAIw = New ListViewItem("Complete")
        itmAIw.SubItems.Add(RC__Counts(0).CDU_Complete)
        itmAIw.SubItems.Add("")
        lvAIw.Add(itmAIw)

        itmAIw = New ListViewItem("Cancel/GOA")
        itmAIw.SubItems.Add(RC__Counts(0).CDU_CancelGOA)
        itmAIw.SubItems.Add("")
        lvAIw.Add(itmAIw)

        itmAIw = New ListViewItem("Cancel Ratio")
        ' With no quotes, the denominator is simply the section total, so 2 cancel/GOA out of 8
        ' completes gives 2 / 10 = 20.0%.
        itmAIw.SubItems.Add(Format_Ratio(RC__Counts(0).CDU_CancelGOA, RC__Counts(0).CDU_CancelGOA + RC__Counts(0).CDU_Complete))
        itmAIw.SubItems.Add("")
        lvAIw.Add(itmAIw)

        lvAIw.Add("")

        'Pick Calls

        itmAIw = New ListViewItem("Pick")
        itmAIw.SubItems.Add(RC__Counts(0).Pick_Complete + RC__Counts(0).Pick_CancelGOA)
        itmAIw.SubItems.Add("")
        itmAIw.BackColor = Color.LightBlue
        lvAIw.Add(itmAIw)

        itmAIw = New ListViewItem("Complete")
        itmAIw.SubItems.Add(RC__Counts(0).Pick_Complete)
        itmAIw.SubItems.Add("")
        lvAIw.Add(itmAIw)

        itmAIw = New ListViewItem("Cancel/GOA")
        itmAIw.SubItems.Add(RC__Counts(0).Pick_CancelGOA)
        itmAIw.SubItems.Add("")
        lvAIw.Add(itmAIw)

        itmAIw = New ListViewItem("Cancel Ratio")
        ' Pick follows the CDU pattern using the Pick_ fields.
        itmAIw.SubItems.Add(Format_Ratio(RC__Counts(0).Pick_CancelGOA, RC__Counts(0).Pick_CancelGOA + RC__Counts(0).Pick_Complete))
        itmAIw.SubItems.Add("")
        lvAIw.Add(itmAIw)

        lvAIw.Add("")

        'Tire Calls

        itmAIw = New ListViewItem("Tire")
        itmAIw.SubItems.Add(RC__Counts(0).Tire_Complete + RC__Counts(0).Tire_CancelGOA)
        itmAIw.SubItems.Add("")
        itmAIw.BackColor = Color.LightBlue
        lvAIw.Add(itmAIw)

        itmAIw = New ListViewItem("Complete")
        itmAIw.SubItems.Add(RC__Counts(0).Tire_Complete)
        itmAIw.SubItems.Add("")
        lvAIw.Add(itmAIw)

        itmAIw = New ListViewItem("Cancel/GOA")
        itmAIw.SubItems.Add(RC__Counts(0).Tire_CancelGOA)
        itmAIw.SubItems.Add("")
        lvAIw.Add(itmAIw)

        itmAIw = New ListViewItem("Cancel Ratio")
        ' Tire follows the CDU pattern using the Tire_ fields.
        itmAIw.SubItems.Add(Format_Ratio(RC__Counts(0).Tire_CancelGOA, RC__Counts(0).Tire_CancelGOA + RC__Counts(0).Tire_Complete))
        itmAIw.SubItems.Add("")
        lvAIw.Add(itmAIw)

        lvAIw.Add("")

        'Jump Calls

        itmAIw = New ListViewItem("Jump")
        itmAIw.SubItems.Add(RC__Counts(0).JS_Complete + RC__Counts(0).JS_CancelGOA)
        itmAIw.SubItems.Add("")
        itmAIw.BackColor = Color.LightBlue
        lvAIw.Add(itmAIw)

        itmAIw = New ListViewItem("Complete")
        itmAIw.SubItems.Add(RC__Counts(0).JS_Complete)
        itmAIw.SubItems.Add("")
        lvAIw.Add(itmAIw)

        itmAIw = New ListViewItem("Cancel/GOA")
        itmAIw.SubItems.Add(RC__Counts(0).JS_CancelGOA)
        itmAIw.SubItems.Add("")
        lvAIw.Add(itmAIw)

        itmAIw = New ListViewItem("Cancel Ratio")
        ' Jump follows the CDU pattern using the JS_ fields.
        itmAIw.SubItems.Add(Format_Ratio(RC__Counts(0).JS_CancelGOA, RC__Counts(0).JS_CancelGOA + RC__Counts(0).JS_Complete))
        itmAIw.SubItems.Add("")
        lvAIw.Add(itmAIw)

        lvAIw.Add("")

        'Gas Calls

        itmAIw = New ListViewItem("Gas")
        itmAIw.SubItems.Add(RC__Counts(0).Gas_Complete + RC__Counts(0).Gas_CancelGOA)
        itmAIw.SubItems.Add("")
        itmAIw.BackColor = Color.LightBlue
        lvAIw.Add(itmAIw)

        itmAIw = New ListViewItem("Complete")
        itmAIw.SubItems.Add(RC__Counts(0).Gas_Complete)
        itmAIw.SubItems.Add("")
        lvAIw.Add(itmAIw)

        itmAIw = New ListViewItem("Cancel/GOA")
        itmAIw.SubItems.Add(RC__Counts(0).Gas_CancelGOA)
        itmAIw.SubItems.Add("")
        lvAIw.Add(itmAIw)

        itmAIw = New ListViewItem("Cancel Ratio")
        ' Gas follows the CDU pattern and is the last section, so no spacer row follows it.
        itmAIw.SubItems.Add(Format_Ratio(RC__Counts(0).Gas_CancelGOA, RC__Counts(0).Gas_CancelGOA + RC__Counts(0).Gas_Complete))
        itmAIw.SubItems.Add("")
        lvAIw.Add(itmAIw)

    End Sub

    ''' <summary>
    ''' Both arguments are Double, so count sums widen on the way in. The "##0.0" pattern keeps at
    ''' least one integer digit and rounds to one decimal; 1 of 3 gives 33.333… and becomes "33.3%".
    ''' </summary>
    Private Function Format_Ratio(ByVal part As Double, ByVal whole As Double) As String
        ' A zero whole would make the Double division produce NaN or infinity text, so an empty
        ' group reports "0.0%" instead.
        If whole = 0 Then Return Format(0, "##0.0") & "%"
        Return Format((part / whole) * 100, "##0.0") & "%"
    End Function

#End Region

End Class
