' Tests startup and the settings, version and About menus against config.ini beside the test
' assembly. Each test first writes that file with Editor.WriteIni, then opens a fresh frmMain
' through Editor.Start.
Imports RT2_Editor

Public Class StartTests
    <Fact>
    Sub FirstStartWritesDefaultsAndAsksForTheExe()
        UI.Run(Sub()
                   ' With no lines WriteIni only deletes the file, so Start must create it; each
                   ' expected line is then checked as a substring of the whole text.
                   Editor.WriteIni()
                   Dim f = Editor.Start()
                   Dim ini = File.ReadAllText(Editor.IniPath)
                   For Each s In {"[设定]", "游戏版本=0", "[路径]", "RT2=", "TSC=", "PLAT=", "[偏好]", "自动载入预设文件=1", "[上次使用]", "类别=-1", "基本=-1", "对象=-1"}
                       Assert.Contains(s, ini)
                   Next
                   ' The written RT2 path is empty, so btnExe asks for the exe.
                   Assert.Equal("请指定exe文件", f.btnExe.Text)
                   Editor.Finish()
                   ' A second start leaves the file as it is.
                   Editor.WriteIni("[设定]", "游戏版本=2", "[路径]", "PLAT=none")
                   Editor.Start()
                   ' Comparing every line shows that Start neither adds the missing keys, such as
                   ' the [偏好] section, nor rewrites values.
                   Assert.Equal({"[设定]", "游戏版本=2", "[路径]", "PLAT=none"}, File.ReadAllLines(Editor.IniPath))
                   Editor.Finish()
               End Sub)
    End Sub

    <Fact>
    Sub SettingsDialogShowsAndSavesPathsAndPreference()
        Dim exe = Path.Combine(Editor.Dir, "RT2.exe")
        ' A one-byte file is enough for the saved path to exist; it is never run.
        File.WriteAllBytes(exe, {0})
        UI.Run(Sub()
                   Editor.WriteIni("[设定]", "游戏版本=0", "[路径]", "RT2=" & exe, "TSC=", "PLAT=", "[偏好]", "自动载入预设文件=0")
                   Dim f = Editor.Start()
                   Dim shown As String = Nothing, pref As Boolean = True
                   ' Set before the click, since mnuConfig opens a modal dialog and PerformClick
                   ' returns only after btn closes it.
                   OnDialog(Sub(d)
                                Dim c = DirectCast(d, frmConfig)
                                shown = c.txtRT2.Text
                                pref = c.chk自动载入预设文件.Checked
                                c.txtTSC.Text = "C:\tsc\RT2.exe"
                                c.chk自动载入预设文件.Checked = True
                                c.btn.PerformClick()
                            End Sub)
                   f.mnuConfig.PerformClick()
                   Assert.Equal(exe, shown)
                   Assert.False(pref)
                   Assert.Equal("C:\tsc\RT2.exe", mWin32.getinistring("路径", "TSC"))
                   Assert.Equal(exe, mWin32.getinistring("路径", "RT2"))
                   ' TSC and the preference take the dialog's new values, while RT2 and 游戏版本 keep
                   ' what the file held.
                   Assert.Equal(1, mWin32.getiniint("偏好", "自动载入预设文件"))
                   Assert.Equal(0, mWin32.getiniint("设定", "游戏版本"))
                   Editor.Finish()
               End Sub)
    End Sub

    <Fact>
    Sub VersionMenuChecksOneVersionAndReadsItsPath()
        Dim exe = Path.Combine(Editor.Dir, "RT2.exe")
        File.WriteAllBytes(exe, {0})
        UI.Run(Sub()
                   Editor.WriteIni("[设定]", "游戏版本=0", "[路径]", "RT2=" & exe, "TSC=", "PLAT=")
                   Dim f = Editor.Start()
                   ' 游戏版本=0 checks ver0, labels ddbVer "RT2" and loads gamepath from the RT2 key.
                   Assert.True(f.ver0.Checked)
                   Assert.Equal("RT2", f.ddbVer.Text)
                   Assert.Equal(exe, myModule.gamepath)
                   ' Only RT2 is offered: the other versions' items are disabled and a click on one
                   ' changes nothing.
                   f.ver1.PerformClick()
                   Assert.False(f.ver1.Checked)
                   Assert.True(f.ver0.Checked)
                   ' The disabled click leaves the saved version at 0.
                   Assert.Equal(0, mWin32.getiniint("设定", "游戏版本"))
                   ' A saved path that does not exist leaves the button asking for the exe.
                   mWin32.writeinistring("路径", "RT2", exe & ".missing")
                   ' Clicking ver0 reads the path from the file again, so gamepath follows even a
                   ' missing file while the button asks for the exe.
                   f.ver0.PerformClick()
                   Assert.Equal(exe & ".missing", myModule.gamepath)
                   Assert.Equal("请指定exe文件", f.btnExe.Text)
                   Editor.Finish()
               End Sub)
    End Sub

    <Fact>
    Sub AboutOpensAndExitCloses()
        UI.Run(Sub()
                   Editor.WriteIni()
                   Dim f = Editor.Start()
                   Dim opened As Form = Nothing
                   OnDialog(Sub(d)
                                opened = d
                                d.Close()
                            End Sub)
                   ' The dialog opened by mnuAbout is captured and closed by the timer, then
                   ' mnuExit disposes f; Finish still resets the default form and game handle.
                   f.mnuAbout.PerformClick()
                   Assert.IsType(Of frmAbout)(opened)
                   f.mnuExit.PerformClick()
                   Assert.True(f.IsDisposed)
                   Editor.Finish()
               End Sub)
    End Sub
End Class
