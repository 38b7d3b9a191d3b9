' Runs the wizard's steps through the program's own default forms, against the phone stand-ins
' in stubs/ (first on PATH), each test with a phone folder of its own.
Public Class WizardTests
    Implements IDisposable

    Private ReadOnly root As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Private ReadOnly phone As String = Path.Combine(root, "phone")
    Private ReadOnly temp As String = Path.Combine(System.Windows.Forms.Application.StartupPath, "temp")

    Public Sub New()
        Environment.SetEnvironmentVariable("PHONE_DIR", phone)
        Directory.CreateDirectory(Path.Combine(phone, "system/lib/modules"))
        File.WriteAllText(Path.Combine(phone, "system/lib/modules/old.ko"), "old")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Forms.Form1 = Nothing
        Forms.Form2 = Nothing
        Forms.Form3 = Nothing
        Forms.Form4 = Nothing
        If Directory.Exists(temp) Then Directory.Delete(temp, True)
        Directory.Delete(root, True)
    End Sub

    ' Files that each hold their own name, in a folder of their own.
    Private Function MakeFiles(ParamArray names() As String) As String
        Dim folder = Path.Combine(root, "files")
        For Each name In names
            Directory.CreateDirectory(Path.GetDirectoryName(Path.Combine(folder, name)))
            File.WriteAllText(Path.Combine(folder, name), name)
        Next
        Return folder
    End Function

    Private Function MakeZip(ParamArray entries() As String) As String
        Dim zip = Path.Combine(root, "kernel.zip")
        IO.Compression.ZipFile.CreateFromDirectory(MakeFiles(entries), zip)
        Return zip
    End Function

    Private Function OnPhone(name As String) As String
        Return File.ReadAllText(Path.Combine(phone, name))
    End Function

    ' Shell returns at once: wait for the stand-in to log the call.
    Private Sub WaitForLog(line As String)
        For i = 1 To 50
            If File.Exists(Path.Combine(phone, "log")) AndAlso OnPhone("log").Contains(line) Then Return
            Threading.Thread.Sleep(100)
        Next
        Assert.Contains(line, OnPhone("log"))
    End Sub

    Private Sub Flash()
        Forms.Form3.Visible = True
        Forms.Form3.Button2.PerformClick()
    End Sub

    Private Sub ApplyModules()
        Forms.Form4.Visible = True
        Forms.Form4.Button1.PerformClick()
        Assert.Equal(" Module(s) pushed and applied!", Forms.Form4.Label3.Text)
        Assert.Empty(Directory.GetFiles(Path.Combine(phone, "sdcard")))
    End Sub

    Private Function PhoneModules() As String()
        Return Directory.GetFiles(Path.Combine(phone, "system/lib/modules")).Select(AddressOf Path.GetFileName).OrderBy(Function(name) name).ToArray()
    End Function

    <Fact>
    Public Sub Form1_Next_shows_Form2()
        Forms.Form1.Visible = True
        Forms.Form1.Button1.PerformClick()
        Assert.False(Forms.Form1.Visible)
        Assert.True(Forms.Form2.Visible)
    End Sub

    <Fact>
    Public Sub Zip_is_unpacked_into_temp_in_place_of_an_earlier_one()
        Directory.CreateDirectory(temp)
        File.WriteAllText(Path.Combine(temp, "stale"), "")
        Forms.Form2.OpenZip(MakeZip("kernel/zImage", "system/lib/modules/a.ko"))
        Assert.True(Forms.Form2.cwm)
        Assert.True(Forms.Form2.Button4.Enabled)
        Assert.Equal("kernel/zImage", File.ReadAllText(Path.Combine(temp, "kernel/zImage")))
        Assert.False(File.Exists(Path.Combine(temp, "stale")))
    End Sub

    <Fact>
    Public Sub Zip_mode_flashes_its_zImage_before_any_boot_img()
        Forms.Form2.OpenZip(MakeZip("kernel/zImage", "boot.img"))
        Flash()
        Assert.Equal("kernel/zImage", OnPhone("zimage"))
        Assert.False(File.Exists(Path.Combine(phone, "boot")))
        Assert.True(Forms.Form3.Button3.Enabled)
    End Sub

    <Fact>
    Public Sub Zip_mode_without_zImage_flashes_tmp_boot_img_to_boot()
        Forms.Form2.OpenZip(MakeZip("tmp/boot.img", "boot.img"))
        Flash()
        Assert.Equal("tmp/boot.img", OnPhone("boot"))
    End Sub

    <Fact>
    Public Sub Go_to_fastboot_reboots_into_the_bootloader()
        Forms.Form3.Visible = True
        Forms.Form3.Button1.PerformClick()
        WaitForLog("adb reboot bootloader")
    End Sub

    <Fact>
    Public Sub Chosen_zImage_is_flashed_then_Next_reboots_to_Form4()
        Forms.Form2.OpenFileDialog1.FileName = Path.Combine(MakeFiles("zImage"), "zImage")
        Flash()
        Assert.Equal("zImage", OnPhone("zimage"))
        Forms.Form3.Button3.PerformClick()
        WaitForLog("fastboot reboot")
        Assert.False(Forms.Form3.Visible)
        Assert.True(Forms.Form4.Visible)
    End Sub

    <Fact>
    Public Sub Zip_mode_applies_the_zips_modules_in_place_of_the_old_ones()
        Forms.Form2.OpenZip(MakeZip("kernel/zImage", "system/lib/modules/a.ko", "system/lib/modules/b.ko"))
        ApplyModules()
        Assert.Equal({"a.ko", "b.ko"}, PhoneModules())
        Assert.Equal("system/lib/modules/b.ko", OnPhone("system/lib/modules/b.ko"))
    End Sub

    <Fact>
    Public Sub Chosen_modules_are_applied_even_with_quotes_and_spaces_in_their_names()
        Dim folder = Path.Combine(MakeFiles("my modules/c.ko", "my modules/it's.ko"), "my modules")
        Forms.Form2.ListBox1.Items.AddRange(Directory.GetFiles(folder))
        ApplyModules()
        Assert.Equal({"c.ko", "it's.ko"}, PhoneModules())
    End Sub
End Class
