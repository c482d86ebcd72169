' On load, runs path and map setup, then opens a map editor for one fixed location ID set before
' the editor is built.
Imports WelroTra.PRIRELOR.Mapping

Public Class frm_Map_Test

    Private Sub frm_Map_Test_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        PRIRELOR.Paths.Setup()

        Dim t As PRIRELOR.Location.Location__Detail = New PRIRELOR.Location.Location__Detail
        t.Loc_ID = 201002101605558713

        Map_Manager.TEMP_Setup()
        Dim f = New frm_Map_Editor(t, False, "")
        f.Visible = True
        f.BringToFront()
    End Sub
End Class
