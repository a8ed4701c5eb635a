''' <summary>
''' Starts the site with serve.sh on a port of its own and ends its whole process tree afterwards.
''' </summary>
Public Class SiteFixture
	Implements IDisposable

	Public ReadOnly Client As HttpClient
	Private ReadOnly server As Process

	Public Sub New()
		Dim root As String = AppContext.BaseDirectory
		' Walks up parent folders from the build output until one holds serve.sh, which becomes
		' the server's working folder.
		Do Until File.Exists(Path.Combine(root, "serve.sh"))
			root = Path.GetDirectoryName(root)
		Loop
		' Port 0 lets the system pick a free loopback port. The listener stops at once so serve.sh
		' can bind that port through PORT.
		Dim listener As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
		listener.Start()
		Dim port As Integer = CType(listener.LocalEndpoint, Net.IPEndPoint).Port
		listener.Stop()
		Dim start As New ProcessStartInfo("bash", "serve.sh") With {.WorkingDirectory = root}
		start.Environment("PORT") = port.ToString()
		server = Process.Start(start)
		Client = New HttpClient With {.BaseAddress = New Uri("http://127.0.0.1:" & port & "/")}
		Dim deadline As Date = Date.Now.AddMinutes(3)
		Do
			Try
				' Polls every half second for up to three minutes. Refused connections surface as
				' an AggregateException from Result and just mean the site is not up yet.
				If Client.GetAsync("WebForm1.aspx").Result.IsSuccessStatusCode Then Exit Do
			Catch ex As AggregateException
			End Try
			If server.HasExited OrElse Date.Now > deadline Then
				' Ends the started server before throwing, so it does not outlive the failed
				' start.
				Dispose()
				Throw New Exception("The site did not start.")
			End If
			Threading.Thread.Sleep(500)
		Loop
	End Sub

	Public Sub Dispose() Implements IDisposable.Dispose
		server.Kill(True)
		server.WaitForExit()
	End Sub

End Class
