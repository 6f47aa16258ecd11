Partial Friend Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Builds the editor's list views once, before any save data is shown: each block clears one
    ''' ListView, gives it a header row, sets column alignment, and fills in placeholder rows. Every
    ''' block follows the same pattern. A column-caption array becomes ColumnHeaders, a Select Case
    ''' right-aligns or centers the value columns, and then rows are added with a roman-numeral
    ''' label from myModule.罗马数字 and empty cells for other code to fill. Each row's Name is set to
    ''' its index so that code can find it by key. The player and company lists get headers only, so
    ''' their rows must come from elsewhere.
    ''' </summary>
    Public Sub InitializeLvw()

        ' The first caption is empty because column 0 holds the row's roman-numeral label. The
        ' last caption is also empty and gets no cell text in any row below.
        Dim cols() As String = New String() {"", "项目", "状态", ""}

        ' UBound gives the last index, so csh has one slot per caption: four captions give UBound
        ' 3 and csh(0 To 3).
        Dim csh(UBound(cols)) As ColumnHeader
        Dim i As Integer
        With lvw一般限制
            ' Clear removes both columns and items, so calling this method again rebuilds each
            ' list instead of adding a second set of headers and rows.
            .Clear()
            For i = 0 To UBound(cols)
                csh(i) = New ColumnHeader
                csh(i).Text = cols(i)
                ' Only column 2, the status value, is centered; the other columns keep the default
                ' left alignment.
                Select Case i
                    Case 2 : csh(i).TextAlign = HorizontalAlignment.Center
                End Select
            Next i
            .Columns.AddRange(csh)

            ' The row count follows the length of myModule.s一般限制, so adding a restriction name
            ' there adds a row here with no other change.
            Dim itm(UBound(myModule.s一般限制)) As ListViewItem
            For i = 0 To UBound(itm)
                ' The number is i + 1 so labels start at one. Each row supplies three texts for
                ' four columns, leaving the trailing column without a cell.
                itm(i) = New ListViewItem(New String() {myModule.罗马数字(i + 1), myModule.s一般限制(i), ""})
                ' Name takes the integer index converted to a string, so rows are keyed "0", "1",
                ' and so on. Those keys are what a lookup by key must use.
                itm(i).Name = i
            Next
            .Items.AddRange(itm)
            ' AutoResizeColumns runs after the rows are added, so the widths fit the labels and
            ' names rather than only the header text.
            .AutoResizeColumns()
        End With

        With lvw特殊限制
            .Clear()
            cols = New String() {"", "项目", "状态", ""}
            ' Each block declares a new header array sized from its own cols, because the column
            ' count changes from list to list.
            Dim csh2(UBound(cols)) As ColumnHeader
            For i = 0 To UBound(cols)
                csh2(i) = New ColumnHeader
                csh2(i).Text = cols(i)
                Select Case i
                    Case 2 : csh2(i).TextAlign = HorizontalAlignment.Center
                End Select
            Next i
            .Columns.AddRange(csh2)

            ' The special-restriction rows come from myModule.s特殊限制, just as the
            ' general-restriction rows come from s一般限制.
            Dim itm(UBound(myModule.s特殊限制)) As ListViewItem
            For i = 0 To UBound(itm)
                itm(i) = New ListViewItem(New String() {myModule.罗马数字(i + 1), myModule.s特殊限制(i), ""})
                itm(i).Name = i
            Next
            .Items.AddRange(itm)
            .AutoResizeColumns()
        End With

        With lvw强盗
            .Clear()
            cols = New String() {"", "强盗名称", "开始年份", ""}
            Dim csh3(UBound(cols)) As ColumnHeader
            For i = 0 To UBound(cols)
                csh3(i) = New ColumnHeader
                csh3(i).Text = cols(i)
                Select Case i
                    Case 2 : csh3(i).TextAlign = HorizontalAlignment.Right
                End Select
            Next i
            .Columns.AddRange(csh3)

            ' The bandit list has a fixed four rows, indexes 0 to 3. Dim itm3(3) gives four
            ' elements, matching the loop bound.
            Dim itm3(3) As ListViewItem
            For i = 0 To 3
                itm3(i) = New ListViewItem(New String() {myModule.罗马数字(i + 1), "", ""})
                itm3(i).Name = i
            Next
            .Items.AddRange(itm3)
            .AutoResizeColumns()
        End With

        ' No rows are created for players; this block only builds the three headers.
        With lvw玩家
            .Clear()
            cols = New String() {"", "玩家姓名", ""}
            Dim csh4(UBound(cols)) As ColumnHeader
            For i = 0 To UBound(cols)
                csh4(i) = New ColumnHeader
                csh4(i).Text = cols(i)
            Next i
            .Columns.AddRange(csh4)
            .AutoResizeColumns()
        End With

        ' The company list, like the player list, gets headers only and no rows.
        With lvw公司
            .Clear()
            cols = New String() {"", "公司名称", ""}
            Dim csh5(UBound(cols)) As ColumnHeader
            For i = 0 To UBound(cols)
                csh5(i) = New ColumnHeader
                csh5(i).Text = cols(i)
            Next i
            .Columns.AddRange(csh5)
            .AutoResizeColumns()
        End With

        With lvw战役
            .Clear()
            cols = New String() {"", "战役名称", "成绩", ""}
            Dim csh6(UBound(cols)) As ColumnHeader
            For i = 0 To UBound(cols)
                csh6(i) = New ColumnHeader
                csh6(i).Text = cols(i)
                Select Case i
                    Case 2 : csh6(i).TextAlign = HorizontalAlignment.Center
                End Select
            Next i
            .Columns.AddRange(csh6)

            Dim itm6(17) As ListViewItem
            For i = 0 To 17
                itm6(i) = New ListViewItem(New String() {myModule.罗马数字(i + 1), "", ""})
                itm6(i).Name = i
            Next
            .Items.AddRange(itm6)
            .AutoResizeColumns()
        End With

        With lvw持股
            .Clear()
            cols = New String() {"", "公司", "持股数", ""}
            Dim csh7(UBound(cols)) As ColumnHeader
            For i = 0 To UBound(cols)
                csh7(i) = New ColumnHeader
                csh7(i).Text = cols(i)
                Select Case i
                    Case 2 : csh7(i).TextAlign = HorizontalAlignment.Right
                End Select
            Next i
            .Columns.AddRange(csh7)

            ' The share-holding list has thirty-six rows, keyed "0" to "35".
            Dim itm7(35) As ListViewItem
            For i = 0 To 35
                itm7(i) = New ListViewItem(New String() {myModule.罗马数字(i + 1), "", ""})
                itm7(i).Name = i
            Next
            .Items.AddRange(itm7)
            .AutoResizeColumns()
        End With

        With lvw奖励
            .Clear()
            cols = New String() {"", "奖励", "值", ""}
            Dim csh8(UBound(cols)) As ColumnHeader
            For i = 0 To UBound(cols)
                csh8(i) = New ColumnHeader
                csh8(i).Text = cols(i)
                Select Case i
                    Case 2 : csh8(i).TextAlign = HorizontalAlignment.Right
                End Select
            Next i
            .Columns.AddRange(csh8)

            ' The bonus list has 272 rows, indexes 0 to 271.
            Dim itm8(271) As ListViewItem
            For i = 0 To 271
                itm8(i) = New ListViewItem(New String() {myModule.罗马数字(i + 1), "", ""})
                ' Unlike most lists here, bonus rows are named i + 1, so the keys run "1" to "272"
                ' and match the roman-numeral label instead of the array index.
                itm8(i).Name = i + 1
            Next
            .Items.AddRange(itm8)
            .AutoResizeColumns()
        End With

        With lvw债券
            .Clear()
            ' The bond list has five columns. Its three value columns (quantity, maturity and
            ' rate) are all right-aligned below.
            cols = New String() {"", "数量", "到期", "利率", ""}
            Dim csh9(UBound(cols)) As ColumnHeader
            For i = 0 To UBound(cols)
                csh9(i) = New ColumnHeader
                csh9(i).Text = cols(i)
                Select Case i
                    Case 1, 2, 3 : csh9(i).TextAlign = HorizontalAlignment.Right
                End Select
            Next i
            .Columns.AddRange(csh9)

            Dim itm9(19) As ListViewItem
            For i = 0 To 19
                ' Four texts fill columns 0 to 3; column 4, the trailing empty caption, gets no
                ' cell.
                itm9(i) = New ListViewItem(New String() {myModule.罗马数字(i + 1), "", "", ""})
                itm9(i).Name = i
            Next
            .Items.AddRange(itm9)
            .AutoResizeColumns()
        End With

        With lvw领土
            .Clear()
            ' In the territory list, the two right columns (2 and 3) are centered and the attitude
            ' column (4) is right-aligned.
            cols = New String() {"", "领土", "通行权", "铺设权", "态度", ""}
            Dim csh10(UBound(cols)) As ColumnHeader
            For i = 0 To UBound(cols)
                csh10(i) = New ColumnHeader
                csh10(i).Text = cols(i)
                Select Case i
                    Case 2, 3 : csh10(i).TextAlign = HorizontalAlignment.Center
                    Case 4 : csh10(i).TextAlign = HorizontalAlignment.Right
                End Select
            Next i
            .Columns.AddRange(csh10)

            ' There are thirty-one territory rows, keyed "0" to "30".
            Dim itm10(30) As ListViewItem
            For i = 0 To 30
                itm10(i) = New ListViewItem(New String() {myModule.罗马数字(i + 1), "", "", "", ""})
                itm10(i).Name = i
            Next
            .Items.AddRange(itm10)
            .AutoResizeColumns()
        End With

        With lvw产业
            .Clear()
            cols = New String() {"", "产业", "权重", ""}
            Dim csh11(UBound(cols)) As ColumnHeader
            For i = 0 To UBound(cols)
                csh11(i) = New ColumnHeader
                csh11(i).Text = cols(i)
                Select Case i
                    Case 2 : csh11(i).TextAlign = HorizontalAlignment.Right
                End Select
            Next i
            .Columns.AddRange(csh11)

            Dim itm11(47) As ListViewItem
            For i = 1 To 48
                itm11(i - 1) = New ListViewItem(New String() {myModule.罗马数字(i), "", ""})
                itm11(i - 1).Name = i
            Next
            .Items.AddRange(itm11)
            .AutoResizeColumns()
        End With

        With lvw设施
            .Clear()
            cols = New String() {"", "建筑", "购买", ""}
            Dim csh12(UBound(cols)) As ColumnHeader
            For i = 0 To UBound(cols)
                csh12(i) = New ColumnHeader
                csh12(i).Text = cols(i)
                Select Case i
                    Case 2 : csh12(i).TextAlign = HorizontalAlignment.Center
                End Select
            Next i
            .Columns.AddRange(csh12)

            ' The building list has twenty-three rows, keyed "0" to "22".
            Dim itm12(22) As ListViewItem
            For i = 0 To 22
                itm12(i) = New ListViewItem(New String() {myModule.罗马数字(i + 1), "", ""})
                itm12(i).Name = i
            Next
            .Items.AddRange(itm12)
            .AutoResizeColumns()
        End With

        With lvw供需
            .Clear()
            ' The supply-and-demand headers form two groups. Supply sits in column 2 with current
            ' and yearly figures in columns 3 and 4; demand sits in column 5 with current and
            ' yearly figures in columns 6 and 7. "当前" and "年度" appear twice, so these columns must
            ' be reached by index, not by caption text.
            cols = New String() {"", "资源", "供给", "当前", "年度", "需求", "当前", "年度", ""}
            Dim csh13(UBound(cols)) As ColumnHeader
            For i = 0 To UBound(cols)
                csh13(i) = New ColumnHeader
                csh13(i).Text = cols(i)
                Select Case i
                    ' The supply and demand columns are centered, and the four numeric columns are
                    ' right-aligned.
                    Case 2, 5 : csh13(i).TextAlign = HorizontalAlignment.Center
                    Case 3, 4, 6, 7 : csh13(i).TextAlign = HorizontalAlignment.Right
                End Select
            Next i
            .Columns.AddRange(csh13)

            Dim itm13(42) As ListViewItem
            For i = 0 To 42
                ' Each of the forty-three rows gets eight texts for nine columns.
                itm13(i) = New ListViewItem(New String() {myModule.罗马数字(i + 1), "", "", "", "", "", "", ""})
                itm13(i).Name = i
            Next
            .Items.AddRange(itm13)
            .AutoResizeColumns()
        End With

        With lvw货物
            .Clear()
            cols = New String() {"", "货物", "有货", ""}
            Dim csh14(UBound(cols)) As ColumnHeader
            For i = 0 To UBound(cols)
                csh14(i) = New ColumnHeader
                csh14(i).Text = cols(i)
                Select Case i
                    Case 2 : csh14(i).TextAlign = HorizontalAlignment.Center
                End Select
            Next i
            .Columns.AddRange(csh14)

            ' The cargo list has six rows, keyed "0" to "5".
            Dim itm14(5) As ListViewItem
            For i = 0 To 5
                itm14(i) = New ListViewItem(New String() {myModule.罗马数字(i + 1), "", ""})
                itm14(i).Name = i
            Next
            .Items.AddRange(itm14)
            .AutoResizeColumns()
        End With

        With lvw经营
            .Clear()
            cols = New String() {"", "产品", "产量", "销量", "库存", ""}
            Dim csh15(UBound(cols)) As ColumnHeader
            For i = 0 To UBound(cols)
                csh15(i) = New ColumnHeader
                csh15(i).Text = cols(i)
                Select Case i
                    Case 2, 3, 4 : csh15(i).TextAlign = HorizontalAlignment.Right
                End Select
            Next i
            .Columns.AddRange(csh15)

            ' The production list has four rows, each with five texts for columns 0 to 4.
            Dim itm15(3) As ListViewItem
            For i = 0 To 3
                itm15(i) = New ListViewItem(New String() {myModule.罗马数字(i + 1), "", "", "", ""})
                itm15(i).Name = i
            Next
            .Items.AddRange(itm15)
            .AutoResizeColumns()
        End With

        With lvw经理奖励
            .Clear()
            cols = New String() {"", "奖励", "值", ""}
            Dim csh16(UBound(cols)) As ColumnHeader
            For i = 0 To UBound(cols)
                csh16(i) = New ColumnHeader
                csh16(i).Text = cols(i)
                Select Case i
                    Case 2 : csh16(i).TextAlign = HorizontalAlignment.Right
                End Select
            Next i
            .Columns.AddRange(csh16)

            ' The manager-bonus list has the same header layout as the bonus list, but only four
            ' rows. Its keys are "0" to "3" rather than starting at "1".
            Dim itm16(3) As ListViewItem
            For i = 0 To 3
                itm16(i) = New ListViewItem(New String() {myModule.罗马数字(i + 1), "", ""})
                itm16(i).Name = i
            Next
            .Items.AddRange(itm16)
            .AutoResizeColumns()
        End With

        With lvw产业链
            .Clear()
            ' The fifteen industry-chain columns repeat "需求", "加成" and "不详" for each of the two
            ' inputs (原料Ⅰ and 原料Ⅱ). Duplicate captions mean the columns are told apart only by
            ' position.
            cols = New String() {"", "开始年份", "结束年份", "自产", "产品", _
                "供给", "原料Ⅰ", "需求", "加成", "不详", _
                "原料Ⅱ", "需求", "加成", "不详", ""}
            Dim csh17(UBound(cols)) As ColumnHeader
            For i = 0 To UBound(cols)
                csh17(i) = New ColumnHeader
                csh17(i).Text = cols(i)
                Select Case i
                    ' Column 3 is centered. Every numeric column, including both input groups'
                    ' demand, bonus and unknown columns, is right-aligned. The product and
                    ' input-name columns (4, 6, 10) stay left-aligned.
                    Case 3 : csh17(i).TextAlign = HorizontalAlignment.Center
                    Case 1, 2, 5, 7, 8, 9, 11, 12, 13 : csh17(i).TextAlign = HorizontalAlignment.Right
                End Select
            Next i
            .Columns.AddRange(csh17)

            Dim itm17(3) As ListViewItem
            For i = 0 To 3
                ' Each of the four chain rows carries fourteen texts, covering columns 0 to 13 and
                ' leaving the trailing column 14 without a cell.
                itm17(i) = New ListViewItem(New String() {myModule.罗马数字(i + 1), "", "", "", "", "", "", "", "", "", "", "", "", ""})
                itm17(i).Name = i
            Next
            .Items.AddRange(itm17)
            .AutoResizeColumns()
        End With

    End Sub

#End Region

End Class
