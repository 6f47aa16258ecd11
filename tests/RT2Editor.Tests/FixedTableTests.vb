' Tests each fixed-table object tool end to end. A test seeds records and name ids in a GameImage,
' and WithTool attaches the editor and opens the tool. The check then reads the main list through
' Cell, selects a row with Pick, edits a control through User, and verifies both game memory and
' the refreshed cell. Further tests cover restoring the last tool on restart, cfg export and
' import, import from the game executable, and the header-click sort cycle.
Imports RT2_Editor

''' <summary>The fixed tables, tools 10 to 17: list, editor panel, edits, cfg and exe, sorting.</summary>
Public Class FixedTableTests
    ''' <summary>Attaches to a game on img, opens object tool n and hands the window to check.</summary>
    Friend Shared Sub WithTool(img As GameImage, n As Integer, check As Action(Of frmMain), Optional mode As String = "主菜单")
        UI.Run(Sub()
                   ' Uses the same start-up as AttachTests, so the ini and executable file match
                   ' the attach tests.
                   Dim f = AttachTests.StartWithGame()
                   Using g = img.Run()
                       Assert.True(AttachTests.Attached(f, mode), f.btnExe.Text)
                       f.category1.PerformClick()
                       ' The category is chosen first, then the tool button is found by the name
                       ' tool & n, for example tool12 for n = 12.
                       DirectCast(f.toolObject.Items("tool" & n), ToolStripButton).PerformClick()
                       ' check runs while the game image is still running, so its memory reads and
                       ' writes reach the live image.
                       check(f)
                   End Using
                   Editor.Finish()
               End Sub)
    End Sub

    Friend Shared Function Cell(f As frmMain, row As Integer, col As Integer) As String
        ' Rows are keyed by their record index as a string, so row means the record index, not the
        ' visible position; this matters once the list is sorted.
        Return f.lvw.Items(CStr(row)).SubItems(col).Text
    End Function

    ''' <summary>Selects row key of the main list, as a click on it does.</summary>
    Friend Shared Sub Pick(f As frmMain, row As Integer)
        ' The tests rely on selection alone to load the record's values and address into the
        ' editor panel.
        f.lvw.Items(CStr(row)).Selected = True
    End Sub

    <Fact>
    Sub ChairmenListAndEdit()
        Dim img As New GameImage()
        img.PutShort(&H560131 + &H1E, 501) : img.Name(501, "张三")
        img.PutShort(&H560131 + &H23 + &H1E, 502) : img.Name(502, "李四")
        ' The int at +2 of each chairman record is what column 3 and num开设公司 show; record 1 is at
        ' &H560131 + &H23.
        img.PutInt(&H560131 + 2, 5) : img.PutInt(&H560131 + &H23 + 2, 7)
        WithTool(img, 10, Sub(f)
                              Assert.Equal("张三", Cell(f, 0, 1))
                              Assert.Equal("李四", Cell(f, 1, 1))
                              Assert.Equal("7", Cell(f, 1, 3))
                              Pick(f, 1)
                              Assert.Equal(7D, f.num开设公司.Value)
                              ' lblAddr shows the record's absolute address in upper-case hex with
                              ' no prefix.
                              Assert.Equal((&H560131 + &H23).ToString("X"), f.lblAddr.Text)
                              User.Edit(f.num开设公司, Sub() f.num开设公司.Value = 9)
                              ' The edit reaches memory at once, and the list cell is refreshed to
                              ' match.
                              Assert.Equal(9, mWin32.ReadMemoryInt(&H560131 + &H23 + 2))
                              Assert.Equal("9", Cell(f, 1, 3))
                          End Sub)
        ' The object tool is restored at the next start.
        UI.Run(Sub()
                   ' Started without the game and without rewriting the ini, so the checked tool
                   ' state can only come from what the previous run saved.
                   Dim f = Editor.Start()
                   Assert.True(f.tool10.Checked)
                   Assert.True(f.category1.Checked)
                   Editor.Finish()
               End Sub)
    End Sub

    <Fact>
    Sub ManagersListAndEditIncludingRewards()
        Dim img As New GameImage()
        img.PutShort(&H55E028, 601) : img.Name(601, "王五")
        img.PutShort(&H55E028 + &H11, 602) : img.Name(602, "赵六")
        ' Salary is the int at +5 of each &H11-byte record; the byte at +10 of record 1 is the
        ' first reward value.
        img.PutInt(&H55E028 + 5, 100) : img.PutInt(&H55E028 + &H11 + 5, 200)
        img.Put(&H55E028 + &H11 + 10, 3)
        WithTool(img, 11, Sub(f)
                              Assert.Equal("王五", Cell(f, 0, 1))
                              Assert.Equal("200", Cell(f, 1, 3))
                              Pick(f, 1)
                              User.Edit(f.num经理薪水, Sub() f.num经理薪水.Value = 250)
                              Assert.Equal(250, mWin32.ReadMemoryInt(&H55E028 + &H11 + 5))
                              Assert.Equal("250", Cell(f, 1, 3))
                              ' The first reward's value through the right-click editor.
                              Dim num = DirectCast(User.RightClick(f.lvw经理奖励, "0", 2), ToolStripNumericUpDown)
                              Assert.Equal(3D, num.Value)
                              User.Edit(num, Sub() num.Value = -5)
                              ' Read back as a signed byte, so -5 shows that the value was stored
                              ' with its sign.
                              Assert.Equal(-5, mWin32.ReadMemorySByte(&H55E028 + &H11 + 10))
                          End Sub)
    End Sub

    <Fact>
    Sub StationFacilitiesListAndEdit()
        Dim img As New GameImage()
        ' Records are &H1B bytes apart, and the price is the int at +7; column 5 shows it with a
        ' thousands separator.
        img.PutInt(&H55E348 + 7, 1000) : img.PutInt(&H55E348 + &H1B + 7, 2000)
        WithTool(img, 12, Sub(f)
                              Assert.Equal("1,000", Cell(f, 0, 5))
                              Assert.Equal("2,000", Cell(f, 1, 5))
                              Pick(f, 1)
                              User.Edit(f.num设施价格, Sub() f.num设施价格.Value = 2500)
                              Assert.Equal(2500, mWin32.ReadMemoryInt(&H55E348 + &H1B + 7))
                              Assert.Equal("2,500", Cell(f, 1, 5))
                          End Sub)
    End Sub

    <Fact>
    Sub LocomotivesListAndEdit()
        Dim img As New GameImage()
        img.PutShort(&H561450, 701) : img.Name(701, "火箭号")
        ' Name ids are consecutive shorts from &H561450, while locomotive records are 58 bytes
        ' apart with the price int at &HC, shown in column 6.
        img.PutShort(&H561450 + 2, 702) : img.Name(702, "美国人")
        img.PutInt(&H54B128 + &HC, 30000) : img.PutInt(&H54B128 + 58 + &HC, 40000)
        WithTool(img, 13, Sub(f)
                              Assert.Equal("火箭号", Cell(f, 0, 1))
                              Assert.Equal("40,000", Cell(f, 1, 6))
                              Pick(f, 1)
                              User.Edit(f.num机车价格, Sub() f.num机车价格.Value = 45000)
                              Assert.Equal(45000, mWin32.ReadMemoryInt(&H54B128 + 58 + &HC))
                              Assert.Equal("45,000", Cell(f, 1, 6))
                          End Sub)
    End Sub

    <Fact>
    Sub CargoListAndEditsInTheirOwnColumns()
        Dim img As New GameImage()
        img.PutShort(&H561538, 801) : img.Name(801, "煤")
        img.PutShort(&H561538 + 2, 802) : img.Name(802, "木材")
        ' Records are &H21 bytes apart: the int at +1 feeds column 6, and the int at &H11 feeds
        ' column 3.
        img.PutInt(&H54E718 + 1, 50) : img.PutInt(&H54E718 + &H21 + 1, 60)
        img.PutInt(&H54E718 + &H21 + &H11, 1850)
        WithTool(img, 14, Sub(f)
                              Assert.Equal("木材", Cell(f, 1, 1))
                              Assert.Equal("60", Cell(f, 1, 6))
                              Pick(f, 1)
                              User.Edit(f.num货物价值, Sub() f.num货物价值.Value = 65)
                              Assert.Equal(65, mWin32.ReadMemoryInt(&H54E718 + &H21 + 1))
                              Assert.Equal("65", Cell(f, 1, 6))
                              User.Edit(f.num货物登场年份, Sub() f.num货物登场年份.Value = 1860)
                              Assert.Equal(1860, mWin32.ReadMemoryInt(&H54E718 + &H21 + &H11))
                              ' The year edit shows up in column 3, the column tied to offset
                              ' &H11, separate from the value in column 6.
                              Assert.Equal("1860", Cell(f, 1, 3))
                          End Sub)
    End Sub

    <Fact>
    Sub CarTypesListAndEdit()
        Dim img As New GameImage()
        ' Records are &H39 bytes apart; both get the byte 2 at &H2E before the list is built, and
        ' the short at &H1A is shown in column 6.
        img.Put(&H54C020 + &H2E, 2) : img.Put(&H54C020 + &H39 + &H2E, 2)
        img.PutShort(&H54C020 + &H1A, 10) : img.PutShort(&H54C020 + &H39 + &H1A, 20)
        WithTool(img, 15, Sub(f)
                              Assert.Equal("10", Cell(f, 0, 6))
                              Assert.Equal("20", Cell(f, 1, 6))
                              Pick(f, 1)
                              User.Edit(f.num载货重量, Sub() f.num载货重量.Value = 25)
                              Assert.Equal(25, mWin32.ReadMemoryShort(&H54C020 + &H39 + &H1A))
                              Assert.Equal("25", Cell(f, 1, 6))
                          End Sub)
    End Sub

    <Fact>
    Sub IndustryTypesListAndChainEdit()
        Dim img As New GameImage()
        img.PutShort(&H561658, 901) : img.Name(901, "农场")
        img.PutShort(&H561658 + 2, 902) : img.Name(902, "矿山")
        ' Year shorts are 144 bytes apart; record 1's short is at &H54FD48 + 144 and shows in
        ' column 5.
        img.PutShort(&H54FD48, 1830) : img.PutShort(&H54FD48 + 144, 1840)
        WithTool(img, 16, Sub(f)
                              Assert.Equal("矿山", Cell(f, 1, 1))
                              Assert.Equal("1840", Cell(f, 1, 5))
                              Pick(f, 1)
                              ' Row 0, column 1 of the chain list opens an editor for the same
                              ' short that column 5 of the main list shows.
                              Dim num = DirectCast(User.RightClick(f.lvw产业链, "0", 1), ToolStripNumericUpDown)
                              User.Edit(num, Sub() num.Value = 1900)
                              Assert.Equal(1900, mWin32.ReadMemoryShort(&H54FD48 + 144))
                              Assert.Equal("1900", Cell(f, 1, 5))
                          End Sub)
    End Sub

    <Fact>
    Sub BuildingTypesListAndEdit()
        Dim img As New GameImage()
        ' Records are 340 bytes apart, with the price int at +7 shown in column 2.
        img.PutInt(&H553A50 + 7, 300) : img.PutInt(&H553A50 + 340 + 7, 400)
        WithTool(img, 17, Sub(f)
                              Assert.Equal("400", Cell(f, 1, 2))
                              Pick(f, 1)
                              User.Edit(f.num产业建筑价格, Sub() f.num产业建筑价格.Value = 450)
                              Assert.Equal(450, mWin32.ReadMemoryInt(&H553A50 + 340 + 7))
                              Assert.Equal("450", Cell(f, 1, 2))
                          End Sub)
    End Sub

    <Fact>
    Sub ExportThenImportBringsTheSavedValuesBack()
        Dim cfg = Path.Combine(Editor.Dir, "车站设施.cfg")
        ' Deleted first so the test starts with no saved file, whatever an earlier run left.
        File.Delete(cfg)
        Dim img As New GameImage()
        img.PutInt(&H55E348 + &H1B + 7, 2000)
        Try
            WithTool(img, 12, Sub(f)
                                  ' With no saved file there is nothing to import.
                                  f.ddbImp.ShowDropDown()
                                  ' Whether the import item is enabled follows the cfg file's
                                  ' presence, checked here when the drop-down opens.
                                  Assert.False(f.ImpFromCfg.Enabled)
                                  f.ddbImp.HideDropDown()
                                  f.ExpToCfg.PerformClick()
                                  Assert.True(File.Exists(cfg))
                                  Pick(f, 1)
                                  User.Edit(f.num设施价格, Sub() f.num设施价格.Value = 2500)
                                  f.ddbImp.ShowDropDown()
                                  Assert.True(f.ImpFromCfg.Enabled)
                                  ' Importing puts the exported 2000 back over the edited 2500 and
                                  ' refreshes the row.
                                  f.ImpFromCfg.PerformClick()
                                  Assert.Equal(2000, mWin32.ReadMemoryInt(&H55E348 + &H1B + 7))
                                  Assert.Equal("2,000", Cell(f, 1, 5))
                              End Sub)
        Finally
            File.Delete(cfg)
        End Try
    End Sub

    <Fact>
    Sub ImportFromTheExeRestoresItsValues()
        ' &H15ECCD zero bytes with 3500 at record 1's price; the file's table starts at &H15C948
        ' and uses the same &H1B stride and +7 offset as the memory table at &H55E348.
        Dim exe(&H15ECCC) As Byte
        BitConverter.GetBytes(3500).CopyTo(exe, &H15C948 + &H1B + 7)
        Dim img As New GameImage()
        img.PutInt(&H55E348 + &H1B + 7, 2000)
        WithTool(img, 12, Sub(f)
                              ' Written after attaching, to myModule.gamepath, the path the
                              ' executable import reads from.
                              File.WriteAllBytes(myModule.gamepath, exe)
                              f.ImpFromExe.PerformClick()
                              Assert.Equal(3500, mWin32.ReadMemoryInt(&H55E348 + &H1B + 7))
                              Assert.Equal("3,500", Cell(f, 1, 5))
                          End Sub)
        ' Puts back the one-byte file so later tests do not find this large executable.
        File.WriteAllBytes(Path.Combine(Editor.Dir, "RT2.exe"), {0})
    End Sub

    <Fact>
    Sub ClickingAHeaderSortsTheList()
        Dim img As New GameImage()
        ' Prices 300, 400 and 100 for records 0, 1 and 2; every other record keeps whatever the
        ' image holds by default.
        img.PutInt(&H553A50 + 7, 300) : img.PutInt(&H553A50 + 340 + 7, 400) : img.PutInt(&H553A50 + 340 * 2 + 7, 100)
        WithTool(img, 17, Sub(f)
                              ' OnColumnClick is not public, so reflection raises the column-click
                              ' for column 2 directly.
                              Dim click = Sub() f.lvw.GetType().GetMethod("OnColumnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.lvw, {New ColumnClickEventArgs(2)})
                              ' Only the keys of the first three rows are compared.
                              Dim order = Function() f.lvw.Items.Cast(Of ListViewItem).Take(3).Select(Function(i) i.Name).ToArray()
                              Assert.Equal({"0", "1", "2"}, order())
                              click()
                              ' After the first click the order is ascending: record 1 (400) ends
                              ' the list, and record 2 (100) sits two places above it, with record
                              ' 0 (300) between.
                              Assert.Equal("1", f.lvw.Items(f.lvw.Items.Count - 1).Name)
                              Assert.Equal("2", f.lvw.Items(f.lvw.Items.Count - 3).Name)
                              ' The second click turns the order to descending: 400, 300, 100.
                              click()
                              Assert.Equal({"1", "0", "2"}, order())
                              click()
                              ' The third click returns to the unsorted key order, so the header
                              ' cycles through three states.
                              Assert.Equal({"0", "1", "2"}, order())
                          End Sub)
    End Sub
End Class
