''' <summary>
''' Keeps a running log of source and response messages, one timestamped row each in the lvLog list
''' view, and exports that list through menu items. Closing the form resets the shared ELog_Active
''' flag.
''' </summary>
Public Class frm_ELog

    Private Sub frm_ELog_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ELog_Active = False
    End Sub

    Private Sub frm_ELog_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub ExpotrToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExpotrToolStripMenuItem.Click

    End Sub

    Public Sub Add_To_Log(ByVal sSource As String, ByVal sResponce As String)
        ' CStr(Now) formats the time with the current culture, so the first column's text varies
        ' with regional settings.
        Dim newitem As New ListViewItem(CStr(Now))
        newitem.SubItems.Add(sSource)
        ' Columns are filled in the order time, source, response, and this must match the column
        ' layout of lvLog.
        newitem.SubItems.Add(sResponce)

        lvLog.Items.Add(newitem)

    End Sub

    Private Sub ExcelToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExcelToolStripMenuItem.Click
        IDSS.Export_PHASEOUT.v2(lvLog, "ELog", "", "")

    End Sub

    Private Sub TabFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabFileToolStripMenuItem.Click
        Export_To_Tab(lvLog)
    End Sub

End Class
