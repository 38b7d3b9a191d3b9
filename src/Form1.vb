Public Class Form1

	' The tools are found through PATH (on Windows also in the program's folder).
	Public adbPath As String = "adb"
	Public fastbootPath As String = "fastboot"

	Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
		Me.Visible = False
		Form2.Visible = True
	End Sub

	Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
		End
	End Sub
End Class
