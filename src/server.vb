Option Strict Off
Option Explicit On

''' <summary>
''' objectterm ends the whole process with End, so no code after a call to it runs.
''' </summary>
Friend Class server

	' ========= objectinit ==========
	' Called once when server object is created.
	' Used to initialize state.
	' ===============================
	Public Sub objectinit()
	End Sub

	' ========= objectrefresh ========
	' Called periodically to refresh server.
	' (Generally not used)
	' ==============================
	Public Sub objectrefresh()
	End Sub

	' ========= objectterm ========
	' Called when program is terminating.
	' Used to clean up.
	' =============================
	Public Sub objectterm()
		End
	End Sub
End Class
