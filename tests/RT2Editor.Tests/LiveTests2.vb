' Exercises live tools 5 to 9 with the same pattern, reusing LiveTests.WithTool and
' LiveTests.Cell. Some tests add bytes to LiveImage.Make's image before the tool runs, then check
' list cells and edits written to memory.
Imports RT2_Editor

''' <summary>The live tools 5 to 9: cars, buildings, supply groups, resources, territories.</summary>
Public Class LiveTests2
    ''' <summary>
    ''' A delegate to LiveTests.Cell, so calls here read as they do there.
    ''' </summary>
    Private Shared ReadOnly Cell As Func(Of frmMain, Integer, Integer, String) = AddressOf LiveTests.Cell

    <Fact>
    Sub CarsListAndLoadAResource()
        LiveTests.WithTool(5, Sub(f)
                                  ' Rows 2 and 4 are cars 2 and 4, the cargo cars of trains 1 and
                                  ' 2, and column 4 shows "#" and the train's number.
                                  Assert.Equal("#1", Cell(f, 2, 4))
                                  Assert.Equal("#2", Cell(f, 4, 4))
                                  FixedTableTests.Pick(f, 4)
                                  Assert.True(f.cbo资源.Enabled)
                                  ' Car 4 has type 5, a cargo car, so cbo资源 is enabled; choosing
                                  ' resource 2 writes 2 into the car at &H2D.
                                  User.Edit(f.cbo资源, Sub() f.cbo资源.Value = 2)
                                  Assert.Equal(2, mWin32.ReadMemoryInt(Car + CarSize * 4 + &H2D))
                                  Assert.Equal(4, mWin32.ReadMemoryShort(Resource + ResourceSize * 2 + 5))
                                  ' Resource 2 then holds 4 at offset 5 and 2 at offset 3, where
                                  ' car 4 belongs to train 2.
                                  Assert.Equal(2, mWin32.ReadMemoryShort(Resource + ResourceSize * 2 + 3))
                                  Assert.Equal("○", Cell(f, 4, 7))
                              End Sub)
    End Sub

    <Fact>
    Sub BuildingOwnerFollowsToItsStationAndAStationTypeIsRefused()
        Dim img = LiveImage.Make()
        ' Types 3 (industry 2) and 4 (a station, industry 0) can be drawn.
        img.PutInt(&H553A50 + 340 * 3 + 260, 1) : img.Put(&H553A50 + 340 * 3 + 16, 2)
        img.PutInt(&H553A50 + 340 * 4 + 260, 1)
        ' Building 1's type byte becomes 3, so cbo产业建筑 starts at 3 and the refused change to 4
        ' leaves it there.
        img.Put(Building + BuildingSize + 6, 3)
        ' Building 2 is station 2's own building.
        img.PutShort(Building + BuildingSize * 2 + 8, 2)
        LiveTests.WithTool(6, Sub(f)
                                  ' Items carry a three-character prefix such as "#2：" before the
                                  ' name, so Substring(3) leaves "公司2".
                                  Assert.Equal("公司2", f.cbo拥有者.Items(2).ToString().Substring(3))
                                  FixedTableTests.Pick(f, 2)
                                  User.Edit(f.cbo拥有者, Sub() f.cbo拥有者.Value = 1)
                                  Assert.Equal(1, mWin32.ReadMemoryShort(Building + BuildingSize * 2 + 151))
                                  ' Because building 2 is station 2's own, the owner change also
                                  ' writes 1 to station 2 at &H39.
                                  Assert.Equal(1, mWin32.ReadMemoryInt(Station + StationSize * 2 + &H39))
                                  Assert.Equal("公司1", Cell(f, 2, 5))
                                  FixedTableTests.Pick(f, 1)
                                  Dim refusal As Form = Nothing
                                  OnDialog(Sub(d)
                                               refusal = d
                                               d.Close()
                                           End Sub)
                                  User.Edit(f.cbo产业建筑, Sub() f.cbo产业建筑.Value = 4)
                                  Assert.NotNull(refusal)
                                  Assert.Equal(3, f.cbo产业建筑.Value)
                                  ' The refused type change leaves both the combo and building 1's
                                  ' byte at 3.
                                  Assert.Equal(3, mWin32.ReadMemoryByte(Building + BuildingSize + 6))
                              End Sub, img)
    End Sub

    <Fact>
    Sub SupplyGroupsListTheirNumberAndBuilding()
        Dim img = LiveImage.Make()
        ' Group record 2 gets number 9 and building 2; record 1 keeps the 7 and 1 from
        ' LiveImage.Make.
        img.PutShort(Group + 8, 9) : img.PutShort(Group + 8 + 2, 2)
        LiveTests.WithTool(7, Sub(f)
                                  Assert.Equal("#7", Cell(f, 1, 1))
                                  Assert.StartsWith("#1：", Cell(f, 1, 2))
                                  Assert.Equal("#9", Cell(f, 2, 1))
                                  Assert.StartsWith("#2：", Cell(f, 2, 2))
                              End Sub, img)
    End Sub

    <Fact>
    Sub ResourcesListTheirSource()
        Dim img = LiveImage.Make()
        ' Resource 2 gets 2 at &H11, so column 6 shows 车站2; resource 1's short stays zero and its
        ' cell is empty.
        img.PutShort(Resource + ResourceSize * 2 + &H11, 2)
        LiveTests.WithTool(8, Sub(f)
                                  Assert.StartsWith("#1：", Cell(f, 1, 2))
                                  Assert.Equal("", Cell(f, 1, 6))
                                  Assert.Equal("车站2", Cell(f, 2, 6))
                              End Sub, img)
    End Sub

    <Fact>
    Sub TerritoriesListAndEdit()
        LiveTests.WithTool(9, Sub(f)
                                  Assert.Equal("领土1", Cell(f, 1, 1))
                                  Assert.Equal("领土2", Cell(f, 2, 1))
                                  FixedTableTests.Pick(f, 2)
                                  User.Edit(f.txt领土名称, Sub() f.txt领土名称.Text = "新领土")
                                  Assert.Equal("新领土", myModule.汉字(Territory + TerritorySize * 2 + 4))
                                  Assert.Equal("新领土", Cell(f, 2, 1))
                                  User.Edit(f.chk边界可见, Sub() f.chk边界可见.Checked = True)
                                  ' The boundary flag is a byte at 36, and column 3 shows "○" once
                                  ' it is set.
                                  Assert.Equal(1, mWin32.ReadMemoryByte(Territory + TerritorySize * 2 + 36))
                                  Assert.Equal("○", Cell(f, 2, 3))
                              End Sub)
    End Sub
End Class
