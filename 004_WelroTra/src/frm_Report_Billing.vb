' Builds the billing report form and, on request, fills its caption and billing text box with
' supplied strings.
Imports System.IO.Compression
Imports System.Runtime.CompilerServices
Imports System.Data.SqlClient
Imports System.Web
Imports System.Web.Script.Serialization
Imports Newtonsoft
Imports Microsoft.Maps.MapControl.WPF
Imports System.Data.OleDb
Imports System.ServiceModel

Partial Public Class frm_Report_Billing

    Sub New(Optional bType As Byte = 0, Optional sTitle As String = "", Optional sText As String = "")

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Only type 1 applies sTitle and sText; any other value, including the default 0, leaves
        ' the designer's settings.
        If bType = 1 Then
            Text = sTitle
            txtBilling.Text = sText
        End If
    End Sub

End Class
