Partial Class frm_CallScreen_New
    Inherits System.Windows.Forms.Form

    Friend WithEvents buttAddEvent As System.Windows.Forms.Button
    Friend WithEvents buttQuoteETAPrice As System.Windows.Forms.Button
    Friend WithEvents buttQuoteDisconnected As System.Windows.Forms.Button
    Friend WithEvents buttQuoteOther As System.Windows.Forms.Button
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents lblCallType As System.Windows.Forms.Label
    Friend WithEvents pScheduleRoadSide As System.Windows.Forms.Panel
    Friend WithEvents lblRS_Schedule_Title As System.Windows.Forms.Label
    Friend WithEvents buttScheduleRoadSide As System.Windows.Forms.Button
    Friend WithEvents dtpSchTech As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblTechSch As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents buttCancelSch As System.Windows.Forms.Button
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents tpDiscounts As System.Windows.Forms.TabPage
    Friend WithEvents tpAccountInformation As System.Windows.Forms.TabPage
    Friend WithEvents txtLSQuote As System.Windows.Forms.TextBox
    Friend WithEvents buttChangeTime As System.Windows.Forms.Button
    Friend WithEvents gxEventLog As Janus.Windows.GridEX.GridEX
    Friend WithEvents tmrTransfer As System.Windows.Forms.Timer
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents txtDiscountInfo As System.Windows.Forms.TextBox
    Friend WithEvents txtDiscountCode As System.Windows.Forms.TextBox
    Friend WithEvents buttApplyDiscount As System.Windows.Forms.Button
    Friend WithEvents buttCheckDiscount As System.Windows.Forms.Button
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents buttQuote_NoArea As System.Windows.Forms.Button
    Friend WithEvents lblBillingType As System.Windows.Forms.Label
    Friend WithEvents buttQuoteRequestPhone As System.Windows.Forms.Button
    Friend WithEvents cmbUseMap As System.Windows.Forms.ComboBox
    Friend WithEvents gxETACalls As Janus.Windows.GridEX.GridEX
    Friend WithEvents rbCancellation As System.Windows.Forms.RadioButton
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents lblETAReq As System.Windows.Forms.Label
    Friend WithEvents rbUpdateInformation As System.Windows.Forms.RadioButton
    Friend WithEvents rbETAReq As System.Windows.Forms.RadioButton
    Friend WithEvents buttSubmit_Misc As System.Windows.Forms.Button
    Friend WithEvents gxNav As Janus.Windows.GridEX.GridEX
    Friend WithEvents buttCloseNav As System.Windows.Forms.Button
    Friend WithEvents buttRefresh As System.Windows.Forms.Button
    Friend WithEvents cmbSwitchLock As System.Windows.Forms.ComboBox
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents txtSearch As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents gxSearch As Janus.Windows.GridEX.GridEX
    Friend WithEvents buttFill As System.Windows.Forms.Button
    Friend WithEvents buttEventLog As System.Windows.Forms.Button
    Friend WithEvents buttEventLog2 As System.Windows.Forms.Button
    Friend WithEvents pETA As System.Windows.Forms.Panel
    Friend WithEvents pSearch As System.Windows.Forms.Panel
    Friend WithEvents pNav As System.Windows.Forms.Panel

End Class
