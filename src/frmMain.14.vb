Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Class frmMain
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Sums subitems 11 to 15 into subitem 16, then sets subitem 26 to subitem 16 plus subitem 25.
    ''' For example, 100, 200, 0, 0 and 50 give 350 in 16, and with −120 in 25, 26 becomes 230.
    ''' </summary>
    Public Sub GetRevenue()
        Dim temp损益 As Double
        Dim temp销售 As Double
        Dim i As Integer
        temp销售 = 0
        For i = 11 To 15
            temp销售 = temp销售 + CDbl(lvw.FocusedItem.SubItems(i).Text)
        Next i
        lvw.FocusedItem.SubItems(16).Text = 数值(temp销售, 0, False)
        temp损益 = CDbl(lvw.FocusedItem.SubItems(25).Text)
        lvw.FocusedItem.SubItems(26).Text = 数值(temp销售 + temp损益, 0, False)
        lvw.AutoResizeColumns()
    End Sub
    ''' <summary>
    ''' Sums subitems 17 to 24 into subitem 25, then recomputes subitem 26 the same way GetRevenue
    ''' does, so 26 stays current whichever group was edited.
    ''' </summary>
    Public Sub GetExpense()
        Dim temp销售 As Double
        Dim temp损益 As Double
        Dim i As Integer
        temp销售 = CDbl(lvw.FocusedItem.SubItems(16).Text)
        temp损益 = 0
        For i = 17 To 24
            temp损益 = temp损益 + CDbl(lvw.FocusedItem.SubItems(i).Text)
        Next i
        lvw.FocusedItem.SubItems(25).Text = 数值(temp损益, 0, False)
        lvw.FocusedItem.SubItems(26).Text = 数值(temp销售 + temp损益, 0, False)
        lvw.AutoResizeColumns()
    End Sub
    ''' <summary>
    ''' Sums subitems 27 to 32 into subitem 33 and subtracts subitem 34. Subitem 35 shows that
    ''' difference, and the company's 资产净值 gets its negation. For example, 500 minus 800 puts −300
    ''' in 35 and 300 in 资产净值.
    ''' </summary>
    Public Sub GetBalance()
        Dim temp As Double
        Dim temp2 As String
        Dim temp1 As Double
        Dim i As Integer
        temp1 = 0
        For i = 27 To 32
            temp1 = temp1 + CDbl(lvw.FocusedItem.SubItems(i).Text)
        Next i
        lvw.FocusedItem.SubItems(33).Text = 数值(temp1, 0, False)
        temp2 = lvw.FocusedItem.SubItems(34).Text
        temp = temp1 - CDbl(temp2)
        i公司(lvw.SelectedItem).资产净值 = -temp
        lvw.FocusedItem.SubItems(35).Text = 数值(temp, 0, False)
        lvw.AutoResizeColumns()
    End Sub
    Public Sub GetProfit()
        ' Declared Integer, so each running sum is rounded to a whole number. A total outside the
        ' Integer range throws OverflowException.
        Dim temp销售 As Integer
        Dim i As Integer
        temp销售 = 0
        For i = 17 To 20
            temp销售 = temp销售 + CDbl(lvw.FocusedItem.SubItems(i).Text)
        Next i
        lvw.FocusedItem.SubItems(21).Text = 数值(temp销售, 0, False)
        lvw.AutoResizeColumns()
    End Sub
    Private Sub txt编辑_TextChanged(ByVal sender As System.Windows.Forms.TextBox, ByVal e As System.EventArgs)
        Dim index As Integer
        Dim tempText As System.Windows.Forms.TextBox
        ' Does nothing until a game is loaded and 模式载入 is set.
        If game = 0 Then Exit Sub
        index = lvw.SelectedItem
        With i基本
            If Not .模式载入 Then Exit Sub
        End With
        tempText = sender
        With tempText
            ' Only a text box that has focus writes back, so text set from code when a row is
            ' shown does not change the data.
            If .Focused Then
                If sender Is txt姓名 Then
                    i玩家(index).姓名 = .Text
                    ' The array keeps the full text, while the list shows only the 精简汉字 form.
                    ' Width −2 resizes the column to fit its contents and header.
                    lvw.FocusedItem.SubItems(1).Text = 精简汉字(.Text)
                    lvw.Columns.Item(1).Width = -2
                ElseIf sender Is txt玩家描述 Then
                    i玩家(index).描述 = .Text
                ElseIf sender Is txt公司名称 Then
                    i公司(index).名称 = .Text
                    lvw.FocusedItem.SubItems(1).Text = 精简汉字(.Text)
                    lvw.Columns.Item(1).Width = -2
                ElseIf sender Is txt城市名称 Then
                    i城市(index).名称 = .Text
                    lvw.FocusedItem.SubItems(1).Text = 精简汉字(.Text)
                    lvw.Columns.Item(1).Width = -2
                ElseIf sender Is txt车站名称 Then
                    i车站(index).名称 = .Text
                    lvw.FocusedItem.SubItems(1).Text = 精简汉字(.Text)
                    lvw.Columns.Item(1).Width = -2
                ElseIf sender Is txt火车名称 Then
                    i火车(index).名称 = .Text
                    lvw.FocusedItem.SubItems(1).Text = 精简汉字(.Text)
                    lvw.Columns.Item(1).Width = -2
                ElseIf sender Is txt领土名称 Then
                    i领土(index).名称 = .Text
                    lvw.FocusedItem.SubItems(1).Text = 精简汉字(.Text)
                    lvw.Columns.Item(1).Width = -2
                End If
            End If
        End With
        tempText = Nothing
    End Sub
End Class
