Option Strict Off
Option Explicit On

' The parts web-service proxy in the shape "Add Web Reference" generates, with the one operation
' the reports call (com/parts holds only this service's handler types). mod_Reports gives the
' address: Parts_p/ or Parts_b/parts.asmx under Path_Web.

Namespace Parts_p

    <System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Web.Services.WebServiceBindingAttribute(Name:="partsSoap", [Namespace]:="http://wser.telsania.com/pulsar/actions/")>
    Public Class parts
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        Public Sub New(ByVal sUrl As String)
            MyBase.New
            Me.Url = sUrl
        End Sub

        ''' <summary>A location's parts catalogue: per part its name, part ID text and numeric ID, each ended by a backtick.</summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Load", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>
        Public Function Load(ByVal sCode As String, ByVal Loc_ID As Single) As String
            Dim results() As Object = Me.Invoke("Load", New Object() {sCode, Loc_ID})
            Return CType(results(0), String)
        End Function

    End Class

End Namespace
