' Installs kernel module files on a connected Android device through adb. Button1 restarts the adb
' server and pushes each module file to /sdcard/. It then opens one interactive adb shell, becomes
' root, remounts /system writable, removes the existing .ko files, copies each pushed file into
' /system/lib/modules/ and deletes the /sdcard/ copies. When Form2.cwm is True the modules are the
' files in the startup folder's temp\system\lib\modules\ directory; otherwise they are
' Form2.ListBox1's items. Each phase enumerates that same source, so pushes, copies and removals
' match by file name. Button2 deletes that temp folder in the first case and ends the application.
Imports System.IO


Public Class Form4
    ''' <summary>
    ''' The root shell receives commands through this field across the remount, apply and cleanup
    ''' phases.
    ''' </summary>
    Dim WithEvents shellProcess As Process
    Dim modulename As String

    ''' <summary>
    ''' Single-quotes a value for the device shell and replaces each embedded quote with '\''
    ''' (close, escaped quote, reopen), so it's becomes 'it'\''s'.
    ''' </summary>
    Private Shared Function QuoteShellArg(ByVal value As String) As String
        Return "'" & Replace(value, "'", "'\''") & "'"
    End Function

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Label3.Text = " Status: killing adb server"
        Dim kill As New Process
        Dim kill_si As New ProcessStartInfo
        kill_si.WindowStyle = ProcessWindowStyle.Hidden
        kill_si.FileName = Form1.adbPath
        ' Every step waits on the UI thread, so status text may not repaint until the handler
        ' returns.
        kill_si.Arguments = " kill-server"
        kill.StartInfo = kill_si
        kill.Start()
        kill.WaitForExit()
        kill.Dispose()


        Label3.Text = " Status: waiting for device"
        Dim start As New Process
        Dim start_si As New ProcessStartInfo
        start_si.FileName = Form1.adbPath
        start_si.WindowStyle = ProcessWindowStyle.Hidden
        start_si.Arguments = " start-server"
        start.StartInfo = start_si
        start.Start()
        start.WaitForExit()
        start.Dispose()

        Label3.Text = " Status: pushing modules"

        If Form2.cwm = True Then
            Dim ModuleProc As New Process
            Dim ModuleProc_si As New ProcessStartInfo
            ModuleProc_si.FileName = Form1.adbPath
            ModuleProc_si.WindowStyle = ProcessWindowStyle.Hidden

            Dim ModulePath() As String
            ModulePath = IO.Directory.GetFiles(Application.StartupPath & "\temp\system\lib\modules\")
            For Each Module_ In ModulePath
                ' One Process object is restarted per file, and each push finishes before the next
                ' begins.
                ModuleProc_si.Arguments = " push " & Chr(34) & Module_ & Chr(34) & " /sdcard/"
                ModuleProc.StartInfo = ModuleProc_si
                ModuleProc.Start()
                ModuleProc.WaitForExit()
            Next
            ModuleProc.Dispose()
        Else
            Dim ModuleProc As New Process
            Dim ModuleProc_si As New ProcessStartInfo
            ModuleProc_si.FileName = Form1.adbPath
            ModuleProc_si.WindowStyle = ProcessWindowStyle.Hidden

            For Each Module_ As String In Form2.ListBox1.Items
                ' Each item is treated as a String, so a non-string item throws here.
                ModuleProc_si.Arguments = " push " & Chr(34) & Module_ & Chr(34) & " /sdcard/"
                ModuleProc.StartInfo = ModuleProc_si
                ModuleProc.Start()
                ModuleProc.WaitForExit()
            Next
            ModuleProc.Dispose()
        End If


        Label3.Text = " Status: remounting system"
        shellProcess = New Process()
        shellProcess.StartInfo.FileName = Form1.adbPath
        shellProcess.StartInfo.Arguments = "shell"
        shellProcess.StartInfo.WindowStyle = ProcessWindowStyle.Hidden
        shellProcess.StartInfo.RedirectStandardInput = True
        shellProcess.StartInfo.UseShellExecute = False
        shellProcess.StartInfo.RedirectStandardOutput = True
        shellProcess.Start()
        ' The shell's output is read as it comes, so a full pipe can't stop the shell.
        shellProcess.BeginOutputReadLine()

        ' su comes first so the remount, rm and cp commands queued after it run as root, in the
        ' order written.
        shellProcess.StandardInput.WriteLine("su")
        shellProcess.StandardInput.WriteLine("mount -o remount,rw /dev/block/mmcblk0p25 /system")
        ' All existing .ko files are removed before any copy, so an empty module list leaves the
        ' directory with none.
        shellProcess.StandardInput.WriteLine("busybox rm /system/lib/modules/*.ko")

        Label3.Text = " Status: applying modules"
        If Form2.cwm = True Then
            Dim ModulePath() As String
            ModulePath = IO.Directory.GetFiles(Application.StartupPath & "\temp\system\lib\modules\")
            For Each Module_ In ModulePath
                ' Only the file name is kept, because the push placed each file directly under
                ' /sdcard/.
                modulename = Path.GetFileName(Module_)
                shellProcess.StandardInput.WriteLine("busybox cp " & QuoteShellArg("/sdcard/" & modulename) & " " & QuoteShellArg("/system/lib/modules/" & modulename))
            Next
        Else
            For Each Module_ As String In Form2.ListBox1.Items
                modulename = Path.GetFileName(Module_)
                shellProcess.StandardInput.WriteLine("busybox cp " & QuoteShellArg("/sdcard/" & modulename) & " " & QuoteShellArg("/system/lib/modules/" & modulename))
            Next
        End If


        Label3.Text = " Status: cleaning up"
        If Form2.cwm = True Then
            Dim ModulePath() As String
            ModulePath = IO.Directory.GetFiles(Application.StartupPath & "\temp\system\lib\modules\")
            For Each Module_ In ModulePath
                modulename = Path.GetFileName(Module_)
                shellProcess.StandardInput.WriteLine("busybox rm " & QuoteShellArg("/sdcard/" & modulename))
            Next
        Else

            For Each Module_ As String In Form2.ListBox1.Items
                modulename = Path.GetFileName(Module_)
                shellProcess.StandardInput.WriteLine("busybox rm " & QuoteShellArg("/sdcard/" & modulename))
            Next
        End If
        ' The first exit leaves the su shell and the second leaves the adb shell, which lets
        ' WaitForExit return.
        shellProcess.StandardInput.WriteLine("exit")
        shellProcess.StandardInput.WriteLine("exit")
        shellProcess.WaitForExit()
        shellProcess.Dispose()
        Label3.Text = " Module(s) pushed and applied!"

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If Form2.cwm = True Then
            ' The temp folder is removed only for the cwm source; End then terminates the whole
            ' application.
            Directory.Delete(Application.StartupPath & "\temp", True)


        End If
        End
    End Sub
End Class
