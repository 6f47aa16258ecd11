' Drives the general pages (category0, then toolGeneral's "general" & n buttons) against game
' processes started from hand-built GameImage bytes. It checks that values placed in memory show
' in the page's controls, and that edits made through User.Edit land back in memory, read with
' mWin32. Each test builds its image first, then inside UI.Run starts the editor with
' AttachTests.StartWithGame, runs the image and waits until AttachTests.Attached reports the given
' text. Every test ends with Editor.Finish after the Using block has killed the game process.
Imports RT2_Editor

Public Class GeneralTests
    ''' <summary>
    ''' Clicks category0 before pressing the toolGeneral button keyed "general" &amp; n, so n = 2
    ''' presses "general2"; returns f unchanged so the call can stand alone.
    ''' </summary>
    Private Shared Function Page(f As frmMain, n As Integer) As frmMain
        f.category0.PerformClick()
        DirectCast(f.toolGeneral.Items("general" & n), ToolStripButton).PerformClick()
        Return f
    End Function

    <Fact>
    Sub MapPageShowsTheMapAndBanditsAndWritesEdits()
        Dim img As New GameImage()
        ' The pair &H5858D0 = 1 and &H58615C = 12 is the one LiveImage.Make writes for "编辑模式"; the
        ' other tests here use 3 or 16 and wait for other texts.
        img.PutInt(&H5858D0, 1) : img.PutInt(&H58615C, 12)
        img.PutText(5721219, "测试地图")
        img.PutInt(5754833, 1850)
        ' The stored name "甲 盗" holds a space but the list expects "甲盗", so the page drops it;
        ' bandit records are 24 bytes apart, each with its short 22 bytes after the name (5770440
        ' − 5770418).
        img.PutText(5770418, "甲 盗") : img.PutShort(5770440, 1860)
        img.PutText(5770418 + 24, "乙盗") : img.PutShort(5770440 + 24, 1870)
        ' Byte 3 of the block at 5756345 starts at 0, so the right-click edit below has to raise
        ' it to 1.
        img.Put(5756345 + 3, 0)
        UI.Run(Sub()
                   Dim f = AttachTests.StartWithGame()
                   Using g = img.Run()
                       Assert.True(AttachTests.Attached(f, "编辑模式"))
                       Page(f, 0)
                       Assert.Equal("测试地图", f.txt地图.Text)
                       Assert.Equal(1850D, f.num默认开始年份.Value)
                       Assert.Equal("甲盗", f.lvw强盗.Items("0").SubItems(1).Text)
                       ' Rows are found by key "0" and "1"; row 1 column 2 shows the short 1870 as
                       ' plain text.
                       Assert.Equal("1870", f.lvw强盗.Items("1").SubItems(2).Text)
                       User.Edit(f.chk战役地图, Sub() f.chk战役地图.Checked = True)
                       ' The read follows straight after User.Edit, so the check box's handler
                       ' must write during the change itself.
                       Assert.Equal(1, mWin32.ReadMemoryByte(5755204))
                       ' A restriction through its right-click editor.
                       Dim chk = DirectCast(User.RightClick(f.lvw一般限制, "3", 2), ToolStripCheckBox)
                       ' RightClick returns the first item of frmMain.cms for row "3", column 2,
                       ' here a ToolStripCheckBox hosting the real check box.
                       User.Edit(chk, Sub() chk.Checked = True)
                       Assert.Equal(1, mWin32.ReadMemoryByte(5756345 + 3))
                       Assert.Equal("○", f.lvw一般限制.Items("3").SubItems(2).Text)
                   End Using
                   Editor.Finish()
                   ' The page is restored at the next start.
                   f = Editor.Start()
                   ' Finish cleared the default frmMain, so general0 and category0 being checked
                   ' in the fresh form can only come from state the editor kept between runs.
                   Assert.True(f.general0.Checked)
                   Assert.True(f.category0.Checked)
                   Editor.Finish()
               End Sub)
    End Sub

    <Fact>
    Sub ScenarioPageListsPlayersAndRefusesAControlChangeDuringTheAnnualReport()
        Dim img As New GameImage()
        img.PutInt(&H5858D0, 1) : img.PutInt(&H58615C, 3)
        ' Count 3 gives records 0 to 2; records 1 and 2 are named, and record 2 also gets an int 1
        ' at &H263.
        img.Table(&H581BA8, &H700000, &H540, 3)
        img.PutText(&H700000 + &H540 + 8, "玩家甲")
        img.PutText(&H700000 + &H540 * 2 + 8, "玩家乙")
        img.PutInt(&H700000 + &H540 * 2 + &H263, 1)
        ' A count of 2 followed by the shorts 1 and 2, the same layout LiveImage.Make writes at
        ' this address.
        img.PutInt(5756549, 2) : img.PutShort(5756553, 1) : img.PutShort(5756553 + 2, 2)
        img.Table(&H581BAC, &H710000, &H490, 2)
        img.PutText(&H710000 + &H490 + 4, "甲铁路")
        img.PutInt(&H57D639, 1) : img.PutShort(&H57D63D, 1)
        ' cbo控制玩家 shows this int as its Value, so it starts at 1.
        img.PutInt(5716892, 1)
        UI.Run(Sub()
                   Dim f = AttachTests.StartWithGame()
                   Using g = img.Run()
                       Assert.True(AttachTests.Attached(f, "剧情任务"))
                       Page(f, 1)
                       Assert.Equal("玩家甲", f.lvw玩家.Items("0").SubItems(1).Text)
                       Assert.Equal("玩家乙", f.lvw玩家.Items("1").SubItems(1).Text)
                       Assert.Equal("甲铁路", f.lvw公司.Items("0").SubItems(1).Text)
                       Assert.Equal(1, f.cbo控制玩家.Value)
                       User.Edit(f.cbo控制玩家, Sub() f.cbo控制玩家.Value = 2)
                       Assert.Equal(2, mWin32.ReadMemoryInt(5716892))
                       ' Setting Value 2 writes 2 to 5716892 and also a 1 to 5772104.
                       Assert.Equal(1, mWin32.ReadMemoryInt(5772104))
                       ' While the annual report is open the change is refused.
                       mWin32.WriteMemoryInt(5792692, 1)
                       User.Edit(f.cbo控制玩家, Sub() f.cbo控制玩家.Value = 1)
                       ' Both the combo and memory keep 2, so the refusal also undoes the value
                       ' shown in the control.
                       Assert.Equal(2, f.cbo控制玩家.Value)
                       Assert.Equal(2, mWin32.ReadMemoryInt(5716892))
                   End Using
                   Editor.Finish()
               End Sub)
    End Sub

    <Fact>
    Sub ScenarioSetupPlayersTakeAChairmanAsPrototype()
        Dim img As New GameImage()
        ' Name(502, …) writes the string pointer at &HBB0E58 + 4 × 502 = &HBB1630, and the short
        ' 502 placed first refers to that id.
        img.PutShort(&H560131 + &H23 + &H1E, 502) : img.Name(502, "李四")
        ' This byte gives the two rows that lvw玩家 is expected to list.
        img.Put(5773225, 2)
        UI.Run(Sub()
                   Dim f = AttachTests.StartWithGame()
                   Using g = img.Run()
                       Assert.True(AttachTests.Attached(f, "主菜单"))
                       Page(f, 1)
                       Assert.Equal(2, f.lvw玩家.Items.Count)
                       Dim cbo = DirectCast(User.RightClick(f.lvw玩家, "1", 1), myToolStripComboBox)
                       User.Edit(cbo, Sub() cbo.Value = 1)
                       ' Choosing value 1 writes byte 1 at 5773238 + 4, and row "1" then shows the
                       ' name 李四 from id 502.
                       Assert.Equal(1, mWin32.ReadMemoryByte(5773238 + 4))
                       Assert.Equal("李四", f.lvw玩家.Items("1").SubItems(1).Text)
                   End Using
                   Editor.Finish()
               End Sub)
    End Sub

    <Fact>
    Sub CampaignPageShowsResultsAndWritesTheDifficulty()
        Dim img As New GameImage()
        img.PutInt(&H5858D0, 1) : img.PutInt(&H58615C, 16)
        ' Two bytes, 3 then 1, which rows "0" and "1" show as 金牌 and 铜牌.
        img.Put(&H573C04, 3, 1)
        img.PutInt(5716992, 1)
        UI.Run(Sub()
                   Dim f = AttachTests.StartWithGame()
                   Using g = img.Run()
                       Assert.True(AttachTests.Attached(f, "战役关卡"))
                       Page(f, 2)
                       Assert.Equal("金牌", f.lvw战役.Items("0").SubItems(2).Text)
                       Assert.Equal("铜牌", f.lvw战役.Items("1").SubItems(2).Text)
                       ' SelectedIndex follows the int at 5716992 directly: 1 reads as index 1,
                       ' and index 2 writes 2.
                       Assert.Equal(1, f.cbo战役难度.SelectedIndex)
                       User.Edit(f.cbo战役难度, Sub() f.cbo战役难度.SelectedIndex = 2)
                       Assert.Equal(2, mWin32.ReadMemoryInt(5716992))
                   End Using
                   Editor.Finish()
               End Sub)
    End Sub

    <Fact>
    Sub CheatsPageShowsAndWritesTheCheats()
        Dim img As New GameImage()
        ' Only 5770378 is set, so chk可铺设全部铁轨 starts checked and chk机车速度翻倍 unchecked.
        img.PutInt(5770378, 1)
        UI.Run(Sub()
                   Dim f = AttachTests.StartWithGame()
                   Using g = img.Run()
                       Assert.True(AttachTests.Attached(f, "主菜单"))
                       Page(f, 3)
                       Assert.True(f.chk可铺设全部铁轨.Checked)
                       Assert.False(f.chk机车速度翻倍.Checked)
                       User.Edit(f.chk机车速度翻倍, Sub() f.chk机车速度翻倍.Checked = True)
                       Assert.Equal(1, mWin32.ReadMemoryInt(5774148))
                       User.Edit(f.chk可铺设全部铁轨, Sub() f.chk可铺设全部铁轨.Checked = False)
                       ' Unchecking writes 0 back to the same int the image set to 1.
                       Assert.Equal(0, mWin32.ReadMemoryInt(5770378))
                   End Using
                   Editor.Finish()
               End Sub)
    End Sub
End Class
