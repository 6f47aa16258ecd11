Friend Class myCheckBox
    Inherits CheckBox

    Public Sub New()
        MyBase.New()
        ' The box starts unchecked, and OnCheckedChanged runs only when the state changes, so the
        ' grey colour is set here.
        Me.ForeColor = Color.Gray
    End Sub

    Protected Overrides Sub OnCheckedChanged(e As EventArgs)
        MyBase.OnCheckedChanged(e)

        Me.ForeColor = If(Me.Checked = True, SystemColors.ControlText, Color.Gray)
    End Sub

    Public Sub Check()
        Me.Checked = True
    End Sub

    Public Sub UnCheck()
        Me.Checked = False
    End Sub

    Public Sub Rnd()
        Randomize()
        ' Randomize reseeds from the system timer, and Rnd returns a value in [0, 1), so both
        ' states have about even odds.
        Me.Checked = VBMath.Rnd() >= 0.5
    End Sub

End Class
