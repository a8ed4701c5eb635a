' Receives ASP.NET application and session lifecycle events; every handler is empty, so the
' constructor is the only step that has an effect.
Imports System.Web
Imports System.Web.SessionState

Partial Public Class [Global]
	Inherits System.Web.HttpApplication

	Public Sub New()
		MyBase.New()
		InitializeComponent()
	End Sub

	''' <summary>
	''' Runs once per application domain, unlike the constructor, which runs for each pooled
	''' HttpApplication instance.
	''' </summary>
	Sub Application_Start(ByVal sender As Object, ByVal e As EventArgs)

	End Sub

	Sub Session_Start(ByVal sender As Object, ByVal e As EventArgs)

	End Sub

	Sub Application_BeginRequest(ByVal sender As Object, ByVal e As EventArgs)

	End Sub

	Sub Application_AuthenticateRequest(ByVal sender As Object, ByVal e As EventArgs)

	End Sub

	Sub Application_Error(ByVal sender As Object, ByVal e As EventArgs)

	End Sub

	Sub Session_End(ByVal sender As Object, ByVal e As EventArgs)

	End Sub

	Sub Application_End(ByVal sender As Object, ByVal e As EventArgs)

	End Sub

End Class
