Partial Public Class [Global]

	'This call is required by the Component Designer.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()

	End Sub

End Class
