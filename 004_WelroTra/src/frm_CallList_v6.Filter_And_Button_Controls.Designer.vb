Partial Class frm_CallList_v6
    Inherits System.Windows.Forms.Form

    Friend WithEvents cmbSortP4 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbSortP3 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbSortP2 As System.Windows.Forms.ComboBox
    Friend WithEvents CallBoardSortingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupCallsByLocationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblSortPriorty As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents NavigatorWindowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents buttScheduleManager As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents cbCalls_CDU As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents cbCalls_LS As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents cbShopper_Filter As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents cbCall_Required As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents cbCalls_Sch As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents cbCalls_All As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents cbRCOnly As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents UiButton1 As Janus.Windows.EditControls.UIButton
    Friend WithEvents UiButton2 As Janus.Windows.EditControls.UIButton
    Friend WithEvents buttSettings__More As Janus.Windows.EditControls.UIButton
    Friend WithEvents UiButton5 As Janus.Windows.EditControls.UIButton
    Friend WithEvents UiButton3 As Janus.Windows.EditControls.UIButton
    Friend WithEvents UiButton4 As Janus.Windows.EditControls.UIButton
    Friend WithEvents buttReporting__More As Janus.Windows.EditControls.UIButton
    Friend WithEvents UiButton7 As Janus.Windows.EditControls.UIButton
    Friend WithEvents UiButton8 As Janus.Windows.EditControls.UIButton
    Friend WithEvents UiButton9 As Janus.Windows.EditControls.UIButton
    Friend WithEvents UiButton10 As Janus.Windows.EditControls.UIButton
    Friend WithEvents UiButton17 As Janus.Windows.EditControls.UIButton
    Friend WithEvents UiButton6 As Janus.Windows.EditControls.UIButton
    Friend WithEvents UiButton12 As Janus.Windows.EditControls.UIButton
    Friend WithEvents UiButton13 As Janus.Windows.EditControls.UIButton
    Friend WithEvents UiButton14 As Janus.Windows.EditControls.UIButton
    Friend WithEvents UiButton15 As Janus.Windows.EditControls.UIButton
    Friend WithEvents UiButton16 As Janus.Windows.EditControls.UIButton
    Friend WithEvents UiButton18 As Janus.Windows.EditControls.UIButton
    Friend WithEvents UiButton19 As Janus.Windows.EditControls.UIButton
    Friend WithEvents UiButton20 As Janus.Windows.EditControls.UIButton
    Friend WithEvents UiButton21 As Janus.Windows.EditControls.UIButton
End Class
