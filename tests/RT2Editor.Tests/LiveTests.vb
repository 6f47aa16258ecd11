' Exercises live tools 0 to 4 on the loaded game that LiveImage.Make builds. Each test goes
' through WithTool into FixedTableTests.WithTool with the tool number and "编辑模式", and reads list
' cells with Cell. It then selects a row with FixedTableTests.Pick, edits a detail control through
' User.Edit, and checks both the bytes written and the refreshed list cell.
Imports RT2_Editor

''' <summary>The live tools 0 to 4: players, companies, cities, stations, trains.</summary>
Public Class LiveTests
    Friend Shared Sub WithTool(n As Integer, check As Action(Of frmMain), Optional img As GameImage = Nothing)
        ' img defaults to a fresh LiveImage.Make(); passing one lets a test add bytes first, as
        ' LiveTests2 does.
        FixedTableTests.WithTool(If(img, LiveImage.Make()), n, check, "编辑模式")
    End Sub
    Friend Shared Function Cell(f As frmMain, row As Integer, col As Integer) As String
        Return FixedTableTests.Cell(f, row, col)
    End Function

    <Fact>
    Sub PlayersListAndEdit()
        WithTool(0, Sub(f)
                        Assert.Equal("玩家1", Cell(f, 1, 1))
                        ' Player 2's cash is 1000 × 2 = 2000, placed as a double at &H12A, and
                        ' column 4 shows it with a group separator as "2,000".
                        Assert.Equal("2,000", Cell(f, 2, 4))
                        FixedTableTests.Pick(f, 2)
                        Assert.Equal(2000D, f.num玩家现金.Value)
                        User.Edit(f.num玩家现金, Sub() f.num玩家现金.Value = 2500)
                        ' Record 2's double is at Player + &H540 × 2 + &H12A, the same offset the
                        ' image used for the starting cash.
                        Assert.Equal(2500.0, mWin32.ReadMemoryDouble(Player + PlayerSize * 2 + &H12A))
                        Assert.Equal("2,500", Cell(f, 2, 4))
                        User.Edit(f.chk备选, Sub() f.chk备选.Checked = True)
                        ' chk备选 writes one byte at &H530, inside the &H540-byte player record.
                        Assert.Equal(1, mWin32.ReadMemoryByte(Player + PlayerSize * 2 + &H530))
                    End Sub)
    End Sub

    <Fact>
    Sub CompanyFigureEditUpdatesTheTotals()
        WithTool(1, Sub(f)
                        Assert.Equal("公司2", Cell(f, 2, 1))
                        FixedTableTests.Pick(f, 2)
                        User.Edit(f.num客运收入, Sub() f.num客运收入.Value = 300)
                        User.Edit(f.num工资, Sub() f.num工资.Value = -100)
                        ' c公司(2) reads record 2 straight from memory, so the figures are checked
                        ' apart from the list.
                        Dim c As New c公司(2)
                        Assert.Equal(300.0, c.客运收入)
                        Assert.Equal(-100.0, c.工资)
                        Assert.Equal("300", Cell(f, 2, 16))
                        Assert.Equal("-100", Cell(f, 2, 25))
                        ' Column 26 shows 200 = 300 + (−100), the sum of the two figures just
                        ' entered.
                        Assert.Equal("200", Cell(f, 2, 26))
                        User.Edit(f.num现金, Sub() f.num现金.Value = 700)
                        Assert.Equal("700", Cell(f, 2, 33))
                        ' After cash 700, 资产净值 reads −700.0 and column 33 shows "700".
                        Assert.Equal(-700.0, c.资产净值)
                    End Sub)
    End Sub

    <Fact>
    Sub CityNameEdit()
        WithTool(2, Sub(f)
                        Assert.Equal("城市1", Cell(f, 1, 1))
                        Assert.Equal("城市2", Cell(f, 2, 1))
                        FixedTableTests.Pick(f, 2)
                        Assert.Equal("城市2", f.txt城市名称.Text)
                        User.Edit(f.txt城市名称, Sub() f.txt城市名称.Text = "新城")
                        ' myModule.汉字 reads text at the record start, where LiveImage.Make placed
                        ' the city name.
                        Assert.Equal("新城", myModule.汉字(City + CitySize * 2))
                        Assert.Equal("新城", Cell(f, 2, 1))
                    End Sub)
    End Sub

    <Fact>
    Sub StationVisitedFlag()
        WithTool(3, Sub(f)
                        Assert.Equal("车站2", Cell(f, 2, 1))
                        FixedTableTests.Pick(f, 2)
                        User.Edit(f.chk到访, Sub() f.chk到访.Checked = True)
                        ' The flag byte sits at &H4BB, near the end of the &H4C0-byte station
                        ' record.
                        Assert.Equal(1, mWin32.ReadMemoryByte(Station + StationSize * 2 + &H4BB))
                    End Sub)
    End Sub

    <Fact>
    Sub TrainCargoLoadingAndARefusedLocomotive()
        WithTool(4, Sub(f)
                        ' LiveImage.Make sets train k's short at &H9E to k, and train 2 shows 车站2
                        ' in column 3.
                        Assert.Equal("车站2", Cell(f, 2, 3))
                        FixedTableTests.Pick(f, 1)
                        ' Row "0" column 2 loads resource 1 onto car 2, train 1's cargo car (type
                        ' byte 5).
                        Dim cbo = DirectCast(User.RightClick(f.lvw货物, "0", 2), myToolStripComboBox)
                        User.Edit(cbo, Sub() cbo.Value = 1)
                        Assert.Equal(1, mWin32.ReadMemoryInt(Car + CarSize * 2 + &H2D))
                        Assert.Equal(2, mWin32.ReadMemoryShort(Resource + ResourceSize + 5))
                        Assert.Equal(1, mWin32.ReadMemoryShort(Resource + ResourceSize + 3))
                        Assert.Equal(3, mWin32.ReadMemoryShort(Building + BuildingSize + 139))
                        ' Building 1's short at 139 drops from 4 to 3 and station 1's short at
                        ' &H61 + 6 from 5 to 4, one less each.
                        Assert.Equal(4, mWin32.ReadMemoryShort(Station + StationSize + &H61 + 6))
                        Assert.Equal("○", f.lvw货物.Items("0").SubItems(2).Text)
                        ' A locomotive with a tender cannot replace one without: refused.
                        Dim refusal As Form = Nothing
                        ' The timer is set before the edit so it catches the refusal dialog;
                        ' closing it lets the edit return.
                        OnDialog(Sub(d)
                                     refusal = d
                                     d.Close()
                                 End Sub)
                        User.Edit(f.cbo机车, Sub() f.cbo机车.Value = 1)
                        Assert.NotNull(refusal)
                        Assert.Equal(0, f.cbo机车.Value)
                        ' Train 1's locomotive car 1 keeps type byte 0, and the combo returns to
                        ' 0.
                        Assert.Equal(0, mWin32.ReadMemoryByte(Car + CarSize + 8))
                    End Sub)
    End Sub
End Class
