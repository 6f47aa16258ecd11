Class myNumericUpDown : Inherits System.Windows.Forms.NumericUpDown
    Sub New()
        Me.TextAlign = HorizontalAlignment.Right
        Accelerations.Add(New NumericUpDownAcceleration(2, 1000))
        Accelerations.Add(New NumericUpDownAcceleration(2, 10000))
        Accelerations.Add(New NumericUpDownAcceleration(2, 100000))
        Accelerations.Add(New NumericUpDownAcceleration(2, 1000000))
        Accelerations.Add(New NumericUpDownAcceleration(2, 10000000))
        Accelerations.Add(New NumericUpDownAcceleration(2, 100000000))
        Accelerations.Add(New NumericUpDownAcceleration(2, 1000000000))
    End Sub
    Protected Overrides Sub OnTextBoxTextChanged(ByVal source As Object, ByVal e As EventArgs)
        MyBase.OnTextBoxTextChanged(source, e)
        If Text.Length = 0 Then
            If Minimum > 0 Then
                Text = Minimum
            Else
                Text = 0
            End If
        End If
        ValidateEditText()
    End Sub
    Public Shadows Property Value As Decimal
        Get
            Return MyBase.Value
        End Get
        Set(ByVal v As Decimal)
            Select Case v
                Case Is > Maximum : Max()
                Case Is < Minimum : Min()
                Case Else : MyBase.Value = v
            End Select
        End Set
    End Property
    Public Sub Max()
        Value = Maximum
    End Sub
    Public Sub Min()
        Value = Minimum
    End Sub
    Public Sub Rnd(Optional ByVal max As Decimal = Nothing, Optional ByVal min As Decimal = Nothing)
        Randomize()
        If max = Nothing Then max = Maximum
        If min = Nothing Then min = Minimum
        Value = Int((max - min + 1) * VBMath.Rnd() + min)
    End Sub
End Class

Class myToolStripComboBox : Inherits System.Windows.Forms.ToolStripComboBox
    Sub New()
        ComboBox.DropDownStyle = ComboBoxStyle.DropDownList
    End Sub
    Public Overloads Property Value As Integer
        Get
            Return If(Items.Count > 0 AndAlso SelectedIndex > -1, GetInt(SelectedItem), -1)
        End Get
        Set(ByVal v As Integer)
            If Items.Count > 0 Then
                SelectedIndex = If(v > -1 AndAlso FindString("#" & v) > -1, FindString("#" & v), FindString("N/A"))
            Else
                SelectedIndex = -1
            End If
        End Set
    End Property
End Class

Class ToolStripCheckBox : Inherits ToolStripControlHost
    Public Sub New()
        MyBase.New(New myCheckBox())
    End Sub
    Public ReadOnly Property CheckBox As myCheckBox
        Get
            Return TryCast(Control, myCheckBox)
        End Get
    End Property
    Public Overrides Property Text As String
        Get
            Return CheckBox.Text
        End Get
        Set(ByVal value As String)
            CheckBox.Text = value
        End Set
    End Property
    Public Property Checked As Boolean
        Get
            Return CheckBox.Checked
        End Get
        Set(ByVal v As Boolean)
            CheckBox.Checked = v
        End Set
    End Property
    Protected Overrides Sub OnSubscribeControlEvents(ByVal c As Control)
        MyBase.OnSubscribeControlEvents(c)
        AddHandler CheckBox.CheckedChanged, AddressOf OnCheckedChanged
    End Sub
    Protected Overrides Sub OnUnsubscribeControlEvents(ByVal c As Control)
        MyBase.OnUnsubscribeControlEvents(c)
        RemoveHandler CheckBox.CheckedChanged, AddressOf OnCheckedChanged
    End Sub
    Public Event CheckedChanged As EventHandler
    Public Sub OnCheckedChanged(sender As Object, e As EventArgs)
        RaiseEvent CheckedChanged(Me, e)
    End Sub
End Class

Class ToolStripNumericUpDown : Inherits ToolStripControlHost
    Public Sub New()
        MyBase.New(New myNumericUpDown())
    End Sub
    Public ReadOnly Property NumericUpDown As myNumericUpDown
        Get
            Return TryCast(Control, myNumericUpDown)
        End Get
    End Property
    Public Property Maximum As Decimal
        Get
            Return NumericUpDown.Maximum
        End Get
        Set(ByVal v As Decimal)
            NumericUpDown.Maximum = v
        End Set
    End Property
    Public Property Minimum As Decimal
        Get
            Return NumericUpDown.Minimum
        End Get
        Set(ByVal v As Decimal)
            NumericUpDown.Minimum = v
        End Set
    End Property
    Public Property DecimalPlaces As Integer
        Get
            Return NumericUpDown.DecimalPlaces
        End Get
        Set(ByVal v As Integer)
            NumericUpDown.DecimalPlaces = v
        End Set
    End Property
    Public Property ThousandsSeparator As Boolean
        Get
            Return NumericUpDown.ThousandsSeparator
        End Get
        Set(ByVal v As Boolean)
            NumericUpDown.ThousandsSeparator = v
        End Set
    End Property
    Public Property Increment As Decimal
        Get
            Return NumericUpDown.Increment
        End Get
        Set(ByVal v As Decimal)
            NumericUpDown.Increment = v
        End Set
    End Property
    Public Property Value As Decimal
        Get
            Return NumericUpDown.Value
        End Get
        Set(ByVal v As Decimal)
            NumericUpDown.Value = v
        End Set
    End Property
    Protected Overrides Sub OnSubscribeControlEvents(ByVal c As Control)
        MyBase.OnSubscribeControlEvents(c)
        AddHandler NumericUpDown.ValueChanged, AddressOf OnValueChanged
    End Sub
    Protected Overrides Sub OnUnsubscribeControlEvents(ByVal c As Control)
        MyBase.OnUnsubscribeControlEvents(c)
        RemoveHandler NumericUpDown.ValueChanged, AddressOf OnValueChanged
    End Sub
    Public Event ValueChanged As EventHandler
    Public Sub OnValueChanged(sender As Object, e As EventArgs)
        RaiseEvent ValueChanged(Me, e)
    End Sub
End Class
