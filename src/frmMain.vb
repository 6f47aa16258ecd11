<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Friend Class frmMain
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Declares the main editor window's controls and four integer fields. It is marked as
    ''' designer-generated. The fields cover a menu strip, several tool strips, a status strip, a
    ''' tab control, a split container, flow and plain panels, group boxes and a large number of
    ''' editing controls. None of the fields has an initializer: every control field is Nothing and
    ''' every integer is 0 until code assigns them, so touching a control field before that throws a
    ''' NullReferenceException. Because the controls are declared WithEvents, any method with a
    ''' Handles clause naming one of them receives its events once a control is assigned.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Friend lets any code in the assembly read this field or replace its control. With
    ''' WithEvents, assigning a different control moves every Handles-clause handler from the old
    ''' control to the new one, and assigning Nothing detaches them all.
    ''' </summary>
    Friend WithEvents mnu As System.Windows.Forms.MenuStrip
    ''' <summary>
    ''' A ToolStripMenuItem is not a Control. It belongs to a strip's Items or to another item's
    ''' DropDownItems, so it never appears in a Controls collection and cannot be found by searching
    ''' one.
    ''' </summary>
    Friend WithEvents mnuFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuConfig As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' A separator only draws a divider between neighbouring items and carries no value, so
    ''' handlers have nothing to read from it.
    ''' </summary>
    Friend WithEvents sep0 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAbout As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' A ToolStrip is a Control, but its buttons and drop-downs sit in its Items collection. Code
    ''' that walks the form's Controls reaches the strip but not the buttons on it.
    ''' </summary>
    Friend WithEvents toolCategory As System.Windows.Forms.ToolStrip
    ''' <summary>
    ''' A drop-down button keeps its menu entries in DropDownItems. The ver0 to ver2 items below are
    ''' menu items, which can show a check mark through their Checked property.
    ''' </summary>
    Friend WithEvents ddbVer As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ver0 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ver1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ver2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents sep1 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' A ToolStripButton raises Click, but its Checked state only flips by itself when CheckOnClick
    ''' is set; otherwise code must set Checked to show which button is active.
    ''' </summary>
    Friend WithEvents category0 As System.Windows.Forms.ToolStripButton
    Friend WithEvents pnl As System.Windows.Forms.Panel
    Friend WithEvents category1 As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' The digits in tool0 to tool16 are only part of each name. Visual Basic has no control
    ''' arrays, so each button is a separate field, and code that treats them as a series must list
    ''' them itself or handle them all in one Handles clause.
    ''' </summary>
    Friend WithEvents tool0 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tool1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tool2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tool3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tool4 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tool5 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tool6 As System.Windows.Forms.ToolStripButton
    Friend WithEvents sep2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tool10 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tool11 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tool12 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tool13 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tool14 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tool15 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tool16 As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' Like other strips, a StatusStrip shows ToolStripItem objects from its Items collection, such
    ''' as the status label declared further down.
    ''' </summary>
    Friend WithEvents sta As System.Windows.Forms.StatusStrip
    Friend WithEvents btnExe As System.Windows.Forms.ToolStripButton
    Friend WithEvents toolGeneral As System.Windows.Forms.ToolStrip
    Friend WithEvents general0 As System.Windows.Forms.ToolStripButton
    Friend WithEvents general1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents general2 As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' A FlowLayoutPanel places each child by its index in Controls, not by its Location.
    ''' Reordering or inserting children therefore moves every later child, and setting Location on
    ''' a child has no lasting effect.
    ''' </summary>
    Friend WithEvents flp0 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents flp1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents flp2 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents flp3 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents toolObject As System.Windows.Forms.ToolStrip
    ''' <summary>
    ''' SelectedIndex on a TabControl is -1 while it has no pages. Code that reads it as a position
    ''' must allow for that case.
    ''' </summary>
    Friend WithEvents tab As System.Windows.Forms.TabControl
    ''' <summary>
    ''' A TabPage only shows inside a TabControl's TabPages. Controls placed on it are hidden
    ''' whenever another page is selected.
    ''' </summary>
    Friend WithEvents tp0 As System.Windows.Forms.TabPage
    ''' <summary>
    ''' A ContextMenuStrip appears only when it is attached to a control's ContextMenuStrip property
    ''' or shown by calling Show. Declaring it here does neither.
    ''' </summary>
    Friend WithEvents cms As System.Windows.Forms.ContextMenuStrip
    ''' <summary>
    ''' A GroupBox passes Enabled and Visible down to its children. Disabling or hiding one group
    ''' affects every control inside it at once.
    ''' </summary>
    Friend WithEvents grp常规 As System.Windows.Forms.GroupBox
    Friend WithEvents txt描述 As System.Windows.Forms.TextBox
    Friend WithEvents txt地图 As System.Windows.Forms.TextBox
    Friend WithEvents txt尺寸 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' The myCheckBox, myComboBox and myNumericUpDown fields in this class are declared with types
    ''' of this program, so only members those types expose are available on them.
    ''' </summary>
    Friend WithEvents chk战役地图 As myCheckBox
    Friend WithEvents grp一般限制 As System.Windows.Forms.GroupBox
    Friend WithEvents lvw一般限制 As myListView
    Friend WithEvents grp特殊限制 As System.Windows.Forms.GroupBox
    Friend WithEvents lvw特殊限制 As myListView
    Friend WithEvents grp强盗 As System.Windows.Forms.GroupBox
    Friend WithEvents lvw强盗 As myListView
    Friend WithEvents num总抢劫程度 As myNumericUpDown
    Friend WithEvents lbl总抢劫程度 As System.Windows.Forms.Label
    Friend WithEvents cbo建筑风格 As myComboBox
    Friend WithEvents cbo城市尺寸 As myComboBox
    Friend WithEvents cbo类型 As myComboBox
    ''' <summary>
    ''' As a ToolStripStatusLabel, this field holds a strip item rather than a Control, and its Text
    ''' is shown only while it sits in a strip's Items.
    ''' </summary>
    Friend WithEvents lblAddr As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents pnl3 As System.Windows.Forms.Panel
    Friend WithEvents pnl4 As System.Windows.Forms.Panel
    Friend WithEvents txt火车名称 As System.Windows.Forms.TextBox
    Friend WithEvents tool17 As System.Windows.Forms.ToolStripButton
    Friend WithEvents cbo机车 As myComboBox
    Friend WithEvents lbl机车 As System.Windows.Forms.Label
    Friend WithEvents lvw货物 As myListView
    Friend WithEvents num火车燃料费用 As myNumericUpDown
    Friend WithEvents lbl火车燃料费用 As System.Windows.Forms.Label
    Friend WithEvents num火车车厢保养 As myNumericUpDown
    Friend WithEvents lbl火车车厢保养 As System.Windows.Forms.Label
    Friend WithEvents num火车机车保养 As myNumericUpDown
    Friend WithEvents lbl火车机车保养 As System.Windows.Forms.Label
    Friend WithEvents num收入 As myNumericUpDown
    Friend WithEvents lbl收入 As System.Windows.Forms.Label
    Friend WithEvents chk没电 As myCheckBox
    Friend WithEvents chk被劫 As myCheckBox
    Friend WithEvents chk故障 As myCheckBox
    Friend WithEvents chk撞毁 As myCheckBox
    Friend WithEvents num油门 As myNumericUpDown
    Friend WithEvents lbl油门 As System.Windows.Forms.Label
    Friend WithEvents num水 As myNumericUpDown
    Friend WithEvents lbl水 As System.Windows.Forms.Label
    Friend WithEvents num油 As myNumericUpDown
    Friend WithEvents lbl油 As System.Windows.Forms.Label
    Friend WithEvents num沙 As myNumericUpDown
    Friend WithEvents lbl沙 As System.Windows.Forms.Label
    Friend WithEvents num速度 As myNumericUpDown
    Friend WithEvents lbl速度 As System.Windows.Forms.Label
    Friend WithEvents num购置年份 As myNumericUpDown
    Friend WithEvents lbl购置年份 As System.Windows.Forms.Label
    Friend WithEvents cbo始发站 As myComboBox
    Friend WithEvents lbl始发站 As System.Windows.Forms.Label
    Friend WithEvents cbo火车所属公司 As myComboBox
    Friend WithEvents lbl火车所属公司 As System.Windows.Forms.Label
    Friend WithEvents pnl5 As System.Windows.Forms.Panel
    Friend WithEvents cbo火车车厢货物 As myComboBox
    Friend WithEvents lbl火车车厢货物 As System.Windows.Forms.Label
    Friend WithEvents cbo火车车厢跟车 As myComboBox
    Friend WithEvents lbl火车车厢跟车 As System.Windows.Forms.Label
    Friend WithEvents cbo火车车厢机车 As myComboBox
    Friend WithEvents lbl火车车厢机车 As System.Windows.Forms.Label
    Friend WithEvents cbo火车车厢类型 As myComboBox
    Friend WithEvents lbl火车车厢类型 As System.Windows.Forms.Label
    Friend WithEvents cbo所属火车 As myComboBox
    Friend WithEvents lbl所属火车 As System.Windows.Forms.Label
    Friend WithEvents lbl上一车厢 As System.Windows.Forms.Label
    Friend WithEvents cbo下一车厢 As myComboBox
    Friend WithEvents lbl下一车厢 As System.Windows.Forms.Label
    Friend WithEvents cbo上一车厢 As myComboBox
    Friend WithEvents tool8 As System.Windows.Forms.ToolStripButton
    Friend WithEvents cbo资源 As myComboBox
    Friend WithEvents lbl资源 As System.Windows.Forms.Label
    Friend WithEvents pnl6 As System.Windows.Forms.Panel
    Friend WithEvents cbo车站产业建筑 As myComboBox
    Friend WithEvents lbl车站产业建筑 As System.Windows.Forms.Label
    Friend WithEvents lbl连接城市 As System.Windows.Forms.Label
    Friend WithEvents lbl所属公司 As System.Windows.Forms.Label
    Friend WithEvents lvw供需 As myListView
    Friend WithEvents lvw设施 As myListView
    Friend WithEvents num最小开始年份 As myNumericUpDown
    Friend WithEvents num默认开始年份 As myNumericUpDown

    ''' <summary>
    ''' These three integers are Private, so only code inside frmMain can read or change them. With
    ''' no initializer, each starts at 0, and as Integer each holds values from -2,147,483,648 to
    ''' 2,147,483,647.
    ''' </summary>
    Private selectedcategory As Integer
    Private selectedgeneral As Integer
    Private selectedtab As Integer
End Class
