Imports System.Web
Imports System.Web.SessionState
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Web.UI.HtmlControls

Public Class ClassNID
	Inherits System.Web.UI.Page

	''' <summary>
	''' Names must match the markup control IDs, or the fields stay Nothing.
	''' </summary>
	Protected WithEvents Button1 As System.Web.UI.WebControls.Button
	Protected WithEvents Text1 As System.Web.UI.WebControls.TextBox


#Region " Web Form Designer Generated Code "

	'This call is required by the Web Form Designer.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()

	End Sub
	Private Sub Page_Init(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Init
		'CODEGEN: This method call is required by the Web Form Designer
		'Do not modify it using the code editor.
		InitializeComponent()
	End Sub

#End Region

	''' <summary>
	''' Button1 posts back, so this also runs before any click handling.
	''' </summary>
	Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

	End Sub


End Class
