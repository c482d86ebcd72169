' Declares one part of a designer-generated partial form class: its text boxes, labels and buttons
' as WithEvents fields, private state for a selected call, technician, location, tax and
' authorised adjustments, and an event that passes a call detail to subscribers. All parts of the
' partial class share these fields.
Imports System.ComponentModel
Imports Janus.Windows.GridEX
Imports System.Drawing.Printing

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_Digital_Accounting__Edit_Item
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses anywhere in the class attach to these controls' events, and
    ''' Friend makes them reachable from the whole assembly.
    ''' </summary>
    Friend WithEvents txtSurcharge_RS As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtOOA_Paid As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtOOA As System.Windows.Forms.TextBox
    Friend WithEvents txtHoliday_Paid As System.Windows.Forms.TextBox
    Friend WithEvents txtGross_RS_Pay As System.Windows.Forms.TextBox
    Friend WithEvents buttFigure_Pay2 As System.Windows.Forms.Button
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents txtHoliday As System.Windows.Forms.TextBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents buttSetLabor As System.Windows.Forms.Button

    ''' <summary>
    ''' Dim at class level is private, and this Guid stays Guid.Empty until it is assigned.
    ''' </summary>
    Dim CalluID As Guid

    Private Selected_Tech As IDSS.Personnel.Personnel__Detail
    Private Sel_Tax As Double
    Private Tax_Style As Byte
    Private Selected_Location As IDSS.Location.Location__Detail
    ''' <summary>
    ''' The list is Nothing until assigned, so it must be created before any item is added.
    ''' </summary>
    Private Auth_Adjustments As List(Of IDSS.Accounting.Auth_Adjustment__Detail)

    ''' <summary>
    ''' Friend, unlike the state around it, so other code in the assembly can set or read the call.
    ''' </summary>
    Friend Selected_Call As IDSS.Accounting.ACall__Detail

    ''' <summary>
    ''' Until assigned, the date is Date.MinValue and the two flags below are False.
    ''' </summary>
    Private Start_PP_Date As Date

    Private Treat_Pick_As_LS As Boolean

    Private Do_Not_Clear_OOA_On_Account As Boolean

    Public Delegate Sub New_CallEventHandler(ByVal aCall As WelroTra.PRIRELOR.Accounting.ACall__Detail)
    ''' <summary>
    ''' RaiseEvent on this event does nothing when no handler is attached.
    ''' </summary>
    Public Event New_Call As New_CallEventHandler

#Region "Page Specific"

#Region "Targeting"

    ''' <summary>
    ''' Both start at 0 until set.
    ''' </summary>
    Private Targeted_Section As Integer
    Private Targeted_Section_Active As Integer

#End Region

#End Region

    'Class is partial - used to break up form code and put region into by funcional area

End Class
