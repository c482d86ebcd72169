' Declares the map editor form's control fields and its working state: the selected location
' detail, an alternate-map flag with its data string, and two map layers from the WPF map control.
' It also overrides Dispose to release the designer's component container before the base form
' cleans up. The Location alias makes plain Location mean the map control's coordinate type rather
' than the imported project namespace.
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.Window
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.Window.Caption
Imports System.Xml.Serialization
Imports Janus.Windows.GridEX
Imports Microsoft.Maps.MapControl.WPF
Imports WelroTra.PRIRELOR
Imports WelroTra.PRIRELOR.Location
Imports WelroTra.PRIRELOR.Location__Map
Imports WelroTra.PRIRELOR.Mapping
Imports WelroTra.IFSM
Imports TCP_Library
Imports TCPLibrary
Imports Location = Microsoft.Maps.MapControl.WPF.Location

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_Map_Editor_v2
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handler methods anywhere in this partial class bind to these controls'
    ''' events through Handles clauses.
    ''' </summary>
    Friend WithEvents buttAccount_Rules As Button
    Friend WithEvents Label6 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents txtETA_Override_Max As TextBox
    Friend WithEvents cbNo_Coverage As CheckBox
    Friend WithEvents lvAccount_Rules As ListView
    Friend WithEvents ColumnHeader1 As ColumnHeader
    Friend WithEvents ColumnHeader2 As ColumnHeader
    Friend WithEvents Label13 As Label
    Friend WithEvents buttSubAreaOverride As Button
    Friend WithEvents buttPasteZone As Button
    Friend WithEvents buttCopyZone As Button
    Friend WithEvents buttReplacePoly As Button
    Friend WithEvents Label16 As Label
    Friend WithEvents Label103 As Label
    Friend WithEvents txtLanmenix_AutoAssign As TextBox
    Friend WithEvents cbLanmenix_AutoAssign As CheckBox
    Friend WithEvents Label17 As Label
    Friend WithEvents Label20 As Label
    Friend WithEvents txtOOAPayroll As TextBox
    Friend WithEvents Label18 As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents cbInformational As CheckBox
    Friend WithEvents buttPublishMap As Button
    Friend WithEvents Label21 As Label
    Friend WithEvents buttImport_Json As Button
    Friend WithEvents buttExport_Json As Button


    ''' <summary>
    ''' Class-level Dim is Private in Visual Basic and starts as Nothing.
    ''' </summary>
    Dim Selected_Location As Location__Detail
    ''' <summary>
    ''' Starts as False until set.
    ''' </summary>
    Dim Is_Altmap As Boolean

    ''' <summary>
    ''' Both layers start as Nothing, so they need creating before any pins or zones can be added to
    ''' them.
    ''' </summary>
    Dim pinLayer As MapLayer
    Dim zoneLayer As MapLayer




    ''' <summary>
    ''' Starts as Nothing rather than an empty string.
    ''' </summary>
    Dim Alt_Map__Data As String

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes the base form's Dispose run even if disposing the components throws.
        Try
            ' When disposing is False the call comes from finalization, so the managed components
            ' are left alone, and components stays Nothing if the designer added none.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
