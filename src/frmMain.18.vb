Partial Friend Class frmMain
    Inherits System.Windows.Forms.Form

#Region "世界 机车"
    ''' <summary>
    ''' Every relay here casts the sender to its concrete control type and forwards it to a shared
    ''' handler. That handler gets the control itself, so it must tell the fields apart by the
    ''' sender, not by which relay ran. These events also fire when code sets Value, so loading data
    ''' into the form runs through num编辑_ValueChanged as well.
    ''' </summary>
    Private Sub num机车淘汰年份_ValueChangedRelay(sender As Object, e As EventArgs) Handles num机车淘汰年份.ValueChanged
        num编辑_ValueChanged(DirectCast(sender, myNumericUpDown), e)
    End Sub
    Private Sub num机车登场年份_ValueChangedRelay(sender As Object, e As EventArgs) Handles num机车登场年份.ValueChanged
        num编辑_ValueChanged(DirectCast(sender, myNumericUpDown), e)
    End Sub
    ''' <summary>
    ''' DirectCast succeeds only because the Handles clause binds a myCheckBox control. If the
    ''' control's type changes in the designer, this throws InvalidCastException on the first
    ''' CheckedChanged.
    ''' </summary>
    Private Sub chk机车可买_CheckedChangedRelay(sender As Object, e As EventArgs) Handles chk机车可买.CheckedChanged
        chk编辑_ValueChanged(DirectCast(sender, myCheckBox), e)
    End Sub
    Private Sub chk机车登场_CheckedChangedRelay(sender As Object, e As EventArgs) Handles chk机车登场.CheckedChanged
        chk编辑_ValueChanged(DirectCast(sender, myCheckBox), e)
    End Sub
    ''' <summary>
    ''' chk世界, chk欧洲 and chk北美 go to the same chk编辑_ValueChanged as the other check boxes. That
    ''' handler gets no other argument to tell them apart, only the sender.
    ''' </summary>
    Private Sub chk世界_CheckedChangedRelay(sender As Object, e As EventArgs) Handles chk世界.CheckedChanged
        chk编辑_ValueChanged(DirectCast(sender, myCheckBox), e)
    End Sub
    Private Sub chk欧洲_CheckedChangedRelay(sender As Object, e As EventArgs) Handles chk欧洲.CheckedChanged
        chk编辑_ValueChanged(DirectCast(sender, myCheckBox), e)
    End Sub
    Private Sub chk北美_CheckedChangedRelay(sender As Object, e As EventArgs) Handles chk北美.CheckedChanged
        chk编辑_ValueChanged(DirectCast(sender, myCheckBox), e)
    End Sub
    ''' <summary>
    ''' The combo boxes use SelectedIndexChanged, which also fires when the index is set from code.
    ''' Repopulating or preselecting cbo动力 therefore reaches cbo编辑_ValueChanged too.
    ''' </summary>
    Private Sub cbo动力_SelectedIndexChangedRelay(sender As Object, e As EventArgs) Handles cbo动力.SelectedIndexChanged
        cbo编辑_ValueChanged(DirectCast(sender, myComboBox), e)
    End Sub
    ''' <summary>
    ''' The remaining numeric fields in this region all funnel into num编辑_ValueChanged. A new
    ''' numeric field for this data needs only a relay of the same shape, plus whatever handling
    ''' num编辑_ValueChanged does per sender.
    ''' </summary>
    Private Sub num保养_ValueChangedRelay(sender As Object, e As EventArgs) Handles num保养.ValueChanged
        num编辑_ValueChanged(DirectCast(sender, myNumericUpDown), e)
    End Sub
    Private Sub num机车价格_ValueChangedRelay(sender As Object, e As EventArgs) Handles num机车价格.ValueChanged
        num编辑_ValueChanged(DirectCast(sender, myNumericUpDown), e)
    End Sub
    Private Sub num燃料_ValueChangedRelay(sender As Object, e As EventArgs) Handles num燃料.ValueChanged
        num编辑_ValueChanged(DirectCast(sender, myNumericUpDown), e)
    End Sub
    Private Sub num可靠性_ValueChangedRelay(sender As Object, e As EventArgs) Handles num可靠性.ValueChanged
        num编辑_ValueChanged(DirectCast(sender, myNumericUpDown), e)
    End Sub
    Private Sub num加速时间_ValueChangedRelay(sender As Object, e As EventArgs) Handles num加速时间.ValueChanged
        num编辑_ValueChanged(DirectCast(sender, myNumericUpDown), e)
    End Sub
    Private Sub num载重性能_ValueChangedRelay(sender As Object, e As EventArgs) Handles num载重性能.ValueChanged
        num编辑_ValueChanged(DirectCast(sender, myNumericUpDown), e)
    End Sub
    Private Sub num牵引力_ValueChangedRelay(sender As Object, e As EventArgs) Handles num牵引力.ValueChanged
        num编辑_ValueChanged(DirectCast(sender, myNumericUpDown), e)
    End Sub
    Private Sub num最大速度_ValueChangedRelay(sender As Object, e As EventArgs) Handles num最大速度.ValueChanged
        num编辑_ValueChanged(DirectCast(sender, myNumericUpDown), e)
    End Sub
    Private Sub num坡度影响_ValueChangedRelay(sender As Object, e As EventArgs) Handles num坡度影响.ValueChanged
        num编辑_ValueChanged(DirectCast(sender, myNumericUpDown), e)
    End Sub
    Private Sub num空重_ValueChangedRelay(sender As Object, e As EventArgs) Handles num空重.ValueChanged
        num编辑_ValueChanged(DirectCast(sender, myNumericUpDown), e)
    End Sub
    Private Sub num载货重量_ValueChangedRelay(sender As Object, e As EventArgs) Handles num载货重量.ValueChanged
        num编辑_ValueChanged(DirectCast(sender, myNumericUpDown), e)
    End Sub
