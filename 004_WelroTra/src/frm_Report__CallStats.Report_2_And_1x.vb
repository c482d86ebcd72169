' Fills two ListView controls with call-statistics tables built from count records that the form
' already holds. Show_Report_2 clears lvQB and writes, from Core__Counts(0) alone, three blocks:
' Locksmith, RoadSide and their combination. Each block has a count breakdown plus cancel, quote
' and capture ratios produced by Format_Ratio. It then writes Complete and Cancel/GOA blocks for
' CDU, Pick, Tire, Jump and Gas. Show_Report_1x clears lvReply and writes three sections (public,
' ACCOUNTS and COMBINED), each a run of CS_AddItem rows that pass the current count with matching
' y1 and y2 (or tLYTotal and tLY2Total) counts. Neither method computes counts or totals, so
' Core__Counts, RC__Counts, tTotal, lCoreTotal, lRCTotal and lTotal must hold values before either
' is called.
Partial Public Class frm_Report__CallStats
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Rebuilds lvQB from scratch, so calling it again replaces the rows instead of appending to
    ''' them. Every figure comes from element 0 of Core__Counts, which the first row labels as
    ''' public-only data.
    ''' </summary>
    Private Sub Show_Report_2()
        Dim lvItems As ListView.ListViewItemCollection = lvQB.Items
        lvItems.Clear()
        Dim lvX As ListViewItem

        ' A title row followed by an empty-text item used as a spacer; the single-string Add
        ' overload creates a row with no sub-items, so these rows have blank value columns.
        lvItems.Add("Public Only")
        lvItems.Add("")
        lvX = New ListViewItem("Locksmith")
        ' Block header: the value column holds the sum of all four locksmith outcomes (quote,
        ' complete, cancel and GOA), and the coral background marks the row as a group heading.
        lvX.SubItems.Add(Core__Counts(0).LS_Quote + Core__Counts(0).LS_Complete + Core__Counts(0).LS_Cancel + Core__Counts(0).LS_GOA)
        ' Keeps a third column present but empty, so each row has the same column layout as the
        ' percentage rows.
        lvX.SubItems.Add("")
        lvX.BackColor = Color.LightCoral
        lvItems.Add(lvX)

        lvX = New ListViewItem("Quote")
        lvX.SubItems.Add(Core__Counts(0).LS_Quote)
        lvX.SubItems.Add("")
        lvItems.Add(lvX)

        lvX = New ListViewItem("Complete")
        lvX.SubItems.Add(Core__Counts(0).LS_Complete)
        lvX.SubItems.Add("")
        lvItems.Add(lvX)

        lvX = New ListViewItem("Cancel/GOA")
        ' Cancel and GOA are reported as one outcome here and in every ratio below.
        lvX.SubItems.Add(Core__Counts(0).LS_Cancel + Core__Counts(0).LS_GOA)
        lvX.SubItems.Add("")
        lvItems.Add(lvX)

        lvX = New ListViewItem("Cancel Ratio")
        ' The cancel ratio leaves quotes out of the denominator. With cancel 3, GOA 1 and complete
        ' 16, the call passes 4 and 20 to Format_Ratio, whatever the quote count is.
        lvX.SubItems.Add(Format_Ratio(Core__Counts(0).LS_Cancel + Core__Counts(0).LS_GOA, Core__Counts(0).LS_Cancel + Core__Counts(0).LS_GOA + Core__Counts(0).LS_Complete))
        lvX.SubItems.Add("")
        lvItems.Add(lvX)

        lvX = New ListViewItem("Quote Ratio")
        ' The quote and capture ratios divide by all four outcomes instead. Adding quote 5 to the
        ' figures above gives 5 of 25 here, and 16 of 25 for the capture ratio below.
        lvX.SubItems.Add(Format_Ratio(Core__Counts(0).LS_Quote, Core__Counts(0).LS_Cancel + Core__Counts(0).LS_GOA + Core__Counts(0).LS_Complete + Core__Counts(0).LS_Quote))
        lvX.SubItems.Add("")
        lvItems.Add(lvX)

        lvX = New ListViewItem("Capture Ratio")
        lvX.SubItems.Add(Format_Ratio(Core__Counts(0).LS_Complete, Core__Counts(0).LS_Cancel + Core__Counts(0).LS_GOA + Core__Counts(0).LS_Complete + Core__Counts(0).LS_Quote))
        lvX.SubItems.Add("")
        lvItems.Add(lvX)


        lvItems.Add("")
        ' The RoadSide block repeats the locksmith layout and formulas on the unprefixed fields
        ' (Quote, Complete, Cancel, GOA) instead of the LS_ ones.
        lvX = New ListViewItem("RoadSide")
        lvX.SubItems.Add(Core__Counts(0).Quote + Core__Counts(0).Complete + Core__Counts(0).Cancel + Core__Counts(0).GOA)
        lvX.SubItems.Add("")
        lvX.BackColor = Color.LightCoral
        lvItems.Add(lvX)

        lvX = New ListViewItem("Quote")
        lvX.SubItems.Add(Core__Counts(0).Quote)
        lvX.SubItems.Add("")
        lvItems.Add(lvX)

        lvX = New ListViewItem("Complete")
        lvX.SubItems.Add(Core__Counts(0).Complete)
        lvX.SubItems.Add("")
        lvItems.Add(lvX)

        lvX = New ListViewItem("Cancel/GOA")
        lvX.SubItems.Add(Core__Counts(0).Cancel + Core__Counts(0).GOA)
        lvX.SubItems.Add("")
        lvItems.Add(lvX)

        lvX = New ListViewItem("Cancel Ratio")
        lvX.SubItems.Add(Format_Ratio(Core__Counts(0).Cancel + Core__Counts(0).GOA, Core__Counts(0).Cancel + Core__Counts(0).GOA + Core__Counts(0).Complete))
        lvX.SubItems.Add("")
        lvItems.Add(lvX)

        lvX = New ListViewItem("Quote Ratio")
        lvX.SubItems.Add(Format_Ratio(Core__Counts(0).Quote, Core__Counts(0).Cancel + Core__Counts(0).GOA + Core__Counts(0).Complete + Core__Counts(0).Quote))
        lvX.SubItems.Add("")
        lvItems.Add(lvX)

        lvX = New ListViewItem("Capture Ratio")
        lvX.SubItems.Add(Format_Ratio(Core__Counts(0).Complete, Core__Counts(0).Cancel + Core__Counts(0).GOA + Core__Counts(0).Complete + Core__Counts(0).Quote))
        lvX.SubItems.Add("")
        lvItems.Add(lvX)


        lvItems.Add("")
        lvX = New ListViewItem("Combined")
        ' The Combined block adds each roadside field to its LS_ counterpart before summing, so
        ' its ratios come from pooled counts. For example, 4 of 20 roadside cancels and 1 of 10
        ' locksmith cancels pass 5 and 30, not an average of the two ratios.
        lvX.SubItems.Add(Core__Counts(0).Quote + Core__Counts(0).LS_Quote + Core__Counts(0).Complete + Core__Counts(0).LS_Complete + Core__Counts(0).Cancel + Core__Counts(0).GOA + Core__Counts(0).LS_Cancel + Core__Counts(0).LS_GOA)
        lvX.SubItems.Add("")
        lvX.BackColor = Color.LightCoral
        lvItems.Add(lvX)

        lvX = New ListViewItem("Quote")
        lvX.SubItems.Add(Core__Counts(0).Quote + Core__Counts(0).LS_Quote)
        lvX.SubItems.Add("")
        lvItems.Add(lvX)

        lvX = New ListViewItem("Complete")
        lvX.SubItems.Add(Core__Counts(0).Complete + Core__Counts(0).LS_Complete)
        lvX.SubItems.Add("")
        lvItems.Add(lvX)

        lvX = New ListViewItem("Cancel/GOA")
        lvX.SubItems.Add(Core__Counts(0).Cancel + Core__Counts(0).GOA + Core__Counts(0).LS_Cancel + Core__Counts(0).LS_GOA)
        lvX.SubItems.Add("")
        lvItems.Add(lvX)

        lvX = New ListViewItem("Cancel Ratio")
        ' Same denominator rule as the separate blocks: quotes are left out here and included in
        ' the quote and capture ratios below.
        lvX.SubItems.Add(Format_Ratio(Core__Counts(0).Cancel + Core__Counts(0).GOA + Core__Counts(0).LS_Cancel + Core__Counts(0).LS_GOA, Core__Counts(0).Cancel + Core__Counts(0).GOA + Core__Counts(0).Complete + Core__Counts(0).LS_Cancel + Core__Counts(0).LS_GOA + Core__Counts(0).LS_Complete))
        lvX.SubItems.Add("")
        lvItems.Add(lvX)

        lvX = New ListViewItem("Quote Ratio")
        lvX.SubItems.Add(Format_Ratio(Core__Counts(0).Quote + Core__Counts(0).LS_Quote, Core__Counts(0).Cancel + Core__Counts(0).GOA + Core__Counts(0).Complete + Core__Counts(0).Quote + Core__Counts(0).LS_Cancel + Core__Counts(0).LS_GOA + Core__Counts(0).LS_Complete + Core__Counts(0).LS_Quote))
        lvX.SubItems.Add("")
        lvItems.Add(lvX)

        lvX = New ListViewItem("Capture Ratio")
        lvX.SubItems.Add(Format_Ratio(Core__Counts(0).Complete + Core__Counts(0).LS_Complete, Core__Counts(0).Cancel + Core__Counts(0).GOA + Core__Counts(0).Complete + Core__Counts(0).Quote + Core__Counts(0).LS_Cancel + Core__Counts(0).LS_GOA + Core__Counts(0).LS_Complete + Core__Counts(0).LS_Quote))
        lvX.SubItems.Add("")
        lvItems.Add(lvX)

        lvItems.Add("")
        ' The service blocks from here on use a light blue heading and read only Complete and a
        ' pre-combined CancelGOA field. They therefore show no quote row and only a cancel ratio.
        lvX = New ListViewItem("CDU")
        lvX.SubItems.Add(Core__Counts(0).CDU_Complete + Core__Counts(0).CDU_CancelGOA)
        lvX.SubItems.Add("")
        lvX.BackColor = Color.LightBlue
        lvItems.Add(lvX)

        lvX = New ListViewItem("Complete")
        lvX.SubItems.Add(Core__Counts(0).CDU_Complete)
        lvX.SubItems.Add("")
        lvItems.Add(lvX)

        lvX = New ListViewItem("Cancel/GOA")
        lvX.SubItems.Add(Core__Counts(0).CDU_CancelGOA)
        lvX.SubItems.Add("")
        lvItems.Add(lvX)

        lvX = New ListViewItem("Cancel Ratio")
        ' The denominator is cancel/GOA plus complete; 2 cancelled and 6 completed pass 2 and 8.
        lvX.SubItems.Add(Format_Ratio(Core__Counts(0).CDU_CancelGOA, Core__Counts(0).CDU_CancelGOA + Core__Counts(0).CDU_Complete))
        lvX.SubItems.Add("")
        lvItems.Add(lvX)

        lvItems.Add("")
        ' Same three-row layout as CDU, on the Pick_ fields.
        lvX = New ListViewItem("Pick")
        lvX.SubItems.Add(Core__Counts(0).Pick_Complete + Core__Counts(0).Pick_CancelGOA)
        lvX.SubItems.Add("")
        lvX.BackColor = Color.LightBlue
        lvItems.Add(lvX)

        lvX = New ListViewItem("Complete")
        lvX.SubItems.Add(Core__Counts(0).Pick_Complete)
        lvX.SubItems.Add("")
        lvItems.Add(lvX)

        lvX = New ListViewItem("Cancel/GOA")
        lvX.SubItems.Add(Core__Counts(0).Pick_CancelGOA)
        lvX.SubItems.Add("")
        lvItems.Add(lvX)

        lvX = New ListViewItem("Cancel Ratio")
        lvX.SubItems.Add(Format_Ratio(Core__Counts(0).Pick_CancelGOA, Core__Counts(0).Pick_CancelGOA + Core__Counts(0).Pick_Complete))
        lvX.SubItems.Add("")
        lvItems.Add(lvX)

        lvItems.Add("")
        ' Same layout on the Tire_ fields.
        lvX = New ListViewItem("Tire")
        lvX.SubItems.Add(Core__Counts(0).Tire_Complete + Core__Counts(0).Tire_CancelGOA)
        lvX.SubItems.Add("")
        lvX.BackColor = Color.LightBlue
        lvItems.Add(lvX)

        lvX = New ListViewItem("Complete")
        lvX.SubItems.Add(Core__Counts(0).Tire_Complete)
        lvX.SubItems.Add("")
        lvItems.Add(lvX)

        lvX = New ListViewItem("Cancel/GOA")
        lvX.SubItems.Add(Core__Counts(0).Tire_CancelGOA)
        lvX.SubItems.Add("")
        lvItems.Add(lvX)

        lvX = New ListViewItem("Cancel Ratio")
        lvX.SubItems.Add(Format_Ratio(Core__Counts(0).Tire_CancelGOA, Core__Counts(0).Tire_CancelGOA + Core__Counts(0).Tire_Complete))
        lvX.SubItems.Add("")
        lvItems.Add(lvX)

        lvItems.Add("")
        ' Same layout on the JS_ fields, labelled Jump.
        lvX = New ListViewItem("Jump")
        lvX.SubItems.Add(Core__Counts(0).JS_Complete + Core__Counts(0).JS_CancelGOA)
        lvX.SubItems.Add("")
        lvX.BackColor = Color.LightBlue
        lvItems.Add(lvX)

        lvX = New ListViewItem("Complete")
        lvX.SubItems.Add(Core__Counts(0).JS_Complete)
        lvX.SubItems.Add("")
        lvItems.Add(lvX)

        lvX = New ListViewItem("Cancel/GOA")
        lvX.SubItems.Add(Core__Counts(0).JS_CancelGOA)
        lvX.SubItems.Add("")
        lvItems.Add(lvX)

        lvX = New ListViewItem("Cancel Ratio")
        lvX.SubItems.Add(Format_Ratio(Core__Counts(0).JS_CancelGOA, Core__Counts(0).JS_CancelGOA + Core__Counts(0).JS_Complete))
        lvX.SubItems.Add("")
        lvItems.Add(lvX)

        lvItems.Add("")
        ' The Gas block is the last one, so no spacer row follows it.
        lvX = New ListViewItem("Gas")
        lvX.SubItems.Add(Core__Counts(0).Gas_Complete + Core__Counts(0).Gas_CancelGOA)
        lvX.SubItems.Add("")
        lvX.BackColor = Color.LightBlue
        lvItems.Add(lvX)

        lvX = New ListViewItem("Complete")
        lvX.SubItems.Add(Core__Counts(0).Gas_Complete)
        lvX.SubItems.Add("")
        lvItems.Add(lvX)

        lvX = New ListViewItem("Cancel/GOA")
        lvX.SubItems.Add(Core__Counts(0).Gas_CancelGOA)
        lvX.SubItems.Add("")
        lvItems.Add(lvX)

        lvX = New ListViewItem("Cancel Ratio")
        lvX.SubItems.Add(Format_Ratio(Core__Counts(0).Gas_CancelGOA, Core__Counts(0).Gas_CancelGOA + Core__Counts(0).Gas_Complete))
        lvX.SubItems.Add("")
        lvItems.Add(lvX)

    End Sub

    ''' <summary>
    ''' Rebuilds lvReply from three sections with one layout: a header row with the section's share
    ''' of lTotal, one CS_AddItem row per call type, a plain Total row, outcome rows, and a Quotes
    ''' row. Each CS_AddItem call passes, in order, a base total, the current count, the label, and
    ''' the y1 and y2 counterparts of that count.
    ''' </summary>
    Private Sub Show_Report_1x()
        Dim lvItems As ListView.ListViewItemCollection = lvReply.Items
        lvItems.Clear()
        Dim lvX As ListViewItem

        lvX = New ListViewItem("Public")
        ' Header rows leave the count column empty and put the percentage in the third column.
        lvX.SubItems.Add("")
        ' lCoreTotal and lTotal are Long, so / gives a Double. If lTotal is 0 the share is shown as 0
        ' (as Format_Ratio does). "#00.0" keeps two integer digits, so 5.3 shows as
        ' "05.3%".
        lvX.SubItems.Add(Format(If(lTotal = 0, 0, (lCoreTotal / lTotal) * 100), "#00.0") + "%")
        ' The header borrows Label30's background color, so the section matches that label on the
        ' form.
        lvX.BackColor = Me.Label30.BackColor
        lvItems.Add(lvX)

        ' Type rows pass lCoreTotal as the base, so each row is set against the whole public
        ' total.
        CS_AddItem(lCoreTotal, Core__Counts(0).EDU, "EDU", y1_Core__Counts(0).EDU, y2_Core__Counts(0).EDU)
        CS_AddItem(lCoreTotal, Core__Counts(0).CDU, "CDU", y1_Core__Counts(0).CDU, y2_Core__Counts(0).CDU)
        CS_AddItem(lCoreTotal, Core__Counts(0).Battery, "Battery", y1_Core__Counts(0).Battery, y2_Core__Counts(0).Battery)
        CS_AddItem(lCoreTotal, Core__Counts(0).Gas, "Gas", y1_Core__Counts(0).Gas, y2_Core__Counts(0).Gas)
        CS_AddItem(lCoreTotal, Core__Counts(0).JS, "Jump", y1_Core__Counts(0).JS, y2_Core__Counts(0).JS)
        CS_AddItem(lCoreTotal, Core__Counts(0).Tire, "Tire", y1_Core__Counts(0).Tire, y2_Core__Counts(0).Tire)
        CS_AddItem(lCoreTotal, Core__Counts(0).Tow, "Tows", y1_Core__Counts(0).Tow, y2_Core__Counts(0).Tow)
        CS_AddItem(lCoreTotal, Core__Counts(0).VI, "VI", y1_Core__Counts(0).VI, y2_Core__Counts(0).VI)
        CS_AddItem(lCoreTotal, Core__Counts(0).Pick, "Lock Pick", y1_Core__Counts(0).Pick, y2_Core__Counts(0).Pick)
        CS_AddItem(lCoreTotal, Core__Counts(0).LS, "LS Total", y1_Core__Counts(0).LS, y2_Core__Counts(0).LS)
        ' The three LS breakdown rows pass Core__Counts(0).LS as the base instead of lCoreTotal.
        ' This sets them against the LS Total row just above.
        CS_AddItem(Core__Counts(0).LS, Core__Counts(0).LS_Auto, "(LS Auto)", y1_Core__Counts(0).LS_Auto, y2_Core__Counts(0).LS_Auto)
        CS_AddItem(Core__Counts(0).LS, Core__Counts(0).LS_Res, "(LS Res)", y1_Core__Counts(0).LS_Res, y2_Core__Counts(0).LS_Res)
        CS_AddItem(Core__Counts(0).LS, Core__Counts(0).LS_Bus, "(LS Com)", y1_Core__Counts(0).LS_Bus, y2_Core__Counts(0).LS_Bus)
        CS_AddItem(lCoreTotal, Core__Counts(0).Other, "Other", y1_Core__Counts(0).Other, y2_Core__Counts(0).Other)
        lvX = New ListViewItem("Total")
        ' The Total row shows lCoreTotal itself and, unlike the CS_AddItem rows, carries no y1 or
        ' y2 values.
        lvX.SubItems.Add(lCoreTotal)
        lvX.SubItems.Add("")
        lvItems.Add(lvX)
        lvItems.Add("")
        ' Outcome rows add each roadside field to its LS_ counterpart for the current, y1 and y2
        ' values alike, all against lCoreTotal.
        CS_AddItem(lCoreTotal, Core__Counts(0).Complete + Core__Counts(0).LS_Complete, "Complete", y1_Core__Counts(0).Complete + y1_Core__Counts(0).LS_Complete, y2_Core__Counts(0).Complete + y2_Core__Counts(0).LS_Complete)
        CS_AddItem(lCoreTotal, Core__Counts(0).Cancel + Core__Counts(0).LS_Cancel, "Cancel", y1_Core__Counts(0).Cancel + y1_Core__Counts(0).LS_Cancel, y2_Core__Counts(0).Cancel + y2_Core__Counts(0).LS_Cancel)
        CS_AddItem(lCoreTotal, Core__Counts(0).GOA + Core__Counts(0).LS_GOA, "GOA", y1_Core__Counts(0).LS_GOA + y1_Core__Counts(0).GOA, y2_Core__Counts(0).GOA + y2_Core__Counts(0).LS_GOA)
        lvItems.Add("")
        ' The Quotes row widens its base by the quote count. With lCoreTotal 200 and 50 quotes,
        ' the call passes 250 as the base and 50 as the count.
        CS_AddItem(lCoreTotal + Core__Counts(0).Quote + Core__Counts(0).LS_Quote, Core__Counts(0).Quote + Core__Counts(0).LS_Quote, "Quotes", y1_Core__Counts(0).Quote + y1_Core__Counts(0).LS_Quote, y2_Core__Counts(0).Quote + y2_Core__Counts(0).LS_Quote)
        lvItems.Add("")
        lvItems.Add("")

        lvX = New ListViewItem("ACCOUNTS")
        lvX.SubItems.Add("")
        ' The ACCOUNTS header divides lRCTotal by the same lTotal as the public header, so both
        ' header percentages share one base.
        lvX.SubItems.Add(Format(If(lTotal = 0, 0, (lRCTotal / lTotal) * 100), "#00.0") + "%")
        ' Takes Label31's background color, in the same way the public header takes Label30's.
        lvX.BackColor = Me.Label31.BackColor
        lvItems.Add(lvX)

        ' The ACCOUNTS section mirrors the public one row for row. It reads RC__Counts(0),
        ' y1_RC__Counts(0) and y2_RC__Counts(0), with lRCTotal as the base.
        CS_AddItem(lRCTotal, RC__Counts(0).EDU, "EDU", y1_RC__Counts(0).EDU, y2_RC__Counts(0).EDU)
        CS_AddItem(lRCTotal, RC__Counts(0).CDU, "CDU", y1_RC__Counts(0).CDU, y2_RC__Counts(0).CDU)
        CS_AddItem(lRCTotal, RC__Counts(0).Battery, "Battery", y1_RC__Counts(0).Battery, y2_RC__Counts(0).Battery)
        CS_AddItem(lRCTotal, RC__Counts(0).Gas, "Gas", y1_RC__Counts(0).Gas, y2_RC__Counts(0).Gas)
        CS_AddItem(lRCTotal, RC__Counts(0).JS, "Jump", y1_RC__Counts(0).JS, y2_RC__Counts(0).JS)
        CS_AddItem(lRCTotal, RC__Counts(0).Tire, "Tire", y1_RC__Counts(0).Tire, y2_RC__Counts(0).Tire)
        CS_AddItem(lRCTotal, RC__Counts(0).Tow, "Tows", y1_RC__Counts(0).Tow, y2_RC__Counts(0).Tow)
        CS_AddItem(lRCTotal, RC__Counts(0).VI, "VI", y1_RC__Counts(0).VI, y2_RC__Counts(0).VI)
        CS_AddItem(lRCTotal, RC__Counts(0).Pick, "Lock Pick", y1_RC__Counts(0).Pick, y2_RC__Counts(0).Pick)
        CS_AddItem(lRCTotal, RC__Counts(0).LS, "LS Total", y1_RC__Counts(0).LS, y2_RC__Counts(0).LS)
        ' The LS breakdown rows use RC__Counts(0).LS as the base, as in the public section.
        CS_AddItem(RC__Counts(0).LS, RC__Counts(0).LS_Auto, "(LS Auto)", y1_RC__Counts(0).LS_Auto, y2_RC__Counts(0).LS_Auto)
        CS_AddItem(RC__Counts(0).LS, RC__Counts(0).LS_Res, "(LS Res)", y1_RC__Counts(0).LS_Res, y2_RC__Counts(0).LS_Res)
        CS_AddItem(RC__Counts(0).LS, RC__Counts(0).LS_Bus, "(LS Com)", y1_RC__Counts(0).LS_Bus, y2_RC__Counts(0).LS_Bus)
        CS_AddItem(lRCTotal, RC__Counts(0).Other, "Other", y1_RC__Counts(0).Other, y2_RC__Counts(0).Other)
        lvX = New ListViewItem("Total")
        lvX.SubItems.Add(lRCTotal)
        lvX.SubItems.Add("")
        lvItems.Add(lvX)
        lvItems.Add("")
        ' The roadside and LS_ outcome fields are pooled again, against lRCTotal.
        CS_AddItem(lRCTotal, RC__Counts(0).Complete + RC__Counts(0).LS_Complete, "Complete", y1_RC__Counts(0).Complete + y1_RC__Counts(0).LS_Complete, y2_RC__Counts(0).Complete + y2_RC__Counts(0).LS_Complete)
        CS_AddItem(lRCTotal, RC__Counts(0).Cancel + RC__Counts(0).LS_Cancel, "Cancel", y1_RC__Counts(0).Cancel + y1_RC__Counts(0).LS_Cancel, y2_RC__Counts(0).Cancel + y2_RC__Counts(0).LS_Cancel)
        CS_AddItem(lRCTotal, RC__Counts(0).GOA + RC__Counts(0).LS_GOA, "GOA", y1_RC__Counts(0).GOA + y1_RC__Counts(0).LS_GOA, y2_RC__Counts(0).GOA + y2_RC__Counts(0).LS_GOA)
        lvItems.Add("")
        ' The base is widened by the quotes, as in the public Quotes row.
        CS_AddItem(lRCTotal + RC__Counts(0).Quote + RC__Counts(0).LS_Quote, RC__Counts(0).Quote + RC__Counts(0).LS_Quote, "Quotes", y1_RC__Counts(0).Quote + y1_RC__Counts(0).LS_Quote, y2_RC__Counts(0).Quote + y2_RC__Counts(0).LS_Quote)
        lvItems.Add("")
        lvItems.Add("")


        ' The COMBINED header leaves both value columns empty and shows no share, since its rows
        ' are based on lTotal itself.
        lvX = New ListViewItem("COMBINED")
        lvX.SubItems.Add("")
        lvX.SubItems.Add("")
        lvX.BackColor = Color.LightBlue
        lvItems.Add(lvX)

        ' Combined rows read the tTotal record, with tLYTotal and tLY2Total as the fourth and
        ' fifth arguments in place of the y1 and y2 arrays used above.
        CS_AddItem(lTotal, tTotal.EDU, "EDU", tLYTotal.EDU, tLY2Total.EDU)
        CS_AddItem(lTotal, tTotal.CDU, "CDU", tLYTotal.CDU, tLY2Total.CDU)
        CS_AddItem(lTotal, tTotal.Battery, "Battery", tLYTotal.Battery, tLY2Total.Battery)
        CS_AddItem(lTotal, tTotal.Gas, "Gas", tLYTotal.Gas, tLY2Total.Gas)
        CS_AddItem(lTotal, tTotal.JS, "Jump", tLYTotal.JS, tLY2Total.JS)
        CS_AddItem(lTotal, tTotal.Tire, "Tire", tLYTotal.Tire, tLY2Total.Tire)
        CS_AddItem(lTotal, tTotal.Tow, "Tows", tLYTotal.Tow, tLY2Total.Tow)
        CS_AddItem(lTotal, tTotal.VI, "VI", tLYTotal.VI, tLY2Total.VI)
        CS_AddItem(lTotal, tTotal.Pick, "Lock Pick", tLYTotal.Pick, tLY2Total.Pick)
        CS_AddItem(lTotal, tTotal.LS, "LS Total", tLYTotal.LS, tLY2Total.LS)
        ' The LS sub-rows again switch their base, here to tTotal.LS.
        CS_AddItem(tTotal.LS, tTotal.LS_Auto, "(LS Auto)", tLYTotal.LS_Auto, tLY2Total.LS_Auto)
        CS_AddItem(tTotal.LS, tTotal.LS_Res, "(LS Res)", tLYTotal.LS_Res, tLY2Total.LS_Res)
        CS_AddItem(tTotal.LS, tTotal.LS_Bus, "(LS Com)", tLYTotal.LS_Bus, tLY2Total.LS_Bus)
        CS_AddItem(lTotal, tTotal.Other, "Other", tLYTotal.Other, tLY2Total.Other)


        lvX = New ListViewItem("Total")
        ' The Total row shows lTotal, the same value passed as the base for every combined type
        ' row.
        lvX.SubItems.Add(lTotal)
        lvX.SubItems.Add("")
        lvItems.Add(lvX)
        lvItems.Add("")
        ' The combined outcome rows pool roadside and LS_ fields across all three records before
        ' passing them.
        CS_AddItem(lTotal, tTotal.Complete + tTotal.LS_Complete, "Complete", tLYTotal.Complete + tLYTotal.LS_Complete, tLY2Total.Complete + tLY2Total.LS_Complete)
        CS_AddItem(lTotal, tTotal.Cancel + tTotal.LS_Cancel, "Cancel", tLYTotal.Cancel + tLYTotal.LS_Cancel, tLY2Total.Cancel + tLY2Total.LS_Cancel)
        CS_AddItem(lTotal, tTotal.GOA + tTotal.LS_GOA, "GOA", tLYTotal.GOA + tLYTotal.LS_GOA, tLY2Total.GOA + tLY2Total.LS_GOA)
        lvItems.Add("")
        ' The combined quotes are added to lTotal for the base, following the same rule as the
        ' other sections. No spacer follows because this is the last row.
        CS_AddItem(lTotal + tTotal.Quote + tTotal.LS_Quote, tTotal.Quote + tTotal.LS_Quote, "Quotes", tLYTotal.Quote + tLYTotal.LS_Quote, tLY2Total.Quote + tLY2Total.LS_Quote)

    End Sub

End Class
