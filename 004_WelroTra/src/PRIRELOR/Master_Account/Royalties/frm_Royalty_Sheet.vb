' Declares part of a Windows Forms window: WithEvents text boxes and labels for an MC2 set of
' sales amounts, item counts, and RA and LS payment, rate, subtotal and tax entries, plus
' form-level state made of one Royalty_Report__Detail, four Royalty_Breakdown__Detail values and
' two Boolean flags. None of these fields is given a value here, so references start as Nothing
' and both flags start as False.
Imports System.Data.SqlClient
Imports eWAYMessage.AdminDataFetch
Imports Janus.Windows.GridEX
Namespace PRIRELOR.Master_Account.Royalties
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frm_Royalty_Sheet
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Because these are WithEvents, any Handles clauses on them attach when a control is assigned
    ''' and detach from the old control when the field is reassigned.
    ''' </summary>
    Friend WithEvents TextBox31 As TextBox
    Friend WithEvents txtTrunk_MC2_Sales As TextBox
    Friend WithEvents txtCDU_MC2_Sales As TextBox
    Friend WithEvents Label42 As Label
    Friend WithEvents Label40 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Label37 As Label
    Friend WithEvents txtTire_MC2_Num As TextBox
    Friend WithEvents txtJump_MC2_Num As TextBox
    Friend WithEvents txtFuel_MC2_Num As TextBox
    Friend WithEvents txtOther_MC2_Num As TextBox
    Friend WithEvents txtRA_Payment_MC2 As TextBox
    Friend WithEvents TextBox43 As TextBox
    Friend WithEvents txtRA_Rate_MC2_Sales As TextBox
    Friend WithEvents TextBox45 As TextBox
    Friend WithEvents txtRA_Sub_MC2_Sales As TextBox
    Friend WithEvents TextBox47 As TextBox
    Friend WithEvents txtRA_Tax_MC2 As TextBox
    Friend WithEvents TextBox52 As TextBox
    Friend WithEvents txtOther_MC2_Sales As TextBox
    Friend WithEvents txtFuel_MC2_Sales As TextBox
    Friend WithEvents txtJump_MC2_Sales As TextBox
    Friend WithEvents txtTire_MC2_Sales As TextBox
    Friend WithEvents Label43 As Label
    Friend WithEvents Label41 As Label
    Friend WithEvents Label38 As Label
    Friend WithEvents Label39 As Label
    Friend WithEvents txtLS_Service_MC2_Num As TextBox
    Friend WithEvents TextBox65 As TextBox
    Friend WithEvents TextBox67 As TextBox
    Friend WithEvents TextBox69 As TextBox
    Friend WithEvents TextBox70 As TextBox
    Friend WithEvents txtLS_Payment_MC2_Sales As TextBox
    Friend WithEvents txtLS_Rate_MC2_Sales As TextBox
    Friend WithEvents txtLS_Sub_MC2_Sales As TextBox
    Friend WithEvents txtLS_Tax_MC2_Sales As TextBox
    Friend WithEvents txtLS_Service_MC2_Sales As TextBox

    ''' <summary>
    ''' Holds the class name as literal text, so renaming the class leaves this value unchanged.
    ''' </summary>
    Private Const FILE_TAG As String = "frm_Royalty_Sheet"

#Region "Variables"
    ''' <summary>
    ''' Starts as Nothing, so reading its members before it is assigned throws a
    ''' NullReferenceException.
    ''' </summary>
    Dim Selected_RR As Royalty_Report__Detail
    ''' <summary>
    ''' The four breakdown fields share one type but are separate references, and each must be
    ''' assigned on its own.
    ''' </summary>
    Dim xCore As Royalty_Breakdown__Detail
    Dim xRC_G25 As Royalty_Breakdown__Detail
    Dim xRC_25L As Royalty_Breakdown__Detail
    Dim xNA As Royalty_Breakdown__Detail
    Dim Is_View As Boolean
#End Region

#Region "Events"
#End Region

    ''' <summary>
    ''' Sits outside the Variables region but is still form-level state, and it defaults to False
    ''' until set.
    ''' </summary>
    Dim Is_Admin As Boolean

End Class
End Namespace