#End Region

#Region "世界 车厢"
    ''' <summary>
    ''' The 车厢 year fields share num编辑_ValueChanged with the 机车 fields. Any per-field handling for
    ''' them lives in that one handler.
    ''' </summary>
    Private Sub num车厢淘汰年份_ValueChangedRelay(sender As Object, e As EventArgs) Handles num车厢淘汰年份.ValueChanged
        num编辑_ValueChanged(DirectCast(sender, myNumericUpDown), e)
    End Sub
    Private Sub num车厢登场年份_ValueChangedRelay(sender As Object, e As EventArgs) Handles num车厢登场年份.ValueChanged
        num编辑_ValueChanged(DirectCast(sender, myNumericUpDown), e)
    End Sub
#End Region

#Region "世界 产业"
    ''' <summary>
    ''' chk产业禁用 has only this relay. It goes to the same check-box handler as the 机车 and 货物 flags.
    ''' </summary>
    Private Sub chk产业禁用_CheckedChangedRelay(sender As Object, e As EventArgs) Handles chk产业禁用.CheckedChanged
        chk编辑_ValueChanged(DirectCast(sender, myCheckBox), e)
    End Sub
#End Region

#Region "世界 货物"
    ''' <summary>
    ''' The 货物 check box goes to chk编辑_ValueChanged, like every myCheckBox on the 世界 tabs.
    ''' </summary>
    Private Sub chk货物登场_CheckedChangedRelay(sender As Object, e As EventArgs) Handles chk货物登场.CheckedChanged
        chk编辑_ValueChanged(DirectCast(sender, myCheckBox), e)
    End Sub
    Private Sub num每住宅需求_ValueChangedRelay(sender As Object, e As EventArgs) Handles num每住宅需求.ValueChanged
        num编辑_ValueChanged(DirectCast(sender, myNumericUpDown), e)
    End Sub
    Private Sub num运输损耗_ValueChangedRelay(sender As Object, e As EventArgs) Handles num运输损耗.ValueChanged
        num编辑_ValueChanged(DirectCast(sender, myNumericUpDown), e)
    End Sub
    ''' <summary>
    ''' cbo储存设施 shares cbo编辑_ValueChanged with cbo动力. Both must stay myComboBox for the cast to
    ''' succeed.
    ''' </summary>
    Private Sub cbo储存设施_SelectedIndexChangedRelay(sender As Object, e As EventArgs) Handles cbo储存设施.SelectedIndexChanged
        cbo编辑_ValueChanged(DirectCast(sender, myComboBox), e)
    End Sub
    Private Sub num交付时限_ValueChangedRelay(sender As Object, e As EventArgs) Handles num交付时限.ValueChanged
        num编辑_ValueChanged(DirectCast(sender, myNumericUpDown), e)
    End Sub
    Private Sub num货物价值_ValueChangedRelay(sender As Object, e As EventArgs) Handles num货物价值.ValueChanged
        num编辑_ValueChanged(DirectCast(sender, myNumericUpDown), e)
    End Sub
    Private Sub num城镇拒收年份_ValueChangedRelay(sender As Object, e As EventArgs) Handles num城镇拒收年份.ValueChanged
        num编辑_ValueChanged(DirectCast(sender, myNumericUpDown), e)
    End Sub
    Private Sub num城市拒收年份_ValueChangedRelay(sender As Object, e As EventArgs) Handles num城市拒收年份.ValueChanged
        num编辑_ValueChanged(DirectCast(sender, myNumericUpDown), e)
    End Sub
    Private Sub num货物登场年份_ValueChangedRelay(sender As Object, e As EventArgs) Handles num货物登场年份.ValueChanged
        num编辑_ValueChanged(DirectCast(sender, myNumericUpDown), e)
    End Sub
    Private Sub num产业建筑价格_ValueChangedRelay(sender As Object, e As EventArgs) Handles num产业建筑价格.ValueChanged
        num编辑_ValueChanged(DirectCast(sender, myNumericUpDown), e)
    End Sub
