Imports WelroTra.PRIRELOR.LORRILIA.LORRILIA

Namespace PRIRELOR.LORRILIA
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_Pricing_Profile
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Managed components are disposed only on the explicit path. When disposing is False
            ' the call comes from finalization, where other managed objects may already be
            ' finalized. components stays Nothing if the designer never created a container, so
            ' the check is needed.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Runs in Finally so the base form's own cleanup still happens even when disposing the
            ' component container throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents gxAna_Dups As Janus.Windows.GridEX.GridEX
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents MenuStrip2 As System.Windows.Forms.MenuStrip
    Friend WithEvents RefreshUnassignedToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RefreshDuplicatesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UpgradeToV2ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' Class-level Dim fields are Private and start as Nothing. Code reading Selected_Row or
    ''' Selected_PP must allow for Nothing until they are first assigned. Colors holds the eleven
    ''' shades (0 to 10) that Load fills.
    ''' </summary>
    Dim Colors(10) As Color
    Dim Selected_Row As Janus.Windows.GridEX.GridEXRow

    ''' <summary>
    ''' Both flags start False until something assigns them.
    ''' </summary>
    Dim MG_Password__Past As Boolean
    Dim MG_View_Only As Boolean

    Dim Selected_PP As Pricing_Profile__Detail
    ''' <summary>
    ''' Selected_Country_Code starts as Nothing, not as an empty string. Comparing it with = treats
    ''' the two as equal, but calling a String method on it throws.
    ''' </summary>
    Dim Selected_Country_Code As String

    ''' <summary>
    ''' No_PW_Required starts False, and my_page_id starts at 0. By value alone, an unset id cannot
    ''' be told apart from an id of 0.
    ''' </summary>
    Dim No_PW_Required As Boolean
    Dim my_page_id As Long

    ''' <summary>
    ''' A Const is fixed at compile time, so renaming the class leaves this text as it is.
    ''' </summary>
    Const FILE_TAG As String = "frm_Pricing_Profile"

End Class
End Namespace
