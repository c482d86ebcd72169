Partial Class frm_Accounting
    Inherits System.Windows.Forms.Form

    Friend WithEvents lblAuthAdj As System.Windows.Forms.Label
    Friend WithEvents buttaa_Delete As System.Windows.Forms.Button
    Friend WithEvents cmbFilter__Misc As System.Windows.Forms.ComboBox
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents lvAuthAdjTotal As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader15 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader35 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents lblAAB__Result2 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents lblAAB__PayRate As System.Windows.Forms.Label
    Friend WithEvents lblAAB__LaborForPay As System.Windows.Forms.Label
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents lblAAB__Result1 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents lblAAB__Fig2 As System.Windows.Forms.Label
    Friend WithEvents lblAAB__Labor As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents lblAAB__Fig1 As System.Windows.Forms.Label
    Friend WithEvents lblAAB__Adj_Rate As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents lblAAB__NumOfAdjCalls As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents cmbAAB__List As System.Windows.Forms.ComboBox
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Private WithEvents cbInclude_Digital_Invoices As System.Windows.Forms.CheckBox
    Friend WithEvents chSub_Area As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label30 As System.Windows.Forms.Label
End Class