#End Region

#Region "世界 基本"
    ''' <summary>
    ''' The three start-year fields go to num基本_ValueChanged rather than num编辑_ValueChanged, so they
    ''' are handled apart from the 机车, 车厢 and 货物 editing fields.
    ''' </summary>
    Private Sub num最大开始年份_ValueChangedRelay(sender As Object, e As EventArgs) Handles num最大开始年份.ValueChanged
        num基本_ValueChanged(DirectCast(sender, myNumericUpDown), e)
    End Sub
    Private Sub num最小开始年份_ValueChangedRelay(sender As Object, e As EventArgs) Handles num最小开始年份.ValueChanged
        num基本_ValueChanged(DirectCast(sender, myNumericUpDown), e)
    End Sub
    Private Sub num默认开始年份_ValueChangedRelay(sender As Object, e As EventArgs) Handles num默认开始年份.ValueChanged
        num基本_ValueChanged(DirectCast(sender, myNumericUpDown), e)
    End Sub
#End Region

#Region "计时器"
    ''' <summary>
    ''' T is a System.Windows.Forms.Timer, so Tick runs on the UI thread. T_Tick can therefore touch
    ''' controls directly, and a long tick blocks the form while it runs.
    ''' </summary>
    Private Sub T_TickRelay(sender As Object, e As EventArgs) Handles T.Tick
        T_Tick(DirectCast(sender, System.Windows.Forms.Timer), e)
    End Sub
#End Region

    ''' <summary>
    ''' The tool strip controls are cast to ToolStripCheckBox, myToolStripComboBox,
    ''' ToolStripNumericUpDown and ToolStripTextBox. They have their own handlers, separate from the
    ''' 编辑 ones above.
    ''' </summary>
    Private Sub chk_CheckedChangedRelay(sender As Object, e As EventArgs) Handles chk.CheckedChanged
        chk_CheckedChanged(DirectCast(sender, ToolStripCheckBox), e)
    End Sub
    Private Sub cbo_SelectedIndexChangedRelay(sender As Object, e As EventArgs) Handles cbo.SelectedIndexChanged
        cbo_SelectedIndexChanged(DirectCast(sender, myToolStripComboBox), e)
    End Sub
    ''' <summary>
    ''' num is cast to ToolStripNumericUpDown. Its ValueChanged, like the others, also fires on
    ''' changes made from code.
    ''' </summary>
    Private Sub num_ValueChangedRelay(sender As Object, e As EventArgs) Handles num.ValueChanged
        num_ValueChanged(DirectCast(sender, ToolStripNumericUpDown), e)
    End Sub
    ''' <summary>
    ''' TextChanged fires on every keystroke and on every change from code. txt_TextChanged
    ''' therefore runs once per character typed.
    ''' </summary>
    Private Sub txt_TextChangedRelay(sender As Object, e As EventArgs) Handles txt.TextChanged
        txt_TextChanged(DirectCast(sender, ToolStripTextBox), e)
    End Sub
End Class
