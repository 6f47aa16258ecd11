Friend Class myComboBox
    Inherits ComboBox

    Public Sub New()
        MyBase.New()
        Me.DropDownStyle = ComboBoxStyle.DropDownList
    End Sub

    Public Property Value As Integer
        Get
            ' Returns -1 when the list is empty or nothing is selected; otherwise the selected
            ' item's text is passed to GetInt.
            Return If(Me.Items.Count > 0 AndAlso Me.SelectedIndex > -1, GetInt(CStr(Me.SelectedItem)), -1)
        End Get
        Set(newValue As Integer)
            If Me.Items.Count > 0 Then
                ' FindString gives the first item whose text begins with "#" and the number, for
                ' example "#5". A negative or unmatched value selects "N/A", and if that is also
                ' absent, it selects -1.
                Me.SelectedIndex = If(newValue > -1 AndAlso Me.FindString("#" & newValue) > -1, Me.FindString("#" & newValue), Me.FindString("N/A"))
            Else
                Me.SelectedIndex = -1
            End If
        End Set
    End Property

End Class
