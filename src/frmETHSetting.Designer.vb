<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmETHSetting
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public WithEvents _PrCombo_3 As System.Windows.Forms.ComboBox
	Public WithEvents _PortSet_Text_3 As System.Windows.Forms.TextBox
	Public WithEvents _PortLabel_7 As System.Windows.Forms.Label
	Public WithEvents _PortLabel_6 As System.Windows.Forms.Label
	Public WithEvents _PortFrame_3 As System.Windows.Forms.GroupBox
	Public WithEvents _PrCombo_2 As System.Windows.Forms.ComboBox
	Public WithEvents _PortSet_Text_2 As System.Windows.Forms.TextBox
	Public WithEvents _PortLabel_5 As System.Windows.Forms.Label
	Public WithEvents _PortLabel_4 As System.Windows.Forms.Label
	Public WithEvents _PortFrame_2 As System.Windows.Forms.GroupBox
	Public WithEvents _PortSet_Text_1 As System.Windows.Forms.TextBox
	Public WithEvents _PrCombo_1 As System.Windows.Forms.ComboBox
	Public WithEvents _PortLabel_2 As System.Windows.Forms.Label
	Public WithEvents _PortLabel_3 As System.Windows.Forms.Label
	Public WithEvents _PortFrame_1 As System.Windows.Forms.GroupBox
	Public WithEvents _PrCombo_0 As System.Windows.Forms.ComboBox
	Public WithEvents _PortSet_Text_0 As System.Windows.Forms.TextBox
	Public WithEvents _PortLabel_1 As System.Windows.Forms.Label
	Public WithEvents _PortLabel_0 As System.Windows.Forms.Label
	Public WithEvents _PortFrame_0 As System.Windows.Forms.GroupBox
	Public WithEvents RPortFrame As System.Windows.Forms.GroupBox
	Public WithEvents Def_Command As System.Windows.Forms.Button
	Public WithEvents UnConnect_Command As System.Windows.Forms.Button
	Public WithEvents Exit_Command As System.Windows.Forms.Button
	Public WithEvents Setting_Command As System.Windows.Forms.Button
	Public WithEvents MacSet_Text As System.Windows.Forms.TextBox
	Public WithEvents SpeedCombo As System.Windows.Forms.ComboBox
	Public WithEvents _DGSet_Text_3 As System.Windows.Forms.TextBox
	Public WithEvents _DGSet_Text_2 As System.Windows.Forms.TextBox
	Public WithEvents _DGSet_Text_0 As System.Windows.Forms.TextBox
	Public WithEvents _SNSet_Text_3 As System.Windows.Forms.TextBox
	Public WithEvents _SNSet_Text_2 As System.Windows.Forms.TextBox
	Public WithEvents _SNSet_Text_1 As System.Windows.Forms.TextBox
	Public WithEvents _SNSet_Text_0 As System.Windows.Forms.TextBox
	Public WithEvents _IPSet_Text_0 As System.Windows.Forms.TextBox
	Public WithEvents _IPSet_Text_1 As System.Windows.Forms.TextBox
	Public WithEvents _IPSet_Text_2 As System.Windows.Forms.TextBox
	Public WithEvents _IPSet_Text_3 As System.Windows.Forms.TextBox
	Public WithEvents _IPLabel_1 As System.Windows.Forms.Label
	Public WithEvents _IPLabel_4 As System.Windows.Forms.Label
	Public WithEvents _Adr_Label_8 As System.Windows.Forms.Label
	Public WithEvents _Adr_Label_7 As System.Windows.Forms.Label
	Public WithEvents _Adr_Label_6 As System.Windows.Forms.Label
	Public WithEvents _Adr_Label_5 As System.Windows.Forms.Label
	Public WithEvents _Adr_Label_4 As System.Windows.Forms.Label
	Public WithEvents _Adr_Label_3 As System.Windows.Forms.Label
	Public WithEvents _Adr_Label_0 As System.Windows.Forms.Label
	Public WithEvents _Adr_Label_1 As System.Windows.Forms.Label
	Public WithEvents _Adr_Label_2 As System.Windows.Forms.Label
	Public WithEvents _IPLabel_3 As System.Windows.Forms.Label
	Public WithEvents _IPLabel_2 As System.Windows.Forms.Label
	Public WithEvents _IPLabel_0 As System.Windows.Forms.Label
	Public WithEvents IPFrame As System.Windows.Forms.GroupBox
	Public WithEvents Adr_Label As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents DGSet_Text As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
	Public WithEvents IPOther_Text As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
	Public WithEvents IPLabel As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents IPSet_Text As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
	Public WithEvents PortFrame As Microsoft.VisualBasic.Compatibility.VB6.GroupBoxArray
	Public WithEvents PortLabel As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents PortSet_Text As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
	Public WithEvents PrCombo As Microsoft.VisualBasic.Compatibility.VB6.ComboBoxArray
	Public WithEvents SNSet_Text As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
	Public WithEvents mnuConnection As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuUnConnection As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuSet As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuDef As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuExit As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuFile As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuAbout As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuHelp As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents MainMenu1 As System.Windows.Forms.MenuStrip
	Public WithEvents Conn_Command As System.Windows.Forms.Button
	Public WithEvents PTimeOut_Frame As System.Windows.Forms.GroupBox
	Public WithEvents TimeOutCombo As System.Windows.Forms.ComboBox
	Public WithEvents _TimeOutLabel_0 As System.Windows.Forms.Label
	Public WithEvents TOutSet_Text As System.Windows.Forms.TextBox
	Public WithEvents _PortLabel_9 As System.Windows.Forms.Label
	Public WithEvents _TimeOutLabel_1 As System.Windows.Forms.Label
	Public WithEvents Other_Frame As System.Windows.Forms.GroupBox
	Public WithEvents _IPLabel_6 As System.Windows.Forms.Label
	Public WithEvents _IPLabel_5 As System.Windows.Forms.Label
	Public WithEvents _DGSet_Text_1 As System.Windows.Forms.TextBox
	Public WithEvents PortNo_Text As System.Windows.Forms.TextBox
	Public WithEvents _IPOther_Text_3 As System.Windows.Forms.TextBox
	Public WithEvents _Adr_Label_11 As System.Windows.Forms.Label
	Public WithEvents _IPOther_Text_2 As System.Windows.Forms.TextBox
	Public WithEvents _Adr_Label_10 As System.Windows.Forms.Label
	Public WithEvents _IPOther_Text_1 As System.Windows.Forms.TextBox
	Public WithEvents _Adr_Label_9 As System.Windows.Forms.Label
	Public WithEvents _IPOther_Text_0 As System.Windows.Forms.TextBox
	Public WithEvents Check_Command As System.Windows.Forms.Button
	Public WithEvents mnuCheck As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuOperationManual As System.Windows.Forms.ToolStripMenuItem
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.  
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmETHSetting))
        Me.RPortFrame = New System.Windows.Forms.GroupBox
        Me.PTimeOut_Frame = New System.Windows.Forms.GroupBox
        Me.TimeOutCombo = New System.Windows.Forms.ComboBox
        Me._TimeOutLabel_0 = New System.Windows.Forms.Label
        Me.TOutSet_Text = New System.Windows.Forms.TextBox
        Me._PortLabel_9 = New System.Windows.Forms.Label
        Me._TimeOutLabel_1 = New System.Windows.Forms.Label
        Me._PortFrame_3 = New System.Windows.Forms.GroupBox
        Me._PrCombo_3 = New System.Windows.Forms.ComboBox
        Me._PortSet_Text_3 = New System.Windows.Forms.TextBox
        Me._PortLabel_7 = New System.Windows.Forms.Label
        Me._PortLabel_6 = New System.Windows.Forms.Label
        Me._PortFrame_2 = New System.Windows.Forms.GroupBox
        Me._PrCombo_2 = New System.Windows.Forms.ComboBox
        Me._PortSet_Text_2 = New System.Windows.Forms.TextBox
        Me._PortLabel_5 = New System.Windows.Forms.Label
        Me._PortLabel_4 = New System.Windows.Forms.Label
        Me._PortFrame_1 = New System.Windows.Forms.GroupBox
        Me._PortSet_Text_1 = New System.Windows.Forms.TextBox
        Me._PrCombo_1 = New System.Windows.Forms.ComboBox
        Me._PortLabel_2 = New System.Windows.Forms.Label
        Me._PortLabel_3 = New System.Windows.Forms.Label
        Me._PortFrame_0 = New System.Windows.Forms.GroupBox
        Me._PrCombo_0 = New System.Windows.Forms.ComboBox
        Me._PortSet_Text_0 = New System.Windows.Forms.TextBox
        Me._PortLabel_1 = New System.Windows.Forms.Label
        Me._PortLabel_0 = New System.Windows.Forms.Label
        Me.Def_Command = New System.Windows.Forms.Button
        Me.UnConnect_Command = New System.Windows.Forms.Button
        Me.Exit_Command = New System.Windows.Forms.Button
        Me.Setting_Command = New System.Windows.Forms.Button
        Me.IPFrame = New System.Windows.Forms.GroupBox
        Me._DGSet_Text_1 = New System.Windows.Forms.TextBox
        Me.MacSet_Text = New System.Windows.Forms.TextBox
        Me.SpeedCombo = New System.Windows.Forms.ComboBox
        Me._DGSet_Text_3 = New System.Windows.Forms.TextBox
        Me._DGSet_Text_2 = New System.Windows.Forms.TextBox
        Me._DGSet_Text_0 = New System.Windows.Forms.TextBox
        Me._SNSet_Text_3 = New System.Windows.Forms.TextBox
        Me._SNSet_Text_2 = New System.Windows.Forms.TextBox
        Me._SNSet_Text_1 = New System.Windows.Forms.TextBox
        Me._SNSet_Text_0 = New System.Windows.Forms.TextBox
        Me._IPSet_Text_0 = New System.Windows.Forms.TextBox
        Me._IPSet_Text_1 = New System.Windows.Forms.TextBox
        Me._IPSet_Text_2 = New System.Windows.Forms.TextBox
        Me._IPSet_Text_3 = New System.Windows.Forms.TextBox
        Me._IPLabel_1 = New System.Windows.Forms.Label
        Me._IPLabel_4 = New System.Windows.Forms.Label
        Me._Adr_Label_8 = New System.Windows.Forms.Label
        Me._Adr_Label_7 = New System.Windows.Forms.Label
        Me._Adr_Label_6 = New System.Windows.Forms.Label
        Me._Adr_Label_5 = New System.Windows.Forms.Label
        Me._Adr_Label_4 = New System.Windows.Forms.Label
        Me._Adr_Label_3 = New System.Windows.Forms.Label
        Me._Adr_Label_0 = New System.Windows.Forms.Label
        Me._Adr_Label_1 = New System.Windows.Forms.Label
        Me._Adr_Label_2 = New System.Windows.Forms.Label
        Me._IPLabel_3 = New System.Windows.Forms.Label
        Me._IPLabel_2 = New System.Windows.Forms.Label
        Me._IPLabel_0 = New System.Windows.Forms.Label
        Me.Adr_Label = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.DGSet_Text = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
        Me.IPOther_Text = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
        Me._IPOther_Text_3 = New System.Windows.Forms.TextBox
        Me._IPOther_Text_2 = New System.Windows.Forms.TextBox
        Me._IPOther_Text_1 = New System.Windows.Forms.TextBox
        Me._IPOther_Text_0 = New System.Windows.Forms.TextBox
        Me.IPLabel = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.IPSet_Text = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
        Me.PortFrame = New Microsoft.VisualBasic.Compatibility.VB6.GroupBoxArray(Me.components)
        Me.PortLabel = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.PortSet_Text = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
        Me.PrCombo = New Microsoft.VisualBasic.Compatibility.VB6.ComboBoxArray(Me.components)
        Me.SNSet_Text = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
        Me.MainMenu1 = New System.Windows.Forms.MenuStrip
        Me.mnuFile = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuConnection = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuUnConnection = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuCheck = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSet = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDef = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuExit = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuHelp = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAbout = New System.Windows.Forms.ToolStripMenuItem
        Me.Conn_Command = New System.Windows.Forms.Button
        Me.Other_Frame = New System.Windows.Forms.GroupBox
        Me.PortNo_Text = New System.Windows.Forms.TextBox
        Me._Adr_Label_11 = New System.Windows.Forms.Label
        Me._Adr_Label_10 = New System.Windows.Forms.Label
        Me._Adr_Label_9 = New System.Windows.Forms.Label
        Me._IPLabel_6 = New System.Windows.Forms.Label
        Me._IPLabel_5 = New System.Windows.Forms.Label
        Me.Check_Command = New System.Windows.Forms.Button
        Me.mnuOperationManual = New System.Windows.Forms.ToolStripMenuItem
        Me.RPortFrame.SuspendLayout()
        Me.PTimeOut_Frame.SuspendLayout()
        Me._PortFrame_3.SuspendLayout()
        Me._PortFrame_2.SuspendLayout()
        Me._PortFrame_1.SuspendLayout()
        Me._PortFrame_0.SuspendLayout()
        Me.IPFrame.SuspendLayout()
        CType(Me.Adr_Label, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGSet_Text, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IPOther_Text, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IPLabel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IPSet_Text, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PortFrame, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PortLabel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PortSet_Text, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrCombo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SNSet_Text, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainMenu1.SuspendLayout()
        Me.Other_Frame.SuspendLayout()
        Me.SuspendLayout()
        '
        'RPortFrame
        '
        Me.RPortFrame.BackColor = System.Drawing.SystemColors.Control
        Me.RPortFrame.Controls.Add(Me.PTimeOut_Frame)
        Me.RPortFrame.Controls.Add(Me._PortFrame_3)
        Me.RPortFrame.Controls.Add(Me._PortFrame_2)
        Me.RPortFrame.Controls.Add(Me._PortFrame_1)
        Me.RPortFrame.Controls.Add(Me._PortFrame_0)
        Me.RPortFrame.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.RPortFrame, "RPortFrame")
        Me.RPortFrame.Name = "RPortFrame"
        Me.RPortFrame.TabStop = False
        '
        'PTimeOut_Frame
        '
        Me.PTimeOut_Frame.BackColor = System.Drawing.SystemColors.Control
        Me.PTimeOut_Frame.Controls.Add(Me.TimeOutCombo)
        Me.PTimeOut_Frame.Controls.Add(Me._TimeOutLabel_0)
        Me.PTimeOut_Frame.Controls.Add(Me.TOutSet_Text)
        Me.PTimeOut_Frame.Controls.Add(Me._PortLabel_9)
        Me.PTimeOut_Frame.Controls.Add(Me._TimeOutLabel_1)
        Me.PTimeOut_Frame.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.PTimeOut_Frame, "PTimeOut_Frame")
        Me.PTimeOut_Frame.Name = "PTimeOut_Frame"
        Me.PTimeOut_Frame.TabStop = False
        '
        'TimeOutCombo
        '
        Me.TimeOutCombo.BackColor = System.Drawing.SystemColors.Window
        Me.TimeOutCombo.Cursor = System.Windows.Forms.Cursors.Default
        Me.TimeOutCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TimeOutCombo.ForeColor = System.Drawing.SystemColors.WindowText
        resources.ApplyResources(Me.TimeOutCombo, "TimeOutCombo")
        Me.TimeOutCombo.Name = "TimeOutCombo"
        '
        '_TimeOutLabel_0
        '
        Me._TimeOutLabel_0.BackColor = System.Drawing.SystemColors.Control
        Me._TimeOutLabel_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._TimeOutLabel_0.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me._TimeOutLabel_0, "_TimeOutLabel_0")
        Me._TimeOutLabel_0.Name = "_TimeOutLabel_0"
        '
        'TOutSet_Text
        '
        Me.TOutSet_Text.AcceptsReturn = True
        Me.TOutSet_Text.BackColor = System.Drawing.SystemColors.Window
        Me.TOutSet_Text.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TOutSet_Text.ForeColor = System.Drawing.SystemColors.WindowText
        resources.ApplyResources(Me.TOutSet_Text, "TOutSet_Text")
        Me.TOutSet_Text.Name = "TOutSet_Text"
        '
        '_PortLabel_9
        '
        Me._PortLabel_9.BackColor = System.Drawing.SystemColors.Control
        Me._PortLabel_9.Cursor = System.Windows.Forms.Cursors.Default
        Me._PortLabel_9.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me._PortLabel_9, "_PortLabel_9")
        Me._PortLabel_9.Name = "_PortLabel_9"
        '
        '_TimeOutLabel_1
        '
        Me._TimeOutLabel_1.BackColor = System.Drawing.SystemColors.Control
        Me._TimeOutLabel_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._TimeOutLabel_1.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me._TimeOutLabel_1, "_TimeOutLabel_1")
        Me._TimeOutLabel_1.Name = "_TimeOutLabel_1"
        '
        '_PortFrame_3
        '
        Me._PortFrame_3.BackColor = System.Drawing.SystemColors.Control
        Me._PortFrame_3.Controls.Add(Me._PrCombo_3)
        Me._PortFrame_3.Controls.Add(Me._PortSet_Text_3)
        Me._PortFrame_3.Controls.Add(Me._PortLabel_7)
        Me._PortFrame_3.Controls.Add(Me._PortLabel_6)
        Me._PortFrame_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PortFrame.SetIndex(Me._PortFrame_3, CType(3, Short))
        resources.ApplyResources(Me._PortFrame_3, "_PortFrame_3")
        Me._PortFrame_3.Name = "_PortFrame_3"
        Me._PortFrame_3.TabStop = False
        '
        '_PrCombo_3
        '
        Me._PrCombo_3.BackColor = System.Drawing.SystemColors.Window
        Me._PrCombo_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._PrCombo_3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._PrCombo_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PrCombo.SetIndex(Me._PrCombo_3, CType(3, Short))
        resources.ApplyResources(Me._PrCombo_3, "_PrCombo_3")
        Me._PrCombo_3.Name = "_PrCombo_3"
        '
        '_PortSet_Text_3
        '
        Me._PortSet_Text_3.AcceptsReturn = True
        Me._PortSet_Text_3.BackColor = System.Drawing.SystemColors.Window
        Me._PortSet_Text_3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._PortSet_Text_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PortSet_Text.SetIndex(Me._PortSet_Text_3, CType(3, Short))
        resources.ApplyResources(Me._PortSet_Text_3, "_PortSet_Text_3")
        Me._PortSet_Text_3.Name = "_PortSet_Text_3"
        '
        '_PortLabel_7
        '
        Me._PortLabel_7.BackColor = System.Drawing.SystemColors.Control
        Me._PortLabel_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._PortLabel_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PortLabel.SetIndex(Me._PortLabel_7, CType(7, Short))
        resources.ApplyResources(Me._PortLabel_7, "_PortLabel_7")
        Me._PortLabel_7.Name = "_PortLabel_7"
        '
        '_PortLabel_6
        '
        Me._PortLabel_6.BackColor = System.Drawing.SystemColors.Control
        Me._PortLabel_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._PortLabel_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PortLabel.SetIndex(Me._PortLabel_6, CType(6, Short))
        resources.ApplyResources(Me._PortLabel_6, "_PortLabel_6")
        Me._PortLabel_6.Name = "_PortLabel_6"
        '
        '_PortFrame_2
        '
        Me._PortFrame_2.BackColor = System.Drawing.SystemColors.Control
        Me._PortFrame_2.Controls.Add(Me._PrCombo_2)
        Me._PortFrame_2.Controls.Add(Me._PortSet_Text_2)
        Me._PortFrame_2.Controls.Add(Me._PortLabel_5)
        Me._PortFrame_2.Controls.Add(Me._PortLabel_4)
        Me._PortFrame_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PortFrame.SetIndex(Me._PortFrame_2, CType(2, Short))
        resources.ApplyResources(Me._PortFrame_2, "_PortFrame_2")
        Me._PortFrame_2.Name = "_PortFrame_2"
        Me._PortFrame_2.TabStop = False
        '
        '_PrCombo_2
        '
        Me._PrCombo_2.BackColor = System.Drawing.SystemColors.Window
        Me._PrCombo_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._PrCombo_2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._PrCombo_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PrCombo.SetIndex(Me._PrCombo_2, CType(2, Short))
        resources.ApplyResources(Me._PrCombo_2, "_PrCombo_2")
        Me._PrCombo_2.Name = "_PrCombo_2"
        '
        '_PortSet_Text_2
        '
        Me._PortSet_Text_2.AcceptsReturn = True
        Me._PortSet_Text_2.BackColor = System.Drawing.SystemColors.Window
        Me._PortSet_Text_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._PortSet_Text_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PortSet_Text.SetIndex(Me._PortSet_Text_2, CType(2, Short))
        resources.ApplyResources(Me._PortSet_Text_2, "_PortSet_Text_2")
        Me._PortSet_Text_2.Name = "_PortSet_Text_2"
        '
        '_PortLabel_5
        '
        Me._PortLabel_5.BackColor = System.Drawing.SystemColors.Control
        Me._PortLabel_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._PortLabel_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PortLabel.SetIndex(Me._PortLabel_5, CType(5, Short))
        resources.ApplyResources(Me._PortLabel_5, "_PortLabel_5")
        Me._PortLabel_5.Name = "_PortLabel_5"
        '
        '_PortLabel_4
        '
        Me._PortLabel_4.BackColor = System.Drawing.SystemColors.Control
        Me._PortLabel_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._PortLabel_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PortLabel.SetIndex(Me._PortLabel_4, CType(4, Short))
        resources.ApplyResources(Me._PortLabel_4, "_PortLabel_4")
        Me._PortLabel_4.Name = "_PortLabel_4"
        '
        '_PortFrame_1
        '
        Me._PortFrame_1.BackColor = System.Drawing.SystemColors.Control
        Me._PortFrame_1.Controls.Add(Me._PortSet_Text_1)
        Me._PortFrame_1.Controls.Add(Me._PrCombo_1)
        Me._PortFrame_1.Controls.Add(Me._PortLabel_2)
        Me._PortFrame_1.Controls.Add(Me._PortLabel_3)
        Me._PortFrame_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PortFrame.SetIndex(Me._PortFrame_1, CType(1, Short))
        resources.ApplyResources(Me._PortFrame_1, "_PortFrame_1")
        Me._PortFrame_1.Name = "_PortFrame_1"
        Me._PortFrame_1.TabStop = False
        '
        '_PortSet_Text_1
        '
        Me._PortSet_Text_1.AcceptsReturn = True
        Me._PortSet_Text_1.BackColor = System.Drawing.SystemColors.Window
        Me._PortSet_Text_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._PortSet_Text_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PortSet_Text.SetIndex(Me._PortSet_Text_1, CType(1, Short))
        resources.ApplyResources(Me._PortSet_Text_1, "_PortSet_Text_1")
        Me._PortSet_Text_1.Name = "_PortSet_Text_1"
        '
        '_PrCombo_1
        '
        Me._PrCombo_1.BackColor = System.Drawing.SystemColors.Window
        Me._PrCombo_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._PrCombo_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._PrCombo_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PrCombo.SetIndex(Me._PrCombo_1, CType(1, Short))
        resources.ApplyResources(Me._PrCombo_1, "_PrCombo_1")
        Me._PrCombo_1.Name = "_PrCombo_1"
        '
        '_PortLabel_2
        '
        Me._PortLabel_2.BackColor = System.Drawing.SystemColors.Control
        Me._PortLabel_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._PortLabel_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PortLabel.SetIndex(Me._PortLabel_2, CType(3, Short))
        resources.ApplyResources(Me._PortLabel_2, "_PortLabel_2")
        Me._PortLabel_2.Name = "_PortLabel_2"
        '
        '_PortLabel_3
        '
        Me._PortLabel_3.BackColor = System.Drawing.SystemColors.Control
        Me._PortLabel_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._PortLabel_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PortLabel.SetIndex(Me._PortLabel_3, CType(2, Short))
        resources.ApplyResources(Me._PortLabel_3, "_PortLabel_3")
        Me._PortLabel_3.Name = "_PortLabel_3"
        '
        '_PortFrame_0
        '
        Me._PortFrame_0.BackColor = System.Drawing.SystemColors.Control
        Me._PortFrame_0.Controls.Add(Me._PrCombo_0)
        Me._PortFrame_0.Controls.Add(Me._PortSet_Text_0)
        Me._PortFrame_0.Controls.Add(Me._PortLabel_1)
        Me._PortFrame_0.Controls.Add(Me._PortLabel_0)
        Me._PortFrame_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PortFrame.SetIndex(Me._PortFrame_0, CType(0, Short))
        resources.ApplyResources(Me._PortFrame_0, "_PortFrame_0")
        Me._PortFrame_0.Name = "_PortFrame_0"
        Me._PortFrame_0.TabStop = False
        '
        '_PrCombo_0
        '
        Me._PrCombo_0.BackColor = System.Drawing.SystemColors.Window
        Me._PrCombo_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._PrCombo_0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._PrCombo_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PrCombo.SetIndex(Me._PrCombo_0, CType(0, Short))
        resources.ApplyResources(Me._PrCombo_0, "_PrCombo_0")
        Me._PrCombo_0.Name = "_PrCombo_0"
        '
        '_PortSet_Text_0
        '
        Me._PortSet_Text_0.AcceptsReturn = True
        Me._PortSet_Text_0.BackColor = System.Drawing.SystemColors.Window
        Me._PortSet_Text_0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._PortSet_Text_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PortSet_Text.SetIndex(Me._PortSet_Text_0, CType(0, Short))
        resources.ApplyResources(Me._PortSet_Text_0, "_PortSet_Text_0")
        Me._PortSet_Text_0.Name = "_PortSet_Text_0"
        '
        '_PortLabel_1
        '
        Me._PortLabel_1.BackColor = System.Drawing.SystemColors.Control
        Me._PortLabel_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._PortLabel_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PortLabel.SetIndex(Me._PortLabel_1, CType(1, Short))
        resources.ApplyResources(Me._PortLabel_1, "_PortLabel_1")
        Me._PortLabel_1.Name = "_PortLabel_1"
        '
        '_PortLabel_0
        '
        Me._PortLabel_0.BackColor = System.Drawing.SystemColors.Control
        Me._PortLabel_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._PortLabel_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PortLabel.SetIndex(Me._PortLabel_0, CType(0, Short))
        resources.ApplyResources(Me._PortLabel_0, "_PortLabel_0")
        Me._PortLabel_0.Name = "_PortLabel_0"
        '
        'Def_Command
        '
        Me.Def_Command.BackColor = System.Drawing.SystemColors.Control
        Me.Def_Command.Cursor = System.Windows.Forms.Cursors.Default
        Me.Def_Command.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Def_Command, "Def_Command")
        Me.Def_Command.Name = "Def_Command"
        Me.Def_Command.UseVisualStyleBackColor = False
        '
        'UnConnect_Command
        '
        Me.UnConnect_Command.BackColor = System.Drawing.SystemColors.Control
        Me.UnConnect_Command.Cursor = System.Windows.Forms.Cursors.Default
        Me.UnConnect_Command.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.UnConnect_Command, "UnConnect_Command")
        Me.UnConnect_Command.Name = "UnConnect_Command"
        Me.UnConnect_Command.UseVisualStyleBackColor = False
        '
        'Exit_Command
        '
        Me.Exit_Command.BackColor = System.Drawing.SystemColors.Control
        Me.Exit_Command.Cursor = System.Windows.Forms.Cursors.Default
        Me.Exit_Command.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Exit_Command, "Exit_Command")
        Me.Exit_Command.Name = "Exit_Command"
        Me.Exit_Command.UseVisualStyleBackColor = False
        '
        'Setting_Command
        '
        Me.Setting_Command.BackColor = System.Drawing.SystemColors.Control
        Me.Setting_Command.Cursor = System.Windows.Forms.Cursors.Default
        Me.Setting_Command.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Setting_Command, "Setting_Command")
        Me.Setting_Command.Name = "Setting_Command"
        Me.Setting_Command.UseVisualStyleBackColor = False
        '
        'IPFrame
        '
        Me.IPFrame.BackColor = System.Drawing.SystemColors.Control
        Me.IPFrame.Controls.Add(Me._DGSet_Text_1)
        Me.IPFrame.Controls.Add(Me.MacSet_Text)
        Me.IPFrame.Controls.Add(Me.SpeedCombo)
        Me.IPFrame.Controls.Add(Me._DGSet_Text_3)
        Me.IPFrame.Controls.Add(Me._DGSet_Text_2)
        Me.IPFrame.Controls.Add(Me._DGSet_Text_0)
        Me.IPFrame.Controls.Add(Me._SNSet_Text_3)
        Me.IPFrame.Controls.Add(Me._SNSet_Text_2)
        Me.IPFrame.Controls.Add(Me._SNSet_Text_1)
        Me.IPFrame.Controls.Add(Me._SNSet_Text_0)
        Me.IPFrame.Controls.Add(Me._IPSet_Text_0)
        Me.IPFrame.Controls.Add(Me._IPSet_Text_1)
        Me.IPFrame.Controls.Add(Me._IPSet_Text_2)
        Me.IPFrame.Controls.Add(Me._IPSet_Text_3)
        Me.IPFrame.Controls.Add(Me._IPLabel_1)
        Me.IPFrame.Controls.Add(Me._IPLabel_4)
        Me.IPFrame.Controls.Add(Me._Adr_Label_8)
        Me.IPFrame.Controls.Add(Me._Adr_Label_7)
        Me.IPFrame.Controls.Add(Me._Adr_Label_6)
        Me.IPFrame.Controls.Add(Me._Adr_Label_5)
        Me.IPFrame.Controls.Add(Me._Adr_Label_4)
        Me.IPFrame.Controls.Add(Me._Adr_Label_3)
        Me.IPFrame.Controls.Add(Me._Adr_Label_0)
        Me.IPFrame.Controls.Add(Me._Adr_Label_1)
        Me.IPFrame.Controls.Add(Me._Adr_Label_2)
        Me.IPFrame.Controls.Add(Me._IPLabel_3)
        Me.IPFrame.Controls.Add(Me._IPLabel_2)
        Me.IPFrame.Controls.Add(Me._IPLabel_0)
        Me.IPFrame.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.IPFrame, "IPFrame")
        Me.IPFrame.Name = "IPFrame"
        Me.IPFrame.TabStop = False
        '
        '_DGSet_Text_1
        '
        Me._DGSet_Text_1.AcceptsReturn = True
        Me._DGSet_Text_1.BackColor = System.Drawing.SystemColors.Window
        Me._DGSet_Text_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._DGSet_Text_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.DGSet_Text.SetIndex(Me._DGSet_Text_1, CType(1, Short))
        resources.ApplyResources(Me._DGSet_Text_1, "_DGSet_Text_1")
        Me._DGSet_Text_1.Name = "_DGSet_Text_1"
        '
        'MacSet_Text
        '
        Me.MacSet_Text.AcceptsReturn = True
        Me.MacSet_Text.BackColor = System.Drawing.SystemColors.Window
        Me.MacSet_Text.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.MacSet_Text.ForeColor = System.Drawing.SystemColors.WindowText
        resources.ApplyResources(Me.MacSet_Text, "MacSet_Text")
        Me.MacSet_Text.Name = "MacSet_Text"
        '
        'SpeedCombo
        '
        Me.SpeedCombo.BackColor = System.Drawing.SystemColors.Window
        Me.SpeedCombo.Cursor = System.Windows.Forms.Cursors.Default
        Me.SpeedCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SpeedCombo.ForeColor = System.Drawing.SystemColors.WindowText
        resources.ApplyResources(Me.SpeedCombo, "SpeedCombo")
        Me.SpeedCombo.Name = "SpeedCombo"
        '
        '_DGSet_Text_3
        '
        Me._DGSet_Text_3.AcceptsReturn = True
        Me._DGSet_Text_3.BackColor = System.Drawing.SystemColors.Window
        Me._DGSet_Text_3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._DGSet_Text_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.DGSet_Text.SetIndex(Me._DGSet_Text_3, CType(3, Short))
        resources.ApplyResources(Me._DGSet_Text_3, "_DGSet_Text_3")
        Me._DGSet_Text_3.Name = "_DGSet_Text_3"
        '
        '_DGSet_Text_2
        '
        Me._DGSet_Text_2.AcceptsReturn = True
        Me._DGSet_Text_2.BackColor = System.Drawing.SystemColors.Window
        Me._DGSet_Text_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._DGSet_Text_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.DGSet_Text.SetIndex(Me._DGSet_Text_2, CType(2, Short))
        resources.ApplyResources(Me._DGSet_Text_2, "_DGSet_Text_2")
        Me._DGSet_Text_2.Name = "_DGSet_Text_2"
        '
        '_DGSet_Text_0
        '
        Me._DGSet_Text_0.AcceptsReturn = True
        Me._DGSet_Text_0.BackColor = System.Drawing.SystemColors.Window
        Me._DGSet_Text_0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._DGSet_Text_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.DGSet_Text.SetIndex(Me._DGSet_Text_0, CType(0, Short))
        resources.ApplyResources(Me._DGSet_Text_0, "_DGSet_Text_0")
        Me._DGSet_Text_0.Name = "_DGSet_Text_0"
        '
        '_SNSet_Text_3
        '
        Me._SNSet_Text_3.AcceptsReturn = True
        Me._SNSet_Text_3.BackColor = System.Drawing.SystemColors.Window
        Me._SNSet_Text_3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._SNSet_Text_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.SNSet_Text.SetIndex(Me._SNSet_Text_3, CType(3, Short))
        resources.ApplyResources(Me._SNSet_Text_3, "_SNSet_Text_3")
        Me._SNSet_Text_3.Name = "_SNSet_Text_3"
        '
        '_SNSet_Text_2
        '
        Me._SNSet_Text_2.AcceptsReturn = True
        Me._SNSet_Text_2.BackColor = System.Drawing.SystemColors.Window
        Me._SNSet_Text_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._SNSet_Text_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.SNSet_Text.SetIndex(Me._SNSet_Text_2, CType(2, Short))
        resources.ApplyResources(Me._SNSet_Text_2, "_SNSet_Text_2")
        Me._SNSet_Text_2.Name = "_SNSet_Text_2"
        '
        '_SNSet_Text_1
        '
        Me._SNSet_Text_1.AcceptsReturn = True
        Me._SNSet_Text_1.BackColor = System.Drawing.SystemColors.Window
        Me._SNSet_Text_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._SNSet_Text_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.SNSet_Text.SetIndex(Me._SNSet_Text_1, CType(1, Short))
        resources.ApplyResources(Me._SNSet_Text_1, "_SNSet_Text_1")
        Me._SNSet_Text_1.Name = "_SNSet_Text_1"
        '
        '_SNSet_Text_0
        '
        Me._SNSet_Text_0.AcceptsReturn = True
        Me._SNSet_Text_0.BackColor = System.Drawing.SystemColors.Window
        Me._SNSet_Text_0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._SNSet_Text_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.SNSet_Text.SetIndex(Me._SNSet_Text_0, CType(0, Short))
        resources.ApplyResources(Me._SNSet_Text_0, "_SNSet_Text_0")
        Me._SNSet_Text_0.Name = "_SNSet_Text_0"
        '
        '_IPSet_Text_0
        '
        Me._IPSet_Text_0.AcceptsReturn = True
        Me._IPSet_Text_0.BackColor = System.Drawing.SystemColors.Window
        Me._IPSet_Text_0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._IPSet_Text_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.IPSet_Text.SetIndex(Me._IPSet_Text_0, CType(0, Short))
        resources.ApplyResources(Me._IPSet_Text_0, "_IPSet_Text_0")
        Me._IPSet_Text_0.Name = "_IPSet_Text_0"
        '
        '_IPSet_Text_1
        '
        Me._IPSet_Text_1.AcceptsReturn = True
        Me._IPSet_Text_1.BackColor = System.Drawing.SystemColors.Window
        Me._IPSet_Text_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._IPSet_Text_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.IPSet_Text.SetIndex(Me._IPSet_Text_1, CType(1, Short))
        resources.ApplyResources(Me._IPSet_Text_1, "_IPSet_Text_1")
        Me._IPSet_Text_1.Name = "_IPSet_Text_1"
        '
        '_IPSet_Text_2
        '
        Me._IPSet_Text_2.AcceptsReturn = True
        Me._IPSet_Text_2.BackColor = System.Drawing.SystemColors.Window
        Me._IPSet_Text_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._IPSet_Text_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.IPSet_Text.SetIndex(Me._IPSet_Text_2, CType(2, Short))
        resources.ApplyResources(Me._IPSet_Text_2, "_IPSet_Text_2")
        Me._IPSet_Text_2.Name = "_IPSet_Text_2"
        '
        '_IPSet_Text_3
        '
        Me._IPSet_Text_3.AcceptsReturn = True
        Me._IPSet_Text_3.BackColor = System.Drawing.SystemColors.Window
        Me._IPSet_Text_3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._IPSet_Text_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.IPSet_Text.SetIndex(Me._IPSet_Text_3, CType(3, Short))
        resources.ApplyResources(Me._IPSet_Text_3, "_IPSet_Text_3")
        Me._IPSet_Text_3.Name = "_IPSet_Text_3"
        '
        '_IPLabel_1
        '
        Me._IPLabel_1.BackColor = System.Drawing.Color.Transparent
        Me._IPLabel_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._IPLabel_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.IPLabel.SetIndex(Me._IPLabel_1, CType(4, Short))
        resources.ApplyResources(Me._IPLabel_1, "_IPLabel_1")
        Me._IPLabel_1.Name = "_IPLabel_1"
        '
        '_IPLabel_4
        '
        Me._IPLabel_4.BackColor = System.Drawing.SystemColors.Control
        Me._IPLabel_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._IPLabel_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.IPLabel.SetIndex(Me._IPLabel_4, CType(0, Short))
        resources.ApplyResources(Me._IPLabel_4, "_IPLabel_4")
        Me._IPLabel_4.Name = "_IPLabel_4"
        '
        '_Adr_Label_8
        '
        Me._Adr_Label_8.BackColor = System.Drawing.SystemColors.Control
        Me._Adr_Label_8.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._Adr_Label_8, "_Adr_Label_8")
        Me._Adr_Label_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Adr_Label.SetIndex(Me._Adr_Label_8, CType(8, Short))
        Me._Adr_Label_8.Name = "_Adr_Label_8"
        '
        '_Adr_Label_7
        '
        Me._Adr_Label_7.BackColor = System.Drawing.SystemColors.Control
        Me._Adr_Label_7.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._Adr_Label_7, "_Adr_Label_7")
        Me._Adr_Label_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Adr_Label.SetIndex(Me._Adr_Label_7, CType(7, Short))
        Me._Adr_Label_7.Name = "_Adr_Label_7"
        '
        '_Adr_Label_6
        '
        Me._Adr_Label_6.BackColor = System.Drawing.SystemColors.Control
        Me._Adr_Label_6.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._Adr_Label_6, "_Adr_Label_6")
        Me._Adr_Label_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Adr_Label.SetIndex(Me._Adr_Label_6, CType(6, Short))
        Me._Adr_Label_6.Name = "_Adr_Label_6"
        '
        '_Adr_Label_5
        '
        Me._Adr_Label_5.BackColor = System.Drawing.SystemColors.Control
        Me._Adr_Label_5.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._Adr_Label_5, "_Adr_Label_5")
        Me._Adr_Label_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Adr_Label.SetIndex(Me._Adr_Label_5, CType(5, Short))
        Me._Adr_Label_5.Name = "_Adr_Label_5"
        '
        '_Adr_Label_4
        '
        Me._Adr_Label_4.BackColor = System.Drawing.SystemColors.Control
        Me._Adr_Label_4.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._Adr_Label_4, "_Adr_Label_4")
        Me._Adr_Label_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Adr_Label.SetIndex(Me._Adr_Label_4, CType(4, Short))
        Me._Adr_Label_4.Name = "_Adr_Label_4"
        '
        '_Adr_Label_3
        '
        Me._Adr_Label_3.BackColor = System.Drawing.SystemColors.Control
        Me._Adr_Label_3.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._Adr_Label_3, "_Adr_Label_3")
        Me._Adr_Label_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Adr_Label.SetIndex(Me._Adr_Label_3, CType(3, Short))
        Me._Adr_Label_3.Name = "_Adr_Label_3"
        '
        '_Adr_Label_0
        '
        Me._Adr_Label_0.BackColor = System.Drawing.SystemColors.Control
        Me._Adr_Label_0.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._Adr_Label_0, "_Adr_Label_0")
        Me._Adr_Label_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Adr_Label.SetIndex(Me._Adr_Label_0, CType(0, Short))
        Me._Adr_Label_0.Name = "_Adr_Label_0"
        '
        '_Adr_Label_1
        '
        Me._Adr_Label_1.BackColor = System.Drawing.SystemColors.Control
        Me._Adr_Label_1.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._Adr_Label_1, "_Adr_Label_1")
        Me._Adr_Label_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Adr_Label.SetIndex(Me._Adr_Label_1, CType(1, Short))
        Me._Adr_Label_1.Name = "_Adr_Label_1"
        '
        '_Adr_Label_2
        '
        Me._Adr_Label_2.BackColor = System.Drawing.SystemColors.Control
        Me._Adr_Label_2.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._Adr_Label_2, "_Adr_Label_2")
        Me._Adr_Label_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Adr_Label.SetIndex(Me._Adr_Label_2, CType(2, Short))
        Me._Adr_Label_2.Name = "_Adr_Label_2"
        '
        '_IPLabel_3
        '
        Me._IPLabel_3.BackColor = System.Drawing.SystemColors.Control
        Me._IPLabel_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._IPLabel_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.IPLabel.SetIndex(Me._IPLabel_3, CType(3, Short))
        resources.ApplyResources(Me._IPLabel_3, "_IPLabel_3")
        Me._IPLabel_3.Name = "_IPLabel_3"
        '
        '_IPLabel_2
        '
        Me._IPLabel_2.BackColor = System.Drawing.SystemColors.Control
        Me._IPLabel_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._IPLabel_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.IPLabel.SetIndex(Me._IPLabel_2, CType(2, Short))
        resources.ApplyResources(Me._IPLabel_2, "_IPLabel_2")
        Me._IPLabel_2.Name = "_IPLabel_2"
        '
        '_IPLabel_0
        '
        Me._IPLabel_0.BackColor = System.Drawing.SystemColors.Control
        Me._IPLabel_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._IPLabel_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.IPLabel.SetIndex(Me._IPLabel_0, CType(1, Short))
        resources.ApplyResources(Me._IPLabel_0, "_IPLabel_0")
        Me._IPLabel_0.Name = "_IPLabel_0"
        '
        '_IPOther_Text_3
        '
        Me._IPOther_Text_3.AcceptsReturn = True
        Me._IPOther_Text_3.BackColor = System.Drawing.SystemColors.Window
        Me._IPOther_Text_3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._IPOther_Text_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.IPOther_Text.SetIndex(Me._IPOther_Text_3, CType(3, Short))
        resources.ApplyResources(Me._IPOther_Text_3, "_IPOther_Text_3")
        Me._IPOther_Text_3.Name = "_IPOther_Text_3"
        '
        '_IPOther_Text_2
        '
        Me._IPOther_Text_2.AcceptsReturn = True
        Me._IPOther_Text_2.BackColor = System.Drawing.SystemColors.Window
        Me._IPOther_Text_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._IPOther_Text_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.IPOther_Text.SetIndex(Me._IPOther_Text_2, CType(2, Short))
        resources.ApplyResources(Me._IPOther_Text_2, "_IPOther_Text_2")
        Me._IPOther_Text_2.Name = "_IPOther_Text_2"
        '
        '_IPOther_Text_1
        '
        Me._IPOther_Text_1.AcceptsReturn = True
        Me._IPOther_Text_1.BackColor = System.Drawing.SystemColors.Window
        Me._IPOther_Text_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._IPOther_Text_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.IPOther_Text.SetIndex(Me._IPOther_Text_1, CType(1, Short))
        resources.ApplyResources(Me._IPOther_Text_1, "_IPOther_Text_1")
        Me._IPOther_Text_1.Name = "_IPOther_Text_1"
        '
        '_IPOther_Text_0
        '
        Me._IPOther_Text_0.AcceptsReturn = True
        Me._IPOther_Text_0.BackColor = System.Drawing.SystemColors.Window
        Me._IPOther_Text_0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._IPOther_Text_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.IPOther_Text.SetIndex(Me._IPOther_Text_0, CType(0, Short))
        resources.ApplyResources(Me._IPOther_Text_0, "_IPOther_Text_0")
        Me._IPOther_Text_0.Name = "_IPOther_Text_0"
        '
        'MainMenu1
        '
        Me.MainMenu1.BackColor = System.Drawing.SystemColors.MenuBar
        Me.MainMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFile, Me.mnuHelp})
        resources.ApplyResources(Me.MainMenu1, "MainMenu1")
        Me.MainMenu1.Name = "MainMenu1"
        Me.MainMenu1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        '
        'mnuFile
        '
        Me.mnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuConnection, Me.mnuUnConnection, Me.mnuCheck, Me.mnuSet, Me.mnuDef, Me.mnuExit})
        resources.ApplyResources(Me.mnuFile, "mnuFile")
        Me.mnuFile.Name = "mnuFile"
        '
        'mnuConnection
        '
        Me.mnuConnection.Name = "mnuConnection"
        resources.ApplyResources(Me.mnuConnection, "mnuConnection")
        '
        'mnuUnConnection
        '
        Me.mnuUnConnection.Name = "mnuUnConnection"
        resources.ApplyResources(Me.mnuUnConnection, "mnuUnConnection")
        '
        'mnuCheck
        '
        Me.mnuCheck.Name = "mnuCheck"
        resources.ApplyResources(Me.mnuCheck, "mnuCheck")
        '
        'mnuSet
        '
        Me.mnuSet.Name = "mnuSet"
        resources.ApplyResources(Me.mnuSet, "mnuSet")
        '
        'mnuDef
        '
        Me.mnuDef.Name = "mnuDef"
        resources.ApplyResources(Me.mnuDef, "mnuDef")
        '
        'mnuExit
        '
        Me.mnuExit.Name = "mnuExit"
        resources.ApplyResources(Me.mnuExit, "mnuExit")
        '
        'mnuHelp
        '
        Me.mnuHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuOperationManual, Me.mnuAbout})
        resources.ApplyResources(Me.mnuHelp, "mnuHelp")
        Me.mnuHelp.Name = "mnuHelp"
        '
        'mnuAbout
        '
        Me.mnuAbout.Name = "mnuAbout"
        resources.ApplyResources(Me.mnuAbout, "mnuAbout")
        '
        'Conn_Command
        '
        Me.Conn_Command.BackColor = System.Drawing.SystemColors.Control
        Me.Conn_Command.Cursor = System.Windows.Forms.Cursors.Default
        Me.Conn_Command.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Conn_Command, "Conn_Command")
        Me.Conn_Command.Name = "Conn_Command"
        Me.Conn_Command.UseVisualStyleBackColor = False
        '
        'Other_Frame
        '
        Me.Other_Frame.BackColor = System.Drawing.SystemColors.Control
        Me.Other_Frame.Controls.Add(Me.PortNo_Text)
        Me.Other_Frame.Controls.Add(Me._IPOther_Text_3)
        Me.Other_Frame.Controls.Add(Me._Adr_Label_11)
        Me.Other_Frame.Controls.Add(Me._IPOther_Text_2)
        Me.Other_Frame.Controls.Add(Me._Adr_Label_10)
        Me.Other_Frame.Controls.Add(Me._IPOther_Text_1)
        Me.Other_Frame.Controls.Add(Me._Adr_Label_9)
        Me.Other_Frame.Controls.Add(Me._IPOther_Text_0)
        Me.Other_Frame.Controls.Add(Me._IPLabel_6)
        Me.Other_Frame.Controls.Add(Me._IPLabel_5)
        Me.Other_Frame.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Other_Frame, "Other_Frame")
        Me.Other_Frame.Name = "Other_Frame"
        Me.Other_Frame.TabStop = False
        '
        'PortNo_Text
        '
        Me.PortNo_Text.AcceptsReturn = True
        Me.PortNo_Text.BackColor = System.Drawing.SystemColors.Window
        Me.PortNo_Text.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.PortNo_Text.ForeColor = System.Drawing.SystemColors.WindowText
        resources.ApplyResources(Me.PortNo_Text, "PortNo_Text")
        Me.PortNo_Text.Name = "PortNo_Text"
        '
        '_Adr_Label_11
        '
        Me._Adr_Label_11.BackColor = System.Drawing.SystemColors.Control
        Me._Adr_Label_11.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._Adr_Label_11, "_Adr_Label_11")
        Me._Adr_Label_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Adr_Label_11.Name = "_Adr_Label_11"
        '
        '_Adr_Label_10
        '
        Me._Adr_Label_10.BackColor = System.Drawing.SystemColors.Control
        Me._Adr_Label_10.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._Adr_Label_10, "_Adr_Label_10")
        Me._Adr_Label_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Adr_Label_10.Name = "_Adr_Label_10"
        '
        '_Adr_Label_9
        '
        Me._Adr_Label_9.BackColor = System.Drawing.SystemColors.Control
        Me._Adr_Label_9.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._Adr_Label_9, "_Adr_Label_9")
        Me._Adr_Label_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Adr_Label_9.Name = "_Adr_Label_9"
        '
        '_IPLabel_6
        '
        Me._IPLabel_6.BackColor = System.Drawing.SystemColors.Control
        Me._IPLabel_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._IPLabel_6.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me._IPLabel_6, "_IPLabel_6")
        Me._IPLabel_6.Name = "_IPLabel_6"
        '
        '_IPLabel_5
        '
        Me._IPLabel_5.BackColor = System.Drawing.SystemColors.Control
        Me._IPLabel_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._IPLabel_5.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me._IPLabel_5, "_IPLabel_5")
        Me._IPLabel_5.Name = "_IPLabel_5"
        '
        'Check_Command
        '
        Me.Check_Command.BackColor = System.Drawing.SystemColors.Control
        Me.Check_Command.Cursor = System.Windows.Forms.Cursors.Default
        Me.Check_Command.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Check_Command, "Check_Command")
        Me.Check_Command.Name = "Check_Command"
        Me.Check_Command.UseVisualStyleBackColor = False
        '
        'mnuOperationManual
        '
        Me.mnuOperationManual.Name = "mnuOperationManual"
        resources.ApplyResources(Me.mnuOperationManual, "mnuOperationManual")
        '
        'frmETHSetting
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.Controls.Add(Me.Check_Command)
        Me.Controls.Add(Me.Other_Frame)
        Me.Controls.Add(Me.Conn_Command)
        Me.Controls.Add(Me.RPortFrame)
        Me.Controls.Add(Me.Def_Command)
        Me.Controls.Add(Me.UnConnect_Command)
        Me.Controls.Add(Me.Exit_Command)
        Me.Controls.Add(Me.Setting_Command)
        Me.Controls.Add(Me.IPFrame)
        Me.Controls.Add(Me.MainMenu1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "frmETHSetting"
        Me.RPortFrame.ResumeLayout(False)
        Me.PTimeOut_Frame.ResumeLayout(False)
        Me.PTimeOut_Frame.PerformLayout()
        Me._PortFrame_3.ResumeLayout(False)
        Me._PortFrame_3.PerformLayout()
        Me._PortFrame_2.ResumeLayout(False)
        Me._PortFrame_2.PerformLayout()
        Me._PortFrame_1.ResumeLayout(False)
        Me._PortFrame_1.PerformLayout()
        Me._PortFrame_0.ResumeLayout(False)
        Me._PortFrame_0.PerformLayout()
        Me.IPFrame.ResumeLayout(False)
        Me.IPFrame.PerformLayout()
        CType(Me.Adr_Label, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGSet_Text, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IPOther_Text, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IPLabel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IPSet_Text, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PortFrame, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PortLabel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PortSet_Text, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrCombo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SNSet_Text, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainMenu1.ResumeLayout(False)
        Me.MainMenu1.PerformLayout()
        Me.Other_Frame.ResumeLayout(False)
        Me.Other_Frame.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region
End Class
