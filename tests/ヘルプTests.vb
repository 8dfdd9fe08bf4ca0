Imports Microsoft.Win32

''' <summary>
''' Checks that the help button hands the help file's path to the viewer named by MONO_HELP_VIEWER.
''' A shell script writes its first argument into a temp file. The test polls that file up to 50
''' times at 100 ms, then compares the path with appPass from the program's registry key joined with
''' tenkaizu.chm, and requires the file to exist.
''' </summary>
Public Class ヘルプTests
    Inherits 画面テスト

    <Fact>
    Public Sub ヘルプファイルを開くでビューアにchmが渡る()
        ' MONO_HELP_VIEWER に、渡された引数をファイルに書くだけの台本を置く。
        Dim 記録 = IO.Path.GetTempFileName()
        Dim 台本 = 記録 & ".sh"
        IO.File.WriteAllText(台本, "#!/bin/sh" & vbLf & "echo ""$1"" > """ & 記録 & """" & vbLf)
        Process.Start("chmod", "+x """ & 台本 & """").WaitForExit()
        Environment.SetEnvironmentVariable("MONO_HELP_VIEWER", 台本)
        Dim 番 As New ダイアログ番
        Dim f As New frmMain
        番.実行(Sub() f.Show())
        f.TSBヘルプ.PerformClick()
        For i = 1 To 50
            If New IO.FileInfo(記録).Length > 0 Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Dim appPass = CStr(Registry.CurrentUser.OpenSubKey("Software\OBTARIX Office\tenkaizu2").GetValue("appPass"))
        Dim chm = IO.File.ReadAllText(記録).Trim()
        Assert.Equal(IO.Path.Combine(appPass, "tenkaizu.chm"), chm)
        Assert.True(IO.File.Exists(chm))
    End Sub
End Class
