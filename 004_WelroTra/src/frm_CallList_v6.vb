' Declares the form's controls and the state fields its code reads: Janus buttons, a check box and
' GridEX grids, plus WinForms panels, labels, a list box and menu items. Every control is Friend
' WithEvents, so handlers in the class can bind to it with Handles and other code in the assembly
' can reach it. The remaining fields are plain Dims, so they are Private and hold their type's
' default until code assigns them.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_CallList_v6
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents UiButton22 As Janus.Windows.EditControls.UIButton
    Friend WithEvents UiButton23 As Janus.Windows.EditControls.UIButton
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents AssignedTechsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FlgsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LastMessagesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pFloater_Tech_Assigned As System.Windows.Forms.Panel
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents floater_lbTechAssigned As System.Windows.Forms.ListBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents cbMyCalls As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents StageShortenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents floater_pFlags As System.Windows.Forms.Panel
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents floater_gxFlags As Janus.Windows.GridEX.GridEX
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents floater_pLastMessage As System.Windows.Forms.Panel
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents AutoSizeColumnsOnTheMainDashToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents floater_gxLastMessages As Janus.Windows.GridEX.GridEX

#Region "Variables"
    ''' <summary>
    ''' Both flags start False, so each panel counts as closed until code sets its flag.
    ''' </summary>
    Dim Loc_Panel__Opened As Boolean
    Dim Chat_Panel__Opened As Boolean
    ''' <summary>
    ''' As an Integer field this starts at 0, which by the comment above means the first location
    ''' group rather than All (-1) until code assigns it.
    ''' </summary>
    Dim Call_List__Location_Index As Integer      'CallList Location Index - zero based index of location grouped currently selected, -1 = All, -10 = Last location clicked on
#End Region

    ''' <summary>
    ''' Nothing until assigned, so any member access through it before then throws a
    ''' NullReferenceException.
    ''' </summary>
    Dim Sch_Control As uc_Schedule

    ''' <summary>
    ''' Six separate fields numbered 1 to 6 rather than an array; each starts at gCallList's default
    ''' value and is read or set on its own.
    ''' </summary>
    Dim Column_Sort__1 As gCallList
    Dim Column_Sort__2 As gCallList
    Dim Column_Sort__3 As gCallList
    Dim Column_Sort__4 As gCallList
    Dim Column_Sort__5 As gCallList
    Dim Column_Sort__6 As gCallList

    ''' <summary>
    ''' Point is a structure, so this starts at (0, 0) and is never Nothing.
    ''' </summary>
    Dim pLoc As Point

    ''' <summary>
    ''' Holds at most one call at a time and starts as Nothing, so code reading it must check for
    ''' Nothing first.
    ''' </summary>
    Dim menu__Selected_Call As IDSS.Calls.Call__Detail

End Class
