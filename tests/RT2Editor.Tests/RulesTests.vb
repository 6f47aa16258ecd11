' Checks that myComboBox.Value reads and selects items by the id after "#" in "#id：text", and that
' an unknown id selects "N/A" and reads −1.
Imports RT2_Editor

Public Class RulesTests
    <Fact>
    Sub ComboValueReadsTheIdOfItsItemAndFallsBackToNA()
        UI.Run(Sub()
                   Dim c As New myComboBox()
                   c.Items.AddRange({"#0：甲", "#12：乙", "N/A"})
                   c.Value = 12
                   Assert.Equal(1, c.SelectedIndex)
                   Assert.Equal(12, c.Value)
                   c.Value = 7
                   Assert.Equal("N/A", c.SelectedItem)
                   Assert.Equal(-1, c.Value)
                   c.Dispose()
               End Sub)
    End Sub
End Class
