Imports System.Runtime.CompilerServices
Imports Microsoft.Win32

Partial Friend Class frmMain
    Inherits System.Windows.Forms.Form

    Private WithEvents T As Windows.Forms.Timer
    Private WithEvents chk As ToolStripCheckBox
    Private WithEvents cbo As myToolStripComboBox
    Private WithEvents num As ToolStripNumericUpDown
    Private WithEvents txt As System.Windows.Forms.ToolStripTextBox

#Region "Form变量"

#Region "Form类"

#End Region

#Region "Form按键事件"

    Private Sub frm_MouseEnter(sender As Object, e As EventArgs) Handles MyBase.MouseEnter
        If Not Me.ContainsFocus Then Me.Focus()
    End Sub
#End Region

#Region "Form显示后初始化"
    Private Sub frm_Load(sender As Form, e As EventArgs) Handles MyBase.Load
        Me.InitializeLvw()
        Me.chk = New ToolStripCheckBox
        Me.cbo = New myToolStripComboBox
        Me.num = New ToolStripNumericUpDown
        Me.txt = New System.Windows.Forms.ToolStripTextBox
        ' Runs before the getini reads below.
        Me.InitializeINI()
        Me.T = New Windows.Forms.Timer
        Me.T.Interval = 500
        selectedver = getiniint("设定", "游戏版本")

        selectedcategory = getiniint("上次使用", "类别")
        selectedgeneral = getiniint("上次使用", "基本")
        ' These indices are set before the category click below, so any handler that click runs
        ' already sees the restored values.
        Me.SelectedObject = getiniint("上次使用", "对象")

        ' Only indices 0 and 1 replay a click, so 1 clicks the item named category1. Any other
        ' value leaves the category as it is.
        Select Case selectedcategory
            Case 0, 1
                TryCast(Me.toolCategory.Items("category" & selectedcategory), ToolStripButton).PerformClick()
        End Select

        ' Any unknown edition falls back to the RT2 path, the same as 0.
        Select Case selectedver
            Case 0
                gamepath = getinistring("路径", "RT2")
            Case 1
                gamepath = getinistring("路径", "TSC")
            Case 2
                gamepath = getinistring("路径", "PLAT")
            Case Else
                gamepath = getinistring("路径", "RT2")
        End Select

        If IO.File.Exists(gamepath) Then
            SelectVer()
        Else
            With btnExe
                .Image = My.Resources.Fn_Open
                .Text = "请指定exe文件"
            End With
            mnuConfig.PerformClick()
        End If
    End Sub

#End Region

#End Region

End Class
