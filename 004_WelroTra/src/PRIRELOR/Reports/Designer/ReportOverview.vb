Imports WelroTra.PRIRELOR.Data
Imports WelroTra.PRIRELOR.Reports
Imports CS__Library.Fields
Imports CS__Library.Fields.Detailed_Fields
Imports System.Web.Script.Serialization
Imports WelroTra.PRIRELOR.Form_Category
Imports System.Data.SqlClient
Imports CS__Library.CS__Connections

Namespace PRIRELOR.Reports.Designer
''' <summary>
''' Declares a public class in the report designer namespace that holds no members, so it carries no
''' state or behaviour of its own.
''' </summary>
Public Class ReportOverview

End Class

End Namespace
