Imports System.Data.SqlClient
Imports System.Threading
Imports Janus.Windows.GridEX
Imports System.ServiceModel
Imports Janus.Windows.ButtonBar
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.ComponentModel
Imports System.Math
Imports Janus.Data

Partial Public Class frm_Accounting

#Region " Windows Form Designer generated code "

#End Region

End Class
