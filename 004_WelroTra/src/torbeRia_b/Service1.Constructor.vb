' Loads the SOAP client's endpoint from application settings and keeps UseDefaultCredentials in
' step with it, turning default credentials on for URLs that IsLocalFileSystemWebService accepts
' and dropping them on a later move away unless a caller chose them.
Namespace torbeRia_b
    
    Partial Public Class Service1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        Public Sub New()
            MyBase.New
            Me.Url = My.MySettings.Default.TPop_b_torbeRia_Service1
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' Here the credential setting counts as deliberate, so later Url changes will not
                ' clear it.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' Example: going from an accepted URL to a rejected one with the flag false clears
                ' the credentials, while any other pair of URLs leaves them as they are.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property
        
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                ' This records the value as the caller's choice, so the Url setter will keep it.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
    End Class

End Namespace
