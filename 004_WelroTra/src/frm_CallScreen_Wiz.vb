' Declares the state of a partial Windows Form: an event-wired button and private fields for
' zoning flags, quoted amounts, a chosen time code, GPS coordinates, a quoted ETA string, a final
' charge and a zone array.
Imports Janus.Windows.GridEX.EditControls
Imports Microsoft.Web.WebView2.Core
Imports System.ComponentModel
Imports System.Net.Mail
Imports Janus.Windows.GridEX
Imports System.ServiceModel
Imports System.Web.Script.Serialization
Imports System.Security.Policy

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_CallScreen_Wiz
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ge_buttAddInfo As Button

    Dim Loc_Requires_Zoning, Loc_Optional_Zoning As Boolean
    Dim Quoted_Charge, Quoted_SVP, Quoted_OOA As Double
    Dim Selected_TC As mod_Location.strucTimeCode
    Dim Selected_TimeCode As Integer
    Dim NowTime As DateTime
    Dim oGPS_Lon, oGPS_Lat As Decimal
    Dim sQuoted_ETA As String
    Dim dFinalCharge As Double
    Dim Active_Zones() As frm_CallScreen_New.strucZones
    ''' <summary>
    ''' Declared as Object, so its members get no compile-time type checking.
    ''' </summary>
    Dim TheMap As Object
End Class
