' Drives the editor against a simulated game process. Each test writes values into a GameImage,
' runs it, starts the editor with a prepared ini and waits for the mode text on btnExe to show it
' has attached. The tests check that names from the game's tables fill the combo boxes and that
' the mode text follows flag values in memory. They also check that ending the game detaches, that
' a new start re-attaches, and that saved cfg presets are written into memory on attach when
' auto-load is on.
Imports RT2_Editor

Public Class AttachTests
    ''' <summary>config.ini naming RT2.exe beside the tests, so the editor looks for a process RT2.</summary>
    Friend Shared Function StartWithGame(Optional autoload As Integer = 0) As frmMain
        Dim exe = Path.Combine(Editor.Dir, "RT2.exe")
        ' A one-byte file is enough because only the file's presence is needed for the path in the
        ' ini; an existing file is left as it is.
        If Not File.Exists(exe) Then File.WriteAllBytes(exe, {0})
        ' The remembered 类别, 基本 and 对象 selections are reset to -1 for each start, and the caller's
        ' autoload value goes into 自动载入预设文件.
        Editor.WriteIni("[设定]", "游戏版本=0", "[路径]", "RT2=" & exe, "TSC=", "PLAT=", "[偏好]", "自动载入预设文件=" & autoload,
                        "[上次使用]", "类别=-1", "基本=-1", "对象=-1")
        Return Editor.Start()
    End Function

    Friend Shared Function Attached(f As frmMain, mode As String) As Boolean
        Return WaitFor(Function() f.btnExe.Text = mode)
    End Function

    <Fact>
    Sub AttachShowsNamesAndModeAndDetachesWhenTheGameEnds()
        Dim img As New GameImage()
        ' Chairman records are &H23 bytes apart and manager records &H11 bytes apart; the short
        ' written there is the name id that img.Name pairs with text. The space in the first name
        ' is expected to be gone from the list item.
        img.PutShort(&H560131 + &H1E, 501) : img.Name(501, "张 三")
        img.PutShort(&H560131 + &H23 + &H1E, 502) : img.Name(502, "李四")
        img.PutShort(&H55E028, 601) : img.Name(601, "王五")
        img.PutShort(&H55E028 + &H11, 602) : img.Name(602, "赵六")
        img.PutInt(&H5858D0, 1) : img.PutInt(&H58615C, 3)
        UI.Run(Sub()
                   Dim f = StartWithGame()
                   Using g = img.Run()
                       Assert.True(Attached(f, "剧情任务"), f.btnExe.Text)
                       ' Items take the form #index：name, with a full-width colon.
                       Assert.Equal("#0：张三", f.cbo原型.Items(0))
                       Assert.Equal("#1：李四", f.cbo原型.Items(1))
                       Assert.Equal("#0：王五", f.cbo经理.Items(0))
                       Assert.Equal("#1：赵六", f.cbo应聘Ⅱ.Items(1))
                   End Using
                   ' Leaving the Using block ends the game image, after which the editor must show
                   ' the not-running text and clear myModule.game.
                   Assert.True(Attached(f, "游戏未运行"), f.btnExe.Text)
                   Assert.Equal(IntPtr.Zero, myModule.game)
                   ' The next start of the game attaches again.
                   Using g = img.Run()
                       Assert.True(Attached(f, "剧情任务"), f.btnExe.Text)
                   End Using
                   Editor.Finish()
               End Sub)
    End Sub

    <Fact>
    Sub ModeTextFollowsTheGameFlags()
        UI.Run(Sub()
                   Dim f = StartWithGame()
                   Using g = New GameImage().Run()
                       Assert.True(Attached(f, "主菜单"), f.btnExe.Text)
                       ' With this flag at 1, the value at &H58615C selects the mode text; the
                       ' loop checks four values in turn.
                       mWin32.WriteMemoryInt(&H5858D0, 1)
                       For Each m In {New With {.menu = 16, .text = "战役关卡"}, New With {.menu = 4, .text = "剧情任务"},
                                      New With {.menu = 7, .text = "联机模式"}, New With {.menu = 13, .text = "编辑模式"}}
                           mWin32.WriteMemoryInt(&H58615C, m.menu)
                           Assert.True(Attached(f, m.text), m.menu & ": " & f.btnExe.Text)
                       Next
                       ' A menu value with no mode of its own keeps the last text.
                       mWin32.WriteMemoryInt(&H58615C, 5)
                       ' The condition never holds, so this call only lets time pass before
                       ' checking that the text did not change.
                       WaitFor(Function() False, 1)
                       Assert.Equal("编辑模式", f.btnExe.Text)
                       ' Level selection wins over the menu value.
                       mWin32.WriteMemoryInt(&H5812E4, 1)
                       Assert.True(Attached(f, "战役关卡选择"), f.btnExe.Text)
                   End Using
                   Editor.Finish()
               End Sub)
    End Sub

    <Fact>
    Sub AttachAppliesSavedPresetsWhenAutoLoadIsOn()
        ' 66 locomotive records of 58 bytes and 46 cargo records of &H21 bytes; the marked bytes
        ' are offset 5 of record 1 and offset 7 of record 2.
        Dim loco(66 * 58 - 1) As Byte, cargo(46 * &H21 - 1) As Byte
        loco(58 + 5) = &H42
        cargo(&H21 * 2 + 7) = &H17
        File.WriteAllBytes(Path.Combine(Editor.Dir, "机车.cfg"), loco)
        File.WriteAllBytes(Path.Combine(Editor.Dir, "货物.cfg"), cargo)
        Try
            UI.Run(Sub()
                       Dim f = StartWithGame(autoload:=1)
                       Using g = New GameImage().Run()
                           Assert.True(Attached(f, "主菜单"), f.btnExe.Text)
                           ' The bytes land at the same record offsets from the two table bases,
                           ' so the file layout matches the memory tables.
                           Assert.Equal(&H42, mWin32.ReadMemoryByte(&H54B128 + 58 + 5))
                           Assert.Equal(&H17, mWin32.ReadMemoryByte(&H54E718 + &H21 * 2 + 7))
                       End Using
                       Editor.Finish()
                   End Sub)
        Finally
            ' Deleted in Finally so a failed assertion does not leave preset files for other tests
            ' to find.
            File.Delete(Path.Combine(Editor.Dir, "机车.cfg"))
            File.Delete(Path.Combine(Editor.Dir, "货物.cfg"))
        End Try
    End Sub
End Class
