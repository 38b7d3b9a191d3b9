''' <summary>
''' Steps a connected device through flashing a kernel with fastboot. The device is first rebooted
''' into the bootloader through adb, then the kernel image is flashed, and finally the device is
''' rebooted and the wizard moves on to Form4. Button3 is only enabled after a flash has finished.
''' </summary>
Public Class Form3

	Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
		Shell(Form1.adbPath + " reboot bootloader", AppWinStyle.MinimizedFocus)
	End Sub

	Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click

		Dim flash As Process = New Process
		Dim theFlash As ProcessStartInfo = New ProcessStartInfo()
		theFlash.FileName = Form1.fastbootPath

		If Form2.cwm = True Then

			' When Form2.cwm is set, the first image found wins, in this order: zImage, then
			' temp\tmp\boot.img, then temp\boot.img. If none of them exists, the application ends.
			If Dir(Application.StartupPath + "\temp\kernel\zImage") <> "" Then
				theFlash.Arguments = " flash zimage " + """" + Application.StartupPath + "\temp\kernel\zImage" + """"
			ElseIf Dir(Application.StartupPath + "\temp\tmp\boot.img") <> "" Then
				theFlash.Arguments = " flash boot " + """" + Application.StartupPath + "\temp\tmp\boot.img" + """"
			ElseIf Dir(Application.StartupPath + "\temp\boot.img") <> "" Then
				theFlash.Arguments = " flash boot " + """" + Application.StartupPath + "\temp\boot.img" + """"
			Else
				MsgBox("Kernel image not found!")
				End
			End If

		Else

			' Otherwise the file picked in Form2's dialog is flashed as zimage.
			theFlash.Arguments = " flash zimage " + """" + Form2.OpenFileDialog1.FileName + """"

		End If

		flash.StartInfo = theFlash
		flash.Start()
		' This blocks the UI thread until fastboot exits, so the label and Button3 change only
		' afterward.
		flash.WaitForExit()
		flash.Dispose()
		Label4.Text = " Congratulations, flashing is done! Now click next to go back to Android"
		Button3.Enabled = True
	End Sub

	Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles Button4.Click
		End
	End Sub

	Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
		Shell(Form1.fastbootPath + " reboot", AppWinStyle.MinimizedFocus)
		Me.Visible = False
		Form4.Visible = True
	End Sub
End Class
