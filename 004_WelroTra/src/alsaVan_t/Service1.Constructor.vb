' Builds a SOAP client proxy whose endpoint comes from application settings, and tracks whether
' default credentials were chosen by the caller or turned on automatically, so that moving from a
' local file-system address to another address can undo only the automatic choice.
Option Strict Off
Option Explicit On

Imports System
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace alsaVan_t
	
	Partial Public Class Service1
		Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
		
		Public Sub New()
			MyBase.New
			Me.Url = My.MySettings.Default.TPop_alsaVan_t_Service1
			If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
				Me.UseDefaultCredentials = true
				Me.useDefaultCredentialsSetExplicitly = false
			Else
				Me.useDefaultCredentialsSetExplicitly = true
			End If
		End Sub
		
		Public Shadows Property Url() As String
			Get
				Return MyBase.Url
			End Get
			Set
				' The old address is tested before MyBase.Url is overwritten; default credentials
				' are dropped only when leaving a local address that had set them implicitly.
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
				' Once the caller sets this, later Url changes leave the credentials as they are.
				Me.useDefaultCredentialsSetExplicitly = true
			End Set
		End Property
		
	End Class
	
End Namespace
