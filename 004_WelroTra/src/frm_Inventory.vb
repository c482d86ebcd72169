' Part of an inventory form: its disposal routine, the controls whose events it can handle, and
' fields for the part group, inventory record, part swap, vehicles, stock order and supplier it
' works with.
Imports System.ComponentModel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_Inventory
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes sure the base form is still disposed even if disposing the component
        ' container throws.
        Try
            ' The container is disposed only on an explicit Dispose call, not during finalization,
            ' and only if it exists.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declaring controls WithEvents lets Handles clauses attach methods to their events.
    ''' </summary>
    Friend WithEvents Label2 As Label
    Friend WithEvents txtPO As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents cmbSupplier As ComboBox
    Friend WithEvents buttNewSupplier_FromOrder As Button
    Friend WithEvents txtSupplier_Billing_Instructions As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents txtSupplier__Notes As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents buttSupplier__Update_Notes As Button
    Friend WithEvents buttSupplier__Update_BillingInstructions As Button
    Friend WithEvents dropdownbuttCreateOrder As ToolStripDropDownButton
    Friend WithEvents buttUsed_Order__Cancel As Button
    Friend WithEvents buttUsed_Order__Create As Button

    Friend Selected_Part_Group As WelroTra.PRIRELOR.Inventory.Part_Group__Detail

    Private inv As WelroTra.PRIRELOR.Inventory.Inventory_Details

    ''' <summary>
    ''' Holds one part swap: the inventory item's ID plus the part ID and name before and after the
    ''' change.
    ''' </summary>
    Structure Part_Change_Request

        Dim Inv_Item_ID As Long

        Dim From_Part_ID As String
        Dim From_Part_Name As String

        Dim To_Part_ID As String
        Dim To_Part_Name As String
    End Structure

    ''' <summary>
    ''' Because the structure is a value type, this field starts with a zero ID and Nothing strings
    ''' until set.
    ''' </summary>
    Private Part_Change As Part_Change_Request


    Private Used_Vehicle As WelroTra.PRIRELOR.Vehicles.Vehicle_Details

    Private Selected_Vehicle As WelroTra.PRIRELOR.Vehicles.Vehicle_Details

    ''' <summary>
    ''' The order and supplier fields stay Nothing until assigned.
    ''' </summary>
    Private Used_Order As WelroTra.PRIRELOR.Inventory.Stock_Order
    Private Used_Supplier As WelroTra.PRIRELOR.Inventory.Supplier__Detail

End Class
