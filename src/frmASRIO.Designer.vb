Partial Class frmASRIO
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmASRIO))
        Me.ASRTabControl = New System.Windows.Forms.TabControl()
        Me.ASRTabPage1 = New System.Windows.Forms.TabPage()
        Me.SendFrame_1 = New System.Windows.Forms.GroupBox()
        Me.Send_NoPanel_1 = New System.Windows.Forms.Panel()
        Me.LineNo_Label_19 = New System.Windows.Forms.Label()
        Me.LineNo_Label_18 = New System.Windows.Forms.Label()
        Me.LineNo_Label_16 = New System.Windows.Forms.Label()
        Me.LineNo_Label_17 = New System.Windows.Forms.Label()
        Me.LineNo_Label_15 = New System.Windows.Forms.Label()
        Me.LineNo_Label_14 = New System.Windows.Forms.Label()
        Me.LineNo_Label_13 = New System.Windows.Forms.Label()
        Me.LineNo_Label_12 = New System.Windows.Forms.Label()
        Me.LineNo_Label_11 = New System.Windows.Forms.Label()
        Me.Send_SizePanel_1 = New System.Windows.Forms.Panel()
        Me.Send_TopPanel_1 = New System.Windows.Forms.Panel()
        Me.Send_IOPanel_1 = New System.Windows.Forms.Panel()
        Me.Line_Label_19 = New System.Windows.Forms.Label()
        Me.Line_Label_18 = New System.Windows.Forms.Label()
        Me.Line_Label_16 = New System.Windows.Forms.Label()
        Me.Line_Label_17 = New System.Windows.Forms.Label()
        Me.Line_Label_15 = New System.Windows.Forms.Label()
        Me.Line_Label_14 = New System.Windows.Forms.Label()
        Me.Line_Label_13 = New System.Windows.Forms.Label()
        Me.Line_Label_12 = New System.Windows.Forms.Label()
        Me.Line_Label_11 = New System.Windows.Forms.Label()
        Me.SendLabel_13 = New System.Windows.Forms.Label()
        Me.SendLabel_12 = New System.Windows.Forms.Label()
        Me.SendLabel_14 = New System.Windows.Forms.Label()
        Me.SendLabel_11 = New System.Windows.Forms.Label()
        Me.ReceiveFrame_1 = New System.Windows.Forms.GroupBox()
        Me.RecNo_Label_1 = New System.Windows.Forms.Label()
        Me.Rec_IOPanel_1 = New System.Windows.Forms.Panel()
        Me.Rec_IOCombo_1 = New System.Windows.Forms.ComboBox()
        Me.RecSize_1 = New System.Windows.Forms.TextBox()
        Me.RecTop_1 = New System.Windows.Forms.TextBox()
        Me.RecLabel_13 = New System.Windows.Forms.Label()
        Me.RecLabel_12 = New System.Windows.Forms.Label()
        Me.RecLabel_14 = New System.Windows.Forms.Label()
        Me.RecLabel_11 = New System.Windows.Forms.Label()
        Me.ASRTabPage2 = New System.Windows.Forms.TabPage()
        Me.SendFrame_2 = New System.Windows.Forms.GroupBox()
        Me.Send_NoPanel_2 = New System.Windows.Forms.Panel()
        Me.LineNo_Label_29 = New System.Windows.Forms.Label()
        Me.LineNo_Label_28 = New System.Windows.Forms.Label()
        Me.LineNo_Label_26 = New System.Windows.Forms.Label()
        Me.LineNo_Label_27 = New System.Windows.Forms.Label()
        Me.LineNo_Label_25 = New System.Windows.Forms.Label()
        Me.LineNo_Label_24 = New System.Windows.Forms.Label()
        Me.LineNo_Label_23 = New System.Windows.Forms.Label()
        Me.LineNo_Label_22 = New System.Windows.Forms.Label()
        Me.LineNo_Label_21 = New System.Windows.Forms.Label()
        Me.Send_SizePanel_2 = New System.Windows.Forms.Panel()
        Me.Send_TopPanel_2 = New System.Windows.Forms.Panel()
        Me.Send_IOPanel_2 = New System.Windows.Forms.Panel()
        Me.Line_Label_29 = New System.Windows.Forms.Label()
        Me.Line_Label_28 = New System.Windows.Forms.Label()
        Me.Line_Label_26 = New System.Windows.Forms.Label()
        Me.Line_Label_27 = New System.Windows.Forms.Label()
        Me.Line_Label_25 = New System.Windows.Forms.Label()
        Me.Line_Label_24 = New System.Windows.Forms.Label()
        Me.Line_Label_23 = New System.Windows.Forms.Label()
        Me.Line_Label_22 = New System.Windows.Forms.Label()
        Me.Line_Label_21 = New System.Windows.Forms.Label()
        Me.SendLabel_23 = New System.Windows.Forms.Label()
        Me.SendLabel_22 = New System.Windows.Forms.Label()
        Me.SendLabel_24 = New System.Windows.Forms.Label()
        Me.SendLabel_21 = New System.Windows.Forms.Label()
        Me.ReceiveFrame_2 = New System.Windows.Forms.GroupBox()
        Me.RecNo_Label_2 = New System.Windows.Forms.Label()
        Me.Rec_IOPanel_2 = New System.Windows.Forms.Panel()
        Me.Rec_IOCombo_2 = New System.Windows.Forms.ComboBox()
        Me.RecSize_2 = New System.Windows.Forms.TextBox()
        Me.RecTop_2 = New System.Windows.Forms.TextBox()
        Me.RecLabel_23 = New System.Windows.Forms.Label()
        Me.RecLabel_22 = New System.Windows.Forms.Label()
        Me.RecLabel_24 = New System.Windows.Forms.Label()
        Me.RecLabel_21 = New System.Windows.Forms.Label()
        Me.ASRTabPage3 = New System.Windows.Forms.TabPage()
        Me.SendFrame_3 = New System.Windows.Forms.GroupBox()
        Me.Send_NoPanel_3 = New System.Windows.Forms.Panel()
        Me.LineNo_Label_39 = New System.Windows.Forms.Label()
        Me.LineNo_Label_38 = New System.Windows.Forms.Label()
        Me.LineNo_Label_36 = New System.Windows.Forms.Label()
        Me.LineNo_Label_37 = New System.Windows.Forms.Label()
        Me.LineNo_Label_35 = New System.Windows.Forms.Label()
        Me.LineNo_Label_34 = New System.Windows.Forms.Label()
        Me.LineNo_Label_33 = New System.Windows.Forms.Label()
        Me.LineNo_Label_32 = New System.Windows.Forms.Label()
        Me.LineNo_Label_31 = New System.Windows.Forms.Label()
        Me.Send_SizePanel_3 = New System.Windows.Forms.Panel()
        Me.Send_TopPanel_3 = New System.Windows.Forms.Panel()
        Me.Send_IOPanel_3 = New System.Windows.Forms.Panel()
        Me.Line_Label_39 = New System.Windows.Forms.Label()
        Me.Line_Label_38 = New System.Windows.Forms.Label()
        Me.Line_Label_36 = New System.Windows.Forms.Label()
        Me.Line_Label_37 = New System.Windows.Forms.Label()
        Me.Line_Label_35 = New System.Windows.Forms.Label()
        Me.Line_Label_34 = New System.Windows.Forms.Label()
        Me.Line_Label_33 = New System.Windows.Forms.Label()
        Me.Line_Label_32 = New System.Windows.Forms.Label()
        Me.Line_Label_31 = New System.Windows.Forms.Label()
        Me.SendLabel_33 = New System.Windows.Forms.Label()
        Me.SendLabel_32 = New System.Windows.Forms.Label()
        Me.SendLabel_34 = New System.Windows.Forms.Label()
        Me.SendLabel_31 = New System.Windows.Forms.Label()
        Me.ReceiveFrame_3 = New System.Windows.Forms.GroupBox()
        Me.RecNo_Label_3 = New System.Windows.Forms.Label()
        Me.Rec_IOPanel_3 = New System.Windows.Forms.Panel()
        Me.Rec_IOCombo_3 = New System.Windows.Forms.ComboBox()
        Me.RecSize_3 = New System.Windows.Forms.TextBox()
        Me.RecTop_3 = New System.Windows.Forms.TextBox()
        Me.RecLabel_33 = New System.Windows.Forms.Label()
        Me.RecLabel_32 = New System.Windows.Forms.Label()
        Me.RecLabel_34 = New System.Windows.Forms.Label()
        Me.RecLabel_31 = New System.Windows.Forms.Label()
        Me.ASRTabPage4 = New System.Windows.Forms.TabPage()
        Me.SendFrame_4 = New System.Windows.Forms.GroupBox()
        Me.Send_NoPanel_4 = New System.Windows.Forms.Panel()
        Me.LineNo_Label_49 = New System.Windows.Forms.Label()
        Me.LineNo_Label_48 = New System.Windows.Forms.Label()
        Me.LineNo_Label_46 = New System.Windows.Forms.Label()
        Me.LineNo_Label_47 = New System.Windows.Forms.Label()
        Me.LineNo_Label_45 = New System.Windows.Forms.Label()
        Me.LineNo_Label_44 = New System.Windows.Forms.Label()
        Me.LineNo_Label_43 = New System.Windows.Forms.Label()
        Me.LineNo_Label_42 = New System.Windows.Forms.Label()
        Me.LineNo_Label_41 = New System.Windows.Forms.Label()
        Me.Send_SizePanel_4 = New System.Windows.Forms.Panel()
        Me.Send_TopPanel_4 = New System.Windows.Forms.Panel()
        Me.Send_IOPanel_4 = New System.Windows.Forms.Panel()
        Me.Line_Label_49 = New System.Windows.Forms.Label()
        Me.Line_Label_48 = New System.Windows.Forms.Label()
        Me.Line_Label_46 = New System.Windows.Forms.Label()
        Me.Line_Label_47 = New System.Windows.Forms.Label()
        Me.Line_Label_45 = New System.Windows.Forms.Label()
        Me.Line_Label_44 = New System.Windows.Forms.Label()
        Me.Line_Label_43 = New System.Windows.Forms.Label()
        Me.Line_Label_42 = New System.Windows.Forms.Label()
        Me.Line_Label_41 = New System.Windows.Forms.Label()
        Me.SendLabel_43 = New System.Windows.Forms.Label()
        Me.SendLabel_42 = New System.Windows.Forms.Label()
        Me.SendLabel_44 = New System.Windows.Forms.Label()
        Me.SendLabel_41 = New System.Windows.Forms.Label()
        Me.ReceiveFrame_4 = New System.Windows.Forms.GroupBox()
        Me.RecNo_Label_4 = New System.Windows.Forms.Label()
        Me.Rec_IOPanel_4 = New System.Windows.Forms.Panel()
        Me.Rec_IOCombo_4 = New System.Windows.Forms.ComboBox()
        Me.RecSize_4 = New System.Windows.Forms.TextBox()
        Me.RecTop_4 = New System.Windows.Forms.TextBox()
        Me.RecLabel_43 = New System.Windows.Forms.Label()
        Me.RecLabel_42 = New System.Windows.Forms.Label()
        Me.RecLabel_44 = New System.Windows.Forms.Label()
        Me.RecLabel_41 = New System.Windows.Forms.Label()
        Me.ASRTabPage5 = New System.Windows.Forms.TabPage()
        Me.SendFrame_5 = New System.Windows.Forms.GroupBox()
        Me.Send_NoPanel_5 = New System.Windows.Forms.Panel()
        Me.LineNo_Label_59 = New System.Windows.Forms.Label()
        Me.LineNo_Label_58 = New System.Windows.Forms.Label()
        Me.LineNo_Label_56 = New System.Windows.Forms.Label()
        Me.LineNo_Label_57 = New System.Windows.Forms.Label()
        Me.LineNo_Label_55 = New System.Windows.Forms.Label()
        Me.LineNo_Label_54 = New System.Windows.Forms.Label()
        Me.LineNo_Label_53 = New System.Windows.Forms.Label()
        Me.LineNo_Label_52 = New System.Windows.Forms.Label()
        Me.LineNo_Label_51 = New System.Windows.Forms.Label()
        Me.Send_SizePanel_5 = New System.Windows.Forms.Panel()
        Me.Send_TopPanel_5 = New System.Windows.Forms.Panel()
        Me.Send_IOPanel_5 = New System.Windows.Forms.Panel()
        Me.Line_Label_59 = New System.Windows.Forms.Label()
        Me.Line_Label_58 = New System.Windows.Forms.Label()
        Me.Line_Label_56 = New System.Windows.Forms.Label()
        Me.Line_Label_57 = New System.Windows.Forms.Label()
        Me.Line_Label_55 = New System.Windows.Forms.Label()
        Me.Line_Label_54 = New System.Windows.Forms.Label()
        Me.Line_Label_53 = New System.Windows.Forms.Label()
        Me.Line_Label_52 = New System.Windows.Forms.Label()
        Me.Line_Label_51 = New System.Windows.Forms.Label()
        Me.SendLabel_53 = New System.Windows.Forms.Label()
        Me.SendLabel_52 = New System.Windows.Forms.Label()
        Me.SendLabel_54 = New System.Windows.Forms.Label()
        Me.SendLabel_51 = New System.Windows.Forms.Label()
        Me.ReceiveFrame_5 = New System.Windows.Forms.GroupBox()
        Me.RecNo_Label_5 = New System.Windows.Forms.Label()
        Me.Rec_IOPanel_5 = New System.Windows.Forms.Panel()
        Me.Rec_IOCombo_5 = New System.Windows.Forms.ComboBox()
        Me.RecSize_5 = New System.Windows.Forms.TextBox()
        Me.RecTop_5 = New System.Windows.Forms.TextBox()
        Me.RecLabel_53 = New System.Windows.Forms.Label()
        Me.RecLabel_52 = New System.Windows.Forms.Label()
        Me.RecLabel_54 = New System.Windows.Forms.Label()
        Me.RecLabel_51 = New System.Windows.Forms.Label()
        Me.ASRTabPage6 = New System.Windows.Forms.TabPage()
        Me.SendFrame_6 = New System.Windows.Forms.GroupBox()
        Me.Send_NoPanel_6 = New System.Windows.Forms.Panel()
        Me.LineNo_Label_69 = New System.Windows.Forms.Label()
        Me.LineNo_Label_68 = New System.Windows.Forms.Label()
        Me.LineNo_Label_66 = New System.Windows.Forms.Label()
        Me.LineNo_Label_67 = New System.Windows.Forms.Label()
        Me.LineNo_Label_65 = New System.Windows.Forms.Label()
        Me.LineNo_Label_64 = New System.Windows.Forms.Label()
        Me.LineNo_Label_63 = New System.Windows.Forms.Label()
        Me.LineNo_Label_62 = New System.Windows.Forms.Label()
        Me.LineNo_Label_61 = New System.Windows.Forms.Label()
        Me.Send_SizePanel_6 = New System.Windows.Forms.Panel()
        Me.Send_TopPanel_6 = New System.Windows.Forms.Panel()
        Me.Send_IOPanel_6 = New System.Windows.Forms.Panel()
        Me.Line_Label_69 = New System.Windows.Forms.Label()
        Me.Line_Label_68 = New System.Windows.Forms.Label()
        Me.Line_Label_66 = New System.Windows.Forms.Label()
        Me.Line_Label_67 = New System.Windows.Forms.Label()
        Me.Line_Label_65 = New System.Windows.Forms.Label()
        Me.Line_Label_64 = New System.Windows.Forms.Label()
        Me.Line_Label_63 = New System.Windows.Forms.Label()
        Me.Line_Label_62 = New System.Windows.Forms.Label()
        Me.Line_Label_61 = New System.Windows.Forms.Label()
        Me.SendLabel_63 = New System.Windows.Forms.Label()
        Me.SendLabel_62 = New System.Windows.Forms.Label()
        Me.SendLabel_64 = New System.Windows.Forms.Label()
        Me.SendLabel_61 = New System.Windows.Forms.Label()
        Me.ReceiveFrame_6 = New System.Windows.Forms.GroupBox()
        Me.RecNo_Label_6 = New System.Windows.Forms.Label()
        Me.Rec_IOPanel_6 = New System.Windows.Forms.Panel()
        Me.Rec_IOCombo_6 = New System.Windows.Forms.ComboBox()
        Me.RecSize_6 = New System.Windows.Forms.TextBox()
        Me.RecTop_6 = New System.Windows.Forms.TextBox()
        Me.RecLabel_63 = New System.Windows.Forms.Label()
        Me.RecLabel_62 = New System.Windows.Forms.Label()
        Me.RecLabel_64 = New System.Windows.Forms.Label()
        Me.RecLabel_61 = New System.Windows.Forms.Label()
        Me.Conn_Command = New System.Windows.Forms.Button()
        Me.UnConnect_Command = New System.Windows.Forms.Button()
        Me.Exit_Command = New System.Windows.Forms.Button()
        Me.Setting_Command = New System.Windows.Forms.Button()
        Me.MainMenu1 = New System.Windows.Forms.MenuStrip()
        Me.mnuFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuConnection = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuUnConnection = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCheck = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSet = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAbout = New System.Windows.Forms.ToolStripMenuItem()
        Me.Check_Command = New System.Windows.Forms.Button()
        Me.mnuOperationManual = New System.Windows.Forms.ToolStripMenuItem()
        Me.ASRTabControl.SuspendLayout()
        Me.ASRTabPage1.SuspendLayout()
        Me.SendFrame_1.SuspendLayout()
        Me.Send_NoPanel_1.SuspendLayout()
        Me.Send_IOPanel_1.SuspendLayout()
        Me.ReceiveFrame_1.SuspendLayout()
        Me.Rec_IOPanel_1.SuspendLayout()
        Me.ASRTabPage2.SuspendLayout()
        Me.SendFrame_2.SuspendLayout()
        Me.Send_NoPanel_2.SuspendLayout()
        Me.Send_IOPanel_2.SuspendLayout()
        Me.ReceiveFrame_2.SuspendLayout()
        Me.Rec_IOPanel_2.SuspendLayout()
        Me.ASRTabPage3.SuspendLayout()
        Me.SendFrame_3.SuspendLayout()
        Me.Send_NoPanel_3.SuspendLayout()
        Me.Send_IOPanel_3.SuspendLayout()
        Me.ReceiveFrame_3.SuspendLayout()
        Me.Rec_IOPanel_3.SuspendLayout()
        Me.ASRTabPage4.SuspendLayout()
        Me.SendFrame_4.SuspendLayout()
        Me.Send_NoPanel_4.SuspendLayout()
        Me.Send_IOPanel_4.SuspendLayout()
        Me.ReceiveFrame_4.SuspendLayout()
        Me.Rec_IOPanel_4.SuspendLayout()
        Me.ASRTabPage5.SuspendLayout()
        Me.SendFrame_5.SuspendLayout()
        Me.Send_NoPanel_5.SuspendLayout()
        Me.Send_IOPanel_5.SuspendLayout()
        Me.ReceiveFrame_5.SuspendLayout()
        Me.Rec_IOPanel_5.SuspendLayout()
        Me.ASRTabPage6.SuspendLayout()
        Me.SendFrame_6.SuspendLayout()
        Me.Send_NoPanel_6.SuspendLayout()
        Me.Send_IOPanel_6.SuspendLayout()
        Me.ReceiveFrame_6.SuspendLayout()
        Me.Rec_IOPanel_6.SuspendLayout()
        Me.MainMenu1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ASRTabControl
        '
        Me.ASRTabControl.Controls.Add(Me.ASRTabPage1)
        Me.ASRTabControl.Controls.Add(Me.ASRTabPage2)
        Me.ASRTabControl.Controls.Add(Me.ASRTabPage3)
        Me.ASRTabControl.Controls.Add(Me.ASRTabPage4)
        Me.ASRTabControl.Controls.Add(Me.ASRTabPage5)
        Me.ASRTabControl.Controls.Add(Me.ASRTabPage6)
        resources.ApplyResources(Me.ASRTabControl, "ASRTabControl")
        Me.ASRTabControl.Name = "ASRTabControl"
        Me.ASRTabControl.SelectedIndex = 0
        '
        'ASRTabPage1
        '
        Me.ASRTabPage1.Controls.Add(Me.SendFrame_1)
        Me.ASRTabPage1.Controls.Add(Me.ReceiveFrame_1)
        resources.ApplyResources(Me.ASRTabPage1, "ASRTabPage1")
        Me.ASRTabPage1.Name = "ASRTabPage1"
        Me.ASRTabPage1.UseVisualStyleBackColor = True
        '
        'SendFrame_1
        '
        Me.SendFrame_1.BackColor = System.Drawing.SystemColors.Control
        Me.SendFrame_1.Controls.Add(Me.Send_NoPanel_1)
        Me.SendFrame_1.Controls.Add(Me.Send_SizePanel_1)
        Me.SendFrame_1.Controls.Add(Me.Send_TopPanel_1)
        Me.SendFrame_1.Controls.Add(Me.Send_IOPanel_1)
        Me.SendFrame_1.Controls.Add(Me.SendLabel_13)
        Me.SendFrame_1.Controls.Add(Me.SendLabel_12)
        Me.SendFrame_1.Controls.Add(Me.SendLabel_14)
        Me.SendFrame_1.Controls.Add(Me.SendLabel_11)
        Me.SendFrame_1.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.SendFrame_1, "SendFrame_1")
        Me.SendFrame_1.Name = "SendFrame_1"
        Me.SendFrame_1.TabStop = False
        '
        'Send_NoPanel_1
        '
        Me.Send_NoPanel_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Send_NoPanel_1.Controls.Add(Me.LineNo_Label_19)
        Me.Send_NoPanel_1.Controls.Add(Me.LineNo_Label_18)
        Me.Send_NoPanel_1.Controls.Add(Me.LineNo_Label_16)
        Me.Send_NoPanel_1.Controls.Add(Me.LineNo_Label_17)
        Me.Send_NoPanel_1.Controls.Add(Me.LineNo_Label_15)
        Me.Send_NoPanel_1.Controls.Add(Me.LineNo_Label_14)
        Me.Send_NoPanel_1.Controls.Add(Me.LineNo_Label_13)
        Me.Send_NoPanel_1.Controls.Add(Me.LineNo_Label_12)
        Me.Send_NoPanel_1.Controls.Add(Me.LineNo_Label_11)
        resources.ApplyResources(Me.Send_NoPanel_1, "Send_NoPanel_1")
        Me.Send_NoPanel_1.Name = "Send_NoPanel_1"
        '
        'LineNo_Label_19
        '
        Me.LineNo_Label_19.BackColor = System.Drawing.SystemColors.Control
        Me.LineNo_Label_19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LineNo_Label_19.Cursor = System.Windows.Forms.Cursors.Default
        Me.LineNo_Label_19.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LineNo_Label_19.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.LineNo_Label_19, "LineNo_Label_19")
        Me.LineNo_Label_19.Name = "LineNo_Label_19"
        '
        'LineNo_Label_18
        '
        Me.LineNo_Label_18.BackColor = System.Drawing.SystemColors.Control
        Me.LineNo_Label_18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LineNo_Label_18.Cursor = System.Windows.Forms.Cursors.Default
        Me.LineNo_Label_18.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LineNo_Label_18.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.LineNo_Label_18, "LineNo_Label_18")
        Me.LineNo_Label_18.Name = "LineNo_Label_18"
        '
        'LineNo_Label_16
        '
        Me.LineNo_Label_16.BackColor = System.Drawing.SystemColors.Control
        Me.LineNo_Label_16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LineNo_Label_16.Cursor = System.Windows.Forms.Cursors.Default
        Me.LineNo_Label_16.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LineNo_Label_16.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.LineNo_Label_16, "LineNo_Label_16")
        Me.LineNo_Label_16.Name = "LineNo_Label_16"
        '
        'LineNo_Label_17
        '
        Me.LineNo_Label_17.BackColor = System.Drawing.SystemColors.Control
        Me.LineNo_Label_17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LineNo_Label_17.Cursor = System.Windows.Forms.Cursors.Default
        Me.LineNo_Label_17.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LineNo_Label_17.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.LineNo_Label_17, "LineNo_Label_17")
        Me.LineNo_Label_17.Name = "LineNo_Label_17"
        '
        'LineNo_Label_15
        '
        Me.LineNo_Label_15.BackColor = System.Drawing.SystemColors.Control
        Me.LineNo_Label_15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LineNo_Label_15.Cursor = System.Windows.Forms.Cursors.Default
        Me.LineNo_Label_15.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LineNo_Label_15.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.LineNo_Label_15, "LineNo_Label_15")
        Me.LineNo_Label_15.Name = "LineNo_Label_15"
        '
        'LineNo_Label_14
        '
        Me.LineNo_Label_14.BackColor = System.Drawing.SystemColors.Control
        Me.LineNo_Label_14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LineNo_Label_14.Cursor = System.Windows.Forms.Cursors.Default
        Me.LineNo_Label_14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LineNo_Label_14.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.LineNo_Label_14, "LineNo_Label_14")
        Me.LineNo_Label_14.Name = "LineNo_Label_14"
        '
        'LineNo_Label_13
        '
        Me.LineNo_Label_13.BackColor = System.Drawing.SystemColors.Control
        Me.LineNo_Label_13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LineNo_Label_13.Cursor = System.Windows.Forms.Cursors.Default
        Me.LineNo_Label_13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LineNo_Label_13.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.LineNo_Label_13, "LineNo_Label_13")
        Me.LineNo_Label_13.Name = "LineNo_Label_13"
        '
        'LineNo_Label_12
        '
        Me.LineNo_Label_12.BackColor = System.Drawing.SystemColors.Control
        Me.LineNo_Label_12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LineNo_Label_12.Cursor = System.Windows.Forms.Cursors.Default
        Me.LineNo_Label_12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LineNo_Label_12.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.LineNo_Label_12, "LineNo_Label_12")
        Me.LineNo_Label_12.Name = "LineNo_Label_12"
        '
        'LineNo_Label_11
        '
        Me.LineNo_Label_11.BackColor = System.Drawing.SystemColors.Control
        Me.LineNo_Label_11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LineNo_Label_11.Cursor = System.Windows.Forms.Cursors.Default
        Me.LineNo_Label_11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LineNo_Label_11.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.LineNo_Label_11, "LineNo_Label_11")
        Me.LineNo_Label_11.Name = "LineNo_Label_11"
        '
        'Send_SizePanel_1
        '
        Me.Send_SizePanel_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Send_SizePanel_1, "Send_SizePanel_1")
        Me.Send_SizePanel_1.Name = "Send_SizePanel_1"
        '
        'Send_TopPanel_1
        '
        Me.Send_TopPanel_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Send_TopPanel_1, "Send_TopPanel_1")
        Me.Send_TopPanel_1.Name = "Send_TopPanel_1"
        '
        'Send_IOPanel_1
        '
        Me.Send_IOPanel_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Send_IOPanel_1.Controls.Add(Me.Line_Label_19)
        Me.Send_IOPanel_1.Controls.Add(Me.Line_Label_18)
        Me.Send_IOPanel_1.Controls.Add(Me.Line_Label_16)
        Me.Send_IOPanel_1.Controls.Add(Me.Line_Label_17)
        Me.Send_IOPanel_1.Controls.Add(Me.Line_Label_15)
        Me.Send_IOPanel_1.Controls.Add(Me.Line_Label_14)
        Me.Send_IOPanel_1.Controls.Add(Me.Line_Label_13)
        Me.Send_IOPanel_1.Controls.Add(Me.Line_Label_12)
        Me.Send_IOPanel_1.Controls.Add(Me.Line_Label_11)
        resources.ApplyResources(Me.Send_IOPanel_1, "Send_IOPanel_1")
        Me.Send_IOPanel_1.Name = "Send_IOPanel_1"
        '
        'Line_Label_19
        '
        Me.Line_Label_19.BackColor = System.Drawing.SystemColors.Control
        Me.Line_Label_19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Line_Label_19.Cursor = System.Windows.Forms.Cursors.Default
        Me.Line_Label_19.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Line_Label_19.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Line_Label_19, "Line_Label_19")
        Me.Line_Label_19.Name = "Line_Label_19"
        '
        'Line_Label_18
        '
        Me.Line_Label_18.BackColor = System.Drawing.SystemColors.Control
        Me.Line_Label_18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Line_Label_18.Cursor = System.Windows.Forms.Cursors.Default
        Me.Line_Label_18.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Line_Label_18.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Line_Label_18, "Line_Label_18")
        Me.Line_Label_18.Name = "Line_Label_18"
        '
        'Line_Label_16
        '
        Me.Line_Label_16.BackColor = System.Drawing.SystemColors.Control
        Me.Line_Label_16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Line_Label_16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Line_Label_16.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Line_Label_16.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Line_Label_16, "Line_Label_16")
        Me.Line_Label_16.Name = "Line_Label_16"
        '
        'Line_Label_17
        '
        Me.Line_Label_17.BackColor = System.Drawing.SystemColors.Control
        Me.Line_Label_17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Line_Label_17.Cursor = System.Windows.Forms.Cursors.Default
        Me.Line_Label_17.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Line_Label_17.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Line_Label_17, "Line_Label_17")
        Me.Line_Label_17.Name = "Line_Label_17"
        '
        'Line_Label_15
        '
        Me.Line_Label_15.BackColor = System.Drawing.SystemColors.Control
        Me.Line_Label_15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Line_Label_15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Line_Label_15.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Line_Label_15.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Line_Label_15, "Line_Label_15")
        Me.Line_Label_15.Name = "Line_Label_15"
        '
        'Line_Label_14
        '
        Me.Line_Label_14.BackColor = System.Drawing.SystemColors.Control
        Me.Line_Label_14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Line_Label_14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Line_Label_14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Line_Label_14.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Line_Label_14, "Line_Label_14")
        Me.Line_Label_14.Name = "Line_Label_14"
        '
        'Line_Label_13
        '
        Me.Line_Label_13.BackColor = System.Drawing.SystemColors.Control
        Me.Line_Label_13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Line_Label_13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Line_Label_13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Line_Label_13.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Line_Label_13, "Line_Label_13")
        Me.Line_Label_13.Name = "Line_Label_13"
        '
        'Line_Label_12
        '
        Me.Line_Label_12.BackColor = System.Drawing.SystemColors.Control
        Me.Line_Label_12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Line_Label_12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Line_Label_12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Line_Label_12.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Line_Label_12, "Line_Label_12")
        Me.Line_Label_12.Name = "Line_Label_12"
        '
        'Line_Label_11
        '
        Me.Line_Label_11.BackColor = System.Drawing.SystemColors.Control
        Me.Line_Label_11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Line_Label_11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Line_Label_11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Line_Label_11.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Line_Label_11, "Line_Label_11")
        Me.Line_Label_11.Name = "Line_Label_11"
        '
        'SendLabel_13
        '
        Me.SendLabel_13.BackColor = System.Drawing.SystemColors.Control
        Me.SendLabel_13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SendLabel_13.Cursor = System.Windows.Forms.Cursors.Default
        Me.SendLabel_13.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.SendLabel_13, "SendLabel_13")
        Me.SendLabel_13.Name = "SendLabel_13"
        '
        'SendLabel_12
        '
        Me.SendLabel_12.BackColor = System.Drawing.SystemColors.Control
        Me.SendLabel_12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SendLabel_12.Cursor = System.Windows.Forms.Cursors.Default
        Me.SendLabel_12.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.SendLabel_12, "SendLabel_12")
        Me.SendLabel_12.Name = "SendLabel_12"
        '
        'SendLabel_14
        '
        Me.SendLabel_14.BackColor = System.Drawing.SystemColors.Control
        Me.SendLabel_14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SendLabel_14.Cursor = System.Windows.Forms.Cursors.Default
        Me.SendLabel_14.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.SendLabel_14, "SendLabel_14")
        Me.SendLabel_14.Name = "SendLabel_14"
        '
        'SendLabel_11
        '
        Me.SendLabel_11.BackColor = System.Drawing.SystemColors.Control
        Me.SendLabel_11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SendLabel_11.Cursor = System.Windows.Forms.Cursors.Default
        Me.SendLabel_11.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.SendLabel_11, "SendLabel_11")
        Me.SendLabel_11.Name = "SendLabel_11"
        '
        'ReceiveFrame_1
        '
        Me.ReceiveFrame_1.BackColor = System.Drawing.SystemColors.Control
        Me.ReceiveFrame_1.Controls.Add(Me.RecNo_Label_1)
        Me.ReceiveFrame_1.Controls.Add(Me.Rec_IOPanel_1)
        Me.ReceiveFrame_1.Controls.Add(Me.RecSize_1)
        Me.ReceiveFrame_1.Controls.Add(Me.RecTop_1)
        Me.ReceiveFrame_1.Controls.Add(Me.RecLabel_13)
        Me.ReceiveFrame_1.Controls.Add(Me.RecLabel_12)
        Me.ReceiveFrame_1.Controls.Add(Me.RecLabel_14)
        Me.ReceiveFrame_1.Controls.Add(Me.RecLabel_11)
        Me.ReceiveFrame_1.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.ReceiveFrame_1, "ReceiveFrame_1")
        Me.ReceiveFrame_1.Name = "ReceiveFrame_1"
        Me.ReceiveFrame_1.TabStop = False
        '
        'RecNo_Label_1
        '
        Me.RecNo_Label_1.BackColor = System.Drawing.SystemColors.Window
        Me.RecNo_Label_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RecNo_Label_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.RecNo_Label_1.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.RecNo_Label_1, "RecNo_Label_1")
        Me.RecNo_Label_1.Name = "RecNo_Label_1"
        '
        'Rec_IOPanel_1
        '
        Me.Rec_IOPanel_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Rec_IOPanel_1.Controls.Add(Me.Rec_IOCombo_1)
        resources.ApplyResources(Me.Rec_IOPanel_1, "Rec_IOPanel_1")
        Me.Rec_IOPanel_1.Name = "Rec_IOPanel_1"
        '
        'Rec_IOCombo_1
        '
        Me.Rec_IOCombo_1.BackColor = System.Drawing.SystemColors.Window
        Me.Rec_IOCombo_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Rec_IOCombo_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.Rec_IOCombo_1, "Rec_IOCombo_1")
        Me.Rec_IOCombo_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Rec_IOCombo_1.Name = "Rec_IOCombo_1"
        '
        'RecSize_1
        '
        Me.RecSize_1.AcceptsReturn = True
        Me.RecSize_1.BackColor = System.Drawing.SystemColors.Window
        Me.RecSize_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RecSize_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.RecSize_1.ForeColor = System.Drawing.SystemColors.WindowText
        resources.ApplyResources(Me.RecSize_1, "RecSize_1")
        Me.RecSize_1.Name = "RecSize_1"
        '
        'RecTop_1
        '
        Me.RecTop_1.AcceptsReturn = True
        Me.RecTop_1.BackColor = System.Drawing.SystemColors.Window
        Me.RecTop_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RecTop_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.RecTop_1.ForeColor = System.Drawing.SystemColors.WindowText
        resources.ApplyResources(Me.RecTop_1, "RecTop_1")
        Me.RecTop_1.Name = "RecTop_1"
        '
        'RecLabel_13
        '
        Me.RecLabel_13.BackColor = System.Drawing.SystemColors.Control
        Me.RecLabel_13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RecLabel_13.Cursor = System.Windows.Forms.Cursors.Default
        Me.RecLabel_13.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.RecLabel_13, "RecLabel_13")
        Me.RecLabel_13.Name = "RecLabel_13"
        '
        'RecLabel_12
        '
        Me.RecLabel_12.BackColor = System.Drawing.SystemColors.Control
        Me.RecLabel_12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RecLabel_12.Cursor = System.Windows.Forms.Cursors.Default
        Me.RecLabel_12.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.RecLabel_12, "RecLabel_12")
        Me.RecLabel_12.Name = "RecLabel_12"
        '
        'RecLabel_14
        '
        Me.RecLabel_14.BackColor = System.Drawing.SystemColors.Control
        Me.RecLabel_14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RecLabel_14.Cursor = System.Windows.Forms.Cursors.Default
        Me.RecLabel_14.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.RecLabel_14, "RecLabel_14")
        Me.RecLabel_14.Name = "RecLabel_14"
        '
        'RecLabel_11
        '
        Me.RecLabel_11.BackColor = System.Drawing.SystemColors.Control
        Me.RecLabel_11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RecLabel_11.Cursor = System.Windows.Forms.Cursors.Default
        Me.RecLabel_11.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.RecLabel_11, "RecLabel_11")
        Me.RecLabel_11.Name = "RecLabel_11"
        '
        'ASRTabPage2
        '
        Me.ASRTabPage2.Controls.Add(Me.SendFrame_2)
        Me.ASRTabPage2.Controls.Add(Me.ReceiveFrame_2)
        resources.ApplyResources(Me.ASRTabPage2, "ASRTabPage2")
        Me.ASRTabPage2.Name = "ASRTabPage2"
        Me.ASRTabPage2.UseVisualStyleBackColor = True
        '
        'SendFrame_2
        '
        Me.SendFrame_2.BackColor = System.Drawing.SystemColors.Control
        Me.SendFrame_2.Controls.Add(Me.Send_NoPanel_2)
        Me.SendFrame_2.Controls.Add(Me.Send_SizePanel_2)
        Me.SendFrame_2.Controls.Add(Me.Send_TopPanel_2)
        Me.SendFrame_2.Controls.Add(Me.Send_IOPanel_2)
        Me.SendFrame_2.Controls.Add(Me.SendLabel_23)
        Me.SendFrame_2.Controls.Add(Me.SendLabel_22)
        Me.SendFrame_2.Controls.Add(Me.SendLabel_24)
        Me.SendFrame_2.Controls.Add(Me.SendLabel_21)
        Me.SendFrame_2.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.SendFrame_2, "SendFrame_2")
        Me.SendFrame_2.Name = "SendFrame_2"
        Me.SendFrame_2.TabStop = False
        '
        'Send_NoPanel_2
        '
        Me.Send_NoPanel_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Send_NoPanel_2.Controls.Add(Me.LineNo_Label_29)
        Me.Send_NoPanel_2.Controls.Add(Me.LineNo_Label_28)
        Me.Send_NoPanel_2.Controls.Add(Me.LineNo_Label_26)
        Me.Send_NoPanel_2.Controls.Add(Me.LineNo_Label_27)
        Me.Send_NoPanel_2.Controls.Add(Me.LineNo_Label_25)
        Me.Send_NoPanel_2.Controls.Add(Me.LineNo_Label_24)
        Me.Send_NoPanel_2.Controls.Add(Me.LineNo_Label_23)
        Me.Send_NoPanel_2.Controls.Add(Me.LineNo_Label_22)
        Me.Send_NoPanel_2.Controls.Add(Me.LineNo_Label_21)
        resources.ApplyResources(Me.Send_NoPanel_2, "Send_NoPanel_2")
        Me.Send_NoPanel_2.Name = "Send_NoPanel_2"
        '
        'LineNo_Label_29
        '
        Me.LineNo_Label_29.BackColor = System.Drawing.SystemColors.Control
        Me.LineNo_Label_29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LineNo_Label_29.Cursor = System.Windows.Forms.Cursors.Default
        Me.LineNo_Label_29.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LineNo_Label_29.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.LineNo_Label_29, "LineNo_Label_29")
        Me.LineNo_Label_29.Name = "LineNo_Label_29"
        '
        'LineNo_Label_28
        '
        Me.LineNo_Label_28.BackColor = System.Drawing.SystemColors.Control
        Me.LineNo_Label_28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LineNo_Label_28.Cursor = System.Windows.Forms.Cursors.Default
        Me.LineNo_Label_28.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LineNo_Label_28.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.LineNo_Label_28, "LineNo_Label_28")
        Me.LineNo_Label_28.Name = "LineNo_Label_28"
        '
        'LineNo_Label_26
        '
        Me.LineNo_Label_26.BackColor = System.Drawing.SystemColors.Control
        Me.LineNo_Label_26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LineNo_Label_26.Cursor = System.Windows.Forms.Cursors.Default
        Me.LineNo_Label_26.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LineNo_Label_26.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.LineNo_Label_26, "LineNo_Label_26")
        Me.LineNo_Label_26.Name = "LineNo_Label_26"
        '
        'LineNo_Label_27
        '
        Me.LineNo_Label_27.BackColor = System.Drawing.SystemColors.Control
        Me.LineNo_Label_27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LineNo_Label_27.Cursor = System.Windows.Forms.Cursors.Default
        Me.LineNo_Label_27.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LineNo_Label_27.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.LineNo_Label_27, "LineNo_Label_27")
        Me.LineNo_Label_27.Name = "LineNo_Label_27"
        '
        'LineNo_Label_25
        '
        Me.LineNo_Label_25.BackColor = System.Drawing.SystemColors.Control
        Me.LineNo_Label_25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LineNo_Label_25.Cursor = System.Windows.Forms.Cursors.Default
        Me.LineNo_Label_25.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LineNo_Label_25.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.LineNo_Label_25, "LineNo_Label_25")
        Me.LineNo_Label_25.Name = "LineNo_Label_25"
        '
        'LineNo_Label_24
        '
        Me.LineNo_Label_24.BackColor = System.Drawing.SystemColors.Control
        Me.LineNo_Label_24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LineNo_Label_24.Cursor = System.Windows.Forms.Cursors.Default
        Me.LineNo_Label_24.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LineNo_Label_24.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.LineNo_Label_24, "LineNo_Label_24")
        Me.LineNo_Label_24.Name = "LineNo_Label_24"
        '
        'LineNo_Label_23
        '
        Me.LineNo_Label_23.BackColor = System.Drawing.SystemColors.Control
        Me.LineNo_Label_23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LineNo_Label_23.Cursor = System.Windows.Forms.Cursors.Default
        Me.LineNo_Label_23.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LineNo_Label_23.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.LineNo_Label_23, "LineNo_Label_23")
        Me.LineNo_Label_23.Name = "LineNo_Label_23"
        '
        'LineNo_Label_22
        '
        Me.LineNo_Label_22.BackColor = System.Drawing.SystemColors.Control
        Me.LineNo_Label_22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LineNo_Label_22.Cursor = System.Windows.Forms.Cursors.Default
        Me.LineNo_Label_22.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LineNo_Label_22.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.LineNo_Label_22, "LineNo_Label_22")
        Me.LineNo_Label_22.Name = "LineNo_Label_22"
        '
        'LineNo_Label_21
        '
        Me.LineNo_Label_21.BackColor = System.Drawing.SystemColors.Control
        Me.LineNo_Label_21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LineNo_Label_21.Cursor = System.Windows.Forms.Cursors.Default
        Me.LineNo_Label_21.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LineNo_Label_21.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.LineNo_Label_21, "LineNo_Label_21")
        Me.LineNo_Label_21.Name = "LineNo_Label_21"
        '
        'Send_SizePanel_2
        '
        Me.Send_SizePanel_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Send_SizePanel_2, "Send_SizePanel_2")
        Me.Send_SizePanel_2.Name = "Send_SizePanel_2"
        '
        'Send_TopPanel_2
        '
        Me.Send_TopPanel_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Send_TopPanel_2, "Send_TopPanel_2")
        Me.Send_TopPanel_2.Name = "Send_TopPanel_2"
        '
        'Send_IOPanel_2
        '
        Me.Send_IOPanel_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Send_IOPanel_2.Controls.Add(Me.Line_Label_29)
        Me.Send_IOPanel_2.Controls.Add(Me.Line_Label_28)
        Me.Send_IOPanel_2.Controls.Add(Me.Line_Label_26)
        Me.Send_IOPanel_2.Controls.Add(Me.Line_Label_27)
        Me.Send_IOPanel_2.Controls.Add(Me.Line_Label_25)
        Me.Send_IOPanel_2.Controls.Add(Me.Line_Label_24)
        Me.Send_IOPanel_2.Controls.Add(Me.Line_Label_23)
        Me.Send_IOPanel_2.Controls.Add(Me.Line_Label_22)
        Me.Send_IOPanel_2.Controls.Add(Me.Line_Label_21)
        resources.ApplyResources(Me.Send_IOPanel_2, "Send_IOPanel_2")
        Me.Send_IOPanel_2.Name = "Send_IOPanel_2"
        '
        'Line_Label_29
        '
        Me.Line_Label_29.BackColor = System.Drawing.SystemColors.Control
        Me.Line_Label_29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Line_Label_29.Cursor = System.Windows.Forms.Cursors.Default
        Me.Line_Label_29.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Line_Label_29.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Line_Label_29, "Line_Label_29")
        Me.Line_Label_29.Name = "Line_Label_29"
        '
        'Line_Label_28
        '
        Me.Line_Label_28.BackColor = System.Drawing.SystemColors.Control
        Me.Line_Label_28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Line_Label_28.Cursor = System.Windows.Forms.Cursors.Default
        Me.Line_Label_28.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Line_Label_28.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Line_Label_28, "Line_Label_28")
        Me.Line_Label_28.Name = "Line_Label_28"
        '
        'Line_Label_26
        '
        Me.Line_Label_26.BackColor = System.Drawing.SystemColors.Control
        Me.Line_Label_26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Line_Label_26.Cursor = System.Windows.Forms.Cursors.Default
        Me.Line_Label_26.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Line_Label_26.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Line_Label_26, "Line_Label_26")
        Me.Line_Label_26.Name = "Line_Label_26"
        '
        'Line_Label_27
        '
        Me.Line_Label_27.BackColor = System.Drawing.SystemColors.Control
        Me.Line_Label_27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Line_Label_27.Cursor = System.Windows.Forms.Cursors.Default
        Me.Line_Label_27.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Line_Label_27.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Line_Label_27, "Line_Label_27")
        Me.Line_Label_27.Name = "Line_Label_27"
        '
        'Line_Label_25
        '
        Me.Line_Label_25.BackColor = System.Drawing.SystemColors.Control
        Me.Line_Label_25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Line_Label_25.Cursor = System.Windows.Forms.Cursors.Default
        Me.Line_Label_25.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Line_Label_25.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Line_Label_25, "Line_Label_25")
        Me.Line_Label_25.Name = "Line_Label_25"
        '
        'Line_Label_24
        '
        Me.Line_Label_24.BackColor = System.Drawing.SystemColors.Control
        Me.Line_Label_24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Line_Label_24.Cursor = System.Windows.Forms.Cursors.Default
        Me.Line_Label_24.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Line_Label_24.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Line_Label_24, "Line_Label_24")
        Me.Line_Label_24.Name = "Line_Label_24"
        '
        'Line_Label_23
        '
        Me.Line_Label_23.BackColor = System.Drawing.SystemColors.Control
        Me.Line_Label_23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Line_Label_23.Cursor = System.Windows.Forms.Cursors.Default
        Me.Line_Label_23.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Line_Label_23.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Line_Label_23, "Line_Label_23")
        Me.Line_Label_23.Name = "Line_Label_23"
        '
        'Line_Label_22
        '
        Me.Line_Label_22.BackColor = System.Drawing.SystemColors.Control
        Me.Line_Label_22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Line_Label_22.Cursor = System.Windows.Forms.Cursors.Default
        Me.Line_Label_22.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Line_Label_22.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Line_Label_22, "Line_Label_22")
        Me.Line_Label_22.Name = "Line_Label_22"
        '
        'Line_Label_21
        '
        Me.Line_Label_21.BackColor = System.Drawing.SystemColors.Control
        Me.Line_Label_21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Line_Label_21.Cursor = System.Windows.Forms.Cursors.Default
        Me.Line_Label_21.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Line_Label_21.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Line_Label_21, "Line_Label_21")
        Me.Line_Label_21.Name = "Line_Label_21"
        '
        'SendLabel_23
        '
        Me.SendLabel_23.BackColor = System.Drawing.SystemColors.Control
        Me.SendLabel_23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SendLabel_23.Cursor = System.Windows.Forms.Cursors.Default
        Me.SendLabel_23.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.SendLabel_23, "SendLabel_23")
        Me.SendLabel_23.Name = "SendLabel_23"
        '
        'SendLabel_22
        '
        Me.SendLabel_22.BackColor = System.Drawing.SystemColors.Control
        Me.SendLabel_22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SendLabel_22.Cursor = System.Windows.Forms.Cursors.Default
        Me.SendLabel_22.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.SendLabel_22, "SendLabel_22")
        Me.SendLabel_22.Name = "SendLabel_22"
        '
        'SendLabel_24
        '
        Me.SendLabel_24.BackColor = System.Drawing.SystemColors.Control
        Me.SendLabel_24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SendLabel_24.Cursor = System.Windows.Forms.Cursors.Default
        Me.SendLabel_24.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.SendLabel_24, "SendLabel_24")
        Me.SendLabel_24.Name = "SendLabel_24"
        '
        'SendLabel_21
        '
        Me.SendLabel_21.BackColor = System.Drawing.SystemColors.Control
        Me.SendLabel_21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SendLabel_21.Cursor = System.Windows.Forms.Cursors.Default
        Me.SendLabel_21.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.SendLabel_21, "SendLabel_21")
        Me.SendLabel_21.Name = "SendLabel_21"
        '
        'ReceiveFrame_2
        '
        Me.ReceiveFrame_2.BackColor = System.Drawing.SystemColors.Control
        Me.ReceiveFrame_2.Controls.Add(Me.RecNo_Label_2)
        Me.ReceiveFrame_2.Controls.Add(Me.Rec_IOPanel_2)
        Me.ReceiveFrame_2.Controls.Add(Me.RecSize_2)
        Me.ReceiveFrame_2.Controls.Add(Me.RecTop_2)
        Me.ReceiveFrame_2.Controls.Add(Me.RecLabel_23)
        Me.ReceiveFrame_2.Controls.Add(Me.RecLabel_22)
        Me.ReceiveFrame_2.Controls.Add(Me.RecLabel_24)
        Me.ReceiveFrame_2.Controls.Add(Me.RecLabel_21)
        Me.ReceiveFrame_2.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.ReceiveFrame_2, "ReceiveFrame_2")
        Me.ReceiveFrame_2.Name = "ReceiveFrame_2"
        Me.ReceiveFrame_2.TabStop = False
        '
        'RecNo_Label_2
        '
        Me.RecNo_Label_2.BackColor = System.Drawing.SystemColors.Window
        Me.RecNo_Label_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RecNo_Label_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.RecNo_Label_2.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.RecNo_Label_2, "RecNo_Label_2")
        Me.RecNo_Label_2.Name = "RecNo_Label_2"
        '
        'Rec_IOPanel_2
        '
        Me.Rec_IOPanel_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Rec_IOPanel_2.Controls.Add(Me.Rec_IOCombo_2)
        resources.ApplyResources(Me.Rec_IOPanel_2, "Rec_IOPanel_2")
        Me.Rec_IOPanel_2.Name = "Rec_IOPanel_2"
        '
        'Rec_IOCombo_2
        '
        Me.Rec_IOCombo_2.BackColor = System.Drawing.SystemColors.Window
        Me.Rec_IOCombo_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Rec_IOCombo_2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.Rec_IOCombo_2, "Rec_IOCombo_2")
        Me.Rec_IOCombo_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Rec_IOCombo_2.Name = "Rec_IOCombo_2"
        '
        'RecSize_2
        '
        Me.RecSize_2.AcceptsReturn = True
        Me.RecSize_2.BackColor = System.Drawing.SystemColors.Window
        Me.RecSize_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RecSize_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.RecSize_2.ForeColor = System.Drawing.SystemColors.WindowText
        resources.ApplyResources(Me.RecSize_2, "RecSize_2")
        Me.RecSize_2.Name = "RecSize_2"
        '
        'RecTop_2
        '
        Me.RecTop_2.AcceptsReturn = True
        Me.RecTop_2.BackColor = System.Drawing.SystemColors.Window
        Me.RecTop_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RecTop_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.RecTop_2.ForeColor = System.Drawing.SystemColors.WindowText
        resources.ApplyResources(Me.RecTop_2, "RecTop_2")
        Me.RecTop_2.Name = "RecTop_2"
        '
        'RecLabel_23
        '
        Me.RecLabel_23.BackColor = System.Drawing.SystemColors.Control
        Me.RecLabel_23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RecLabel_23.Cursor = System.Windows.Forms.Cursors.Default
        Me.RecLabel_23.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.RecLabel_23, "RecLabel_23")
        Me.RecLabel_23.Name = "RecLabel_23"
        '
        'RecLabel_22
        '
        Me.RecLabel_22.BackColor = System.Drawing.SystemColors.Control
        Me.RecLabel_22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RecLabel_22.Cursor = System.Windows.Forms.Cursors.Default
        Me.RecLabel_22.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.RecLabel_22, "RecLabel_22")
        Me.RecLabel_22.Name = "RecLabel_22"
        '
        'RecLabel_24
        '
        Me.RecLabel_24.BackColor = System.Drawing.SystemColors.Control
        Me.RecLabel_24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RecLabel_24.Cursor = System.Windows.Forms.Cursors.Default
        Me.RecLabel_24.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.RecLabel_24, "RecLabel_24")
        Me.RecLabel_24.Name = "RecLabel_24"
        '
        'RecLabel_21
        '
        Me.RecLabel_21.BackColor = System.Drawing.SystemColors.Control
        Me.RecLabel_21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RecLabel_21.Cursor = System.Windows.Forms.Cursors.Default
        Me.RecLabel_21.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.RecLabel_21, "RecLabel_21")
        Me.RecLabel_21.Name = "RecLabel_21"
        '
        'ASRTabPage3
        '
        Me.ASRTabPage3.Controls.Add(Me.SendFrame_3)
        Me.ASRTabPage3.Controls.Add(Me.ReceiveFrame_3)
        resources.ApplyResources(Me.ASRTabPage3, "ASRTabPage3")
        Me.ASRTabPage3.Name = "ASRTabPage3"
        Me.ASRTabPage3.UseVisualStyleBackColor = True
        '
        'SendFrame_3
        '
        Me.SendFrame_3.BackColor = System.Drawing.SystemColors.Control
        Me.SendFrame_3.Controls.Add(Me.Send_NoPanel_3)
        Me.SendFrame_3.Controls.Add(Me.Send_SizePanel_3)
        Me.SendFrame_3.Controls.Add(Me.Send_TopPanel_3)
        Me.SendFrame_3.Controls.Add(Me.Send_IOPanel_3)
        Me.SendFrame_3.Controls.Add(Me.SendLabel_33)
        Me.SendFrame_3.Controls.Add(Me.SendLabel_32)
        Me.SendFrame_3.Controls.Add(Me.SendLabel_34)
        Me.SendFrame_3.Controls.Add(Me.SendLabel_31)
        Me.SendFrame_3.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.SendFrame_3, "SendFrame_3")
        Me.SendFrame_3.Name = "SendFrame_3"
        Me.SendFrame_3.TabStop = False
        '
        'Send_NoPanel_3
        '
        Me.Send_NoPanel_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Send_NoPanel_3.Controls.Add(Me.LineNo_Label_39)
        Me.Send_NoPanel_3.Controls.Add(Me.LineNo_Label_38)
        Me.Send_NoPanel_3.Controls.Add(Me.LineNo_Label_36)
        Me.Send_NoPanel_3.Controls.Add(Me.LineNo_Label_37)
        Me.Send_NoPanel_3.Controls.Add(Me.LineNo_Label_35)
        Me.Send_NoPanel_3.Controls.Add(Me.LineNo_Label_34)
        Me.Send_NoPanel_3.Controls.Add(Me.LineNo_Label_33)
        Me.Send_NoPanel_3.Controls.Add(Me.LineNo_Label_32)
        Me.Send_NoPanel_3.Controls.Add(Me.LineNo_Label_31)
        resources.ApplyResources(Me.Send_NoPanel_3, "Send_NoPanel_3")
        Me.Send_NoPanel_3.Name = "Send_NoPanel_3"
        '
        'LineNo_Label_39
        '
        Me.LineNo_Label_39.BackColor = System.Drawing.SystemColors.Control
        Me.LineNo_Label_39.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LineNo_Label_39.Cursor = System.Windows.Forms.Cursors.Default
        Me.LineNo_Label_39.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LineNo_Label_39.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.LineNo_Label_39, "LineNo_Label_39")
        Me.LineNo_Label_39.Name = "LineNo_Label_39"
        '
        'LineNo_Label_38
        '
        Me.LineNo_Label_38.BackColor = System.Drawing.SystemColors.Control
        Me.LineNo_Label_38.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LineNo_Label_38.Cursor = System.Windows.Forms.Cursors.Default
        Me.LineNo_Label_38.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LineNo_Label_38.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.LineNo_Label_38, "LineNo_Label_38")
        Me.LineNo_Label_38.Name = "LineNo_Label_38"
        '
        'LineNo_Label_36
        '
        Me.LineNo_Label_36.BackColor = System.Drawing.SystemColors.Control
        Me.LineNo_Label_36.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LineNo_Label_36.Cursor = System.Windows.Forms.Cursors.Default
        Me.LineNo_Label_36.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LineNo_Label_36.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.LineNo_Label_36, "LineNo_Label_36")
        Me.LineNo_Label_36.Name = "LineNo_Label_36"
        '
        'LineNo_Label_37
        '
        Me.LineNo_Label_37.BackColor = System.Drawing.SystemColors.Control
        Me.LineNo_Label_37.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LineNo_Label_37.Cursor = System.Windows.Forms.Cursors.Default
        Me.LineNo_Label_37.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LineNo_Label_37.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.LineNo_Label_37, "LineNo_Label_37")
        Me.LineNo_Label_37.Name = "LineNo_Label_37"
        '
        'LineNo_Label_35
        '
        Me.LineNo_Label_35.BackColor = System.Drawing.SystemColors.Control
        Me.LineNo_Label_35.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LineNo_Label_35.Cursor = System.Windows.Forms.Cursors.Default
        Me.LineNo_Label_35.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LineNo_Label_35.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.LineNo_Label_35, "LineNo_Label_35")
        Me.LineNo_Label_35.Name = "LineNo_Label_35"
        '
        'LineNo_Label_34
        '
        Me.LineNo_Label_34.BackColor = System.Drawing.SystemColors.Control
        Me.LineNo_Label_34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LineNo_Label_34.Cursor = System.Windows.Forms.Cursors.Default
        Me.LineNo_Label_34.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LineNo_Label_34.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.LineNo_Label_34, "LineNo_Label_34")
        Me.LineNo_Label_34.Name = "LineNo_Label_34"
        '
        'LineNo_Label_33
        '
        Me.LineNo_Label_33.BackColor = System.Drawing.SystemColors.Control
        Me.LineNo_Label_33.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LineNo_Label_33.Cursor = System.Windows.Forms.Cursors.Default
        Me.LineNo_Label_33.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LineNo_Label_33.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.LineNo_Label_33, "LineNo_Label_33")
        Me.LineNo_Label_33.Name = "LineNo_Label_33"
        '
        'LineNo_Label_32
        '
        Me.LineNo_Label_32.BackColor = System.Drawing.SystemColors.Control
        Me.LineNo_Label_32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LineNo_Label_32.Cursor = System.Windows.Forms.Cursors.Default
        Me.LineNo_Label_32.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LineNo_Label_32.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.LineNo_Label_32, "LineNo_Label_32")
        Me.LineNo_Label_32.Name = "LineNo_Label_32"
        '
        'LineNo_Label_31
        '
        Me.LineNo_Label_31.BackColor = System.Drawing.SystemColors.Control
        Me.LineNo_Label_31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LineNo_Label_31.Cursor = System.Windows.Forms.Cursors.Default
        Me.LineNo_Label_31.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LineNo_Label_31.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.LineNo_Label_31, "LineNo_Label_31")
        Me.LineNo_Label_31.Name = "LineNo_Label_31"
        '
        'Send_SizePanel_3
        '
        Me.Send_SizePanel_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Send_SizePanel_3, "Send_SizePanel_3")
        Me.Send_SizePanel_3.Name = "Send_SizePanel_3"
        '
        'Send_TopPanel_3
        '
        Me.Send_TopPanel_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Send_TopPanel_3, "Send_TopPanel_3")
        Me.Send_TopPanel_3.Name = "Send_TopPanel_3"
        '
        'Send_IOPanel_3
        '
        Me.Send_IOPanel_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Send_IOPanel_3.Controls.Add(Me.Line_Label_39)
        Me.Send_IOPanel_3.Controls.Add(Me.Line_Label_38)
        Me.Send_IOPanel_3.Controls.Add(Me.Line_Label_36)
        Me.Send_IOPanel_3.Controls.Add(Me.Line_Label_37)
        Me.Send_IOPanel_3.Controls.Add(Me.Line_Label_35)
        Me.Send_IOPanel_3.Controls.Add(Me.Line_Label_34)
        Me.Send_IOPanel_3.Controls.Add(Me.Line_Label_33)
        Me.Send_IOPanel_3.Controls.Add(Me.Line_Label_32)
        Me.Send_IOPanel_3.Controls.Add(Me.Line_Label_31)
        resources.ApplyResources(Me.Send_IOPanel_3, "Send_IOPanel_3")
        Me.Send_IOPanel_3.Name = "Send_IOPanel_3"
        '
        'Line_Label_39
        '
        Me.Line_Label_39.BackColor = System.Drawing.SystemColors.Control
        Me.Line_Label_39.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Line_Label_39.Cursor = System.Windows.Forms.Cursors.Default
        Me.Line_Label_39.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Line_Label_39.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Line_Label_39, "Line_Label_39")
        Me.Line_Label_39.Name = "Line_Label_39"
        '
        'Line_Label_38
        '
        Me.Line_Label_38.BackColor = System.Drawing.SystemColors.Control
        Me.Line_Label_38.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Line_Label_38.Cursor = System.Windows.Forms.Cursors.Default
        Me.Line_Label_38.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Line_Label_38.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Line_Label_38, "Line_Label_38")
        Me.Line_Label_38.Name = "Line_Label_38"
        '
        'Line_Label_36
        '
        Me.Line_Label_36.BackColor = System.Drawing.SystemColors.Control
        Me.Line_Label_36.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Line_Label_36.Cursor = System.Windows.Forms.Cursors.Default
        Me.Line_Label_36.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Line_Label_36.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Line_Label_36, "Line_Label_36")
        Me.Line_Label_36.Name = "Line_Label_36"
        '
        'Line_Label_37
        '
        Me.Line_Label_37.BackColor = System.Drawing.SystemColors.Control
        Me.Line_Label_37.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Line_Label_37.Cursor = System.Windows.Forms.Cursors.Default
        Me.Line_Label_37.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Line_Label_37.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Line_Label_37, "Line_Label_37")
        Me.Line_Label_37.Name = "Line_Label_37"
        '
        'Line_Label_35
        '
        Me.Line_Label_35.BackColor = System.Drawing.SystemColors.Control
        Me.Line_Label_35.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Line_Label_35.Cursor = System.Windows.Forms.Cursors.Default
        Me.Line_Label_35.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Line_Label_35.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Line_Label_35, "Line_Label_35")
        Me.Line_Label_35.Name = "Line_Label_35"
        '
        'Line_Label_34
        '
        Me.Line_Label_34.BackColor = System.Drawing.SystemColors.Control
        Me.Line_Label_34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Line_Label_34.Cursor = System.Windows.Forms.Cursors.Default
        Me.Line_Label_34.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Line_Label_34.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Line_Label_34, "Line_Label_34")
        Me.Line_Label_34.Name = "Line_Label_34"
        '
        'Line_Label_33
        '
        Me.Line_Label_33.BackColor = System.Drawing.SystemColors.Control
        Me.Line_Label_33.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Line_Label_33.Cursor = System.Windows.Forms.Cursors.Default
        Me.Line_Label_33.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Line_Label_33.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Line_Label_33, "Line_Label_33")
        Me.Line_Label_33.Name = "Line_Label_33"
        '
        'Line_Label_32
        '
        Me.Line_Label_32.BackColor = System.Drawing.SystemColors.Control
        Me.Line_Label_32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Line_Label_32.Cursor = System.Windows.Forms.Cursors.Default
        Me.Line_Label_32.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Line_Label_32.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Line_Label_32, "Line_Label_32")
        Me.Line_Label_32.Name = "Line_Label_32"
        '
        'Line_Label_31
        '
        Me.Line_Label_31.BackColor = System.Drawing.SystemColors.Control
        Me.Line_Label_31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Line_Label_31.Cursor = System.Windows.Forms.Cursors.Default
        Me.Line_Label_31.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Line_Label_31.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Line_Label_31, "Line_Label_31")
        Me.Line_Label_31.Name = "Line_Label_31"
        '
        'SendLabel_33
        '
        Me.SendLabel_33.BackColor = System.Drawing.SystemColors.Control
        Me.SendLabel_33.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SendLabel_33.Cursor = System.Windows.Forms.Cursors.Default
        Me.SendLabel_33.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.SendLabel_33, "SendLabel_33")
        Me.SendLabel_33.Name = "SendLabel_33"
        '
        'SendLabel_32
        '
        Me.SendLabel_32.BackColor = System.Drawing.SystemColors.Control
        Me.SendLabel_32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SendLabel_32.Cursor = System.Windows.Forms.Cursors.Default
        Me.SendLabel_32.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.SendLabel_32, "SendLabel_32")
        Me.SendLabel_32.Name = "SendLabel_32"
        '
        'SendLabel_34
        '
        Me.SendLabel_34.BackColor = System.Drawing.SystemColors.Control
        Me.SendLabel_34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SendLabel_34.Cursor = System.Windows.Forms.Cursors.Default
        Me.SendLabel_34.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.SendLabel_34, "SendLabel_34")
        Me.SendLabel_34.Name = "SendLabel_34"
        '
        'SendLabel_31
        '
        Me.SendLabel_31.BackColor = System.Drawing.SystemColors.Control
        Me.SendLabel_31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SendLabel_31.Cursor = System.Windows.Forms.Cursors.Default
        Me.SendLabel_31.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.SendLabel_31, "SendLabel_31")
        Me.SendLabel_31.Name = "SendLabel_31"
        '
        'ReceiveFrame_3
        '
        Me.ReceiveFrame_3.BackColor = System.Drawing.SystemColors.Control
        Me.ReceiveFrame_3.Controls.Add(Me.RecNo_Label_3)
        Me.ReceiveFrame_3.Controls.Add(Me.Rec_IOPanel_3)
        Me.ReceiveFrame_3.Controls.Add(Me.RecSize_3)
        Me.ReceiveFrame_3.Controls.Add(Me.RecTop_3)
        Me.ReceiveFrame_3.Controls.Add(Me.RecLabel_33)
        Me.ReceiveFrame_3.Controls.Add(Me.RecLabel_32)
        Me.ReceiveFrame_3.Controls.Add(Me.RecLabel_34)
        Me.ReceiveFrame_3.Controls.Add(Me.RecLabel_31)
        Me.ReceiveFrame_3.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.ReceiveFrame_3, "ReceiveFrame_3")
        Me.ReceiveFrame_3.Name = "ReceiveFrame_3"
        Me.ReceiveFrame_3.TabStop = False
        '
        'RecNo_Label_3
        '
        Me.RecNo_Label_3.BackColor = System.Drawing.SystemColors.Window
        Me.RecNo_Label_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RecNo_Label_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.RecNo_Label_3.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.RecNo_Label_3, "RecNo_Label_3")
        Me.RecNo_Label_3.Name = "RecNo_Label_3"
        '
        'Rec_IOPanel_3
        '
        Me.Rec_IOPanel_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Rec_IOPanel_3.Controls.Add(Me.Rec_IOCombo_3)
        resources.ApplyResources(Me.Rec_IOPanel_3, "Rec_IOPanel_3")
        Me.Rec_IOPanel_3.Name = "Rec_IOPanel_3"
        '
        'Rec_IOCombo_3
        '
        Me.Rec_IOCombo_3.BackColor = System.Drawing.SystemColors.Window
        Me.Rec_IOCombo_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Rec_IOCombo_3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.Rec_IOCombo_3, "Rec_IOCombo_3")
        Me.Rec_IOCombo_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Rec_IOCombo_3.Name = "Rec_IOCombo_3"
        '
        'RecSize_3
        '
        Me.RecSize_3.AcceptsReturn = True
        Me.RecSize_3.BackColor = System.Drawing.SystemColors.Window
        Me.RecSize_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RecSize_3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.RecSize_3.ForeColor = System.Drawing.SystemColors.WindowText
        resources.ApplyResources(Me.RecSize_3, "RecSize_3")
        Me.RecSize_3.Name = "RecSize_3"
        '
        'RecTop_3
        '
        Me.RecTop_3.AcceptsReturn = True
        Me.RecTop_3.BackColor = System.Drawing.SystemColors.Window
        Me.RecTop_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RecTop_3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.RecTop_3.ForeColor = System.Drawing.SystemColors.WindowText
        resources.ApplyResources(Me.RecTop_3, "RecTop_3")
        Me.RecTop_3.Name = "RecTop_3"
        '
        'RecLabel_33
        '
        Me.RecLabel_33.BackColor = System.Drawing.SystemColors.Control
        Me.RecLabel_33.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RecLabel_33.Cursor = System.Windows.Forms.Cursors.Default
        Me.RecLabel_33.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.RecLabel_33, "RecLabel_33")
        Me.RecLabel_33.Name = "RecLabel_33"
        '
        'RecLabel_32
        '
        Me.RecLabel_32.BackColor = System.Drawing.SystemColors.Control
        Me.RecLabel_32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RecLabel_32.Cursor = System.Windows.Forms.Cursors.Default
        Me.RecLabel_32.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.RecLabel_32, "RecLabel_32")
        Me.RecLabel_32.Name = "RecLabel_32"
        '
        'RecLabel_34
        '
        Me.RecLabel_34.BackColor = System.Drawing.SystemColors.Control
        Me.RecLabel_34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RecLabel_34.Cursor = System.Windows.Forms.Cursors.Default
        Me.RecLabel_34.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.RecLabel_34, "RecLabel_34")
        Me.RecLabel_34.Name = "RecLabel_34"
        '
        'RecLabel_31
        '
        Me.RecLabel_31.BackColor = System.Drawing.SystemColors.Control
        Me.RecLabel_31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RecLabel_31.Cursor = System.Windows.Forms.Cursors.Default
        Me.RecLabel_31.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.RecLabel_31, "RecLabel_31")
        Me.RecLabel_31.Name = "RecLabel_31"
        '
        'ASRTabPage4
        '
        Me.ASRTabPage4.Controls.Add(Me.SendFrame_4)
        Me.ASRTabPage4.Controls.Add(Me.ReceiveFrame_4)
        resources.ApplyResources(Me.ASRTabPage4, "ASRTabPage4")
        Me.ASRTabPage4.Name = "ASRTabPage4"
        Me.ASRTabPage4.UseVisualStyleBackColor = True
        '
        'SendFrame_4
        '
        Me.SendFrame_4.BackColor = System.Drawing.SystemColors.Control
        Me.SendFrame_4.Controls.Add(Me.Send_NoPanel_4)
        Me.SendFrame_4.Controls.Add(Me.Send_SizePanel_4)
        Me.SendFrame_4.Controls.Add(Me.Send_TopPanel_4)
        Me.SendFrame_4.Controls.Add(Me.Send_IOPanel_4)
        Me.SendFrame_4.Controls.Add(Me.SendLabel_43)
        Me.SendFrame_4.Controls.Add(Me.SendLabel_42)
        Me.SendFrame_4.Controls.Add(Me.SendLabel_44)
        Me.SendFrame_4.Controls.Add(Me.SendLabel_41)
        Me.SendFrame_4.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.SendFrame_4, "SendFrame_4")
        Me.SendFrame_4.Name = "SendFrame_4"
        Me.SendFrame_4.TabStop = False
        '
        'Send_NoPanel_4
        '
        Me.Send_NoPanel_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Send_NoPanel_4.Controls.Add(Me.LineNo_Label_49)
        Me.Send_NoPanel_4.Controls.Add(Me.LineNo_Label_48)
        Me.Send_NoPanel_4.Controls.Add(Me.LineNo_Label_46)
        Me.Send_NoPanel_4.Controls.Add(Me.LineNo_Label_47)
        Me.Send_NoPanel_4.Controls.Add(Me.LineNo_Label_45)
        Me.Send_NoPanel_4.Controls.Add(Me.LineNo_Label_44)
        Me.Send_NoPanel_4.Controls.Add(Me.LineNo_Label_43)
        Me.Send_NoPanel_4.Controls.Add(Me.LineNo_Label_42)
        Me.Send_NoPanel_4.Controls.Add(Me.LineNo_Label_41)
        resources.ApplyResources(Me.Send_NoPanel_4, "Send_NoPanel_4")
        Me.Send_NoPanel_4.Name = "Send_NoPanel_4"
        '
        'LineNo_Label_49
        '
        Me.LineNo_Label_49.BackColor = System.Drawing.SystemColors.Control
        Me.LineNo_Label_49.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LineNo_Label_49.Cursor = System.Windows.Forms.Cursors.Default
        Me.LineNo_Label_49.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LineNo_Label_49.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.LineNo_Label_49, "LineNo_Label_49")
        Me.LineNo_Label_49.Name = "LineNo_Label_49"
        '
        'LineNo_Label_48
        '
        Me.LineNo_Label_48.BackColor = System.Drawing.SystemColors.Control
        Me.LineNo_Label_48.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LineNo_Label_48.Cursor = System.Windows.Forms.Cursors.Default
        Me.LineNo_Label_48.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LineNo_Label_48.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.LineNo_Label_48, "LineNo_Label_48")
        Me.LineNo_Label_48.Name = "LineNo_Label_48"
        '
        'LineNo_Label_46
        '
        Me.LineNo_Label_46.BackColor = System.Drawing.SystemColors.Control
        Me.LineNo_Label_46.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LineNo_Label_46.Cursor = System.Windows.Forms.Cursors.Default
        Me.LineNo_Label_46.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LineNo_Label_46.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.LineNo_Label_46, "LineNo_Label_46")
        Me.LineNo_Label_46.Name = "LineNo_Label_46"
        '
        'LineNo_Label_47
        '
        Me.LineNo_Label_47.BackColor = System.Drawing.SystemColors.Control
        Me.LineNo_Label_47.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LineNo_Label_47.Cursor = System.Windows.Forms.Cursors.Default
        Me.LineNo_Label_47.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LineNo_Label_47.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.LineNo_Label_47, "LineNo_Label_47")
        Me.LineNo_Label_47.Name = "LineNo_Label_47"
        '
        'LineNo_Label_45
        '
        Me.LineNo_Label_45.BackColor = System.Drawing.SystemColors.Control
        Me.LineNo_Label_45.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LineNo_Label_45.Cursor = System.Windows.Forms.Cursors.Default
        Me.LineNo_Label_45.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LineNo_Label_45.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.LineNo_Label_45, "LineNo_Label_45")
        Me.LineNo_Label_45.Name = "LineNo_Label_45"
        '
        'LineNo_Label_44
        '
        Me.LineNo_Label_44.BackColor = System.Drawing.SystemColors.Control
        Me.LineNo_Label_44.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LineNo_Label_44.Cursor = System.Windows.Forms.Cursors.Default
        Me.LineNo_Label_44.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LineNo_Label_44.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.LineNo_Label_44, "LineNo_Label_44")
        Me.LineNo_Label_44.Name = "LineNo_Label_44"
        '
        'LineNo_Label_43
        '
        Me.LineNo_Label_43.BackColor = System.Drawing.SystemColors.Control
        Me.LineNo_Label_43.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LineNo_Label_43.Cursor = System.Windows.Forms.Cursors.Default
        Me.LineNo_Label_43.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LineNo_Label_43.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.LineNo_Label_43, "LineNo_Label_43")
        Me.LineNo_Label_43.Name = "LineNo_Label_43"
        '
        'LineNo_Label_42
        '
        Me.LineNo_Label_42.BackColor = System.Drawing.SystemColors.Control
        Me.LineNo_Label_42.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LineNo_Label_42.Cursor = System.Windows.Forms.Cursors.Default
        Me.LineNo_Label_42.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LineNo_Label_42.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.LineNo_Label_42, "LineNo_Label_42")
        Me.LineNo_Label_42.Name = "LineNo_Label_42"
        '
        'LineNo_Label_41
        '
        Me.LineNo_Label_41.BackColor = System.Drawing.SystemColors.Control
        Me.LineNo_Label_41.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LineNo_Label_41.Cursor = System.Windows.Forms.Cursors.Default
        Me.LineNo_Label_41.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LineNo_Label_41.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.LineNo_Label_41, "LineNo_Label_41")
        Me.LineNo_Label_41.Name = "LineNo_Label_41"
        '
        'Send_SizePanel_4
        '
        Me.Send_SizePanel_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Send_SizePanel_4, "Send_SizePanel_4")
        Me.Send_SizePanel_4.Name = "Send_SizePanel_4"
        '
        'Send_TopPanel_4
        '
        Me.Send_TopPanel_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Send_TopPanel_4, "Send_TopPanel_4")
        Me.Send_TopPanel_4.Name = "Send_TopPanel_4"
        '
        'Send_IOPanel_4
        '
        Me.Send_IOPanel_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Send_IOPanel_4.Controls.Add(Me.Line_Label_49)
        Me.Send_IOPanel_4.Controls.Add(Me.Line_Label_48)
        Me.Send_IOPanel_4.Controls.Add(Me.Line_Label_46)
        Me.Send_IOPanel_4.Controls.Add(Me.Line_Label_47)
        Me.Send_IOPanel_4.Controls.Add(Me.Line_Label_45)
        Me.Send_IOPanel_4.Controls.Add(Me.Line_Label_44)
        Me.Send_IOPanel_4.Controls.Add(Me.Line_Label_43)
        Me.Send_IOPanel_4.Controls.Add(Me.Line_Label_42)
        Me.Send_IOPanel_4.Controls.Add(Me.Line_Label_41)
        resources.ApplyResources(Me.Send_IOPanel_4, "Send_IOPanel_4")
        Me.Send_IOPanel_4.Name = "Send_IOPanel_4"
        '
        'Line_Label_49
        '
        Me.Line_Label_49.BackColor = System.Drawing.SystemColors.Control
        Me.Line_Label_49.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Line_Label_49.Cursor = System.Windows.Forms.Cursors.Default
        Me.Line_Label_49.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Line_Label_49.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Line_Label_49, "Line_Label_49")
        Me.Line_Label_49.Name = "Line_Label_49"
        '
        'Line_Label_48
        '
        Me.Line_Label_48.BackColor = System.Drawing.SystemColors.Control
        Me.Line_Label_48.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Line_Label_48.Cursor = System.Windows.Forms.Cursors.Default
        Me.Line_Label_48.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Line_Label_48.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Line_Label_48, "Line_Label_48")
        Me.Line_Label_48.Name = "Line_Label_48"
        '
        'Line_Label_46
        '
        Me.Line_Label_46.BackColor = System.Drawing.SystemColors.Control
        Me.Line_Label_46.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Line_Label_46.Cursor = System.Windows.Forms.Cursors.Default
        Me.Line_Label_46.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Line_Label_46.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Line_Label_46, "Line_Label_46")
        Me.Line_Label_46.Name = "Line_Label_46"
        '
        'Line_Label_47
        '
        Me.Line_Label_47.BackColor = System.Drawing.SystemColors.Control
        Me.Line_Label_47.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Line_Label_47.Cursor = System.Windows.Forms.Cursors.Default
        Me.Line_Label_47.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Line_Label_47.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Line_Label_47, "Line_Label_47")
        Me.Line_Label_47.Name = "Line_Label_47"
        '
        'Line_Label_45
        '
        Me.Line_Label_45.BackColor = System.Drawing.SystemColors.Control
        Me.Line_Label_45.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Line_Label_45.Cursor = System.Windows.Forms.Cursors.Default
        Me.Line_Label_45.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Line_Label_45.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Line_Label_45, "Line_Label_45")
        Me.Line_Label_45.Name = "Line_Label_45"
        '
        'Line_Label_44
        '
        Me.Line_Label_44.BackColor = System.Drawing.SystemColors.Control
        Me.Line_Label_44.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Line_Label_44.Cursor = System.Windows.Forms.Cursors.Default
        Me.Line_Label_44.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Line_Label_44.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Line_Label_44, "Line_Label_44")
        Me.Line_Label_44.Name = "Line_Label_44"
        '
        'Line_Label_43
        '
        Me.Line_Label_43.BackColor = System.Drawing.SystemColors.Control
        Me.Line_Label_43.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Line_Label_43.Cursor = System.Windows.Forms.Cursors.Default
        Me.Line_Label_43.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Line_Label_43.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Line_Label_43, "Line_Label_43")
        Me.Line_Label_43.Name = "Line_Label_43"
        '
        'Line_Label_42
        '
        Me.Line_Label_42.BackColor = System.Drawing.SystemColors.Control
        Me.Line_Label_42.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Line_Label_42.Cursor = System.Windows.Forms.Cursors.Default
        Me.Line_Label_42.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Line_Label_42.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Line_Label_42, "Line_Label_42")
        Me.Line_Label_42.Name = "Line_Label_42"
        '
        'Line_Label_41
        '
        Me.Line_Label_41.BackColor = System.Drawing.SystemColors.Control
        Me.Line_Label_41.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Line_Label_41.Cursor = System.Windows.Forms.Cursors.Default
        Me.Line_Label_41.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Line_Label_41.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Line_Label_41, "Line_Label_41")
        Me.Line_Label_41.Name = "Line_Label_41"
        '
        'SendLabel_43
        '
        Me.SendLabel_43.BackColor = System.Drawing.SystemColors.Control
        Me.SendLabel_43.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SendLabel_43.Cursor = System.Windows.Forms.Cursors.Default
        Me.SendLabel_43.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.SendLabel_43, "SendLabel_43")
        Me.SendLabel_43.Name = "SendLabel_43"
        '
        'SendLabel_42
        '
        Me.SendLabel_42.BackColor = System.Drawing.SystemColors.Control
        Me.SendLabel_42.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SendLabel_42.Cursor = System.Windows.Forms.Cursors.Default
        Me.SendLabel_42.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.SendLabel_42, "SendLabel_42")
        Me.SendLabel_42.Name = "SendLabel_42"
        '
        'SendLabel_44
        '
        Me.SendLabel_44.BackColor = System.Drawing.SystemColors.Control
        Me.SendLabel_44.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SendLabel_44.Cursor = System.Windows.Forms.Cursors.Default
        Me.SendLabel_44.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.SendLabel_44, "SendLabel_44")
        Me.SendLabel_44.Name = "SendLabel_44"
        '
        'SendLabel_41
        '
        Me.SendLabel_41.BackColor = System.Drawing.SystemColors.Control
        Me.SendLabel_41.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SendLabel_41.Cursor = System.Windows.Forms.Cursors.Default
        Me.SendLabel_41.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.SendLabel_41, "SendLabel_41")
        Me.SendLabel_41.Name = "SendLabel_41"
        '
        'ReceiveFrame_4
        '
        Me.ReceiveFrame_4.BackColor = System.Drawing.SystemColors.Control
        Me.ReceiveFrame_4.Controls.Add(Me.RecNo_Label_4)
        Me.ReceiveFrame_4.Controls.Add(Me.Rec_IOPanel_4)
        Me.ReceiveFrame_4.Controls.Add(Me.RecSize_4)
        Me.ReceiveFrame_4.Controls.Add(Me.RecTop_4)
        Me.ReceiveFrame_4.Controls.Add(Me.RecLabel_43)
        Me.ReceiveFrame_4.Controls.Add(Me.RecLabel_42)
        Me.ReceiveFrame_4.Controls.Add(Me.RecLabel_44)
        Me.ReceiveFrame_4.Controls.Add(Me.RecLabel_41)
        Me.ReceiveFrame_4.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.ReceiveFrame_4, "ReceiveFrame_4")
        Me.ReceiveFrame_4.Name = "ReceiveFrame_4"
        Me.ReceiveFrame_4.TabStop = False
        '
        'RecNo_Label_4
        '
        Me.RecNo_Label_4.BackColor = System.Drawing.SystemColors.Window
        Me.RecNo_Label_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RecNo_Label_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.RecNo_Label_4.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.RecNo_Label_4, "RecNo_Label_4")
        Me.RecNo_Label_4.Name = "RecNo_Label_4"
        '
        'Rec_IOPanel_4
        '
        Me.Rec_IOPanel_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Rec_IOPanel_4.Controls.Add(Me.Rec_IOCombo_4)
        resources.ApplyResources(Me.Rec_IOPanel_4, "Rec_IOPanel_4")
        Me.Rec_IOPanel_4.Name = "Rec_IOPanel_4"
        '
        'Rec_IOCombo_4
        '
        Me.Rec_IOCombo_4.BackColor = System.Drawing.SystemColors.Window
        Me.Rec_IOCombo_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Rec_IOCombo_4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.Rec_IOCombo_4, "Rec_IOCombo_4")
        Me.Rec_IOCombo_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Rec_IOCombo_4.Name = "Rec_IOCombo_4"
        '
        'RecSize_4
        '
        Me.RecSize_4.AcceptsReturn = True
        Me.RecSize_4.BackColor = System.Drawing.SystemColors.Window
        Me.RecSize_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RecSize_4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.RecSize_4.ForeColor = System.Drawing.SystemColors.WindowText
        resources.ApplyResources(Me.RecSize_4, "RecSize_4")
        Me.RecSize_4.Name = "RecSize_4"
        '
        'RecTop_4
        '
        Me.RecTop_4.AcceptsReturn = True
        Me.RecTop_4.BackColor = System.Drawing.SystemColors.Window
        Me.RecTop_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RecTop_4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.RecTop_4.ForeColor = System.Drawing.SystemColors.WindowText
        resources.ApplyResources(Me.RecTop_4, "RecTop_4")
        Me.RecTop_4.Name = "RecTop_4"
        '
        'RecLabel_43
        '
        Me.RecLabel_43.BackColor = System.Drawing.SystemColors.Control
        Me.RecLabel_43.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RecLabel_43.Cursor = System.Windows.Forms.Cursors.Default
        Me.RecLabel_43.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.RecLabel_43, "RecLabel_43")
        Me.RecLabel_43.Name = "RecLabel_43"
        '
        'RecLabel_42
        '
        Me.RecLabel_42.BackColor = System.Drawing.SystemColors.Control
        Me.RecLabel_42.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RecLabel_42.Cursor = System.Windows.Forms.Cursors.Default
        Me.RecLabel_42.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.RecLabel_42, "RecLabel_42")
        Me.RecLabel_42.Name = "RecLabel_42"
        '
        'RecLabel_44
        '
        Me.RecLabel_44.BackColor = System.Drawing.SystemColors.Control
        Me.RecLabel_44.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RecLabel_44.Cursor = System.Windows.Forms.Cursors.Default
        Me.RecLabel_44.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.RecLabel_44, "RecLabel_44")
        Me.RecLabel_44.Name = "RecLabel_44"
        '
        'RecLabel_41
        '
        Me.RecLabel_41.BackColor = System.Drawing.SystemColors.Control
        Me.RecLabel_41.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RecLabel_41.Cursor = System.Windows.Forms.Cursors.Default
        Me.RecLabel_41.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.RecLabel_41, "RecLabel_41")
        Me.RecLabel_41.Name = "RecLabel_41"
        '
        'ASRTabPage5
        '
        Me.ASRTabPage5.Controls.Add(Me.SendFrame_5)
        Me.ASRTabPage5.Controls.Add(Me.ReceiveFrame_5)
        resources.ApplyResources(Me.ASRTabPage5, "ASRTabPage5")
        Me.ASRTabPage5.Name = "ASRTabPage5"
        Me.ASRTabPage5.UseVisualStyleBackColor = True
        '
        'SendFrame_5
        '
        Me.SendFrame_5.BackColor = System.Drawing.SystemColors.Control
        Me.SendFrame_5.Controls.Add(Me.Send_NoPanel_5)
        Me.SendFrame_5.Controls.Add(Me.Send_SizePanel_5)
        Me.SendFrame_5.Controls.Add(Me.Send_TopPanel_5)
        Me.SendFrame_5.Controls.Add(Me.Send_IOPanel_5)
        Me.SendFrame_5.Controls.Add(Me.SendLabel_53)
        Me.SendFrame_5.Controls.Add(Me.SendLabel_52)
        Me.SendFrame_5.Controls.Add(Me.SendLabel_54)
        Me.SendFrame_5.Controls.Add(Me.SendLabel_51)
        Me.SendFrame_5.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.SendFrame_5, "SendFrame_5")
        Me.SendFrame_5.Name = "SendFrame_5"
        Me.SendFrame_5.TabStop = False
        '
        'Send_NoPanel_5
        '
        Me.Send_NoPanel_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Send_NoPanel_5.Controls.Add(Me.LineNo_Label_59)
        Me.Send_NoPanel_5.Controls.Add(Me.LineNo_Label_58)
        Me.Send_NoPanel_5.Controls.Add(Me.LineNo_Label_56)
        Me.Send_NoPanel_5.Controls.Add(Me.LineNo_Label_57)
        Me.Send_NoPanel_5.Controls.Add(Me.LineNo_Label_55)
        Me.Send_NoPanel_5.Controls.Add(Me.LineNo_Label_54)
        Me.Send_NoPanel_5.Controls.Add(Me.LineNo_Label_53)
        Me.Send_NoPanel_5.Controls.Add(Me.LineNo_Label_52)
        Me.Send_NoPanel_5.Controls.Add(Me.LineNo_Label_51)
        resources.ApplyResources(Me.Send_NoPanel_5, "Send_NoPanel_5")
        Me.Send_NoPanel_5.Name = "Send_NoPanel_5"
        '
        'LineNo_Label_59
        '
        Me.LineNo_Label_59.BackColor = System.Drawing.SystemColors.Control
        Me.LineNo_Label_59.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LineNo_Label_59.Cursor = System.Windows.Forms.Cursors.Default
        Me.LineNo_Label_59.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LineNo_Label_59.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.LineNo_Label_59, "LineNo_Label_59")
        Me.LineNo_Label_59.Name = "LineNo_Label_59"
        '
        'LineNo_Label_58
        '
        Me.LineNo_Label_58.BackColor = System.Drawing.SystemColors.Control
        Me.LineNo_Label_58.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LineNo_Label_58.Cursor = System.Windows.Forms.Cursors.Default
        Me.LineNo_Label_58.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LineNo_Label_58.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.LineNo_Label_58, "LineNo_Label_58")
        Me.LineNo_Label_58.Name = "LineNo_Label_58"
        '
        'LineNo_Label_56
        '
        Me.LineNo_Label_56.BackColor = System.Drawing.SystemColors.Control
        Me.LineNo_Label_56.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LineNo_Label_56.Cursor = System.Windows.Forms.Cursors.Default
        Me.LineNo_Label_56.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LineNo_Label_56.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.LineNo_Label_56, "LineNo_Label_56")
        Me.LineNo_Label_56.Name = "LineNo_Label_56"
        '
        'LineNo_Label_57
        '
        Me.LineNo_Label_57.BackColor = System.Drawing.SystemColors.Control
        Me.LineNo_Label_57.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LineNo_Label_57.Cursor = System.Windows.Forms.Cursors.Default
        Me.LineNo_Label_57.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LineNo_Label_57.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.LineNo_Label_57, "LineNo_Label_57")
        Me.LineNo_Label_57.Name = "LineNo_Label_57"
        '
        'LineNo_Label_55
        '
        Me.LineNo_Label_55.BackColor = System.Drawing.SystemColors.Control
        Me.LineNo_Label_55.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LineNo_Label_55.Cursor = System.Windows.Forms.Cursors.Default
        Me.LineNo_Label_55.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LineNo_Label_55.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.LineNo_Label_55, "LineNo_Label_55")
        Me.LineNo_Label_55.Name = "LineNo_Label_55"
        '
        'LineNo_Label_54
        '
        Me.LineNo_Label_54.BackColor = System.Drawing.SystemColors.Control
        Me.LineNo_Label_54.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LineNo_Label_54.Cursor = System.Windows.Forms.Cursors.Default
        Me.LineNo_Label_54.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LineNo_Label_54.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.LineNo_Label_54, "LineNo_Label_54")
        Me.LineNo_Label_54.Name = "LineNo_Label_54"
        '
        'LineNo_Label_53
        '
        Me.LineNo_Label_53.BackColor = System.Drawing.SystemColors.Control
        Me.LineNo_Label_53.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LineNo_Label_53.Cursor = System.Windows.Forms.Cursors.Default
        Me.LineNo_Label_53.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LineNo_Label_53.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.LineNo_Label_53, "LineNo_Label_53")
        Me.LineNo_Label_53.Name = "LineNo_Label_53"
        '
        'LineNo_Label_52
        '
        Me.LineNo_Label_52.BackColor = System.Drawing.SystemColors.Control
        Me.LineNo_Label_52.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LineNo_Label_52.Cursor = System.Windows.Forms.Cursors.Default
        Me.LineNo_Label_52.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LineNo_Label_52.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.LineNo_Label_52, "LineNo_Label_52")
        Me.LineNo_Label_52.Name = "LineNo_Label_52"
        '
        'LineNo_Label_51
        '
        Me.LineNo_Label_51.BackColor = System.Drawing.SystemColors.Control
        Me.LineNo_Label_51.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LineNo_Label_51.Cursor = System.Windows.Forms.Cursors.Default
        Me.LineNo_Label_51.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LineNo_Label_51.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.LineNo_Label_51, "LineNo_Label_51")
        Me.LineNo_Label_51.Name = "LineNo_Label_51"
        '
        'Send_SizePanel_5
        '
        Me.Send_SizePanel_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Send_SizePanel_5, "Send_SizePanel_5")
        Me.Send_SizePanel_5.Name = "Send_SizePanel_5"
        '
        'Send_TopPanel_5
        '
        Me.Send_TopPanel_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Send_TopPanel_5, "Send_TopPanel_5")
        Me.Send_TopPanel_5.Name = "Send_TopPanel_5"
        '
        'Send_IOPanel_5
        '
        Me.Send_IOPanel_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Send_IOPanel_5.Controls.Add(Me.Line_Label_59)
        Me.Send_IOPanel_5.Controls.Add(Me.Line_Label_58)
        Me.Send_IOPanel_5.Controls.Add(Me.Line_Label_56)
        Me.Send_IOPanel_5.Controls.Add(Me.Line_Label_57)
        Me.Send_IOPanel_5.Controls.Add(Me.Line_Label_55)
        Me.Send_IOPanel_5.Controls.Add(Me.Line_Label_54)
        Me.Send_IOPanel_5.Controls.Add(Me.Line_Label_53)
        Me.Send_IOPanel_5.Controls.Add(Me.Line_Label_52)
        Me.Send_IOPanel_5.Controls.Add(Me.Line_Label_51)
        resources.ApplyResources(Me.Send_IOPanel_5, "Send_IOPanel_5")
        Me.Send_IOPanel_5.Name = "Send_IOPanel_5"
        '
        'Line_Label_59
        '
        Me.Line_Label_59.BackColor = System.Drawing.SystemColors.Control
        Me.Line_Label_59.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Line_Label_59.Cursor = System.Windows.Forms.Cursors.Default
        Me.Line_Label_59.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Line_Label_59.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Line_Label_59, "Line_Label_59")
        Me.Line_Label_59.Name = "Line_Label_59"
        '
        'Line_Label_58
        '
        Me.Line_Label_58.BackColor = System.Drawing.SystemColors.Control
        Me.Line_Label_58.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Line_Label_58.Cursor = System.Windows.Forms.Cursors.Default
        Me.Line_Label_58.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Line_Label_58.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Line_Label_58, "Line_Label_58")
        Me.Line_Label_58.Name = "Line_Label_58"
        '
        'Line_Label_56
        '
        Me.Line_Label_56.BackColor = System.Drawing.SystemColors.Control
        Me.Line_Label_56.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Line_Label_56.Cursor = System.Windows.Forms.Cursors.Default
        Me.Line_Label_56.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Line_Label_56.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Line_Label_56, "Line_Label_56")
        Me.Line_Label_56.Name = "Line_Label_56"
        '
        'Line_Label_57
        '
        Me.Line_Label_57.BackColor = System.Drawing.SystemColors.Control
        Me.Line_Label_57.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Line_Label_57.Cursor = System.Windows.Forms.Cursors.Default
        Me.Line_Label_57.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Line_Label_57.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Line_Label_57, "Line_Label_57")
        Me.Line_Label_57.Name = "Line_Label_57"
        '
        'Line_Label_55
        '
        Me.Line_Label_55.BackColor = System.Drawing.SystemColors.Control
        Me.Line_Label_55.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Line_Label_55.Cursor = System.Windows.Forms.Cursors.Default
        Me.Line_Label_55.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Line_Label_55.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Line_Label_55, "Line_Label_55")
        Me.Line_Label_55.Name = "Line_Label_55"
        '
        'Line_Label_54
        '
        Me.Line_Label_54.BackColor = System.Drawing.SystemColors.Control
        Me.Line_Label_54.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Line_Label_54.Cursor = System.Windows.Forms.Cursors.Default
        Me.Line_Label_54.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Line_Label_54.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Line_Label_54, "Line_Label_54")
        Me.Line_Label_54.Name = "Line_Label_54"
        '
        'Line_Label_53
        '
        Me.Line_Label_53.BackColor = System.Drawing.SystemColors.Control
        Me.Line_Label_53.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Line_Label_53.Cursor = System.Windows.Forms.Cursors.Default
        Me.Line_Label_53.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Line_Label_53.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Line_Label_53, "Line_Label_53")
        Me.Line_Label_53.Name = "Line_Label_53"
        '
        'Line_Label_52
        '
        Me.Line_Label_52.BackColor = System.Drawing.SystemColors.Control
        Me.Line_Label_52.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Line_Label_52.Cursor = System.Windows.Forms.Cursors.Default
        Me.Line_Label_52.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Line_Label_52.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Line_Label_52, "Line_Label_52")
        Me.Line_Label_52.Name = "Line_Label_52"
        '
        'Line_Label_51
        '
        Me.Line_Label_51.BackColor = System.Drawing.SystemColors.Control
        Me.Line_Label_51.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Line_Label_51.Cursor = System.Windows.Forms.Cursors.Default
        Me.Line_Label_51.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Line_Label_51.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Line_Label_51, "Line_Label_51")
        Me.Line_Label_51.Name = "Line_Label_51"
        '
        'SendLabel_53
        '
        Me.SendLabel_53.BackColor = System.Drawing.SystemColors.Control
        Me.SendLabel_53.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SendLabel_53.Cursor = System.Windows.Forms.Cursors.Default
        Me.SendLabel_53.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.SendLabel_53, "SendLabel_53")
        Me.SendLabel_53.Name = "SendLabel_53"
        '
        'SendLabel_52
        '
        Me.SendLabel_52.BackColor = System.Drawing.SystemColors.Control
        Me.SendLabel_52.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SendLabel_52.Cursor = System.Windows.Forms.Cursors.Default
        Me.SendLabel_52.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.SendLabel_52, "SendLabel_52")
        Me.SendLabel_52.Name = "SendLabel_52"
        '
        'SendLabel_54
        '
        Me.SendLabel_54.BackColor = System.Drawing.SystemColors.Control
        Me.SendLabel_54.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SendLabel_54.Cursor = System.Windows.Forms.Cursors.Default
        Me.SendLabel_54.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.SendLabel_54, "SendLabel_54")
        Me.SendLabel_54.Name = "SendLabel_54"
        '
        'SendLabel_51
        '
        Me.SendLabel_51.BackColor = System.Drawing.SystemColors.Control
        Me.SendLabel_51.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SendLabel_51.Cursor = System.Windows.Forms.Cursors.Default
        Me.SendLabel_51.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.SendLabel_51, "SendLabel_51")
        Me.SendLabel_51.Name = "SendLabel_51"
        '
        'ReceiveFrame_5
        '
        Me.ReceiveFrame_5.BackColor = System.Drawing.SystemColors.Control
        Me.ReceiveFrame_5.Controls.Add(Me.RecNo_Label_5)
        Me.ReceiveFrame_5.Controls.Add(Me.Rec_IOPanel_5)
        Me.ReceiveFrame_5.Controls.Add(Me.RecSize_5)
        Me.ReceiveFrame_5.Controls.Add(Me.RecTop_5)
        Me.ReceiveFrame_5.Controls.Add(Me.RecLabel_53)
        Me.ReceiveFrame_5.Controls.Add(Me.RecLabel_52)
        Me.ReceiveFrame_5.Controls.Add(Me.RecLabel_54)
        Me.ReceiveFrame_5.Controls.Add(Me.RecLabel_51)
        Me.ReceiveFrame_5.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.ReceiveFrame_5, "ReceiveFrame_5")
        Me.ReceiveFrame_5.Name = "ReceiveFrame_5"
        Me.ReceiveFrame_5.TabStop = False
        '
        'RecNo_Label_5
        '
        Me.RecNo_Label_5.BackColor = System.Drawing.SystemColors.Window
        Me.RecNo_Label_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RecNo_Label_5.Cursor = System.Windows.Forms.Cursors.Default
        Me.RecNo_Label_5.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.RecNo_Label_5, "RecNo_Label_5")
        Me.RecNo_Label_5.Name = "RecNo_Label_5"
        '
        'Rec_IOPanel_5
        '
        Me.Rec_IOPanel_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Rec_IOPanel_5.Controls.Add(Me.Rec_IOCombo_5)
        resources.ApplyResources(Me.Rec_IOPanel_5, "Rec_IOPanel_5")
        Me.Rec_IOPanel_5.Name = "Rec_IOPanel_5"
        '
        'Rec_IOCombo_5
        '
        Me.Rec_IOCombo_5.BackColor = System.Drawing.SystemColors.Window
        Me.Rec_IOCombo_5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Rec_IOCombo_5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.Rec_IOCombo_5, "Rec_IOCombo_5")
        Me.Rec_IOCombo_5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Rec_IOCombo_5.Name = "Rec_IOCombo_5"
        '
        'RecSize_5
        '
        Me.RecSize_5.AcceptsReturn = True
        Me.RecSize_5.BackColor = System.Drawing.SystemColors.Window
        Me.RecSize_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RecSize_5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.RecSize_5.ForeColor = System.Drawing.SystemColors.WindowText
        resources.ApplyResources(Me.RecSize_5, "RecSize_5")
        Me.RecSize_5.Name = "RecSize_5"
        '
        'RecTop_5
        '
        Me.RecTop_5.AcceptsReturn = True
        Me.RecTop_5.BackColor = System.Drawing.SystemColors.Window
        Me.RecTop_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RecTop_5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.RecTop_5.ForeColor = System.Drawing.SystemColors.WindowText
        resources.ApplyResources(Me.RecTop_5, "RecTop_5")
        Me.RecTop_5.Name = "RecTop_5"
        '
        'RecLabel_53
        '
        Me.RecLabel_53.BackColor = System.Drawing.SystemColors.Control
        Me.RecLabel_53.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RecLabel_53.Cursor = System.Windows.Forms.Cursors.Default
        Me.RecLabel_53.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.RecLabel_53, "RecLabel_53")
        Me.RecLabel_53.Name = "RecLabel_53"
        '
        'RecLabel_52
        '
        Me.RecLabel_52.BackColor = System.Drawing.SystemColors.Control
        Me.RecLabel_52.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RecLabel_52.Cursor = System.Windows.Forms.Cursors.Default
        Me.RecLabel_52.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.RecLabel_52, "RecLabel_52")
        Me.RecLabel_52.Name = "RecLabel_52"
        '
        'RecLabel_54
        '
        Me.RecLabel_54.BackColor = System.Drawing.SystemColors.Control
        Me.RecLabel_54.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RecLabel_54.Cursor = System.Windows.Forms.Cursors.Default
        Me.RecLabel_54.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.RecLabel_54, "RecLabel_54")
        Me.RecLabel_54.Name = "RecLabel_54"
        '
        'RecLabel_51
        '
        Me.RecLabel_51.BackColor = System.Drawing.SystemColors.Control
        Me.RecLabel_51.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RecLabel_51.Cursor = System.Windows.Forms.Cursors.Default
        Me.RecLabel_51.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.RecLabel_51, "RecLabel_51")
        Me.RecLabel_51.Name = "RecLabel_51"
        '
        'ASRTabPage6
        '
        Me.ASRTabPage6.Controls.Add(Me.SendFrame_6)
        Me.ASRTabPage6.Controls.Add(Me.ReceiveFrame_6)
        resources.ApplyResources(Me.ASRTabPage6, "ASRTabPage6")
        Me.ASRTabPage6.Name = "ASRTabPage6"
        Me.ASRTabPage6.UseVisualStyleBackColor = True
        '
        'SendFrame_6
        '
        Me.SendFrame_6.BackColor = System.Drawing.SystemColors.Control
        Me.SendFrame_6.Controls.Add(Me.Send_NoPanel_6)
        Me.SendFrame_6.Controls.Add(Me.Send_SizePanel_6)
        Me.SendFrame_6.Controls.Add(Me.Send_TopPanel_6)
        Me.SendFrame_6.Controls.Add(Me.Send_IOPanel_6)
        Me.SendFrame_6.Controls.Add(Me.SendLabel_63)
        Me.SendFrame_6.Controls.Add(Me.SendLabel_62)
        Me.SendFrame_6.Controls.Add(Me.SendLabel_64)
        Me.SendFrame_6.Controls.Add(Me.SendLabel_61)
        Me.SendFrame_6.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.SendFrame_6, "SendFrame_6")
        Me.SendFrame_6.Name = "SendFrame_6"
        Me.SendFrame_6.TabStop = False
        '
        'Send_NoPanel_6
        '
        Me.Send_NoPanel_6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Send_NoPanel_6.Controls.Add(Me.LineNo_Label_69)
        Me.Send_NoPanel_6.Controls.Add(Me.LineNo_Label_68)
        Me.Send_NoPanel_6.Controls.Add(Me.LineNo_Label_66)
        Me.Send_NoPanel_6.Controls.Add(Me.LineNo_Label_67)
        Me.Send_NoPanel_6.Controls.Add(Me.LineNo_Label_65)
        Me.Send_NoPanel_6.Controls.Add(Me.LineNo_Label_64)
        Me.Send_NoPanel_6.Controls.Add(Me.LineNo_Label_63)
        Me.Send_NoPanel_6.Controls.Add(Me.LineNo_Label_62)
        Me.Send_NoPanel_6.Controls.Add(Me.LineNo_Label_61)
        resources.ApplyResources(Me.Send_NoPanel_6, "Send_NoPanel_6")
        Me.Send_NoPanel_6.Name = "Send_NoPanel_6"
        '
        'LineNo_Label_69
        '
        Me.LineNo_Label_69.BackColor = System.Drawing.SystemColors.Control
        Me.LineNo_Label_69.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LineNo_Label_69.Cursor = System.Windows.Forms.Cursors.Default
        Me.LineNo_Label_69.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LineNo_Label_69.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.LineNo_Label_69, "LineNo_Label_69")
        Me.LineNo_Label_69.Name = "LineNo_Label_69"
        '
        'LineNo_Label_68
        '
        Me.LineNo_Label_68.BackColor = System.Drawing.SystemColors.Control
        Me.LineNo_Label_68.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LineNo_Label_68.Cursor = System.Windows.Forms.Cursors.Default
        Me.LineNo_Label_68.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LineNo_Label_68.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.LineNo_Label_68, "LineNo_Label_68")
        Me.LineNo_Label_68.Name = "LineNo_Label_68"
        '
        'LineNo_Label_66
        '
        Me.LineNo_Label_66.BackColor = System.Drawing.SystemColors.Control
        Me.LineNo_Label_66.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LineNo_Label_66.Cursor = System.Windows.Forms.Cursors.Default
        Me.LineNo_Label_66.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LineNo_Label_66.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.LineNo_Label_66, "LineNo_Label_66")
        Me.LineNo_Label_66.Name = "LineNo_Label_66"
        '
        'LineNo_Label_67
        '
        Me.LineNo_Label_67.BackColor = System.Drawing.SystemColors.Control
        Me.LineNo_Label_67.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LineNo_Label_67.Cursor = System.Windows.Forms.Cursors.Default
        Me.LineNo_Label_67.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LineNo_Label_67.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.LineNo_Label_67, "LineNo_Label_67")
        Me.LineNo_Label_67.Name = "LineNo_Label_67"
        '
        'LineNo_Label_65
        '
        Me.LineNo_Label_65.BackColor = System.Drawing.SystemColors.Control
        Me.LineNo_Label_65.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LineNo_Label_65.Cursor = System.Windows.Forms.Cursors.Default
        Me.LineNo_Label_65.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LineNo_Label_65.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.LineNo_Label_65, "LineNo_Label_65")
        Me.LineNo_Label_65.Name = "LineNo_Label_65"
        '
        'LineNo_Label_64
        '
        Me.LineNo_Label_64.BackColor = System.Drawing.SystemColors.Control
        Me.LineNo_Label_64.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LineNo_Label_64.Cursor = System.Windows.Forms.Cursors.Default
        Me.LineNo_Label_64.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LineNo_Label_64.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.LineNo_Label_64, "LineNo_Label_64")
        Me.LineNo_Label_64.Name = "LineNo_Label_64"
        '
        'LineNo_Label_63
        '
        Me.LineNo_Label_63.BackColor = System.Drawing.SystemColors.Control
        Me.LineNo_Label_63.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LineNo_Label_63.Cursor = System.Windows.Forms.Cursors.Default
        Me.LineNo_Label_63.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LineNo_Label_63.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.LineNo_Label_63, "LineNo_Label_63")
        Me.LineNo_Label_63.Name = "LineNo_Label_63"
        '
        'LineNo_Label_62
        '
        Me.LineNo_Label_62.BackColor = System.Drawing.SystemColors.Control
        Me.LineNo_Label_62.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LineNo_Label_62.Cursor = System.Windows.Forms.Cursors.Default
        Me.LineNo_Label_62.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LineNo_Label_62.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.LineNo_Label_62, "LineNo_Label_62")
        Me.LineNo_Label_62.Name = "LineNo_Label_62"
        '
        'LineNo_Label_61
        '
        Me.LineNo_Label_61.BackColor = System.Drawing.SystemColors.Control
        Me.LineNo_Label_61.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LineNo_Label_61.Cursor = System.Windows.Forms.Cursors.Default
        Me.LineNo_Label_61.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LineNo_Label_61.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.LineNo_Label_61, "LineNo_Label_61")
        Me.LineNo_Label_61.Name = "LineNo_Label_61"
        '
        'Send_SizePanel_6
        '
        Me.Send_SizePanel_6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Send_SizePanel_6, "Send_SizePanel_6")
        Me.Send_SizePanel_6.Name = "Send_SizePanel_6"
        '
        'Send_TopPanel_6
        '
        Me.Send_TopPanel_6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Send_TopPanel_6, "Send_TopPanel_6")
        Me.Send_TopPanel_6.Name = "Send_TopPanel_6"
        '
        'Send_IOPanel_6
        '
        Me.Send_IOPanel_6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Send_IOPanel_6.Controls.Add(Me.Line_Label_69)
        Me.Send_IOPanel_6.Controls.Add(Me.Line_Label_68)
        Me.Send_IOPanel_6.Controls.Add(Me.Line_Label_66)
        Me.Send_IOPanel_6.Controls.Add(Me.Line_Label_67)
        Me.Send_IOPanel_6.Controls.Add(Me.Line_Label_65)
        Me.Send_IOPanel_6.Controls.Add(Me.Line_Label_64)
        Me.Send_IOPanel_6.Controls.Add(Me.Line_Label_63)
        Me.Send_IOPanel_6.Controls.Add(Me.Line_Label_62)
        Me.Send_IOPanel_6.Controls.Add(Me.Line_Label_61)
        resources.ApplyResources(Me.Send_IOPanel_6, "Send_IOPanel_6")
        Me.Send_IOPanel_6.Name = "Send_IOPanel_6"
        '
        'Line_Label_69
        '
        Me.Line_Label_69.BackColor = System.Drawing.SystemColors.Control
        Me.Line_Label_69.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Line_Label_69.Cursor = System.Windows.Forms.Cursors.Default
        Me.Line_Label_69.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Line_Label_69.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Line_Label_69, "Line_Label_69")
        Me.Line_Label_69.Name = "Line_Label_69"
        '
        'Line_Label_68
        '
        Me.Line_Label_68.BackColor = System.Drawing.SystemColors.Control
        Me.Line_Label_68.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Line_Label_68.Cursor = System.Windows.Forms.Cursors.Default
        Me.Line_Label_68.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Line_Label_68.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Line_Label_68, "Line_Label_68")
        Me.Line_Label_68.Name = "Line_Label_68"
        '
        'Line_Label_66
        '
        Me.Line_Label_66.BackColor = System.Drawing.SystemColors.Control
        Me.Line_Label_66.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Line_Label_66.Cursor = System.Windows.Forms.Cursors.Default
        Me.Line_Label_66.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Line_Label_66.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Line_Label_66, "Line_Label_66")
        Me.Line_Label_66.Name = "Line_Label_66"
        '
        'Line_Label_67
        '
        Me.Line_Label_67.BackColor = System.Drawing.SystemColors.Control
        Me.Line_Label_67.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Line_Label_67.Cursor = System.Windows.Forms.Cursors.Default
        Me.Line_Label_67.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Line_Label_67.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Line_Label_67, "Line_Label_67")
        Me.Line_Label_67.Name = "Line_Label_67"
        '
        'Line_Label_65
        '
        Me.Line_Label_65.BackColor = System.Drawing.SystemColors.Control
        Me.Line_Label_65.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Line_Label_65.Cursor = System.Windows.Forms.Cursors.Default
        Me.Line_Label_65.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Line_Label_65.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Line_Label_65, "Line_Label_65")
        Me.Line_Label_65.Name = "Line_Label_65"
        '
        'Line_Label_64
        '
        Me.Line_Label_64.BackColor = System.Drawing.SystemColors.Control
        Me.Line_Label_64.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Line_Label_64.Cursor = System.Windows.Forms.Cursors.Default
        Me.Line_Label_64.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Line_Label_64.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Line_Label_64, "Line_Label_64")
        Me.Line_Label_64.Name = "Line_Label_64"
        '
        'Line_Label_63
        '
        Me.Line_Label_63.BackColor = System.Drawing.SystemColors.Control
        Me.Line_Label_63.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Line_Label_63.Cursor = System.Windows.Forms.Cursors.Default
        Me.Line_Label_63.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Line_Label_63.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Line_Label_63, "Line_Label_63")
        Me.Line_Label_63.Name = "Line_Label_63"
        '
        'Line_Label_62
        '
        Me.Line_Label_62.BackColor = System.Drawing.SystemColors.Control
        Me.Line_Label_62.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Line_Label_62.Cursor = System.Windows.Forms.Cursors.Default
        Me.Line_Label_62.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Line_Label_62.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Line_Label_62, "Line_Label_62")
        Me.Line_Label_62.Name = "Line_Label_62"
        '
        'Line_Label_61
        '
        Me.Line_Label_61.BackColor = System.Drawing.SystemColors.Control
        Me.Line_Label_61.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Line_Label_61.Cursor = System.Windows.Forms.Cursors.Default
        Me.Line_Label_61.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Line_Label_61.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Line_Label_61, "Line_Label_61")
        Me.Line_Label_61.Name = "Line_Label_61"
        '
        'SendLabel_63
        '
        Me.SendLabel_63.BackColor = System.Drawing.SystemColors.Control
        Me.SendLabel_63.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SendLabel_63.Cursor = System.Windows.Forms.Cursors.Default
        Me.SendLabel_63.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.SendLabel_63, "SendLabel_63")
        Me.SendLabel_63.Name = "SendLabel_63"
        '
        'SendLabel_62
        '
        Me.SendLabel_62.BackColor = System.Drawing.SystemColors.Control
        Me.SendLabel_62.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SendLabel_62.Cursor = System.Windows.Forms.Cursors.Default
        Me.SendLabel_62.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.SendLabel_62, "SendLabel_62")
        Me.SendLabel_62.Name = "SendLabel_62"
        '
        'SendLabel_64
        '
        Me.SendLabel_64.BackColor = System.Drawing.SystemColors.Control
        Me.SendLabel_64.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SendLabel_64.Cursor = System.Windows.Forms.Cursors.Default
        Me.SendLabel_64.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.SendLabel_64, "SendLabel_64")
        Me.SendLabel_64.Name = "SendLabel_64"
        '
        'SendLabel_61
        '
        Me.SendLabel_61.BackColor = System.Drawing.SystemColors.Control
        Me.SendLabel_61.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SendLabel_61.Cursor = System.Windows.Forms.Cursors.Default
        Me.SendLabel_61.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.SendLabel_61, "SendLabel_61")
        Me.SendLabel_61.Name = "SendLabel_61"
        '
        'ReceiveFrame_6
        '
        Me.ReceiveFrame_6.BackColor = System.Drawing.SystemColors.Control
        Me.ReceiveFrame_6.Controls.Add(Me.RecNo_Label_6)
        Me.ReceiveFrame_6.Controls.Add(Me.Rec_IOPanel_6)
        Me.ReceiveFrame_6.Controls.Add(Me.RecSize_6)
        Me.ReceiveFrame_6.Controls.Add(Me.RecTop_6)
        Me.ReceiveFrame_6.Controls.Add(Me.RecLabel_63)
        Me.ReceiveFrame_6.Controls.Add(Me.RecLabel_62)
        Me.ReceiveFrame_6.Controls.Add(Me.RecLabel_64)
        Me.ReceiveFrame_6.Controls.Add(Me.RecLabel_61)
        Me.ReceiveFrame_6.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.ReceiveFrame_6, "ReceiveFrame_6")
        Me.ReceiveFrame_6.Name = "ReceiveFrame_6"
        Me.ReceiveFrame_6.TabStop = False
        '
        'RecNo_Label_6
        '
        Me.RecNo_Label_6.BackColor = System.Drawing.SystemColors.Window
        Me.RecNo_Label_6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RecNo_Label_6.Cursor = System.Windows.Forms.Cursors.Default
        Me.RecNo_Label_6.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.RecNo_Label_6, "RecNo_Label_6")
        Me.RecNo_Label_6.Name = "RecNo_Label_6"
        '
        'Rec_IOPanel_6
        '
        Me.Rec_IOPanel_6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Rec_IOPanel_6.Controls.Add(Me.Rec_IOCombo_6)
        resources.ApplyResources(Me.Rec_IOPanel_6, "Rec_IOPanel_6")
        Me.Rec_IOPanel_6.Name = "Rec_IOPanel_6"
        '
        'Rec_IOCombo_6
        '
        Me.Rec_IOCombo_6.BackColor = System.Drawing.SystemColors.Window
        Me.Rec_IOCombo_6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Rec_IOCombo_6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.Rec_IOCombo_6, "Rec_IOCombo_6")
        Me.Rec_IOCombo_6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Rec_IOCombo_6.Name = "Rec_IOCombo_6"
        '
        'RecSize_6
        '
        Me.RecSize_6.AcceptsReturn = True
        Me.RecSize_6.BackColor = System.Drawing.SystemColors.Window
        Me.RecSize_6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RecSize_6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.RecSize_6.ForeColor = System.Drawing.SystemColors.WindowText
        resources.ApplyResources(Me.RecSize_6, "RecSize_6")
        Me.RecSize_6.Name = "RecSize_6"
        '
        'RecTop_6
        '
        Me.RecTop_6.AcceptsReturn = True
        Me.RecTop_6.BackColor = System.Drawing.SystemColors.Window
        Me.RecTop_6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RecTop_6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.RecTop_6.ForeColor = System.Drawing.SystemColors.WindowText
        resources.ApplyResources(Me.RecTop_6, "RecTop_6")
        Me.RecTop_6.Name = "RecTop_6"
        '
        'RecLabel_63
        '
        Me.RecLabel_63.BackColor = System.Drawing.SystemColors.Control
        Me.RecLabel_63.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RecLabel_63.Cursor = System.Windows.Forms.Cursors.Default
        Me.RecLabel_63.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.RecLabel_63, "RecLabel_63")
        Me.RecLabel_63.Name = "RecLabel_63"
        '
        'RecLabel_62
        '
        Me.RecLabel_62.BackColor = System.Drawing.SystemColors.Control
        Me.RecLabel_62.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RecLabel_62.Cursor = System.Windows.Forms.Cursors.Default
        Me.RecLabel_62.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.RecLabel_62, "RecLabel_62")
        Me.RecLabel_62.Name = "RecLabel_62"
        '
        'RecLabel_64
        '
        Me.RecLabel_64.BackColor = System.Drawing.SystemColors.Control
        Me.RecLabel_64.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RecLabel_64.Cursor = System.Windows.Forms.Cursors.Default
        Me.RecLabel_64.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.RecLabel_64, "RecLabel_64")
        Me.RecLabel_64.Name = "RecLabel_64"
        '
        'RecLabel_61
        '
        Me.RecLabel_61.BackColor = System.Drawing.SystemColors.Control
        Me.RecLabel_61.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RecLabel_61.Cursor = System.Windows.Forms.Cursors.Default
        Me.RecLabel_61.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.RecLabel_61, "RecLabel_61")
        Me.RecLabel_61.Name = "RecLabel_61"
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
        Me.mnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuConnection, Me.mnuUnConnection, Me.mnuCheck, Me.mnuSet, Me.mnuExit})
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
        'frmASRIO
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Check_Command)
        Me.Controls.Add(Me.MainMenu1)
        Me.Controls.Add(Me.Conn_Command)
        Me.Controls.Add(Me.UnConnect_Command)
        Me.Controls.Add(Me.Exit_Command)
        Me.Controls.Add(Me.Setting_Command)
        Me.Controls.Add(Me.ASRTabControl)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "frmASRIO"
        Me.ASRTabControl.ResumeLayout(False)
        Me.ASRTabPage1.ResumeLayout(False)
        Me.SendFrame_1.ResumeLayout(False)
        Me.Send_NoPanel_1.ResumeLayout(False)
        Me.Send_IOPanel_1.ResumeLayout(False)
        Me.ReceiveFrame_1.ResumeLayout(False)
        Me.ReceiveFrame_1.PerformLayout()
        Me.Rec_IOPanel_1.ResumeLayout(False)
        Me.ASRTabPage2.ResumeLayout(False)
        Me.SendFrame_2.ResumeLayout(False)
        Me.Send_NoPanel_2.ResumeLayout(False)
        Me.Send_IOPanel_2.ResumeLayout(False)
        Me.ReceiveFrame_2.ResumeLayout(False)
        Me.ReceiveFrame_2.PerformLayout()
        Me.Rec_IOPanel_2.ResumeLayout(False)
        Me.ASRTabPage3.ResumeLayout(False)
        Me.SendFrame_3.ResumeLayout(False)
        Me.Send_NoPanel_3.ResumeLayout(False)
        Me.Send_IOPanel_3.ResumeLayout(False)
        Me.ReceiveFrame_3.ResumeLayout(False)
        Me.ReceiveFrame_3.PerformLayout()
        Me.Rec_IOPanel_3.ResumeLayout(False)
        Me.ASRTabPage4.ResumeLayout(False)
        Me.SendFrame_4.ResumeLayout(False)
        Me.Send_NoPanel_4.ResumeLayout(False)
        Me.Send_IOPanel_4.ResumeLayout(False)
        Me.ReceiveFrame_4.ResumeLayout(False)
        Me.ReceiveFrame_4.PerformLayout()
        Me.Rec_IOPanel_4.ResumeLayout(False)
        Me.ASRTabPage5.ResumeLayout(False)
        Me.SendFrame_5.ResumeLayout(False)
        Me.Send_NoPanel_5.ResumeLayout(False)
        Me.Send_IOPanel_5.ResumeLayout(False)
        Me.ReceiveFrame_5.ResumeLayout(False)
        Me.ReceiveFrame_5.PerformLayout()
        Me.Rec_IOPanel_5.ResumeLayout(False)
        Me.ASRTabPage6.ResumeLayout(False)
        Me.SendFrame_6.ResumeLayout(False)
        Me.Send_NoPanel_6.ResumeLayout(False)
        Me.Send_IOPanel_6.ResumeLayout(False)
        Me.ReceiveFrame_6.ResumeLayout(False)
        Me.ReceiveFrame_6.PerformLayout()
        Me.Rec_IOPanel_6.ResumeLayout(False)
        Me.MainMenu1.ResumeLayout(False)
        Me.MainMenu1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

	End Sub
#End Region 
End Class
