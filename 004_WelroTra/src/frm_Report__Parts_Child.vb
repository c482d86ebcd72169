''' <summary>
''' Turns a ~-delimited report string into lvParts rows, showing money as currency and zero values
''' as blanks. Each row's last column keeps a backtick-delimited part breakdown, which selecting the
''' row expands into lvBreakdown.
''' </summary>
Public Class frm_Report__Parts_Child
    ''' <summary>
    ''' Index of the row last selected in lvParts, set by the selection handler.
    ''' </summary>
    Dim selected_Part As Integer
    Sub Get_It(ByVal sData As String)
        Dim vRow As ListViewItem
        Dim sEnteredBy As String
        Dim iAuto_ID As Long
        Dim dCash As Double
        Dim dCheck As Double
        Dim dCredit As Double
        Dim dAccount As Double
        Dim dLabor_Charged As Double
        Dim dTax As Double
        Dim dParts_Used As Double
        Dim varBreaked As String

        ' Each pass takes eleven ~-separated fields from the front of sData, and the loop stops
        ' only when sData is empty, so the input must hold whole records.
        Do While sData <> ""
            vRow = New ListViewItem
            vRow.Text = CutIt(sData, "~")
            sEnteredBy = CutIt(sData, "~")
            ' This is assigned without Val, so a non-numeric ID fails the conversion instead of
            ' becoming 0.
            iAuto_ID = CutIt(sData, "~")
            dCash = Val(CutIt(sData, "~"))
            dCheck = Val(CutIt(sData, "~"))
            dCredit = Val(CutIt(sData, "~"))
            dAccount = Val(CutIt(sData, "~"))
            dLabor_Charged = Val(CutIt(sData, "~"))
            dTax = Val(CutIt(sData, "~"))
            dParts_Used = Val(CutIt(sData, "~"))
            varBreaked = CutIt(sData, "~")
            vRow.SubItems.add(sEnteredBy)
            ' A zero ID or zero amount shows as a blank cell; for example, dCash 12.5 shows in the
            ' local currency format, such as $12.50.
            vRow.SubItems.add(IIf(iAuto_ID = 0, "", iAuto_ID))
            vRow.SubItems.add(IIf(dCash = 0, "", (String.Format("{0:c}", dCash))))
            vRow.SubItems.add(IIf(dCheck = 0, "", (String.Format("{0:c}", dCheck))))
            vRow.SubItems.add(IIf(dCredit = 0, "", (String.Format("{0:c}", dCredit))))
            vRow.SubItems.add(IIf(dAccount = 0, "", (String.Format("{0:c}", dAccount))))
            vRow.SubItems.add(IIf(dLabor_Charged = 0, "", (String.Format("{0:c}", dLabor_Charged))))
            vRow.SubItems.add(IIf(dTax = 0, "", (String.Format("{0:c}", dTax))))
            vRow.SubItems.add(IIf(dParts_Used = 0, "", (String.Format("{0:c}", dParts_Used))))
            vRow.SubItems.add(varBreaked)
            lvParts.Items.add(vRow)
        Loop
    End Sub
    Private Sub lvParts_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvParts.SelectedIndexChanged
        If lvParts.SelectedItems.Count = 0 Then Exit Sub
        lvBreakdown.Items.Clear()
        selected_Part = lvParts.SelectedItems(0).Index
        ' Index 10 is varBreaked, because Text is index 0 and the ten added subitems fill indexes
        ' 1 to 10.
        Dim varBreaked As String = lvParts.Items(selected_Part).SubItems(10).Text
        Dim varParts_Used As String = ""
        Dim varPart_Name As String = ""
        Dim varPrice As String = ""
        Dim vRow As ListViewItem
        ' The breakdown holds backtick-separated triplets in the order parts used, price, part
        ' name, and the first and fourth columns stay empty.
        Do While varBreaked <> ""
            varParts_Used = CutIt(varBreaked, "`")
            varPrice = CutIt(varBreaked, "`")
            varPart_Name = CutIt(varBreaked, "`")
            vRow = New ListViewItem
            vRow.Text = ""
            vRow.SubItems.add(varPart_Name)
            vRow.subitems.add(varParts_Used)
            vRow.SubItems.add("")
            vRow.SubItems.add(varPrice)
            lvBreakdown.Items.add(vRow)
        Loop
    End Sub

    Private Sub ExportToExcelToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExportToExcelToolStripMenuItem.Click
        IDSS.Export_PHASEOUT.v2(lvParts, "Parts", "Locksmith - (Parts)", "")

    End Sub
End Class
