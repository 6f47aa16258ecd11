''' <summary>
''' A loaded game (编辑模式) with two of each live object: players, companies, cities, stations,
''' trains with their cars, buildings, supply groups, resources and territories.
''' </summary>
Friend Module LiveImage
    Public Const Player = &H700000, PlayerSize = &H540
    Public Const Company = &H710000, CompanySize = &H490
    Public Const City = &H720000, CitySize = &H80
    Public Const Station = &H730000, StationSize = &H4C0
    Public Const Train = &H740000, TrainSize = &H150
    Public Const Car = &H750000, CarSize = &H40
    Public Const Building = &H760000, BuildingSize = &HA0
    Public Const Resource = &H770000, ResourceSize = &H20
    Public Const Territory = &H780000, TerritorySize = &H50
    Public Const Group = &H790000
    Public Const CarType = &H54C020, CarTypeSize = &H39

    Function Make() As GameImage
        Dim img As New GameImage()
        img.PutInt(&H5858D0, 1) : img.PutInt(&H58615C, 12)
        img.Table(&H581BA8, Player, PlayerSize, 3)
        img.Table(&H581BAC, Company, CompanySize, 3)
        img.Table(&H581B9C, City, CitySize, 3)
        img.Table(&H581BA0, Station, StationSize, 3)
        img.Table(&H581BA4, Train, TrainSize, 3)
        img.Table(&H581BB0, Car, CarSize, 5)
        img.Table(&H581BB4, Building, BuildingSize, 3)
        img.Table(&H581BBC, Resource, ResourceSize, 3)
        img.Table(&H581BE8, Territory, TerritorySize, 3)
        img.Table(&H581B98, Group, 4, 3)
        For k = 1 To 2
            img.PutText(Player + PlayerSize * k + 8, "玩家" & k)
            img.PutDouble(Player + PlayerSize * k + &H12A, 1000 * k)
            img.PutText(Company + CompanySize * k + 4, "公司" & k)
            img.PutText(City + CitySize * k, "城市" & k)
            img.PutText(Station + StationSize * k + 26, "车站" & k)
            img.PutText(Train + TrainSize * k + &HC, "火车" & k)
            img.PutText(Territory + TerritorySize * k + 4, "领土" & k)
        Next
        img.PutInt(&H57D639, 2) : img.PutShort(&H57D63D, 1) : img.PutShort(&H57D63D + 2, 2)
        img.PutInt(5756549, 2) : img.PutShort(5756553, 1) : img.PutShort(5756553 + 2, 2)
        ' Car types: 0 and 1 are locomotive cars (drawn), 2 a tender, 5 a cargo car.
        img.PutInt(CarType + &HC, 1) : img.PutInt(CarType + CarTypeSize + &HC, 1)
        img.Put(CarType + CarTypeSize + &H2F, 1)
        img.Put(CarType + CarTypeSize * 2 + &H2E, 1)
        img.Put(CarType + CarTypeSize * 5 + &H2E, 2)
        ' Locomotive 1 has a tender, locomotive 0 has none.
        img.Put(&H54B128 + 58 + &H2B, 1, 1, 2)
        ' Trains k: a locomotive car 2k-1 then a cargo car 2k.
        For k = 1 To 2
            img.PutInt(Train + TrainSize * k, 2 * k - 1)
            img.PutShort(Train + TrainSize * k + &H9E, k)
            img.PutShort(Car + CarSize * (2 * k - 1) + 2, 2 * k)
            img.PutShort(Car + CarSize * (2 * k - 1) + 4, k)
            img.PutShort(Car + CarSize * 2 * k + 4, k)
            img.Put(Car + CarSize * 2 * k + 8, 5)
        Next
        ' Building 1 makes cargo 3 (industry 2), sells through supply group 1 (number 7) at station 1.
        img.Put(Building + BuildingSize + 7, 2)
        img.PutInt(Building + BuildingSize + 47, 1)
        img.PutShort(Building + BuildingSize + 139, 4)
        img.Put(&H54FD48 + 144 * 2 + 5, 3) : img.Put(&H54FD48 + 144 * 2 + 10, 127) : img.Put(&H54FD48 + 144 * 2 + 21, 127)
        img.PutShort(Group + 4, 7) : img.PutShort(Group + 4 + 2, 1)
        img.PutInt(Station + StationSize + 4, 1)
        img.Put(Station + StationSize + &H169 + 3, 1)
        img.PutShort(Station + StationSize + &H61 + 6, 5)
        ' Resources 1 and 2: cargo 3 from building 1, on no car.
        For k = 1 To 2
            img.Put(Resource + ResourceSize * k, 3)
            img.PutShort(Resource + ResourceSize * k + 1, 1)
        Next
        Return img
    End Function
End Module
