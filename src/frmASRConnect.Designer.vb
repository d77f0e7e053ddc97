Partial Class frmASRConnect
	Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナで生成されたコード "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmASRConnect))
		Me.MainMenu1 = New System.Windows.Forms.MenuStrip
		Me.mnuFile = New System.Windows.Forms.ToolStripMenuItem
		Me.mnuConnection = New System.Windows.Forms.ToolStripMenuItem
		Me.mnuUnConnection = New System.Windows.Forms.ToolStripMenuItem
		Me.mnuCheck = New System.Windows.Forms.ToolStripMenuItem
		Me.mnuSet = New System.Windows.Forms.ToolStripMenuItem
		Me.mnuExit = New System.Windows.Forms.ToolStripMenuItem
		Me.mnuHelp = New System.Windows.Forms.ToolStripMenuItem
		Me.mnuOperationManual = New System.Windows.Forms.ToolStripMenuItem
		Me.mnuAbout = New System.Windows.Forms.ToolStripMenuItem
		Me.Conn_Command = New System.Windows.Forms.Button
		Me.UnConnect_Command = New System.Windows.Forms.Button
		Me.Exit_Command = New System.Windows.Forms.Button
		Me.Setting_Command = New System.Windows.Forms.Button
		Me.TabPage3 = New System.Windows.Forms.TabPage
		Me.TabPage4 = New System.Windows.Forms.TabPage
		Me.TabPage5 = New System.Windows.Forms.TabPage
		Me.TabPage6 = New System.Windows.Forms.TabPage
		Me.ASRTabPage6 = New System.Windows.Forms.TabPage
		Me.OpenTypeFrame_6 = New System.Windows.Forms.GroupBox
		Me.TypeLabel_63 = New System.Windows.Forms.Label
		Me.UnitLabel_62 = New System.Windows.Forms.Label
		Me.UnitLabel_61 = New System.Windows.Forms.Label
		Me.RetryInterval_6 = New System.Windows.Forms.TextBox
		Me.RetryTime_6 = New System.Windows.Forms.TextBox
		Me.TypeLabel_62 = New System.Windows.Forms.Label
		Me.TypeLabel_61 = New System.Windows.Forms.Label
		Me.OpenType_Combo_6 = New System.Windows.Forms.ComboBox
		Me.SendFrame_6 = New System.Windows.Forms.GroupBox
		Me.SendType_Button_61 = New System.Windows.Forms.RadioButton
		Me.SendPanel_6 = New System.Windows.Forms.Panel
		Me.SendCyclic_Button_62 = New System.Windows.Forms.RadioButton
		Me.SendCyclic_Button_61 = New System.Windows.Forms.RadioButton
		Me.SendCyclic_Button_63 = New System.Windows.Forms.RadioButton
		Me.SendCyclic_Button_64 = New System.Windows.Forms.RadioButton
		Me.SendCyclic_6 = New System.Windows.Forms.TextBox
		Me.SendLabel_62 = New System.Windows.Forms.Label
		Me.SendLabel_61 = New System.Windows.Forms.Label
		Me.SendType_Button_62 = New System.Windows.Forms.RadioButton
		Me.OtherFrame_6 = New System.Windows.Forms.GroupBox
		Me.Other_Button_62 = New System.Windows.Forms.RadioButton
		Me.Other_Button_61 = New System.Windows.Forms.RadioButton
		Me.OtherPanel_6 = New System.Windows.Forms.Panel
		Me.IPSet_Text_61 = New System.Windows.Forms.TextBox
		Me.IPSet_Text_62 = New System.Windows.Forms.TextBox
		Me.IPSet_Text_63 = New System.Windows.Forms.TextBox
		Me.IPSet_Text_64 = New System.Windows.Forms.TextBox
		Me.Adr_Label_61 = New System.Windows.Forms.Label
		Me.Adr_Label_62 = New System.Windows.Forms.Label
		Me.Adr_Label_63 = New System.Windows.Forms.Label
		Me.OtherLabel_63 = New System.Windows.Forms.Label
		Me.OtherLabel_62 = New System.Windows.Forms.Label
		Me.OtherPortNo_6 = New System.Windows.Forms.TextBox
		Me.OtherLabel_61 = New System.Windows.Forms.Label
		Me.OwnFrame_6 = New System.Windows.Forms.GroupBox
		Me.OwnPanel_61 = New System.Windows.Forms.Panel
		Me.OwnPro_Button_62 = New System.Windows.Forms.RadioButton
		Me.OwnPro_Button_61 = New System.Windows.Forms.RadioButton
		Me.OwnPanel_62 = New System.Windows.Forms.Panel
		Me.OwnType_Button_62 = New System.Windows.Forms.RadioButton
		Me.OwnType_Button_61 = New System.Windows.Forms.RadioButton
		Me.OwnCheckBox_62 = New System.Windows.Forms.CheckBox
		Me.OwnCheckBox_61 = New System.Windows.Forms.CheckBox
		Me.OwnLabel_63 = New System.Windows.Forms.Label
		Me.OwnLabel_62 = New System.Windows.Forms.Label
		Me.OwnPortNo_6 = New System.Windows.Forms.TextBox
		Me.OwnLabel_64 = New System.Windows.Forms.Label
		Me.OwnLabel_61 = New System.Windows.Forms.Label
		Me.ASRTabPage5 = New System.Windows.Forms.TabPage
		Me.OpenTypeFrame_5 = New System.Windows.Forms.GroupBox
		Me.TypeLabel_53 = New System.Windows.Forms.Label
		Me.UnitLabel_52 = New System.Windows.Forms.Label
		Me.UnitLabel_51 = New System.Windows.Forms.Label
		Me.RetryInterval_5 = New System.Windows.Forms.TextBox
		Me.RetryTime_5 = New System.Windows.Forms.TextBox
		Me.TypeLabel_52 = New System.Windows.Forms.Label
		Me.TypeLabel_51 = New System.Windows.Forms.Label
		Me.OpenType_Combo_5 = New System.Windows.Forms.ComboBox
		Me.SendFrame_5 = New System.Windows.Forms.GroupBox
		Me.SendType_Button_51 = New System.Windows.Forms.RadioButton
		Me.SendPanel_5 = New System.Windows.Forms.Panel
		Me.SendCyclic_Button_52 = New System.Windows.Forms.RadioButton
		Me.SendCyclic_Button_51 = New System.Windows.Forms.RadioButton
		Me.SendCyclic_Button_53 = New System.Windows.Forms.RadioButton
		Me.SendCyclic_Button_54 = New System.Windows.Forms.RadioButton
		Me.SendCyclic_5 = New System.Windows.Forms.TextBox
		Me.SendLabel_52 = New System.Windows.Forms.Label
		Me.SendLabel_51 = New System.Windows.Forms.Label
		Me.SendType_Button_52 = New System.Windows.Forms.RadioButton
		Me.OtherFrame_5 = New System.Windows.Forms.GroupBox
		Me.Other_Button_52 = New System.Windows.Forms.RadioButton
		Me.Other_Button_51 = New System.Windows.Forms.RadioButton
		Me.OtherPanel_5 = New System.Windows.Forms.Panel
		Me.IPSet_Text_51 = New System.Windows.Forms.TextBox
		Me.IPSet_Text_52 = New System.Windows.Forms.TextBox
		Me.IPSet_Text_53 = New System.Windows.Forms.TextBox
		Me.IPSet_Text_54 = New System.Windows.Forms.TextBox
		Me.Adr_Label_51 = New System.Windows.Forms.Label
		Me.Adr_Label_52 = New System.Windows.Forms.Label
		Me.Adr_Label_53 = New System.Windows.Forms.Label
		Me.OtherLabel_53 = New System.Windows.Forms.Label
		Me.OtherLabel_52 = New System.Windows.Forms.Label
		Me.OtherPortNo_5 = New System.Windows.Forms.TextBox
		Me.OtherLabel_51 = New System.Windows.Forms.Label
		Me.OwnFrame_5 = New System.Windows.Forms.GroupBox
		Me.OwnPanel_51 = New System.Windows.Forms.Panel
		Me.OwnPro_Button_52 = New System.Windows.Forms.RadioButton
		Me.OwnPro_Button_51 = New System.Windows.Forms.RadioButton
		Me.OwnPanel_52 = New System.Windows.Forms.Panel
		Me.OwnType_Button_52 = New System.Windows.Forms.RadioButton
		Me.OwnType_Button_51 = New System.Windows.Forms.RadioButton
		Me.OwnCheckBox_52 = New System.Windows.Forms.CheckBox
		Me.OwnCheckBox_51 = New System.Windows.Forms.CheckBox
		Me.OwnLabel_53 = New System.Windows.Forms.Label
		Me.OwnLabel_52 = New System.Windows.Forms.Label
		Me.OwnPortNo_5 = New System.Windows.Forms.TextBox
		Me.OwnLabel_54 = New System.Windows.Forms.Label
		Me.OwnLabel_51 = New System.Windows.Forms.Label
		Me.ASRTabPage4 = New System.Windows.Forms.TabPage
		Me.OpenTypeFrame_4 = New System.Windows.Forms.GroupBox
		Me.TypeLabel_43 = New System.Windows.Forms.Label
		Me.UnitLabel_42 = New System.Windows.Forms.Label
		Me.UnitLabel_41 = New System.Windows.Forms.Label
		Me.RetryInterval_4 = New System.Windows.Forms.TextBox
		Me.RetryTime_4 = New System.Windows.Forms.TextBox
		Me.TypeLabel_42 = New System.Windows.Forms.Label
		Me.TypeLabel_41 = New System.Windows.Forms.Label
		Me.OpenType_Combo_4 = New System.Windows.Forms.ComboBox
		Me.SendFrame_4 = New System.Windows.Forms.GroupBox
		Me.SendType_Button_41 = New System.Windows.Forms.RadioButton
		Me.SendPanel_4 = New System.Windows.Forms.Panel
		Me.SendCyclic_Button_42 = New System.Windows.Forms.RadioButton
		Me.SendCyclic_Button_41 = New System.Windows.Forms.RadioButton
		Me.SendCyclic_Button_43 = New System.Windows.Forms.RadioButton
		Me.SendCyclic_Button_44 = New System.Windows.Forms.RadioButton
		Me.SendCyclic_4 = New System.Windows.Forms.TextBox
		Me.SendLabel_42 = New System.Windows.Forms.Label
		Me.SendLabel_41 = New System.Windows.Forms.Label
		Me.SendType_Button_42 = New System.Windows.Forms.RadioButton
		Me.OtherFrame_4 = New System.Windows.Forms.GroupBox
		Me.Other_Button_42 = New System.Windows.Forms.RadioButton
		Me.Other_Button_41 = New System.Windows.Forms.RadioButton
		Me.OtherPanel_4 = New System.Windows.Forms.Panel
		Me.IPSet_Text_41 = New System.Windows.Forms.TextBox
		Me.IPSet_Text_42 = New System.Windows.Forms.TextBox
		Me.IPSet_Text_43 = New System.Windows.Forms.TextBox
		Me.IPSet_Text_44 = New System.Windows.Forms.TextBox
		Me.Adr_Label_41 = New System.Windows.Forms.Label
		Me.Adr_Label_42 = New System.Windows.Forms.Label
		Me.Adr_Label_43 = New System.Windows.Forms.Label
		Me.OtherLabel_43 = New System.Windows.Forms.Label
		Me.OtherLabel_42 = New System.Windows.Forms.Label
		Me.OtherPortNo_4 = New System.Windows.Forms.TextBox
		Me.OtherLabel_41 = New System.Windows.Forms.Label
		Me.OwnFrame_4 = New System.Windows.Forms.GroupBox
		Me.OwnPanel_41 = New System.Windows.Forms.Panel
		Me.OwnPro_Button_42 = New System.Windows.Forms.RadioButton
		Me.OwnPro_Button_41 = New System.Windows.Forms.RadioButton
		Me.OwnPanel_42 = New System.Windows.Forms.Panel
		Me.OwnType_Button_42 = New System.Windows.Forms.RadioButton
		Me.OwnType_Button_41 = New System.Windows.Forms.RadioButton
		Me.OwnCheckBox_42 = New System.Windows.Forms.CheckBox
		Me.OwnCheckBox_41 = New System.Windows.Forms.CheckBox
		Me.OwnLabel_43 = New System.Windows.Forms.Label
		Me.OwnLabel_42 = New System.Windows.Forms.Label
		Me.OwnPortNo_4 = New System.Windows.Forms.TextBox
		Me.OwnLabel_44 = New System.Windows.Forms.Label
		Me.OwnLabel_41 = New System.Windows.Forms.Label
		Me.ASRTabPage3 = New System.Windows.Forms.TabPage
		Me.OpenTypeFrame_3 = New System.Windows.Forms.GroupBox
		Me.TypeLabel_33 = New System.Windows.Forms.Label
		Me.UnitLabel_32 = New System.Windows.Forms.Label
		Me.UnitLabel_31 = New System.Windows.Forms.Label
		Me.RetryInterval_3 = New System.Windows.Forms.TextBox
		Me.RetryTime_3 = New System.Windows.Forms.TextBox
		Me.TypeLabel_32 = New System.Windows.Forms.Label
		Me.TypeLabel_31 = New System.Windows.Forms.Label
		Me.OpenType_Combo_3 = New System.Windows.Forms.ComboBox
		Me.SendFrame_3 = New System.Windows.Forms.GroupBox
		Me.SendType_Button_31 = New System.Windows.Forms.RadioButton
		Me.SendPanel_3 = New System.Windows.Forms.Panel
		Me.SendCyclic_Button_32 = New System.Windows.Forms.RadioButton
		Me.SendCyclic_Button_31 = New System.Windows.Forms.RadioButton
		Me.SendCyclic_Button_33 = New System.Windows.Forms.RadioButton
		Me.SendCyclic_Button_34 = New System.Windows.Forms.RadioButton
		Me.SendCyclic_3 = New System.Windows.Forms.TextBox
		Me.SendLabel_32 = New System.Windows.Forms.Label
		Me.SendLabel_31 = New System.Windows.Forms.Label
		Me.SendType_Button_32 = New System.Windows.Forms.RadioButton
		Me.OtherFrame_3 = New System.Windows.Forms.GroupBox
		Me.Other_Button_32 = New System.Windows.Forms.RadioButton
		Me.Other_Button_31 = New System.Windows.Forms.RadioButton
		Me.OtherPanel_3 = New System.Windows.Forms.Panel
		Me.IPSet_Text_31 = New System.Windows.Forms.TextBox
		Me.IPSet_Text_32 = New System.Windows.Forms.TextBox
		Me.IPSet_Text_33 = New System.Windows.Forms.TextBox
		Me.IPSet_Text_34 = New System.Windows.Forms.TextBox
		Me.Adr_Label_31 = New System.Windows.Forms.Label
		Me.Adr_Label_32 = New System.Windows.Forms.Label
		Me.Adr_Label_33 = New System.Windows.Forms.Label
		Me.OtherLabel_33 = New System.Windows.Forms.Label
		Me.OtherLabel_32 = New System.Windows.Forms.Label
		Me.OtherPortNo_3 = New System.Windows.Forms.TextBox
		Me.OtherLabel_31 = New System.Windows.Forms.Label
		Me.OwnFrame_3 = New System.Windows.Forms.GroupBox
		Me.OwnPanel_31 = New System.Windows.Forms.Panel
		Me.OwnPro_Button_32 = New System.Windows.Forms.RadioButton
		Me.OwnPro_Button_31 = New System.Windows.Forms.RadioButton
		Me.OwnPanel_32 = New System.Windows.Forms.Panel
		Me.OwnType_Button_32 = New System.Windows.Forms.RadioButton
		Me.OwnType_Button_31 = New System.Windows.Forms.RadioButton
		Me.OwnCheckBox_32 = New System.Windows.Forms.CheckBox
		Me.OwnCheckBox_31 = New System.Windows.Forms.CheckBox
		Me.OwnLabel_33 = New System.Windows.Forms.Label
		Me.OwnLabel_32 = New System.Windows.Forms.Label
		Me.OwnPortNo_3 = New System.Windows.Forms.TextBox
		Me.OwnLabel_34 = New System.Windows.Forms.Label
		Me.OwnLabel_31 = New System.Windows.Forms.Label
		Me.ASRTabPage2 = New System.Windows.Forms.TabPage
		Me.OpenTypeFrame_2 = New System.Windows.Forms.GroupBox
		Me.TypeLabel_23 = New System.Windows.Forms.Label
		Me.UnitLabel_22 = New System.Windows.Forms.Label
		Me.UnitLabel_21 = New System.Windows.Forms.Label
		Me.RetryInterval_2 = New System.Windows.Forms.TextBox
		Me.RetryTime_2 = New System.Windows.Forms.TextBox
		Me.TypeLabel_22 = New System.Windows.Forms.Label
		Me.TypeLabel_21 = New System.Windows.Forms.Label
		Me.OpenType_Combo_2 = New System.Windows.Forms.ComboBox
		Me.SendFrame_2 = New System.Windows.Forms.GroupBox
		Me.SendType_Button_21 = New System.Windows.Forms.RadioButton
		Me.SendPanel_2 = New System.Windows.Forms.Panel
		Me.SendCyclic_Button_22 = New System.Windows.Forms.RadioButton
		Me.SendCyclic_Button_21 = New System.Windows.Forms.RadioButton
		Me.SendCyclic_Button_23 = New System.Windows.Forms.RadioButton
		Me.SendCyclic_Button_24 = New System.Windows.Forms.RadioButton
		Me.SendCyclic_2 = New System.Windows.Forms.TextBox
		Me.SendLabel_22 = New System.Windows.Forms.Label
		Me.SendLabel_21 = New System.Windows.Forms.Label
		Me.SendType_Button_22 = New System.Windows.Forms.RadioButton
		Me.OtherFrame_2 = New System.Windows.Forms.GroupBox
		Me.Other_Button_22 = New System.Windows.Forms.RadioButton
		Me.Other_Button_21 = New System.Windows.Forms.RadioButton
		Me.OtherPanel_2 = New System.Windows.Forms.Panel
		Me.IPSet_Text_21 = New System.Windows.Forms.TextBox
		Me.IPSet_Text_22 = New System.Windows.Forms.TextBox
		Me.IPSet_Text_23 = New System.Windows.Forms.TextBox
		Me.IPSet_Text_24 = New System.Windows.Forms.TextBox
		Me.Adr_Label_21 = New System.Windows.Forms.Label
		Me.Adr_Label_22 = New System.Windows.Forms.Label
		Me.Adr_Label_23 = New System.Windows.Forms.Label
		Me.OtherLabel_23 = New System.Windows.Forms.Label
		Me.OtherLabel_22 = New System.Windows.Forms.Label
		Me.OtherPortNo_2 = New System.Windows.Forms.TextBox
		Me.OtherLabel_21 = New System.Windows.Forms.Label
		Me.OwnFrame_2 = New System.Windows.Forms.GroupBox
		Me.OwnPanel_21 = New System.Windows.Forms.Panel
		Me.OwnPro_Button_22 = New System.Windows.Forms.RadioButton
		Me.OwnPro_Button_21 = New System.Windows.Forms.RadioButton
		Me.OwnPanel_22 = New System.Windows.Forms.Panel
		Me.OwnType_Button_22 = New System.Windows.Forms.RadioButton
		Me.OwnType_Button_21 = New System.Windows.Forms.RadioButton
		Me.OwnCheckBox_22 = New System.Windows.Forms.CheckBox
		Me.OwnCheckBox_21 = New System.Windows.Forms.CheckBox
		Me.OwnLabel_23 = New System.Windows.Forms.Label
		Me.OwnLabel_22 = New System.Windows.Forms.Label
		Me.OwnPortNo_2 = New System.Windows.Forms.TextBox
		Me.OwnLabel_24 = New System.Windows.Forms.Label
		Me.OwnLabel_21 = New System.Windows.Forms.Label
		Me.ASRTabPage1 = New System.Windows.Forms.TabPage
		Me.OpenTypeFrame_1 = New System.Windows.Forms.GroupBox
		Me.TypeLabel_13 = New System.Windows.Forms.Label
		Me.UnitLabel_12 = New System.Windows.Forms.Label
		Me.UnitLabel_11 = New System.Windows.Forms.Label
		Me.RetryInterval_1 = New System.Windows.Forms.TextBox
		Me.RetryTime_1 = New System.Windows.Forms.TextBox
		Me.TypeLabel_12 = New System.Windows.Forms.Label
		Me.TypeLabel_11 = New System.Windows.Forms.Label
		Me.OpenType_Combo_1 = New System.Windows.Forms.ComboBox
		Me.SendFrame_1 = New System.Windows.Forms.GroupBox
		Me.SendType_Button_11 = New System.Windows.Forms.RadioButton
		Me.SendPanel_1 = New System.Windows.Forms.Panel
		Me.SendCyclic_Button_12 = New System.Windows.Forms.RadioButton
		Me.SendCyclic_Button_11 = New System.Windows.Forms.RadioButton
		Me.SendCyclic_Button_13 = New System.Windows.Forms.RadioButton
		Me.SendCyclic_Button_14 = New System.Windows.Forms.RadioButton
		Me.SendCyclic_1 = New System.Windows.Forms.TextBox
		Me.SendLabel_12 = New System.Windows.Forms.Label
		Me.SendLabel_11 = New System.Windows.Forms.Label
		Me.SendType_Button_12 = New System.Windows.Forms.RadioButton
		Me.OtherFrame_1 = New System.Windows.Forms.GroupBox
		Me.Other_Button_12 = New System.Windows.Forms.RadioButton
		Me.Other_Button_11 = New System.Windows.Forms.RadioButton
		Me.OtherPanel_1 = New System.Windows.Forms.Panel
		Me.IPSet_Text_11 = New System.Windows.Forms.TextBox
		Me.IPSet_Text_12 = New System.Windows.Forms.TextBox
		Me.IPSet_Text_13 = New System.Windows.Forms.TextBox
		Me.IPSet_Text_14 = New System.Windows.Forms.TextBox
		Me.Adr_Label_11 = New System.Windows.Forms.Label
		Me.Adr_Label_12 = New System.Windows.Forms.Label
		Me.Adr_Label_13 = New System.Windows.Forms.Label
		Me.OtherLabel_13 = New System.Windows.Forms.Label
		Me.OtherLabel_12 = New System.Windows.Forms.Label
		Me.OtherPortNo_1 = New System.Windows.Forms.TextBox
		Me.OtherLabel_11 = New System.Windows.Forms.Label
		Me.OwnFrame_1 = New System.Windows.Forms.GroupBox
		Me.OwnPanel_11 = New System.Windows.Forms.Panel
		Me.OwnPro_Button_12 = New System.Windows.Forms.RadioButton
		Me.OwnPro_Button_11 = New System.Windows.Forms.RadioButton
		Me.OwnPanel_12 = New System.Windows.Forms.Panel
		Me.OwnType_Button_12 = New System.Windows.Forms.RadioButton
		Me.OwnType_Button_11 = New System.Windows.Forms.RadioButton
		Me.OwnCheckBox_12 = New System.Windows.Forms.CheckBox
		Me.OwnCheckBox_11 = New System.Windows.Forms.CheckBox
		Me.OwnLabel_13 = New System.Windows.Forms.Label
		Me.OwnLabel_12 = New System.Windows.Forms.Label
		Me.OwnPortNo_1 = New System.Windows.Forms.TextBox
		Me.OwnLabel_14 = New System.Windows.Forms.Label
		Me.OwnLabel_11 = New System.Windows.Forms.Label
		Me.ASRTabControl = New System.Windows.Forms.TabControl
		Me.Check_Command = New System.Windows.Forms.Button
		Me.MainMenu1.SuspendLayout()
		Me.ASRTabPage6.SuspendLayout()
		Me.OpenTypeFrame_6.SuspendLayout()
		Me.SendFrame_6.SuspendLayout()
		Me.SendPanel_6.SuspendLayout()
		Me.OtherFrame_6.SuspendLayout()
		Me.OtherPanel_6.SuspendLayout()
		Me.OwnFrame_6.SuspendLayout()
		Me.OwnPanel_61.SuspendLayout()
		Me.OwnPanel_62.SuspendLayout()
		Me.ASRTabPage5.SuspendLayout()
		Me.OpenTypeFrame_5.SuspendLayout()
		Me.SendFrame_5.SuspendLayout()
		Me.SendPanel_5.SuspendLayout()
		Me.OtherFrame_5.SuspendLayout()
		Me.OtherPanel_5.SuspendLayout()
		Me.OwnFrame_5.SuspendLayout()
		Me.OwnPanel_51.SuspendLayout()
		Me.OwnPanel_52.SuspendLayout()
		Me.ASRTabPage4.SuspendLayout()
		Me.OpenTypeFrame_4.SuspendLayout()
		Me.SendFrame_4.SuspendLayout()
		Me.SendPanel_4.SuspendLayout()
		Me.OtherFrame_4.SuspendLayout()
		Me.OtherPanel_4.SuspendLayout()
		Me.OwnFrame_4.SuspendLayout()
		Me.OwnPanel_41.SuspendLayout()
		Me.OwnPanel_42.SuspendLayout()
		Me.ASRTabPage3.SuspendLayout()
		Me.OpenTypeFrame_3.SuspendLayout()
		Me.SendFrame_3.SuspendLayout()
		Me.SendPanel_3.SuspendLayout()
		Me.OtherFrame_3.SuspendLayout()
		Me.OtherPanel_3.SuspendLayout()
		Me.OwnFrame_3.SuspendLayout()
		Me.OwnPanel_31.SuspendLayout()
		Me.OwnPanel_32.SuspendLayout()
		Me.ASRTabPage2.SuspendLayout()
		Me.OpenTypeFrame_2.SuspendLayout()
		Me.SendFrame_2.SuspendLayout()
		Me.SendPanel_2.SuspendLayout()
		Me.OtherFrame_2.SuspendLayout()
		Me.OtherPanel_2.SuspendLayout()
		Me.OwnFrame_2.SuspendLayout()
		Me.OwnPanel_21.SuspendLayout()
		Me.OwnPanel_22.SuspendLayout()
		Me.ASRTabPage1.SuspendLayout()
		Me.OpenTypeFrame_1.SuspendLayout()
		Me.SendFrame_1.SuspendLayout()
		Me.SendPanel_1.SuspendLayout()
		Me.OtherFrame_1.SuspendLayout()
		Me.OtherPanel_1.SuspendLayout()
		Me.OwnFrame_1.SuspendLayout()
		Me.OwnPanel_11.SuspendLayout()
		Me.OwnPanel_12.SuspendLayout()
		Me.ASRTabControl.SuspendLayout()
		Me.SuspendLayout()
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
		'mnuOperationManual
		'
		Me.mnuOperationManual.Name = "mnuOperationManual"
		resources.ApplyResources(Me.mnuOperationManual, "mnuOperationManual")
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
		'TabPage3
		'
		resources.ApplyResources(Me.TabPage3, "TabPage3")
		Me.TabPage3.Name = "TabPage3"
		Me.TabPage3.UseVisualStyleBackColor = True
		'
		'TabPage4
		'
		resources.ApplyResources(Me.TabPage4, "TabPage4")
		Me.TabPage4.Name = "TabPage4"
		Me.TabPage4.UseVisualStyleBackColor = True
		'
		'TabPage5
		'
		resources.ApplyResources(Me.TabPage5, "TabPage5")
		Me.TabPage5.Name = "TabPage5"
		Me.TabPage5.UseVisualStyleBackColor = True
		'
		'TabPage6
		'
		resources.ApplyResources(Me.TabPage6, "TabPage6")
		Me.TabPage6.Name = "TabPage6"
		Me.TabPage6.UseVisualStyleBackColor = True
		'
		'ASRTabPage6
		'
		Me.ASRTabPage6.Controls.Add(Me.OpenTypeFrame_6)
		Me.ASRTabPage6.Controls.Add(Me.SendFrame_6)
		Me.ASRTabPage6.Controls.Add(Me.OtherFrame_6)
		Me.ASRTabPage6.Controls.Add(Me.OwnFrame_6)
		resources.ApplyResources(Me.ASRTabPage6, "ASRTabPage6")
		Me.ASRTabPage6.Name = "ASRTabPage6"
		Me.ASRTabPage6.UseVisualStyleBackColor = True
		'
		'OpenTypeFrame_6
		'
		Me.OpenTypeFrame_6.BackColor = System.Drawing.SystemColors.Control
		Me.OpenTypeFrame_6.Controls.Add(Me.TypeLabel_63)
		Me.OpenTypeFrame_6.Controls.Add(Me.UnitLabel_62)
		Me.OpenTypeFrame_6.Controls.Add(Me.UnitLabel_61)
		Me.OpenTypeFrame_6.Controls.Add(Me.RetryInterval_6)
		Me.OpenTypeFrame_6.Controls.Add(Me.RetryTime_6)
		Me.OpenTypeFrame_6.Controls.Add(Me.TypeLabel_62)
		Me.OpenTypeFrame_6.Controls.Add(Me.TypeLabel_61)
		Me.OpenTypeFrame_6.Controls.Add(Me.OpenType_Combo_6)
		Me.OpenTypeFrame_6.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.OpenTypeFrame_6, "OpenTypeFrame_6")
		Me.OpenTypeFrame_6.Name = "OpenTypeFrame_6"
		Me.OpenTypeFrame_6.TabStop = False
		'
		'TypeLabel_63
		'
		Me.TypeLabel_63.BackColor = System.Drawing.SystemColors.Control
		Me.TypeLabel_63.Cursor = System.Windows.Forms.Cursors.Default
		Me.TypeLabel_63.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.TypeLabel_63, "TypeLabel_63")
		Me.TypeLabel_63.Name = "TypeLabel_63"
		'
		'UnitLabel_62
		'
		Me.UnitLabel_62.BackColor = System.Drawing.SystemColors.Control
		Me.UnitLabel_62.Cursor = System.Windows.Forms.Cursors.Default
		Me.UnitLabel_62.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.UnitLabel_62, "UnitLabel_62")
		Me.UnitLabel_62.Name = "UnitLabel_62"
		'
		'UnitLabel_61
		'
		Me.UnitLabel_61.BackColor = System.Drawing.SystemColors.Control
		Me.UnitLabel_61.Cursor = System.Windows.Forms.Cursors.Default
		Me.UnitLabel_61.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.UnitLabel_61, "UnitLabel_61")
		Me.UnitLabel_61.Name = "UnitLabel_61"
		'
		'RetryInterval_6
		'
		Me.RetryInterval_6.AcceptsReturn = True
		Me.RetryInterval_6.BackColor = System.Drawing.SystemColors.Window
		Me.RetryInterval_6.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.RetryInterval_6.ForeColor = System.Drawing.SystemColors.WindowText
		resources.ApplyResources(Me.RetryInterval_6, "RetryInterval_6")
		Me.RetryInterval_6.Name = "RetryInterval_6"
		'
		'RetryTime_6
		'
		Me.RetryTime_6.AcceptsReturn = True
		Me.RetryTime_6.BackColor = System.Drawing.SystemColors.Window
		Me.RetryTime_6.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.RetryTime_6.ForeColor = System.Drawing.SystemColors.WindowText
		resources.ApplyResources(Me.RetryTime_6, "RetryTime_6")
		Me.RetryTime_6.Name = "RetryTime_6"
		'
		'TypeLabel_62
		'
		Me.TypeLabel_62.BackColor = System.Drawing.SystemColors.Control
		Me.TypeLabel_62.Cursor = System.Windows.Forms.Cursors.Default
		Me.TypeLabel_62.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.TypeLabel_62, "TypeLabel_62")
		Me.TypeLabel_62.Name = "TypeLabel_62"
		'
		'TypeLabel_61
		'
		Me.TypeLabel_61.BackColor = System.Drawing.SystemColors.Control
		Me.TypeLabel_61.Cursor = System.Windows.Forms.Cursors.Default
		Me.TypeLabel_61.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.TypeLabel_61, "TypeLabel_61")
		Me.TypeLabel_61.Name = "TypeLabel_61"
		'
		'OpenType_Combo_6
		'
		Me.OpenType_Combo_6.BackColor = System.Drawing.SystemColors.Window
		Me.OpenType_Combo_6.Cursor = System.Windows.Forms.Cursors.Default
		Me.OpenType_Combo_6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.OpenType_Combo_6.ForeColor = System.Drawing.SystemColors.WindowText
		resources.ApplyResources(Me.OpenType_Combo_6, "OpenType_Combo_6")
		Me.OpenType_Combo_6.Name = "OpenType_Combo_6"
		'
		'SendFrame_6
		'
		Me.SendFrame_6.BackColor = System.Drawing.SystemColors.Control
		Me.SendFrame_6.Controls.Add(Me.SendType_Button_61)
		Me.SendFrame_6.Controls.Add(Me.SendPanel_6)
		Me.SendFrame_6.Controls.Add(Me.SendLabel_61)
		Me.SendFrame_6.Controls.Add(Me.SendType_Button_62)
		Me.SendFrame_6.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.SendFrame_6, "SendFrame_6")
		Me.SendFrame_6.Name = "SendFrame_6"
		Me.SendFrame_6.TabStop = False
		'
		'SendType_Button_61
		'
		resources.ApplyResources(Me.SendType_Button_61, "SendType_Button_61")
		Me.SendType_Button_61.Name = "SendType_Button_61"
		Me.SendType_Button_61.TabStop = True
		Me.SendType_Button_61.UseVisualStyleBackColor = True
		'
		'SendPanel_6
		'
		Me.SendPanel_6.Controls.Add(Me.SendCyclic_Button_62)
		Me.SendPanel_6.Controls.Add(Me.SendCyclic_Button_61)
		Me.SendPanel_6.Controls.Add(Me.SendCyclic_Button_63)
		Me.SendPanel_6.Controls.Add(Me.SendCyclic_Button_64)
		Me.SendPanel_6.Controls.Add(Me.SendCyclic_6)
		Me.SendPanel_6.Controls.Add(Me.SendLabel_62)
		resources.ApplyResources(Me.SendPanel_6, "SendPanel_6")
		Me.SendPanel_6.Name = "SendPanel_6"
		'
		'SendCyclic_Button_62
		'
		resources.ApplyResources(Me.SendCyclic_Button_62, "SendCyclic_Button_62")
		Me.SendCyclic_Button_62.Name = "SendCyclic_Button_62"
		Me.SendCyclic_Button_62.TabStop = True
		Me.SendCyclic_Button_62.UseVisualStyleBackColor = True
		'
		'SendCyclic_Button_61
		'
		resources.ApplyResources(Me.SendCyclic_Button_61, "SendCyclic_Button_61")
		Me.SendCyclic_Button_61.Name = "SendCyclic_Button_61"
		Me.SendCyclic_Button_61.TabStop = True
		Me.SendCyclic_Button_61.UseVisualStyleBackColor = True
		'
		'SendCyclic_Button_63
		'
		resources.ApplyResources(Me.SendCyclic_Button_63, "SendCyclic_Button_63")
		Me.SendCyclic_Button_63.Name = "SendCyclic_Button_63"
		Me.SendCyclic_Button_63.TabStop = True
		Me.SendCyclic_Button_63.UseVisualStyleBackColor = True
		'
		'SendCyclic_Button_64
		'
		resources.ApplyResources(Me.SendCyclic_Button_64, "SendCyclic_Button_64")
		Me.SendCyclic_Button_64.Name = "SendCyclic_Button_64"
		Me.SendCyclic_Button_64.TabStop = True
		Me.SendCyclic_Button_64.UseVisualStyleBackColor = True
		'
		'SendCyclic_6
		'
		Me.SendCyclic_6.AcceptsReturn = True
		Me.SendCyclic_6.BackColor = System.Drawing.SystemColors.Window
		Me.SendCyclic_6.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.SendCyclic_6.ForeColor = System.Drawing.SystemColors.WindowText
		resources.ApplyResources(Me.SendCyclic_6, "SendCyclic_6")
		Me.SendCyclic_6.Name = "SendCyclic_6"
		'
		'SendLabel_62
		'
		Me.SendLabel_62.BackColor = System.Drawing.SystemColors.Control
		Me.SendLabel_62.Cursor = System.Windows.Forms.Cursors.Default
		Me.SendLabel_62.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.SendLabel_62, "SendLabel_62")
		Me.SendLabel_62.Name = "SendLabel_62"
		'
		'SendLabel_61
		'
		Me.SendLabel_61.BackColor = System.Drawing.SystemColors.Control
		Me.SendLabel_61.Cursor = System.Windows.Forms.Cursors.Default
		Me.SendLabel_61.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.SendLabel_61, "SendLabel_61")
		Me.SendLabel_61.Name = "SendLabel_61"
		'
		'SendType_Button_62
		'
		resources.ApplyResources(Me.SendType_Button_62, "SendType_Button_62")
		Me.SendType_Button_62.Name = "SendType_Button_62"
		Me.SendType_Button_62.TabStop = True
		Me.SendType_Button_62.UseVisualStyleBackColor = True
		'
		'OtherFrame_6
		'
		Me.OtherFrame_6.BackColor = System.Drawing.SystemColors.Control
		Me.OtherFrame_6.Controls.Add(Me.Other_Button_62)
		Me.OtherFrame_6.Controls.Add(Me.Other_Button_61)
		Me.OtherFrame_6.Controls.Add(Me.OtherPanel_6)
		Me.OtherFrame_6.Controls.Add(Me.OtherLabel_61)
		Me.OtherFrame_6.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.OtherFrame_6, "OtherFrame_6")
		Me.OtherFrame_6.Name = "OtherFrame_6"
		Me.OtherFrame_6.TabStop = False
		'
		'Other_Button_62
		'
		resources.ApplyResources(Me.Other_Button_62, "Other_Button_62")
		Me.Other_Button_62.Name = "Other_Button_62"
		Me.Other_Button_62.TabStop = True
		Me.Other_Button_62.UseVisualStyleBackColor = True
		'
		'Other_Button_61
		'
		resources.ApplyResources(Me.Other_Button_61, "Other_Button_61")
		Me.Other_Button_61.Name = "Other_Button_61"
		Me.Other_Button_61.TabStop = True
		Me.Other_Button_61.UseVisualStyleBackColor = True
		'
		'OtherPanel_6
		'
		Me.OtherPanel_6.Controls.Add(Me.IPSet_Text_61)
		Me.OtherPanel_6.Controls.Add(Me.IPSet_Text_62)
		Me.OtherPanel_6.Controls.Add(Me.IPSet_Text_63)
		Me.OtherPanel_6.Controls.Add(Me.IPSet_Text_64)
		Me.OtherPanel_6.Controls.Add(Me.Adr_Label_61)
		Me.OtherPanel_6.Controls.Add(Me.Adr_Label_62)
		Me.OtherPanel_6.Controls.Add(Me.Adr_Label_63)
		Me.OtherPanel_6.Controls.Add(Me.OtherLabel_63)
		Me.OtherPanel_6.Controls.Add(Me.OtherLabel_62)
		Me.OtherPanel_6.Controls.Add(Me.OtherPortNo_6)
		resources.ApplyResources(Me.OtherPanel_6, "OtherPanel_6")
		Me.OtherPanel_6.Name = "OtherPanel_6"
		'
		'IPSet_Text_61
		'
		Me.IPSet_Text_61.AcceptsReturn = True
		Me.IPSet_Text_61.BackColor = System.Drawing.SystemColors.Window
		Me.IPSet_Text_61.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.IPSet_Text_61.ForeColor = System.Drawing.SystemColors.WindowText
		resources.ApplyResources(Me.IPSet_Text_61, "IPSet_Text_61")
		Me.IPSet_Text_61.Name = "IPSet_Text_61"
		'
		'IPSet_Text_62
		'
		Me.IPSet_Text_62.AcceptsReturn = True
		Me.IPSet_Text_62.BackColor = System.Drawing.SystemColors.Window
		Me.IPSet_Text_62.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.IPSet_Text_62.ForeColor = System.Drawing.SystemColors.WindowText
		resources.ApplyResources(Me.IPSet_Text_62, "IPSet_Text_62")
		Me.IPSet_Text_62.Name = "IPSet_Text_62"
		'
		'IPSet_Text_63
		'
		Me.IPSet_Text_63.AcceptsReturn = True
		Me.IPSet_Text_63.BackColor = System.Drawing.SystemColors.Window
		Me.IPSet_Text_63.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.IPSet_Text_63.ForeColor = System.Drawing.SystemColors.WindowText
		resources.ApplyResources(Me.IPSet_Text_63, "IPSet_Text_63")
		Me.IPSet_Text_63.Name = "IPSet_Text_63"
		'
		'IPSet_Text_64
		'
		Me.IPSet_Text_64.AcceptsReturn = True
		Me.IPSet_Text_64.BackColor = System.Drawing.SystemColors.Window
		Me.IPSet_Text_64.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.IPSet_Text_64.ForeColor = System.Drawing.SystemColors.WindowText
		resources.ApplyResources(Me.IPSet_Text_64, "IPSet_Text_64")
		Me.IPSet_Text_64.Name = "IPSet_Text_64"
		'
		'Adr_Label_61
		'
		Me.Adr_Label_61.BackColor = System.Drawing.SystemColors.Control
		Me.Adr_Label_61.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.Adr_Label_61, "Adr_Label_61")
		Me.Adr_Label_61.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Adr_Label_61.Name = "Adr_Label_61"
		'
		'Adr_Label_62
		'
		Me.Adr_Label_62.BackColor = System.Drawing.SystemColors.Control
		Me.Adr_Label_62.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.Adr_Label_62, "Adr_Label_62")
		Me.Adr_Label_62.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Adr_Label_62.Name = "Adr_Label_62"
		'
		'Adr_Label_63
		'
		Me.Adr_Label_63.BackColor = System.Drawing.SystemColors.Control
		Me.Adr_Label_63.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.Adr_Label_63, "Adr_Label_63")
		Me.Adr_Label_63.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Adr_Label_63.Name = "Adr_Label_63"
		'
		'OtherLabel_63
		'
		Me.OtherLabel_63.BackColor = System.Drawing.SystemColors.Control
		Me.OtherLabel_63.Cursor = System.Windows.Forms.Cursors.Default
		Me.OtherLabel_63.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.OtherLabel_63, "OtherLabel_63")
		Me.OtherLabel_63.Name = "OtherLabel_63"
		'
		'OtherLabel_62
		'
		Me.OtherLabel_62.BackColor = System.Drawing.SystemColors.Control
		Me.OtherLabel_62.Cursor = System.Windows.Forms.Cursors.Default
		Me.OtherLabel_62.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.OtherLabel_62, "OtherLabel_62")
		Me.OtherLabel_62.Name = "OtherLabel_62"
		'
		'OtherPortNo_6
		'
		Me.OtherPortNo_6.AcceptsReturn = True
		Me.OtherPortNo_6.BackColor = System.Drawing.SystemColors.Window
		Me.OtherPortNo_6.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.OtherPortNo_6.ForeColor = System.Drawing.SystemColors.WindowText
		resources.ApplyResources(Me.OtherPortNo_6, "OtherPortNo_6")
		Me.OtherPortNo_6.Name = "OtherPortNo_6"
		'
		'OtherLabel_61
		'
		Me.OtherLabel_61.BackColor = System.Drawing.SystemColors.Control
		Me.OtherLabel_61.Cursor = System.Windows.Forms.Cursors.Default
		Me.OtherLabel_61.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.OtherLabel_61, "OtherLabel_61")
		Me.OtherLabel_61.Name = "OtherLabel_61"
		'
		'OwnFrame_6
		'
		Me.OwnFrame_6.BackColor = System.Drawing.SystemColors.Control
		Me.OwnFrame_6.Controls.Add(Me.OwnPanel_61)
		Me.OwnFrame_6.Controls.Add(Me.OwnPanel_62)
		Me.OwnFrame_6.Controls.Add(Me.OwnCheckBox_62)
		Me.OwnFrame_6.Controls.Add(Me.OwnCheckBox_61)
		Me.OwnFrame_6.Controls.Add(Me.OwnLabel_63)
		Me.OwnFrame_6.Controls.Add(Me.OwnLabel_62)
		Me.OwnFrame_6.Controls.Add(Me.OwnPortNo_6)
		Me.OwnFrame_6.Controls.Add(Me.OwnLabel_64)
		Me.OwnFrame_6.Controls.Add(Me.OwnLabel_61)
		Me.OwnFrame_6.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.OwnFrame_6, "OwnFrame_6")
		Me.OwnFrame_6.Name = "OwnFrame_6"
		Me.OwnFrame_6.TabStop = False
		'
		'OwnPanel_61
		'
		Me.OwnPanel_61.Controls.Add(Me.OwnPro_Button_62)
		Me.OwnPanel_61.Controls.Add(Me.OwnPro_Button_61)
		resources.ApplyResources(Me.OwnPanel_61, "OwnPanel_61")
		Me.OwnPanel_61.Name = "OwnPanel_61"
		'
		'OwnPro_Button_62
		'
		resources.ApplyResources(Me.OwnPro_Button_62, "OwnPro_Button_62")
		Me.OwnPro_Button_62.Name = "OwnPro_Button_62"
		Me.OwnPro_Button_62.TabStop = True
		Me.OwnPro_Button_62.UseVisualStyleBackColor = True
		'
		'OwnPro_Button_61
		'
		resources.ApplyResources(Me.OwnPro_Button_61, "OwnPro_Button_61")
		Me.OwnPro_Button_61.Name = "OwnPro_Button_61"
		Me.OwnPro_Button_61.TabStop = True
		Me.OwnPro_Button_61.UseVisualStyleBackColor = True
		'
		'OwnPanel_62
		'
		Me.OwnPanel_62.Controls.Add(Me.OwnType_Button_62)
		Me.OwnPanel_62.Controls.Add(Me.OwnType_Button_61)
		resources.ApplyResources(Me.OwnPanel_62, "OwnPanel_62")
		Me.OwnPanel_62.Name = "OwnPanel_62"
		'
		'OwnType_Button_62
		'
		resources.ApplyResources(Me.OwnType_Button_62, "OwnType_Button_62")
		Me.OwnType_Button_62.Name = "OwnType_Button_62"
		Me.OwnType_Button_62.TabStop = True
		Me.OwnType_Button_62.UseVisualStyleBackColor = True
		'
		'OwnType_Button_61
		'
		resources.ApplyResources(Me.OwnType_Button_61, "OwnType_Button_61")
		Me.OwnType_Button_61.Name = "OwnType_Button_61"
		Me.OwnType_Button_61.TabStop = True
		Me.OwnType_Button_61.UseVisualStyleBackColor = True
		'
		'OwnCheckBox_62
		'
		resources.ApplyResources(Me.OwnCheckBox_62, "OwnCheckBox_62")
		Me.OwnCheckBox_62.Name = "OwnCheckBox_62"
		Me.OwnCheckBox_62.UseVisualStyleBackColor = True
		'
		'OwnCheckBox_61
		'
		resources.ApplyResources(Me.OwnCheckBox_61, "OwnCheckBox_61")
		Me.OwnCheckBox_61.Name = "OwnCheckBox_61"
		Me.OwnCheckBox_61.UseVisualStyleBackColor = True
		'
		'OwnLabel_63
		'
		Me.OwnLabel_63.BackColor = System.Drawing.SystemColors.Control
		Me.OwnLabel_63.Cursor = System.Windows.Forms.Cursors.Default
		Me.OwnLabel_63.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.OwnLabel_63, "OwnLabel_63")
		Me.OwnLabel_63.Name = "OwnLabel_63"
		'
		'OwnLabel_62
		'
		Me.OwnLabel_62.BackColor = System.Drawing.SystemColors.Control
		Me.OwnLabel_62.Cursor = System.Windows.Forms.Cursors.Default
		Me.OwnLabel_62.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.OwnLabel_62, "OwnLabel_62")
		Me.OwnLabel_62.Name = "OwnLabel_62"
		'
		'OwnPortNo_6
		'
		Me.OwnPortNo_6.AcceptsReturn = True
		Me.OwnPortNo_6.BackColor = System.Drawing.SystemColors.Window
		Me.OwnPortNo_6.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.OwnPortNo_6.ForeColor = System.Drawing.SystemColors.WindowText
		resources.ApplyResources(Me.OwnPortNo_6, "OwnPortNo_6")
		Me.OwnPortNo_6.Name = "OwnPortNo_6"
		'
		'OwnLabel_64
		'
		Me.OwnLabel_64.BackColor = System.Drawing.SystemColors.Control
		Me.OwnLabel_64.Cursor = System.Windows.Forms.Cursors.Default
		Me.OwnLabel_64.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.OwnLabel_64, "OwnLabel_64")
		Me.OwnLabel_64.Name = "OwnLabel_64"
		'
		'OwnLabel_61
		'
		Me.OwnLabel_61.BackColor = System.Drawing.SystemColors.Control
		Me.OwnLabel_61.Cursor = System.Windows.Forms.Cursors.Default
		Me.OwnLabel_61.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.OwnLabel_61, "OwnLabel_61")
		Me.OwnLabel_61.Name = "OwnLabel_61"
		'
		'ASRTabPage5
		'
		Me.ASRTabPage5.Controls.Add(Me.OpenTypeFrame_5)
		Me.ASRTabPage5.Controls.Add(Me.SendFrame_5)
		Me.ASRTabPage5.Controls.Add(Me.OtherFrame_5)
		Me.ASRTabPage5.Controls.Add(Me.OwnFrame_5)
		resources.ApplyResources(Me.ASRTabPage5, "ASRTabPage5")
		Me.ASRTabPage5.Name = "ASRTabPage5"
		Me.ASRTabPage5.UseVisualStyleBackColor = True
		'
		'OpenTypeFrame_5
		'
		Me.OpenTypeFrame_5.BackColor = System.Drawing.SystemColors.Control
		Me.OpenTypeFrame_5.Controls.Add(Me.TypeLabel_53)
		Me.OpenTypeFrame_5.Controls.Add(Me.UnitLabel_52)
		Me.OpenTypeFrame_5.Controls.Add(Me.UnitLabel_51)
		Me.OpenTypeFrame_5.Controls.Add(Me.RetryInterval_5)
		Me.OpenTypeFrame_5.Controls.Add(Me.RetryTime_5)
		Me.OpenTypeFrame_5.Controls.Add(Me.TypeLabel_52)
		Me.OpenTypeFrame_5.Controls.Add(Me.TypeLabel_51)
		Me.OpenTypeFrame_5.Controls.Add(Me.OpenType_Combo_5)
		Me.OpenTypeFrame_5.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.OpenTypeFrame_5, "OpenTypeFrame_5")
		Me.OpenTypeFrame_5.Name = "OpenTypeFrame_5"
		Me.OpenTypeFrame_5.TabStop = False
		'
		'TypeLabel_53
		'
		Me.TypeLabel_53.BackColor = System.Drawing.SystemColors.Control
		Me.TypeLabel_53.Cursor = System.Windows.Forms.Cursors.Default
		Me.TypeLabel_53.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.TypeLabel_53, "TypeLabel_53")
		Me.TypeLabel_53.Name = "TypeLabel_53"
		'
		'UnitLabel_52
		'
		Me.UnitLabel_52.BackColor = System.Drawing.SystemColors.Control
		Me.UnitLabel_52.Cursor = System.Windows.Forms.Cursors.Default
		Me.UnitLabel_52.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.UnitLabel_52, "UnitLabel_52")
		Me.UnitLabel_52.Name = "UnitLabel_52"
		'
		'UnitLabel_51
		'
		Me.UnitLabel_51.BackColor = System.Drawing.SystemColors.Control
		Me.UnitLabel_51.Cursor = System.Windows.Forms.Cursors.Default
		Me.UnitLabel_51.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.UnitLabel_51, "UnitLabel_51")
		Me.UnitLabel_51.Name = "UnitLabel_51"
		'
		'RetryInterval_5
		'
		Me.RetryInterval_5.AcceptsReturn = True
		Me.RetryInterval_5.BackColor = System.Drawing.SystemColors.Window
		Me.RetryInterval_5.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.RetryInterval_5.ForeColor = System.Drawing.SystemColors.WindowText
		resources.ApplyResources(Me.RetryInterval_5, "RetryInterval_5")
		Me.RetryInterval_5.Name = "RetryInterval_5"
		'
		'RetryTime_5
		'
		Me.RetryTime_5.AcceptsReturn = True
		Me.RetryTime_5.BackColor = System.Drawing.SystemColors.Window
		Me.RetryTime_5.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.RetryTime_5.ForeColor = System.Drawing.SystemColors.WindowText
		resources.ApplyResources(Me.RetryTime_5, "RetryTime_5")
		Me.RetryTime_5.Name = "RetryTime_5"
		'
		'TypeLabel_52
		'
		Me.TypeLabel_52.BackColor = System.Drawing.SystemColors.Control
		Me.TypeLabel_52.Cursor = System.Windows.Forms.Cursors.Default
		Me.TypeLabel_52.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.TypeLabel_52, "TypeLabel_52")
		Me.TypeLabel_52.Name = "TypeLabel_52"
		'
		'TypeLabel_51
		'
		Me.TypeLabel_51.BackColor = System.Drawing.SystemColors.Control
		Me.TypeLabel_51.Cursor = System.Windows.Forms.Cursors.Default
		Me.TypeLabel_51.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.TypeLabel_51, "TypeLabel_51")
		Me.TypeLabel_51.Name = "TypeLabel_51"
		'
		'OpenType_Combo_5
		'
		Me.OpenType_Combo_5.BackColor = System.Drawing.SystemColors.Window
		Me.OpenType_Combo_5.Cursor = System.Windows.Forms.Cursors.Default
		Me.OpenType_Combo_5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.OpenType_Combo_5.ForeColor = System.Drawing.SystemColors.WindowText
		resources.ApplyResources(Me.OpenType_Combo_5, "OpenType_Combo_5")
		Me.OpenType_Combo_5.Name = "OpenType_Combo_5"
		'
		'SendFrame_5
		'
		Me.SendFrame_5.BackColor = System.Drawing.SystemColors.Control
		Me.SendFrame_5.Controls.Add(Me.SendType_Button_51)
		Me.SendFrame_5.Controls.Add(Me.SendPanel_5)
		Me.SendFrame_5.Controls.Add(Me.SendLabel_51)
		Me.SendFrame_5.Controls.Add(Me.SendType_Button_52)
		Me.SendFrame_5.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.SendFrame_5, "SendFrame_5")
		Me.SendFrame_5.Name = "SendFrame_5"
		Me.SendFrame_5.TabStop = False
		'
		'SendType_Button_51
		'
		resources.ApplyResources(Me.SendType_Button_51, "SendType_Button_51")
		Me.SendType_Button_51.Name = "SendType_Button_51"
		Me.SendType_Button_51.TabStop = True
		Me.SendType_Button_51.UseVisualStyleBackColor = True
		'
		'SendPanel_5
		'
		Me.SendPanel_5.Controls.Add(Me.SendCyclic_Button_52)
		Me.SendPanel_5.Controls.Add(Me.SendCyclic_Button_51)
		Me.SendPanel_5.Controls.Add(Me.SendCyclic_Button_53)
		Me.SendPanel_5.Controls.Add(Me.SendCyclic_Button_54)
		Me.SendPanel_5.Controls.Add(Me.SendCyclic_5)
		Me.SendPanel_5.Controls.Add(Me.SendLabel_52)
		resources.ApplyResources(Me.SendPanel_5, "SendPanel_5")
		Me.SendPanel_5.Name = "SendPanel_5"
		'
		'SendCyclic_Button_52
		'
		resources.ApplyResources(Me.SendCyclic_Button_52, "SendCyclic_Button_52")
		Me.SendCyclic_Button_52.Name = "SendCyclic_Button_52"
		Me.SendCyclic_Button_52.TabStop = True
		Me.SendCyclic_Button_52.UseVisualStyleBackColor = True
		'
		'SendCyclic_Button_51
		'
		resources.ApplyResources(Me.SendCyclic_Button_51, "SendCyclic_Button_51")
		Me.SendCyclic_Button_51.Name = "SendCyclic_Button_51"
		Me.SendCyclic_Button_51.TabStop = True
		Me.SendCyclic_Button_51.UseVisualStyleBackColor = True
		'
		'SendCyclic_Button_53
		'
		resources.ApplyResources(Me.SendCyclic_Button_53, "SendCyclic_Button_53")
		Me.SendCyclic_Button_53.Name = "SendCyclic_Button_53"
		Me.SendCyclic_Button_53.TabStop = True
		Me.SendCyclic_Button_53.UseVisualStyleBackColor = True
		'
		'SendCyclic_Button_54
		'
		resources.ApplyResources(Me.SendCyclic_Button_54, "SendCyclic_Button_54")
		Me.SendCyclic_Button_54.Name = "SendCyclic_Button_54"
		Me.SendCyclic_Button_54.TabStop = True
		Me.SendCyclic_Button_54.UseVisualStyleBackColor = True
		'
		'SendCyclic_5
		'
		Me.SendCyclic_5.AcceptsReturn = True
		Me.SendCyclic_5.BackColor = System.Drawing.SystemColors.Window
		Me.SendCyclic_5.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.SendCyclic_5.ForeColor = System.Drawing.SystemColors.WindowText
		resources.ApplyResources(Me.SendCyclic_5, "SendCyclic_5")
		Me.SendCyclic_5.Name = "SendCyclic_5"
		'
		'SendLabel_52
		'
		Me.SendLabel_52.BackColor = System.Drawing.SystemColors.Control
		Me.SendLabel_52.Cursor = System.Windows.Forms.Cursors.Default
		Me.SendLabel_52.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.SendLabel_52, "SendLabel_52")
		Me.SendLabel_52.Name = "SendLabel_52"
		'
		'SendLabel_51
		'
		Me.SendLabel_51.BackColor = System.Drawing.SystemColors.Control
		Me.SendLabel_51.Cursor = System.Windows.Forms.Cursors.Default
		Me.SendLabel_51.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.SendLabel_51, "SendLabel_51")
		Me.SendLabel_51.Name = "SendLabel_51"
		'
		'SendType_Button_52
		'
		resources.ApplyResources(Me.SendType_Button_52, "SendType_Button_52")
		Me.SendType_Button_52.Name = "SendType_Button_52"
		Me.SendType_Button_52.TabStop = True
		Me.SendType_Button_52.UseVisualStyleBackColor = True
		'
		'OtherFrame_5
		'
		Me.OtherFrame_5.BackColor = System.Drawing.SystemColors.Control
		Me.OtherFrame_5.Controls.Add(Me.Other_Button_52)
		Me.OtherFrame_5.Controls.Add(Me.Other_Button_51)
		Me.OtherFrame_5.Controls.Add(Me.OtherPanel_5)
		Me.OtherFrame_5.Controls.Add(Me.OtherLabel_51)
		Me.OtherFrame_5.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.OtherFrame_5, "OtherFrame_5")
		Me.OtherFrame_5.Name = "OtherFrame_5"
		Me.OtherFrame_5.TabStop = False
		'
		'Other_Button_52
		'
		resources.ApplyResources(Me.Other_Button_52, "Other_Button_52")
		Me.Other_Button_52.Name = "Other_Button_52"
		Me.Other_Button_52.TabStop = True
		Me.Other_Button_52.UseVisualStyleBackColor = True
		'
		'Other_Button_51
		'
		resources.ApplyResources(Me.Other_Button_51, "Other_Button_51")
		Me.Other_Button_51.Name = "Other_Button_51"
		Me.Other_Button_51.TabStop = True
		Me.Other_Button_51.UseVisualStyleBackColor = True
		'
		'OtherPanel_5
		'
		Me.OtherPanel_5.Controls.Add(Me.IPSet_Text_51)
		Me.OtherPanel_5.Controls.Add(Me.IPSet_Text_52)
		Me.OtherPanel_5.Controls.Add(Me.IPSet_Text_53)
		Me.OtherPanel_5.Controls.Add(Me.IPSet_Text_54)
		Me.OtherPanel_5.Controls.Add(Me.Adr_Label_51)
		Me.OtherPanel_5.Controls.Add(Me.Adr_Label_52)
		Me.OtherPanel_5.Controls.Add(Me.Adr_Label_53)
		Me.OtherPanel_5.Controls.Add(Me.OtherLabel_53)
		Me.OtherPanel_5.Controls.Add(Me.OtherLabel_52)
		Me.OtherPanel_5.Controls.Add(Me.OtherPortNo_5)
		resources.ApplyResources(Me.OtherPanel_5, "OtherPanel_5")
		Me.OtherPanel_5.Name = "OtherPanel_5"
		'
		'IPSet_Text_51
		'
		Me.IPSet_Text_51.AcceptsReturn = True
		Me.IPSet_Text_51.BackColor = System.Drawing.SystemColors.Window
		Me.IPSet_Text_51.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.IPSet_Text_51.ForeColor = System.Drawing.SystemColors.WindowText
		resources.ApplyResources(Me.IPSet_Text_51, "IPSet_Text_51")
		Me.IPSet_Text_51.Name = "IPSet_Text_51"
		'
		'IPSet_Text_52
		'
		Me.IPSet_Text_52.AcceptsReturn = True
		Me.IPSet_Text_52.BackColor = System.Drawing.SystemColors.Window
		Me.IPSet_Text_52.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.IPSet_Text_52.ForeColor = System.Drawing.SystemColors.WindowText
		resources.ApplyResources(Me.IPSet_Text_52, "IPSet_Text_52")
		Me.IPSet_Text_52.Name = "IPSet_Text_52"
		'
		'IPSet_Text_53
		'
		Me.IPSet_Text_53.AcceptsReturn = True
		Me.IPSet_Text_53.BackColor = System.Drawing.SystemColors.Window
		Me.IPSet_Text_53.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.IPSet_Text_53.ForeColor = System.Drawing.SystemColors.WindowText
		resources.ApplyResources(Me.IPSet_Text_53, "IPSet_Text_53")
		Me.IPSet_Text_53.Name = "IPSet_Text_53"
		'
		'IPSet_Text_54
		'
		Me.IPSet_Text_54.AcceptsReturn = True
		Me.IPSet_Text_54.BackColor = System.Drawing.SystemColors.Window
		Me.IPSet_Text_54.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.IPSet_Text_54.ForeColor = System.Drawing.SystemColors.WindowText
		resources.ApplyResources(Me.IPSet_Text_54, "IPSet_Text_54")
		Me.IPSet_Text_54.Name = "IPSet_Text_54"
		'
		'Adr_Label_51
		'
		Me.Adr_Label_51.BackColor = System.Drawing.SystemColors.Control
		Me.Adr_Label_51.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.Adr_Label_51, "Adr_Label_51")
		Me.Adr_Label_51.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Adr_Label_51.Name = "Adr_Label_51"
		'
		'Adr_Label_52
		'
		Me.Adr_Label_52.BackColor = System.Drawing.SystemColors.Control
		Me.Adr_Label_52.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.Adr_Label_52, "Adr_Label_52")
		Me.Adr_Label_52.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Adr_Label_52.Name = "Adr_Label_52"
		'
		'Adr_Label_53
		'
		Me.Adr_Label_53.BackColor = System.Drawing.SystemColors.Control
		Me.Adr_Label_53.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.Adr_Label_53, "Adr_Label_53")
		Me.Adr_Label_53.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Adr_Label_53.Name = "Adr_Label_53"
		'
		'OtherLabel_53
		'
		Me.OtherLabel_53.BackColor = System.Drawing.SystemColors.Control
		Me.OtherLabel_53.Cursor = System.Windows.Forms.Cursors.Default
		Me.OtherLabel_53.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.OtherLabel_53, "OtherLabel_53")
		Me.OtherLabel_53.Name = "OtherLabel_53"
		'
		'OtherLabel_52
		'
		Me.OtherLabel_52.BackColor = System.Drawing.SystemColors.Control
		Me.OtherLabel_52.Cursor = System.Windows.Forms.Cursors.Default
		Me.OtherLabel_52.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.OtherLabel_52, "OtherLabel_52")
		Me.OtherLabel_52.Name = "OtherLabel_52"
		'
		'OtherPortNo_5
		'
		Me.OtherPortNo_5.AcceptsReturn = True
		Me.OtherPortNo_5.BackColor = System.Drawing.SystemColors.Window
		Me.OtherPortNo_5.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.OtherPortNo_5.ForeColor = System.Drawing.SystemColors.WindowText
		resources.ApplyResources(Me.OtherPortNo_5, "OtherPortNo_5")
		Me.OtherPortNo_5.Name = "OtherPortNo_5"
		'
		'OtherLabel_51
		'
		Me.OtherLabel_51.BackColor = System.Drawing.SystemColors.Control
		Me.OtherLabel_51.Cursor = System.Windows.Forms.Cursors.Default
		Me.OtherLabel_51.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.OtherLabel_51, "OtherLabel_51")
		Me.OtherLabel_51.Name = "OtherLabel_51"
		'
		'OwnFrame_5
		'
		Me.OwnFrame_5.BackColor = System.Drawing.SystemColors.Control
		Me.OwnFrame_5.Controls.Add(Me.OwnPanel_51)
		Me.OwnFrame_5.Controls.Add(Me.OwnPanel_52)
		Me.OwnFrame_5.Controls.Add(Me.OwnCheckBox_52)
		Me.OwnFrame_5.Controls.Add(Me.OwnCheckBox_51)
		Me.OwnFrame_5.Controls.Add(Me.OwnLabel_53)
		Me.OwnFrame_5.Controls.Add(Me.OwnLabel_52)
		Me.OwnFrame_5.Controls.Add(Me.OwnPortNo_5)
		Me.OwnFrame_5.Controls.Add(Me.OwnLabel_54)
		Me.OwnFrame_5.Controls.Add(Me.OwnLabel_51)
		Me.OwnFrame_5.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.OwnFrame_5, "OwnFrame_5")
		Me.OwnFrame_5.Name = "OwnFrame_5"
		Me.OwnFrame_5.TabStop = False
		'
		'OwnPanel_51
		'
		Me.OwnPanel_51.Controls.Add(Me.OwnPro_Button_52)
		Me.OwnPanel_51.Controls.Add(Me.OwnPro_Button_51)
		resources.ApplyResources(Me.OwnPanel_51, "OwnPanel_51")
		Me.OwnPanel_51.Name = "OwnPanel_51"
		'
		'OwnPro_Button_52
		'
		resources.ApplyResources(Me.OwnPro_Button_52, "OwnPro_Button_52")
		Me.OwnPro_Button_52.Name = "OwnPro_Button_52"
		Me.OwnPro_Button_52.TabStop = True
		Me.OwnPro_Button_52.UseVisualStyleBackColor = True
		'
		'OwnPro_Button_51
		'
		resources.ApplyResources(Me.OwnPro_Button_51, "OwnPro_Button_51")
		Me.OwnPro_Button_51.Name = "OwnPro_Button_51"
		Me.OwnPro_Button_51.TabStop = True
		Me.OwnPro_Button_51.UseVisualStyleBackColor = True
		'
		'OwnPanel_52
		'
		Me.OwnPanel_52.Controls.Add(Me.OwnType_Button_52)
		Me.OwnPanel_52.Controls.Add(Me.OwnType_Button_51)
		resources.ApplyResources(Me.OwnPanel_52, "OwnPanel_52")
		Me.OwnPanel_52.Name = "OwnPanel_52"
		'
		'OwnType_Button_52
		'
		resources.ApplyResources(Me.OwnType_Button_52, "OwnType_Button_52")
		Me.OwnType_Button_52.Name = "OwnType_Button_52"
		Me.OwnType_Button_52.TabStop = True
		Me.OwnType_Button_52.UseVisualStyleBackColor = True
		'
		'OwnType_Button_51
		'
		resources.ApplyResources(Me.OwnType_Button_51, "OwnType_Button_51")
		Me.OwnType_Button_51.Name = "OwnType_Button_51"
		Me.OwnType_Button_51.TabStop = True
		Me.OwnType_Button_51.UseVisualStyleBackColor = True
		'
		'OwnCheckBox_52
		'
		resources.ApplyResources(Me.OwnCheckBox_52, "OwnCheckBox_52")
		Me.OwnCheckBox_52.Name = "OwnCheckBox_52"
		Me.OwnCheckBox_52.UseVisualStyleBackColor = True
		'
		'OwnCheckBox_51
		'
		resources.ApplyResources(Me.OwnCheckBox_51, "OwnCheckBox_51")
		Me.OwnCheckBox_51.Name = "OwnCheckBox_51"
		Me.OwnCheckBox_51.UseVisualStyleBackColor = True
		'
		'OwnLabel_53
		'
		Me.OwnLabel_53.BackColor = System.Drawing.SystemColors.Control
		Me.OwnLabel_53.Cursor = System.Windows.Forms.Cursors.Default
		Me.OwnLabel_53.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.OwnLabel_53, "OwnLabel_53")
		Me.OwnLabel_53.Name = "OwnLabel_53"
		'
		'OwnLabel_52
		'
		Me.OwnLabel_52.BackColor = System.Drawing.SystemColors.Control
		Me.OwnLabel_52.Cursor = System.Windows.Forms.Cursors.Default
		Me.OwnLabel_52.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.OwnLabel_52, "OwnLabel_52")
		Me.OwnLabel_52.Name = "OwnLabel_52"
		'
		'OwnPortNo_5
		'
		Me.OwnPortNo_5.AcceptsReturn = True
		Me.OwnPortNo_5.BackColor = System.Drawing.SystemColors.Window
		Me.OwnPortNo_5.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.OwnPortNo_5.ForeColor = System.Drawing.SystemColors.WindowText
		resources.ApplyResources(Me.OwnPortNo_5, "OwnPortNo_5")
		Me.OwnPortNo_5.Name = "OwnPortNo_5"
		'
		'OwnLabel_54
		'
		Me.OwnLabel_54.BackColor = System.Drawing.SystemColors.Control
		Me.OwnLabel_54.Cursor = System.Windows.Forms.Cursors.Default
		Me.OwnLabel_54.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.OwnLabel_54, "OwnLabel_54")
		Me.OwnLabel_54.Name = "OwnLabel_54"
		'
		'OwnLabel_51
		'
		Me.OwnLabel_51.BackColor = System.Drawing.SystemColors.Control
		Me.OwnLabel_51.Cursor = System.Windows.Forms.Cursors.Default
		Me.OwnLabel_51.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.OwnLabel_51, "OwnLabel_51")
		Me.OwnLabel_51.Name = "OwnLabel_51"
		'
		'ASRTabPage4
		'
		Me.ASRTabPage4.Controls.Add(Me.OpenTypeFrame_4)
		Me.ASRTabPage4.Controls.Add(Me.SendFrame_4)
		Me.ASRTabPage4.Controls.Add(Me.OtherFrame_4)
		Me.ASRTabPage4.Controls.Add(Me.OwnFrame_4)
		resources.ApplyResources(Me.ASRTabPage4, "ASRTabPage4")
		Me.ASRTabPage4.Name = "ASRTabPage4"
		Me.ASRTabPage4.UseVisualStyleBackColor = True
		'
		'OpenTypeFrame_4
		'
		Me.OpenTypeFrame_4.BackColor = System.Drawing.SystemColors.Control
		Me.OpenTypeFrame_4.Controls.Add(Me.TypeLabel_43)
		Me.OpenTypeFrame_4.Controls.Add(Me.UnitLabel_42)
		Me.OpenTypeFrame_4.Controls.Add(Me.UnitLabel_41)
		Me.OpenTypeFrame_4.Controls.Add(Me.RetryInterval_4)
		Me.OpenTypeFrame_4.Controls.Add(Me.RetryTime_4)
		Me.OpenTypeFrame_4.Controls.Add(Me.TypeLabel_42)
		Me.OpenTypeFrame_4.Controls.Add(Me.TypeLabel_41)
		Me.OpenTypeFrame_4.Controls.Add(Me.OpenType_Combo_4)
		Me.OpenTypeFrame_4.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.OpenTypeFrame_4, "OpenTypeFrame_4")
		Me.OpenTypeFrame_4.Name = "OpenTypeFrame_4"
		Me.OpenTypeFrame_4.TabStop = False
		'
		'TypeLabel_43
		'
		Me.TypeLabel_43.BackColor = System.Drawing.SystemColors.Control
		Me.TypeLabel_43.Cursor = System.Windows.Forms.Cursors.Default
		Me.TypeLabel_43.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.TypeLabel_43, "TypeLabel_43")
		Me.TypeLabel_43.Name = "TypeLabel_43"
		'
		'UnitLabel_42
		'
		Me.UnitLabel_42.BackColor = System.Drawing.SystemColors.Control
		Me.UnitLabel_42.Cursor = System.Windows.Forms.Cursors.Default
		Me.UnitLabel_42.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.UnitLabel_42, "UnitLabel_42")
		Me.UnitLabel_42.Name = "UnitLabel_42"
		'
		'UnitLabel_41
		'
		Me.UnitLabel_41.BackColor = System.Drawing.SystemColors.Control
		Me.UnitLabel_41.Cursor = System.Windows.Forms.Cursors.Default
		Me.UnitLabel_41.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.UnitLabel_41, "UnitLabel_41")
		Me.UnitLabel_41.Name = "UnitLabel_41"
		'
		'RetryInterval_4
		'
		Me.RetryInterval_4.AcceptsReturn = True
		Me.RetryInterval_4.BackColor = System.Drawing.SystemColors.Window
		Me.RetryInterval_4.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.RetryInterval_4.ForeColor = System.Drawing.SystemColors.WindowText
		resources.ApplyResources(Me.RetryInterval_4, "RetryInterval_4")
		Me.RetryInterval_4.Name = "RetryInterval_4"
		'
		'RetryTime_4
		'
		Me.RetryTime_4.AcceptsReturn = True
		Me.RetryTime_4.BackColor = System.Drawing.SystemColors.Window
		Me.RetryTime_4.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.RetryTime_4.ForeColor = System.Drawing.SystemColors.WindowText
		resources.ApplyResources(Me.RetryTime_4, "RetryTime_4")
		Me.RetryTime_4.Name = "RetryTime_4"
		'
		'TypeLabel_42
		'
		Me.TypeLabel_42.BackColor = System.Drawing.SystemColors.Control
		Me.TypeLabel_42.Cursor = System.Windows.Forms.Cursors.Default
		Me.TypeLabel_42.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.TypeLabel_42, "TypeLabel_42")
		Me.TypeLabel_42.Name = "TypeLabel_42"
		'
		'TypeLabel_41
		'
		Me.TypeLabel_41.BackColor = System.Drawing.SystemColors.Control
		Me.TypeLabel_41.Cursor = System.Windows.Forms.Cursors.Default
		Me.TypeLabel_41.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.TypeLabel_41, "TypeLabel_41")
		Me.TypeLabel_41.Name = "TypeLabel_41"
		'
		'OpenType_Combo_4
		'
		Me.OpenType_Combo_4.BackColor = System.Drawing.SystemColors.Window
		Me.OpenType_Combo_4.Cursor = System.Windows.Forms.Cursors.Default
		Me.OpenType_Combo_4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.OpenType_Combo_4.ForeColor = System.Drawing.SystemColors.WindowText
		resources.ApplyResources(Me.OpenType_Combo_4, "OpenType_Combo_4")
		Me.OpenType_Combo_4.Name = "OpenType_Combo_4"
		'
		'SendFrame_4
		'
		Me.SendFrame_4.BackColor = System.Drawing.SystemColors.Control
		Me.SendFrame_4.Controls.Add(Me.SendType_Button_41)
		Me.SendFrame_4.Controls.Add(Me.SendPanel_4)
		Me.SendFrame_4.Controls.Add(Me.SendLabel_41)
		Me.SendFrame_4.Controls.Add(Me.SendType_Button_42)
		Me.SendFrame_4.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.SendFrame_4, "SendFrame_4")
		Me.SendFrame_4.Name = "SendFrame_4"
		Me.SendFrame_4.TabStop = False
		'
		'SendType_Button_41
		'
		resources.ApplyResources(Me.SendType_Button_41, "SendType_Button_41")
		Me.SendType_Button_41.Name = "SendType_Button_41"
		Me.SendType_Button_41.TabStop = True
		Me.SendType_Button_41.UseVisualStyleBackColor = True
		'
		'SendPanel_4
		'
		Me.SendPanel_4.Controls.Add(Me.SendCyclic_Button_42)
		Me.SendPanel_4.Controls.Add(Me.SendCyclic_Button_41)
		Me.SendPanel_4.Controls.Add(Me.SendCyclic_Button_43)
		Me.SendPanel_4.Controls.Add(Me.SendCyclic_Button_44)
		Me.SendPanel_4.Controls.Add(Me.SendCyclic_4)
		Me.SendPanel_4.Controls.Add(Me.SendLabel_42)
		resources.ApplyResources(Me.SendPanel_4, "SendPanel_4")
		Me.SendPanel_4.Name = "SendPanel_4"
		'
		'SendCyclic_Button_42
		'
		resources.ApplyResources(Me.SendCyclic_Button_42, "SendCyclic_Button_42")
		Me.SendCyclic_Button_42.Name = "SendCyclic_Button_42"
		Me.SendCyclic_Button_42.TabStop = True
		Me.SendCyclic_Button_42.UseVisualStyleBackColor = True
		'
		'SendCyclic_Button_41
		'
		resources.ApplyResources(Me.SendCyclic_Button_41, "SendCyclic_Button_41")
		Me.SendCyclic_Button_41.Name = "SendCyclic_Button_41"
		Me.SendCyclic_Button_41.TabStop = True
		Me.SendCyclic_Button_41.UseVisualStyleBackColor = True
		'
		'SendCyclic_Button_43
		'
		resources.ApplyResources(Me.SendCyclic_Button_43, "SendCyclic_Button_43")
		Me.SendCyclic_Button_43.Name = "SendCyclic_Button_43"
		Me.SendCyclic_Button_43.TabStop = True
		Me.SendCyclic_Button_43.UseVisualStyleBackColor = True
		'
		'SendCyclic_Button_44
		'
		resources.ApplyResources(Me.SendCyclic_Button_44, "SendCyclic_Button_44")
		Me.SendCyclic_Button_44.Name = "SendCyclic_Button_44"
		Me.SendCyclic_Button_44.TabStop = True
		Me.SendCyclic_Button_44.UseVisualStyleBackColor = True
		'
		'SendCyclic_4
		'
		Me.SendCyclic_4.AcceptsReturn = True
		Me.SendCyclic_4.BackColor = System.Drawing.SystemColors.Window
		Me.SendCyclic_4.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.SendCyclic_4.ForeColor = System.Drawing.SystemColors.WindowText
		resources.ApplyResources(Me.SendCyclic_4, "SendCyclic_4")
		Me.SendCyclic_4.Name = "SendCyclic_4"
		'
		'SendLabel_42
		'
		Me.SendLabel_42.BackColor = System.Drawing.SystemColors.Control
		Me.SendLabel_42.Cursor = System.Windows.Forms.Cursors.Default
		Me.SendLabel_42.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.SendLabel_42, "SendLabel_42")
		Me.SendLabel_42.Name = "SendLabel_42"
		'
		'SendLabel_41
		'
		Me.SendLabel_41.BackColor = System.Drawing.SystemColors.Control
		Me.SendLabel_41.Cursor = System.Windows.Forms.Cursors.Default
		Me.SendLabel_41.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.SendLabel_41, "SendLabel_41")
		Me.SendLabel_41.Name = "SendLabel_41"
		'
		'SendType_Button_42
		'
		resources.ApplyResources(Me.SendType_Button_42, "SendType_Button_42")
		Me.SendType_Button_42.Name = "SendType_Button_42"
		Me.SendType_Button_42.TabStop = True
		Me.SendType_Button_42.UseVisualStyleBackColor = True
		'
		'OtherFrame_4
		'
		Me.OtherFrame_4.BackColor = System.Drawing.SystemColors.Control
		Me.OtherFrame_4.Controls.Add(Me.Other_Button_42)
		Me.OtherFrame_4.Controls.Add(Me.Other_Button_41)
		Me.OtherFrame_4.Controls.Add(Me.OtherPanel_4)
		Me.OtherFrame_4.Controls.Add(Me.OtherLabel_41)
		Me.OtherFrame_4.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.OtherFrame_4, "OtherFrame_4")
		Me.OtherFrame_4.Name = "OtherFrame_4"
		Me.OtherFrame_4.TabStop = False
		'
		'Other_Button_42
		'
		resources.ApplyResources(Me.Other_Button_42, "Other_Button_42")
		Me.Other_Button_42.Name = "Other_Button_42"
		Me.Other_Button_42.TabStop = True
		Me.Other_Button_42.UseVisualStyleBackColor = True
		'
		'Other_Button_41
		'
		resources.ApplyResources(Me.Other_Button_41, "Other_Button_41")
		Me.Other_Button_41.Name = "Other_Button_41"
		Me.Other_Button_41.TabStop = True
		Me.Other_Button_41.UseVisualStyleBackColor = True
		'
		'OtherPanel_4
		'
		Me.OtherPanel_4.Controls.Add(Me.IPSet_Text_41)
		Me.OtherPanel_4.Controls.Add(Me.IPSet_Text_42)
		Me.OtherPanel_4.Controls.Add(Me.IPSet_Text_43)
		Me.OtherPanel_4.Controls.Add(Me.IPSet_Text_44)
		Me.OtherPanel_4.Controls.Add(Me.Adr_Label_41)
		Me.OtherPanel_4.Controls.Add(Me.Adr_Label_42)
		Me.OtherPanel_4.Controls.Add(Me.Adr_Label_43)
		Me.OtherPanel_4.Controls.Add(Me.OtherLabel_43)
		Me.OtherPanel_4.Controls.Add(Me.OtherLabel_42)
		Me.OtherPanel_4.Controls.Add(Me.OtherPortNo_4)
		resources.ApplyResources(Me.OtherPanel_4, "OtherPanel_4")
		Me.OtherPanel_4.Name = "OtherPanel_4"
		'
		'IPSet_Text_41
		'
		Me.IPSet_Text_41.AcceptsReturn = True
		Me.IPSet_Text_41.BackColor = System.Drawing.SystemColors.Window
		Me.IPSet_Text_41.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.IPSet_Text_41.ForeColor = System.Drawing.SystemColors.WindowText
		resources.ApplyResources(Me.IPSet_Text_41, "IPSet_Text_41")
		Me.IPSet_Text_41.Name = "IPSet_Text_41"
		'
		'IPSet_Text_42
		'
		Me.IPSet_Text_42.AcceptsReturn = True
		Me.IPSet_Text_42.BackColor = System.Drawing.SystemColors.Window
		Me.IPSet_Text_42.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.IPSet_Text_42.ForeColor = System.Drawing.SystemColors.WindowText
		resources.ApplyResources(Me.IPSet_Text_42, "IPSet_Text_42")
		Me.IPSet_Text_42.Name = "IPSet_Text_42"
		'
		'IPSet_Text_43
		'
		Me.IPSet_Text_43.AcceptsReturn = True
		Me.IPSet_Text_43.BackColor = System.Drawing.SystemColors.Window
		Me.IPSet_Text_43.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.IPSet_Text_43.ForeColor = System.Drawing.SystemColors.WindowText
		resources.ApplyResources(Me.IPSet_Text_43, "IPSet_Text_43")
		Me.IPSet_Text_43.Name = "IPSet_Text_43"
		'
		'IPSet_Text_44
		'
		Me.IPSet_Text_44.AcceptsReturn = True
		Me.IPSet_Text_44.BackColor = System.Drawing.SystemColors.Window
		Me.IPSet_Text_44.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.IPSet_Text_44.ForeColor = System.Drawing.SystemColors.WindowText
		resources.ApplyResources(Me.IPSet_Text_44, "IPSet_Text_44")
		Me.IPSet_Text_44.Name = "IPSet_Text_44"
		'
		'Adr_Label_41
		'
		Me.Adr_Label_41.BackColor = System.Drawing.SystemColors.Control
		Me.Adr_Label_41.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.Adr_Label_41, "Adr_Label_41")
		Me.Adr_Label_41.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Adr_Label_41.Name = "Adr_Label_41"
		'
		'Adr_Label_42
		'
		Me.Adr_Label_42.BackColor = System.Drawing.SystemColors.Control
		Me.Adr_Label_42.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.Adr_Label_42, "Adr_Label_42")
		Me.Adr_Label_42.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Adr_Label_42.Name = "Adr_Label_42"
		'
		'Adr_Label_43
		'
		Me.Adr_Label_43.BackColor = System.Drawing.SystemColors.Control
		Me.Adr_Label_43.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.Adr_Label_43, "Adr_Label_43")
		Me.Adr_Label_43.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Adr_Label_43.Name = "Adr_Label_43"
		'
		'OtherLabel_43
		'
		Me.OtherLabel_43.BackColor = System.Drawing.SystemColors.Control
		Me.OtherLabel_43.Cursor = System.Windows.Forms.Cursors.Default
		Me.OtherLabel_43.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.OtherLabel_43, "OtherLabel_43")
		Me.OtherLabel_43.Name = "OtherLabel_43"
		'
		'OtherLabel_42
		'
		Me.OtherLabel_42.BackColor = System.Drawing.SystemColors.Control
		Me.OtherLabel_42.Cursor = System.Windows.Forms.Cursors.Default
		Me.OtherLabel_42.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.OtherLabel_42, "OtherLabel_42")
		Me.OtherLabel_42.Name = "OtherLabel_42"
		'
		'OtherPortNo_4
		'
		Me.OtherPortNo_4.AcceptsReturn = True
		Me.OtherPortNo_4.BackColor = System.Drawing.SystemColors.Window
		Me.OtherPortNo_4.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.OtherPortNo_4.ForeColor = System.Drawing.SystemColors.WindowText
		resources.ApplyResources(Me.OtherPortNo_4, "OtherPortNo_4")
		Me.OtherPortNo_4.Name = "OtherPortNo_4"
		'
		'OtherLabel_41
		'
		Me.OtherLabel_41.BackColor = System.Drawing.SystemColors.Control
		Me.OtherLabel_41.Cursor = System.Windows.Forms.Cursors.Default
		Me.OtherLabel_41.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.OtherLabel_41, "OtherLabel_41")
		Me.OtherLabel_41.Name = "OtherLabel_41"
		'
		'OwnFrame_4
		'
		Me.OwnFrame_4.BackColor = System.Drawing.SystemColors.Control
		Me.OwnFrame_4.Controls.Add(Me.OwnPanel_41)
		Me.OwnFrame_4.Controls.Add(Me.OwnPanel_42)
		Me.OwnFrame_4.Controls.Add(Me.OwnCheckBox_42)
		Me.OwnFrame_4.Controls.Add(Me.OwnCheckBox_41)
		Me.OwnFrame_4.Controls.Add(Me.OwnLabel_43)
		Me.OwnFrame_4.Controls.Add(Me.OwnLabel_42)
		Me.OwnFrame_4.Controls.Add(Me.OwnPortNo_4)
		Me.OwnFrame_4.Controls.Add(Me.OwnLabel_44)
		Me.OwnFrame_4.Controls.Add(Me.OwnLabel_41)
		Me.OwnFrame_4.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.OwnFrame_4, "OwnFrame_4")
		Me.OwnFrame_4.Name = "OwnFrame_4"
		Me.OwnFrame_4.TabStop = False
		'
		'OwnPanel_41
		'
		Me.OwnPanel_41.Controls.Add(Me.OwnPro_Button_42)
		Me.OwnPanel_41.Controls.Add(Me.OwnPro_Button_41)
		resources.ApplyResources(Me.OwnPanel_41, "OwnPanel_41")
		Me.OwnPanel_41.Name = "OwnPanel_41"
		'
		'OwnPro_Button_42
		'
		resources.ApplyResources(Me.OwnPro_Button_42, "OwnPro_Button_42")
		Me.OwnPro_Button_42.Name = "OwnPro_Button_42"
		Me.OwnPro_Button_42.TabStop = True
		Me.OwnPro_Button_42.UseVisualStyleBackColor = True
		'
		'OwnPro_Button_41
		'
		resources.ApplyResources(Me.OwnPro_Button_41, "OwnPro_Button_41")
		Me.OwnPro_Button_41.Name = "OwnPro_Button_41"
		Me.OwnPro_Button_41.TabStop = True
		Me.OwnPro_Button_41.UseVisualStyleBackColor = True
		'
		'OwnPanel_42
		'
		Me.OwnPanel_42.Controls.Add(Me.OwnType_Button_42)
		Me.OwnPanel_42.Controls.Add(Me.OwnType_Button_41)
		resources.ApplyResources(Me.OwnPanel_42, "OwnPanel_42")
		Me.OwnPanel_42.Name = "OwnPanel_42"
		'
		'OwnType_Button_42
		'
		resources.ApplyResources(Me.OwnType_Button_42, "OwnType_Button_42")
		Me.OwnType_Button_42.Name = "OwnType_Button_42"
		Me.OwnType_Button_42.TabStop = True
		Me.OwnType_Button_42.UseVisualStyleBackColor = True
		'
		'OwnType_Button_41
		'
		resources.ApplyResources(Me.OwnType_Button_41, "OwnType_Button_41")
		Me.OwnType_Button_41.Name = "OwnType_Button_41"
		Me.OwnType_Button_41.TabStop = True
		Me.OwnType_Button_41.UseVisualStyleBackColor = True
		'
		'OwnCheckBox_42
		'
		resources.ApplyResources(Me.OwnCheckBox_42, "OwnCheckBox_42")
		Me.OwnCheckBox_42.Name = "OwnCheckBox_42"
		Me.OwnCheckBox_42.UseVisualStyleBackColor = True
		'
		'OwnCheckBox_41
		'
		resources.ApplyResources(Me.OwnCheckBox_41, "OwnCheckBox_41")
		Me.OwnCheckBox_41.Name = "OwnCheckBox_41"
		Me.OwnCheckBox_41.UseVisualStyleBackColor = True
		'
		'OwnLabel_43
		'
		Me.OwnLabel_43.BackColor = System.Drawing.SystemColors.Control
		Me.OwnLabel_43.Cursor = System.Windows.Forms.Cursors.Default
		Me.OwnLabel_43.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.OwnLabel_43, "OwnLabel_43")
		Me.OwnLabel_43.Name = "OwnLabel_43"
		'
		'OwnLabel_42
		'
		Me.OwnLabel_42.BackColor = System.Drawing.SystemColors.Control
		Me.OwnLabel_42.Cursor = System.Windows.Forms.Cursors.Default
		Me.OwnLabel_42.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.OwnLabel_42, "OwnLabel_42")
		Me.OwnLabel_42.Name = "OwnLabel_42"
		'
		'OwnPortNo_4
		'
		Me.OwnPortNo_4.AcceptsReturn = True
		Me.OwnPortNo_4.BackColor = System.Drawing.SystemColors.Window
		Me.OwnPortNo_4.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.OwnPortNo_4.ForeColor = System.Drawing.SystemColors.WindowText
		resources.ApplyResources(Me.OwnPortNo_4, "OwnPortNo_4")
		Me.OwnPortNo_4.Name = "OwnPortNo_4"
		'
		'OwnLabel_44
		'
		Me.OwnLabel_44.BackColor = System.Drawing.SystemColors.Control
		Me.OwnLabel_44.Cursor = System.Windows.Forms.Cursors.Default
		Me.OwnLabel_44.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.OwnLabel_44, "OwnLabel_44")
		Me.OwnLabel_44.Name = "OwnLabel_44"
		'
		'OwnLabel_41
		'
		Me.OwnLabel_41.BackColor = System.Drawing.SystemColors.Control
		Me.OwnLabel_41.Cursor = System.Windows.Forms.Cursors.Default
		Me.OwnLabel_41.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.OwnLabel_41, "OwnLabel_41")
		Me.OwnLabel_41.Name = "OwnLabel_41"
		'
		'ASRTabPage3
		'
		Me.ASRTabPage3.Controls.Add(Me.OpenTypeFrame_3)
		Me.ASRTabPage3.Controls.Add(Me.SendFrame_3)
		Me.ASRTabPage3.Controls.Add(Me.OtherFrame_3)
		Me.ASRTabPage3.Controls.Add(Me.OwnFrame_3)
		resources.ApplyResources(Me.ASRTabPage3, "ASRTabPage3")
		Me.ASRTabPage3.Name = "ASRTabPage3"
		Me.ASRTabPage3.UseVisualStyleBackColor = True
		'
		'OpenTypeFrame_3
		'
		Me.OpenTypeFrame_3.BackColor = System.Drawing.SystemColors.Control
		Me.OpenTypeFrame_3.Controls.Add(Me.TypeLabel_33)
		Me.OpenTypeFrame_3.Controls.Add(Me.UnitLabel_32)
		Me.OpenTypeFrame_3.Controls.Add(Me.UnitLabel_31)
		Me.OpenTypeFrame_3.Controls.Add(Me.RetryInterval_3)
		Me.OpenTypeFrame_3.Controls.Add(Me.RetryTime_3)
		Me.OpenTypeFrame_3.Controls.Add(Me.TypeLabel_32)
		Me.OpenTypeFrame_3.Controls.Add(Me.TypeLabel_31)
		Me.OpenTypeFrame_3.Controls.Add(Me.OpenType_Combo_3)
		Me.OpenTypeFrame_3.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.OpenTypeFrame_3, "OpenTypeFrame_3")
		Me.OpenTypeFrame_3.Name = "OpenTypeFrame_3"
		Me.OpenTypeFrame_3.TabStop = False
		'
		'TypeLabel_33
		'
		Me.TypeLabel_33.BackColor = System.Drawing.SystemColors.Control
		Me.TypeLabel_33.Cursor = System.Windows.Forms.Cursors.Default
		Me.TypeLabel_33.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.TypeLabel_33, "TypeLabel_33")
		Me.TypeLabel_33.Name = "TypeLabel_33"
		'
		'UnitLabel_32
		'
		Me.UnitLabel_32.BackColor = System.Drawing.SystemColors.Control
		Me.UnitLabel_32.Cursor = System.Windows.Forms.Cursors.Default
		Me.UnitLabel_32.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.UnitLabel_32, "UnitLabel_32")
		Me.UnitLabel_32.Name = "UnitLabel_32"
		'
		'UnitLabel_31
		'
		Me.UnitLabel_31.BackColor = System.Drawing.SystemColors.Control
		Me.UnitLabel_31.Cursor = System.Windows.Forms.Cursors.Default
		Me.UnitLabel_31.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.UnitLabel_31, "UnitLabel_31")
		Me.UnitLabel_31.Name = "UnitLabel_31"
		'
		'RetryInterval_3
		'
		Me.RetryInterval_3.AcceptsReturn = True
		Me.RetryInterval_3.BackColor = System.Drawing.SystemColors.Window
		Me.RetryInterval_3.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.RetryInterval_3.ForeColor = System.Drawing.SystemColors.WindowText
		resources.ApplyResources(Me.RetryInterval_3, "RetryInterval_3")
		Me.RetryInterval_3.Name = "RetryInterval_3"
		'
		'RetryTime_3
		'
		Me.RetryTime_3.AcceptsReturn = True
		Me.RetryTime_3.BackColor = System.Drawing.SystemColors.Window
		Me.RetryTime_3.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.RetryTime_3.ForeColor = System.Drawing.SystemColors.WindowText
		resources.ApplyResources(Me.RetryTime_3, "RetryTime_3")
		Me.RetryTime_3.Name = "RetryTime_3"
		'
		'TypeLabel_32
		'
		Me.TypeLabel_32.BackColor = System.Drawing.SystemColors.Control
		Me.TypeLabel_32.Cursor = System.Windows.Forms.Cursors.Default
		Me.TypeLabel_32.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.TypeLabel_32, "TypeLabel_32")
		Me.TypeLabel_32.Name = "TypeLabel_32"
		'
		'TypeLabel_31
		'
		Me.TypeLabel_31.BackColor = System.Drawing.SystemColors.Control
		Me.TypeLabel_31.Cursor = System.Windows.Forms.Cursors.Default
		Me.TypeLabel_31.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.TypeLabel_31, "TypeLabel_31")
		Me.TypeLabel_31.Name = "TypeLabel_31"
		'
		'OpenType_Combo_3
		'
		Me.OpenType_Combo_3.BackColor = System.Drawing.SystemColors.Window
		Me.OpenType_Combo_3.Cursor = System.Windows.Forms.Cursors.Default
		Me.OpenType_Combo_3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.OpenType_Combo_3.ForeColor = System.Drawing.SystemColors.WindowText
		resources.ApplyResources(Me.OpenType_Combo_3, "OpenType_Combo_3")
		Me.OpenType_Combo_3.Name = "OpenType_Combo_3"
		'
		'SendFrame_3
		'
		Me.SendFrame_3.BackColor = System.Drawing.SystemColors.Control
		Me.SendFrame_3.Controls.Add(Me.SendType_Button_31)
		Me.SendFrame_3.Controls.Add(Me.SendPanel_3)
		Me.SendFrame_3.Controls.Add(Me.SendLabel_31)
		Me.SendFrame_3.Controls.Add(Me.SendType_Button_32)
		Me.SendFrame_3.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.SendFrame_3, "SendFrame_3")
		Me.SendFrame_3.Name = "SendFrame_3"
		Me.SendFrame_3.TabStop = False
		'
		'SendType_Button_31
		'
		resources.ApplyResources(Me.SendType_Button_31, "SendType_Button_31")
		Me.SendType_Button_31.Name = "SendType_Button_31"
		Me.SendType_Button_31.TabStop = True
		Me.SendType_Button_31.UseVisualStyleBackColor = True
		'
		'SendPanel_3
		'
		Me.SendPanel_3.Controls.Add(Me.SendCyclic_Button_32)
		Me.SendPanel_3.Controls.Add(Me.SendCyclic_Button_31)
		Me.SendPanel_3.Controls.Add(Me.SendCyclic_Button_33)
		Me.SendPanel_3.Controls.Add(Me.SendCyclic_Button_34)
		Me.SendPanel_3.Controls.Add(Me.SendCyclic_3)
		Me.SendPanel_3.Controls.Add(Me.SendLabel_32)
		resources.ApplyResources(Me.SendPanel_3, "SendPanel_3")
		Me.SendPanel_3.Name = "SendPanel_3"
		'
		'SendCyclic_Button_32
		'
		resources.ApplyResources(Me.SendCyclic_Button_32, "SendCyclic_Button_32")
		Me.SendCyclic_Button_32.Name = "SendCyclic_Button_32"
		Me.SendCyclic_Button_32.TabStop = True
		Me.SendCyclic_Button_32.UseVisualStyleBackColor = True
		'
		'SendCyclic_Button_31
		'
		resources.ApplyResources(Me.SendCyclic_Button_31, "SendCyclic_Button_31")
		Me.SendCyclic_Button_31.Name = "SendCyclic_Button_31"
		Me.SendCyclic_Button_31.TabStop = True
		Me.SendCyclic_Button_31.UseVisualStyleBackColor = True
		'
		'SendCyclic_Button_33
		'
		resources.ApplyResources(Me.SendCyclic_Button_33, "SendCyclic_Button_33")
		Me.SendCyclic_Button_33.Name = "SendCyclic_Button_33"
		Me.SendCyclic_Button_33.TabStop = True
		Me.SendCyclic_Button_33.UseVisualStyleBackColor = True
		'
		'SendCyclic_Button_34
		'
		resources.ApplyResources(Me.SendCyclic_Button_34, "SendCyclic_Button_34")
		Me.SendCyclic_Button_34.Name = "SendCyclic_Button_34"
		Me.SendCyclic_Button_34.TabStop = True
		Me.SendCyclic_Button_34.UseVisualStyleBackColor = True
		'
		'SendCyclic_3
		'
		Me.SendCyclic_3.AcceptsReturn = True
		Me.SendCyclic_3.BackColor = System.Drawing.SystemColors.Window
		Me.SendCyclic_3.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.SendCyclic_3.ForeColor = System.Drawing.SystemColors.WindowText
		resources.ApplyResources(Me.SendCyclic_3, "SendCyclic_3")
		Me.SendCyclic_3.Name = "SendCyclic_3"
		'
		'SendLabel_32
		'
		Me.SendLabel_32.BackColor = System.Drawing.SystemColors.Control
		Me.SendLabel_32.Cursor = System.Windows.Forms.Cursors.Default
		Me.SendLabel_32.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.SendLabel_32, "SendLabel_32")
		Me.SendLabel_32.Name = "SendLabel_32"
		'
		'SendLabel_31
		'
		Me.SendLabel_31.BackColor = System.Drawing.SystemColors.Control
		Me.SendLabel_31.Cursor = System.Windows.Forms.Cursors.Default
		Me.SendLabel_31.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.SendLabel_31, "SendLabel_31")
		Me.SendLabel_31.Name = "SendLabel_31"
		'
		'SendType_Button_32
		'
		resources.ApplyResources(Me.SendType_Button_32, "SendType_Button_32")
		Me.SendType_Button_32.Name = "SendType_Button_32"
		Me.SendType_Button_32.TabStop = True
		Me.SendType_Button_32.UseVisualStyleBackColor = True
		'
		'OtherFrame_3
		'
		Me.OtherFrame_3.BackColor = System.Drawing.SystemColors.Control
		Me.OtherFrame_3.Controls.Add(Me.Other_Button_32)
		Me.OtherFrame_3.Controls.Add(Me.Other_Button_31)
		Me.OtherFrame_3.Controls.Add(Me.OtherPanel_3)
		Me.OtherFrame_3.Controls.Add(Me.OtherLabel_31)
		Me.OtherFrame_3.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.OtherFrame_3, "OtherFrame_3")
		Me.OtherFrame_3.Name = "OtherFrame_3"
		Me.OtherFrame_3.TabStop = False
		'
		'Other_Button_32
		'
		resources.ApplyResources(Me.Other_Button_32, "Other_Button_32")
		Me.Other_Button_32.Name = "Other_Button_32"
		Me.Other_Button_32.TabStop = True
		Me.Other_Button_32.UseVisualStyleBackColor = True
		'
		'Other_Button_31
		'
		resources.ApplyResources(Me.Other_Button_31, "Other_Button_31")
		Me.Other_Button_31.Name = "Other_Button_31"
		Me.Other_Button_31.TabStop = True
		Me.Other_Button_31.UseVisualStyleBackColor = True
		'
		'OtherPanel_3
		'
		Me.OtherPanel_3.Controls.Add(Me.IPSet_Text_31)
		Me.OtherPanel_3.Controls.Add(Me.IPSet_Text_32)
		Me.OtherPanel_3.Controls.Add(Me.IPSet_Text_33)
		Me.OtherPanel_3.Controls.Add(Me.IPSet_Text_34)
		Me.OtherPanel_3.Controls.Add(Me.Adr_Label_31)
		Me.OtherPanel_3.Controls.Add(Me.Adr_Label_32)
		Me.OtherPanel_3.Controls.Add(Me.Adr_Label_33)
		Me.OtherPanel_3.Controls.Add(Me.OtherLabel_33)
		Me.OtherPanel_3.Controls.Add(Me.OtherLabel_32)
		Me.OtherPanel_3.Controls.Add(Me.OtherPortNo_3)
		resources.ApplyResources(Me.OtherPanel_3, "OtherPanel_3")
		Me.OtherPanel_3.Name = "OtherPanel_3"
		'
		'IPSet_Text_31
		'
		Me.IPSet_Text_31.AcceptsReturn = True
		Me.IPSet_Text_31.BackColor = System.Drawing.SystemColors.Window
		Me.IPSet_Text_31.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.IPSet_Text_31.ForeColor = System.Drawing.SystemColors.WindowText
		resources.ApplyResources(Me.IPSet_Text_31, "IPSet_Text_31")
		Me.IPSet_Text_31.Name = "IPSet_Text_31"
		'
		'IPSet_Text_32
		'
		Me.IPSet_Text_32.AcceptsReturn = True
		Me.IPSet_Text_32.BackColor = System.Drawing.SystemColors.Window
		Me.IPSet_Text_32.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.IPSet_Text_32.ForeColor = System.Drawing.SystemColors.WindowText
		resources.ApplyResources(Me.IPSet_Text_32, "IPSet_Text_32")
		Me.IPSet_Text_32.Name = "IPSet_Text_32"
		'
		'IPSet_Text_33
		'
		Me.IPSet_Text_33.AcceptsReturn = True
		Me.IPSet_Text_33.BackColor = System.Drawing.SystemColors.Window
		Me.IPSet_Text_33.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.IPSet_Text_33.ForeColor = System.Drawing.SystemColors.WindowText
		resources.ApplyResources(Me.IPSet_Text_33, "IPSet_Text_33")
		Me.IPSet_Text_33.Name = "IPSet_Text_33"
		'
		'IPSet_Text_34
		'
		Me.IPSet_Text_34.AcceptsReturn = True
		Me.IPSet_Text_34.BackColor = System.Drawing.SystemColors.Window
		Me.IPSet_Text_34.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.IPSet_Text_34.ForeColor = System.Drawing.SystemColors.WindowText
		resources.ApplyResources(Me.IPSet_Text_34, "IPSet_Text_34")
		Me.IPSet_Text_34.Name = "IPSet_Text_34"
		'
		'Adr_Label_31
		'
		Me.Adr_Label_31.BackColor = System.Drawing.SystemColors.Control
		Me.Adr_Label_31.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.Adr_Label_31, "Adr_Label_31")
		Me.Adr_Label_31.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Adr_Label_31.Name = "Adr_Label_31"
		'
		'Adr_Label_32
		'
		Me.Adr_Label_32.BackColor = System.Drawing.SystemColors.Control
		Me.Adr_Label_32.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.Adr_Label_32, "Adr_Label_32")
		Me.Adr_Label_32.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Adr_Label_32.Name = "Adr_Label_32"
		'
		'Adr_Label_33
		'
		Me.Adr_Label_33.BackColor = System.Drawing.SystemColors.Control
		Me.Adr_Label_33.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.Adr_Label_33, "Adr_Label_33")
		Me.Adr_Label_33.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Adr_Label_33.Name = "Adr_Label_33"
		'
		'OtherLabel_33
		'
		Me.OtherLabel_33.BackColor = System.Drawing.SystemColors.Control
		Me.OtherLabel_33.Cursor = System.Windows.Forms.Cursors.Default
		Me.OtherLabel_33.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.OtherLabel_33, "OtherLabel_33")
		Me.OtherLabel_33.Name = "OtherLabel_33"
		'
		'OtherLabel_32
		'
		Me.OtherLabel_32.BackColor = System.Drawing.SystemColors.Control
		Me.OtherLabel_32.Cursor = System.Windows.Forms.Cursors.Default
		Me.OtherLabel_32.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.OtherLabel_32, "OtherLabel_32")
		Me.OtherLabel_32.Name = "OtherLabel_32"
		'
		'OtherPortNo_3
		'
		Me.OtherPortNo_3.AcceptsReturn = True
		Me.OtherPortNo_3.BackColor = System.Drawing.SystemColors.Window
		Me.OtherPortNo_3.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.OtherPortNo_3.ForeColor = System.Drawing.SystemColors.WindowText
		resources.ApplyResources(Me.OtherPortNo_3, "OtherPortNo_3")
		Me.OtherPortNo_3.Name = "OtherPortNo_3"
		'
		'OtherLabel_31
		'
		Me.OtherLabel_31.BackColor = System.Drawing.SystemColors.Control
		Me.OtherLabel_31.Cursor = System.Windows.Forms.Cursors.Default
		Me.OtherLabel_31.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.OtherLabel_31, "OtherLabel_31")
		Me.OtherLabel_31.Name = "OtherLabel_31"
		'
		'OwnFrame_3
		'
		Me.OwnFrame_3.BackColor = System.Drawing.SystemColors.Control
		Me.OwnFrame_3.Controls.Add(Me.OwnPanel_31)
		Me.OwnFrame_3.Controls.Add(Me.OwnPanel_32)
		Me.OwnFrame_3.Controls.Add(Me.OwnCheckBox_32)
		Me.OwnFrame_3.Controls.Add(Me.OwnCheckBox_31)
		Me.OwnFrame_3.Controls.Add(Me.OwnLabel_33)
		Me.OwnFrame_3.Controls.Add(Me.OwnLabel_32)
		Me.OwnFrame_3.Controls.Add(Me.OwnPortNo_3)
		Me.OwnFrame_3.Controls.Add(Me.OwnLabel_34)
		Me.OwnFrame_3.Controls.Add(Me.OwnLabel_31)
		Me.OwnFrame_3.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.OwnFrame_3, "OwnFrame_3")
		Me.OwnFrame_3.Name = "OwnFrame_3"
		Me.OwnFrame_3.TabStop = False
		'
		'OwnPanel_31
		'
		Me.OwnPanel_31.Controls.Add(Me.OwnPro_Button_32)
		Me.OwnPanel_31.Controls.Add(Me.OwnPro_Button_31)
		resources.ApplyResources(Me.OwnPanel_31, "OwnPanel_31")
		Me.OwnPanel_31.Name = "OwnPanel_31"
		'
		'OwnPro_Button_32
		'
		resources.ApplyResources(Me.OwnPro_Button_32, "OwnPro_Button_32")
		Me.OwnPro_Button_32.Name = "OwnPro_Button_32"
		Me.OwnPro_Button_32.TabStop = True
		Me.OwnPro_Button_32.UseVisualStyleBackColor = True
		'
		'OwnPro_Button_31
		'
		resources.ApplyResources(Me.OwnPro_Button_31, "OwnPro_Button_31")
		Me.OwnPro_Button_31.Name = "OwnPro_Button_31"
		Me.OwnPro_Button_31.TabStop = True
		Me.OwnPro_Button_31.UseVisualStyleBackColor = True
		'
		'OwnPanel_32
		'
		Me.OwnPanel_32.Controls.Add(Me.OwnType_Button_32)
		Me.OwnPanel_32.Controls.Add(Me.OwnType_Button_31)
		resources.ApplyResources(Me.OwnPanel_32, "OwnPanel_32")
		Me.OwnPanel_32.Name = "OwnPanel_32"
		'
		'OwnType_Button_32
		'
		resources.ApplyResources(Me.OwnType_Button_32, "OwnType_Button_32")
		Me.OwnType_Button_32.Name = "OwnType_Button_32"
		Me.OwnType_Button_32.TabStop = True
		Me.OwnType_Button_32.UseVisualStyleBackColor = True
		'
		'OwnType_Button_31
		'
		resources.ApplyResources(Me.OwnType_Button_31, "OwnType_Button_31")
		Me.OwnType_Button_31.Name = "OwnType_Button_31"
		Me.OwnType_Button_31.TabStop = True
		Me.OwnType_Button_31.UseVisualStyleBackColor = True
		'
		'OwnCheckBox_32
		'
		resources.ApplyResources(Me.OwnCheckBox_32, "OwnCheckBox_32")
		Me.OwnCheckBox_32.Name = "OwnCheckBox_32"
		Me.OwnCheckBox_32.UseVisualStyleBackColor = True
		'
		'OwnCheckBox_31
		'
		resources.ApplyResources(Me.OwnCheckBox_31, "OwnCheckBox_31")
		Me.OwnCheckBox_31.Name = "OwnCheckBox_31"
		Me.OwnCheckBox_31.UseVisualStyleBackColor = True
		'
		'OwnLabel_33
		'
		Me.OwnLabel_33.BackColor = System.Drawing.SystemColors.Control
		Me.OwnLabel_33.Cursor = System.Windows.Forms.Cursors.Default
		Me.OwnLabel_33.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.OwnLabel_33, "OwnLabel_33")
		Me.OwnLabel_33.Name = "OwnLabel_33"
		'
		'OwnLabel_32
		'
		Me.OwnLabel_32.BackColor = System.Drawing.SystemColors.Control
		Me.OwnLabel_32.Cursor = System.Windows.Forms.Cursors.Default
		Me.OwnLabel_32.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.OwnLabel_32, "OwnLabel_32")
		Me.OwnLabel_32.Name = "OwnLabel_32"
		'
		'OwnPortNo_3
		'
		Me.OwnPortNo_3.AcceptsReturn = True
		Me.OwnPortNo_3.BackColor = System.Drawing.SystemColors.Window
		Me.OwnPortNo_3.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.OwnPortNo_3.ForeColor = System.Drawing.SystemColors.WindowText
		resources.ApplyResources(Me.OwnPortNo_3, "OwnPortNo_3")
		Me.OwnPortNo_3.Name = "OwnPortNo_3"
		'
		'OwnLabel_34
		'
		Me.OwnLabel_34.BackColor = System.Drawing.SystemColors.Control
		Me.OwnLabel_34.Cursor = System.Windows.Forms.Cursors.Default
		Me.OwnLabel_34.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.OwnLabel_34, "OwnLabel_34")
		Me.OwnLabel_34.Name = "OwnLabel_34"
		'
		'OwnLabel_31
		'
		Me.OwnLabel_31.BackColor = System.Drawing.SystemColors.Control
		Me.OwnLabel_31.Cursor = System.Windows.Forms.Cursors.Default
		Me.OwnLabel_31.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.OwnLabel_31, "OwnLabel_31")
		Me.OwnLabel_31.Name = "OwnLabel_31"
		'
		'ASRTabPage2
		'
		Me.ASRTabPage2.Controls.Add(Me.OpenTypeFrame_2)
		Me.ASRTabPage2.Controls.Add(Me.SendFrame_2)
		Me.ASRTabPage2.Controls.Add(Me.OtherFrame_2)
		Me.ASRTabPage2.Controls.Add(Me.OwnFrame_2)
		resources.ApplyResources(Me.ASRTabPage2, "ASRTabPage2")
		Me.ASRTabPage2.Name = "ASRTabPage2"
		Me.ASRTabPage2.UseVisualStyleBackColor = True
		'
		'OpenTypeFrame_2
		'
		Me.OpenTypeFrame_2.BackColor = System.Drawing.SystemColors.Control
		Me.OpenTypeFrame_2.Controls.Add(Me.TypeLabel_23)
		Me.OpenTypeFrame_2.Controls.Add(Me.UnitLabel_22)
		Me.OpenTypeFrame_2.Controls.Add(Me.UnitLabel_21)
		Me.OpenTypeFrame_2.Controls.Add(Me.RetryInterval_2)
		Me.OpenTypeFrame_2.Controls.Add(Me.RetryTime_2)
		Me.OpenTypeFrame_2.Controls.Add(Me.TypeLabel_22)
		Me.OpenTypeFrame_2.Controls.Add(Me.TypeLabel_21)
		Me.OpenTypeFrame_2.Controls.Add(Me.OpenType_Combo_2)
		Me.OpenTypeFrame_2.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.OpenTypeFrame_2, "OpenTypeFrame_2")
		Me.OpenTypeFrame_2.Name = "OpenTypeFrame_2"
		Me.OpenTypeFrame_2.TabStop = False
		'
		'TypeLabel_23
		'
		Me.TypeLabel_23.BackColor = System.Drawing.SystemColors.Control
		Me.TypeLabel_23.Cursor = System.Windows.Forms.Cursors.Default
		Me.TypeLabel_23.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.TypeLabel_23, "TypeLabel_23")
		Me.TypeLabel_23.Name = "TypeLabel_23"
		'
		'UnitLabel_22
		'
		Me.UnitLabel_22.BackColor = System.Drawing.SystemColors.Control
		Me.UnitLabel_22.Cursor = System.Windows.Forms.Cursors.Default
		Me.UnitLabel_22.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.UnitLabel_22, "UnitLabel_22")
		Me.UnitLabel_22.Name = "UnitLabel_22"
		'
		'UnitLabel_21
		'
		Me.UnitLabel_21.BackColor = System.Drawing.SystemColors.Control
		Me.UnitLabel_21.Cursor = System.Windows.Forms.Cursors.Default
		Me.UnitLabel_21.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.UnitLabel_21, "UnitLabel_21")
		Me.UnitLabel_21.Name = "UnitLabel_21"
		'
		'RetryInterval_2
		'
		Me.RetryInterval_2.AcceptsReturn = True
		Me.RetryInterval_2.BackColor = System.Drawing.SystemColors.Window
		Me.RetryInterval_2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.RetryInterval_2.ForeColor = System.Drawing.SystemColors.WindowText
		resources.ApplyResources(Me.RetryInterval_2, "RetryInterval_2")
		Me.RetryInterval_2.Name = "RetryInterval_2"
		'
		'RetryTime_2
		'
		Me.RetryTime_2.AcceptsReturn = True
		Me.RetryTime_2.BackColor = System.Drawing.SystemColors.Window
		Me.RetryTime_2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.RetryTime_2.ForeColor = System.Drawing.SystemColors.WindowText
		resources.ApplyResources(Me.RetryTime_2, "RetryTime_2")
		Me.RetryTime_2.Name = "RetryTime_2"
		'
		'TypeLabel_22
		'
		Me.TypeLabel_22.BackColor = System.Drawing.SystemColors.Control
		Me.TypeLabel_22.Cursor = System.Windows.Forms.Cursors.Default
		Me.TypeLabel_22.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.TypeLabel_22, "TypeLabel_22")
		Me.TypeLabel_22.Name = "TypeLabel_22"
		'
		'TypeLabel_21
		'
		Me.TypeLabel_21.BackColor = System.Drawing.SystemColors.Control
		Me.TypeLabel_21.Cursor = System.Windows.Forms.Cursors.Default
		Me.TypeLabel_21.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.TypeLabel_21, "TypeLabel_21")
		Me.TypeLabel_21.Name = "TypeLabel_21"
		'
		'OpenType_Combo_2
		'
		Me.OpenType_Combo_2.BackColor = System.Drawing.SystemColors.Window
		Me.OpenType_Combo_2.Cursor = System.Windows.Forms.Cursors.Default
		Me.OpenType_Combo_2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.OpenType_Combo_2.ForeColor = System.Drawing.SystemColors.WindowText
		resources.ApplyResources(Me.OpenType_Combo_2, "OpenType_Combo_2")
		Me.OpenType_Combo_2.Name = "OpenType_Combo_2"
		'
		'SendFrame_2
		'
		Me.SendFrame_2.BackColor = System.Drawing.SystemColors.Control
		Me.SendFrame_2.Controls.Add(Me.SendType_Button_21)
		Me.SendFrame_2.Controls.Add(Me.SendPanel_2)
		Me.SendFrame_2.Controls.Add(Me.SendLabel_21)
		Me.SendFrame_2.Controls.Add(Me.SendType_Button_22)
		Me.SendFrame_2.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.SendFrame_2, "SendFrame_2")
		Me.SendFrame_2.Name = "SendFrame_2"
		Me.SendFrame_2.TabStop = False
		'
		'SendType_Button_21
		'
		resources.ApplyResources(Me.SendType_Button_21, "SendType_Button_21")
		Me.SendType_Button_21.Name = "SendType_Button_21"
		Me.SendType_Button_21.TabStop = True
		Me.SendType_Button_21.UseVisualStyleBackColor = True
		'
		'SendPanel_2
		'
		Me.SendPanel_2.Controls.Add(Me.SendCyclic_Button_22)
		Me.SendPanel_2.Controls.Add(Me.SendCyclic_Button_21)
		Me.SendPanel_2.Controls.Add(Me.SendCyclic_Button_23)
		Me.SendPanel_2.Controls.Add(Me.SendCyclic_Button_24)
		Me.SendPanel_2.Controls.Add(Me.SendCyclic_2)
		Me.SendPanel_2.Controls.Add(Me.SendLabel_22)
		resources.ApplyResources(Me.SendPanel_2, "SendPanel_2")
		Me.SendPanel_2.Name = "SendPanel_2"
		'
		'SendCyclic_Button_22
		'
		resources.ApplyResources(Me.SendCyclic_Button_22, "SendCyclic_Button_22")
		Me.SendCyclic_Button_22.Name = "SendCyclic_Button_22"
		Me.SendCyclic_Button_22.TabStop = True
		Me.SendCyclic_Button_22.UseVisualStyleBackColor = True
		'
		'SendCyclic_Button_21
		'
		resources.ApplyResources(Me.SendCyclic_Button_21, "SendCyclic_Button_21")
		Me.SendCyclic_Button_21.Name = "SendCyclic_Button_21"
		Me.SendCyclic_Button_21.TabStop = True
		Me.SendCyclic_Button_21.UseVisualStyleBackColor = True
		'
		'SendCyclic_Button_23
		'
		resources.ApplyResources(Me.SendCyclic_Button_23, "SendCyclic_Button_23")
		Me.SendCyclic_Button_23.Name = "SendCyclic_Button_23"
		Me.SendCyclic_Button_23.TabStop = True
		Me.SendCyclic_Button_23.UseVisualStyleBackColor = True
		'
		'SendCyclic_Button_24
		'
		resources.ApplyResources(Me.SendCyclic_Button_24, "SendCyclic_Button_24")
		Me.SendCyclic_Button_24.Name = "SendCyclic_Button_24"
		Me.SendCyclic_Button_24.TabStop = True
		Me.SendCyclic_Button_24.UseVisualStyleBackColor = True
		'
		'SendCyclic_2
		'
		Me.SendCyclic_2.AcceptsReturn = True
		Me.SendCyclic_2.BackColor = System.Drawing.SystemColors.Window
		Me.SendCyclic_2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.SendCyclic_2.ForeColor = System.Drawing.SystemColors.WindowText
		resources.ApplyResources(Me.SendCyclic_2, "SendCyclic_2")
		Me.SendCyclic_2.Name = "SendCyclic_2"
		'
		'SendLabel_22
		'
		Me.SendLabel_22.BackColor = System.Drawing.SystemColors.Control
		Me.SendLabel_22.Cursor = System.Windows.Forms.Cursors.Default
		Me.SendLabel_22.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.SendLabel_22, "SendLabel_22")
		Me.SendLabel_22.Name = "SendLabel_22"
		'
		'SendLabel_21
		'
		Me.SendLabel_21.BackColor = System.Drawing.SystemColors.Control
		Me.SendLabel_21.Cursor = System.Windows.Forms.Cursors.Default
		Me.SendLabel_21.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.SendLabel_21, "SendLabel_21")
		Me.SendLabel_21.Name = "SendLabel_21"
		'
		'SendType_Button_22
		'
		resources.ApplyResources(Me.SendType_Button_22, "SendType_Button_22")
		Me.SendType_Button_22.Name = "SendType_Button_22"
		Me.SendType_Button_22.TabStop = True
		Me.SendType_Button_22.UseVisualStyleBackColor = True
		'
		'OtherFrame_2
		'
		Me.OtherFrame_2.BackColor = System.Drawing.SystemColors.Control
		Me.OtherFrame_2.Controls.Add(Me.Other_Button_22)
		Me.OtherFrame_2.Controls.Add(Me.Other_Button_21)
		Me.OtherFrame_2.Controls.Add(Me.OtherPanel_2)
		Me.OtherFrame_2.Controls.Add(Me.OtherLabel_21)
		Me.OtherFrame_2.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.OtherFrame_2, "OtherFrame_2")
		Me.OtherFrame_2.Name = "OtherFrame_2"
		Me.OtherFrame_2.TabStop = False
		'
		'Other_Button_22
		'
		resources.ApplyResources(Me.Other_Button_22, "Other_Button_22")
		Me.Other_Button_22.Name = "Other_Button_22"
		Me.Other_Button_22.TabStop = True
		Me.Other_Button_22.UseVisualStyleBackColor = True
		'
		'Other_Button_21
		'
		resources.ApplyResources(Me.Other_Button_21, "Other_Button_21")
		Me.Other_Button_21.Name = "Other_Button_21"
		Me.Other_Button_21.TabStop = True
		Me.Other_Button_21.UseVisualStyleBackColor = True
		'
		'OtherPanel_2
		'
		Me.OtherPanel_2.Controls.Add(Me.IPSet_Text_21)
		Me.OtherPanel_2.Controls.Add(Me.IPSet_Text_22)
		Me.OtherPanel_2.Controls.Add(Me.IPSet_Text_23)
		Me.OtherPanel_2.Controls.Add(Me.IPSet_Text_24)
		Me.OtherPanel_2.Controls.Add(Me.Adr_Label_21)
		Me.OtherPanel_2.Controls.Add(Me.Adr_Label_22)
		Me.OtherPanel_2.Controls.Add(Me.Adr_Label_23)
		Me.OtherPanel_2.Controls.Add(Me.OtherLabel_23)
		Me.OtherPanel_2.Controls.Add(Me.OtherLabel_22)
		Me.OtherPanel_2.Controls.Add(Me.OtherPortNo_2)
		resources.ApplyResources(Me.OtherPanel_2, "OtherPanel_2")
		Me.OtherPanel_2.Name = "OtherPanel_2"
		'
		'IPSet_Text_21
		'
		Me.IPSet_Text_21.AcceptsReturn = True
		Me.IPSet_Text_21.BackColor = System.Drawing.SystemColors.Window
		Me.IPSet_Text_21.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.IPSet_Text_21.ForeColor = System.Drawing.SystemColors.WindowText
		resources.ApplyResources(Me.IPSet_Text_21, "IPSet_Text_21")
		Me.IPSet_Text_21.Name = "IPSet_Text_21"
		'
		'IPSet_Text_22
		'
		Me.IPSet_Text_22.AcceptsReturn = True
		Me.IPSet_Text_22.BackColor = System.Drawing.SystemColors.Window
		Me.IPSet_Text_22.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.IPSet_Text_22.ForeColor = System.Drawing.SystemColors.WindowText
		resources.ApplyResources(Me.IPSet_Text_22, "IPSet_Text_22")
		Me.IPSet_Text_22.Name = "IPSet_Text_22"
		'
		'IPSet_Text_23
		'
		Me.IPSet_Text_23.AcceptsReturn = True
		Me.IPSet_Text_23.BackColor = System.Drawing.SystemColors.Window
		Me.IPSet_Text_23.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.IPSet_Text_23.ForeColor = System.Drawing.SystemColors.WindowText
		resources.ApplyResources(Me.IPSet_Text_23, "IPSet_Text_23")
		Me.IPSet_Text_23.Name = "IPSet_Text_23"
		'
		'IPSet_Text_24
		'
		Me.IPSet_Text_24.AcceptsReturn = True
		Me.IPSet_Text_24.BackColor = System.Drawing.SystemColors.Window
		Me.IPSet_Text_24.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.IPSet_Text_24.ForeColor = System.Drawing.SystemColors.WindowText
		resources.ApplyResources(Me.IPSet_Text_24, "IPSet_Text_24")
		Me.IPSet_Text_24.Name = "IPSet_Text_24"
		'
		'Adr_Label_21
		'
		Me.Adr_Label_21.BackColor = System.Drawing.SystemColors.Control
		Me.Adr_Label_21.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.Adr_Label_21, "Adr_Label_21")
		Me.Adr_Label_21.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Adr_Label_21.Name = "Adr_Label_21"
		'
		'Adr_Label_22
		'
		Me.Adr_Label_22.BackColor = System.Drawing.SystemColors.Control
		Me.Adr_Label_22.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.Adr_Label_22, "Adr_Label_22")
		Me.Adr_Label_22.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Adr_Label_22.Name = "Adr_Label_22"
		'
		'Adr_Label_23
		'
		Me.Adr_Label_23.BackColor = System.Drawing.SystemColors.Control
		Me.Adr_Label_23.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.Adr_Label_23, "Adr_Label_23")
		Me.Adr_Label_23.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Adr_Label_23.Name = "Adr_Label_23"
		'
		'OtherLabel_23
		'
		Me.OtherLabel_23.BackColor = System.Drawing.SystemColors.Control
		Me.OtherLabel_23.Cursor = System.Windows.Forms.Cursors.Default
		Me.OtherLabel_23.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.OtherLabel_23, "OtherLabel_23")
		Me.OtherLabel_23.Name = "OtherLabel_23"
		'
		'OtherLabel_22
		'
		Me.OtherLabel_22.BackColor = System.Drawing.SystemColors.Control
		Me.OtherLabel_22.Cursor = System.Windows.Forms.Cursors.Default
		Me.OtherLabel_22.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.OtherLabel_22, "OtherLabel_22")
		Me.OtherLabel_22.Name = "OtherLabel_22"
		'
		'OtherPortNo_2
		'
		Me.OtherPortNo_2.AcceptsReturn = True
		Me.OtherPortNo_2.BackColor = System.Drawing.SystemColors.Window
		Me.OtherPortNo_2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.OtherPortNo_2.ForeColor = System.Drawing.SystemColors.WindowText
		resources.ApplyResources(Me.OtherPortNo_2, "OtherPortNo_2")
		Me.OtherPortNo_2.Name = "OtherPortNo_2"
		'
		'OtherLabel_21
		'
		Me.OtherLabel_21.BackColor = System.Drawing.SystemColors.Control
		Me.OtherLabel_21.Cursor = System.Windows.Forms.Cursors.Default
		Me.OtherLabel_21.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.OtherLabel_21, "OtherLabel_21")
		Me.OtherLabel_21.Name = "OtherLabel_21"
		'
		'OwnFrame_2
		'
		Me.OwnFrame_2.BackColor = System.Drawing.SystemColors.Control
		Me.OwnFrame_2.Controls.Add(Me.OwnPanel_21)
		Me.OwnFrame_2.Controls.Add(Me.OwnPanel_22)
		Me.OwnFrame_2.Controls.Add(Me.OwnCheckBox_22)
		Me.OwnFrame_2.Controls.Add(Me.OwnCheckBox_21)
		Me.OwnFrame_2.Controls.Add(Me.OwnLabel_23)
		Me.OwnFrame_2.Controls.Add(Me.OwnLabel_22)
		Me.OwnFrame_2.Controls.Add(Me.OwnPortNo_2)
		Me.OwnFrame_2.Controls.Add(Me.OwnLabel_24)
		Me.OwnFrame_2.Controls.Add(Me.OwnLabel_21)
		Me.OwnFrame_2.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.OwnFrame_2, "OwnFrame_2")
		Me.OwnFrame_2.Name = "OwnFrame_2"
		Me.OwnFrame_2.TabStop = False
		'
		'OwnPanel_21
		'
		Me.OwnPanel_21.Controls.Add(Me.OwnPro_Button_22)
		Me.OwnPanel_21.Controls.Add(Me.OwnPro_Button_21)
		resources.ApplyResources(Me.OwnPanel_21, "OwnPanel_21")
		Me.OwnPanel_21.Name = "OwnPanel_21"
		'
		'OwnPro_Button_22
		'
		resources.ApplyResources(Me.OwnPro_Button_22, "OwnPro_Button_22")
		Me.OwnPro_Button_22.Name = "OwnPro_Button_22"
		Me.OwnPro_Button_22.TabStop = True
		Me.OwnPro_Button_22.UseVisualStyleBackColor = True
		'
		'OwnPro_Button_21
		'
		resources.ApplyResources(Me.OwnPro_Button_21, "OwnPro_Button_21")
		Me.OwnPro_Button_21.Name = "OwnPro_Button_21"
		Me.OwnPro_Button_21.TabStop = True
		Me.OwnPro_Button_21.UseVisualStyleBackColor = True
		'
		'OwnPanel_22
		'
		Me.OwnPanel_22.Controls.Add(Me.OwnType_Button_22)
		Me.OwnPanel_22.Controls.Add(Me.OwnType_Button_21)
		resources.ApplyResources(Me.OwnPanel_22, "OwnPanel_22")
		Me.OwnPanel_22.Name = "OwnPanel_22"
		'
		'OwnType_Button_22
		'
		resources.ApplyResources(Me.OwnType_Button_22, "OwnType_Button_22")
		Me.OwnType_Button_22.Name = "OwnType_Button_22"
		Me.OwnType_Button_22.TabStop = True
		Me.OwnType_Button_22.UseVisualStyleBackColor = True
		'
		'OwnType_Button_21
		'
		resources.ApplyResources(Me.OwnType_Button_21, "OwnType_Button_21")
		Me.OwnType_Button_21.Name = "OwnType_Button_21"
		Me.OwnType_Button_21.TabStop = True
		Me.OwnType_Button_21.UseVisualStyleBackColor = True
		'
		'OwnCheckBox_22
		'
		resources.ApplyResources(Me.OwnCheckBox_22, "OwnCheckBox_22")
		Me.OwnCheckBox_22.Name = "OwnCheckBox_22"
		Me.OwnCheckBox_22.UseVisualStyleBackColor = True
		'
		'OwnCheckBox_21
		'
		resources.ApplyResources(Me.OwnCheckBox_21, "OwnCheckBox_21")
		Me.OwnCheckBox_21.Name = "OwnCheckBox_21"
		Me.OwnCheckBox_21.UseVisualStyleBackColor = True
		'
		'OwnLabel_23
		'
		Me.OwnLabel_23.BackColor = System.Drawing.SystemColors.Control
		Me.OwnLabel_23.Cursor = System.Windows.Forms.Cursors.Default
		Me.OwnLabel_23.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.OwnLabel_23, "OwnLabel_23")
		Me.OwnLabel_23.Name = "OwnLabel_23"
		'
		'OwnLabel_22
		'
		Me.OwnLabel_22.BackColor = System.Drawing.SystemColors.Control
		Me.OwnLabel_22.Cursor = System.Windows.Forms.Cursors.Default
		Me.OwnLabel_22.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.OwnLabel_22, "OwnLabel_22")
		Me.OwnLabel_22.Name = "OwnLabel_22"
		'
		'OwnPortNo_2
		'
		Me.OwnPortNo_2.AcceptsReturn = True
		Me.OwnPortNo_2.BackColor = System.Drawing.SystemColors.Window
		Me.OwnPortNo_2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.OwnPortNo_2.ForeColor = System.Drawing.SystemColors.WindowText
		resources.ApplyResources(Me.OwnPortNo_2, "OwnPortNo_2")
		Me.OwnPortNo_2.Name = "OwnPortNo_2"
		'
		'OwnLabel_24
		'
		Me.OwnLabel_24.BackColor = System.Drawing.SystemColors.Control
		Me.OwnLabel_24.Cursor = System.Windows.Forms.Cursors.Default
		Me.OwnLabel_24.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.OwnLabel_24, "OwnLabel_24")
		Me.OwnLabel_24.Name = "OwnLabel_24"
		'
		'OwnLabel_21
		'
		Me.OwnLabel_21.BackColor = System.Drawing.SystemColors.Control
		Me.OwnLabel_21.Cursor = System.Windows.Forms.Cursors.Default
		Me.OwnLabel_21.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.OwnLabel_21, "OwnLabel_21")
		Me.OwnLabel_21.Name = "OwnLabel_21"
		'
		'ASRTabPage1
		'
		Me.ASRTabPage1.Controls.Add(Me.OpenTypeFrame_1)
		Me.ASRTabPage1.Controls.Add(Me.SendFrame_1)
		Me.ASRTabPage1.Controls.Add(Me.OtherFrame_1)
		Me.ASRTabPage1.Controls.Add(Me.OwnFrame_1)
		resources.ApplyResources(Me.ASRTabPage1, "ASRTabPage1")
		Me.ASRTabPage1.Name = "ASRTabPage1"
		Me.ASRTabPage1.UseVisualStyleBackColor = True
		'
		'OpenTypeFrame_1
		'
		Me.OpenTypeFrame_1.BackColor = System.Drawing.SystemColors.Control
		Me.OpenTypeFrame_1.Controls.Add(Me.TypeLabel_13)
		Me.OpenTypeFrame_1.Controls.Add(Me.UnitLabel_12)
		Me.OpenTypeFrame_1.Controls.Add(Me.UnitLabel_11)
		Me.OpenTypeFrame_1.Controls.Add(Me.RetryInterval_1)
		Me.OpenTypeFrame_1.Controls.Add(Me.RetryTime_1)
		Me.OpenTypeFrame_1.Controls.Add(Me.TypeLabel_12)
		Me.OpenTypeFrame_1.Controls.Add(Me.TypeLabel_11)
		Me.OpenTypeFrame_1.Controls.Add(Me.OpenType_Combo_1)
		Me.OpenTypeFrame_1.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.OpenTypeFrame_1, "OpenTypeFrame_1")
		Me.OpenTypeFrame_1.Name = "OpenTypeFrame_1"
		Me.OpenTypeFrame_1.TabStop = False
		'
		'TypeLabel_13
		'
		Me.TypeLabel_13.BackColor = System.Drawing.SystemColors.Control
		Me.TypeLabel_13.Cursor = System.Windows.Forms.Cursors.Default
		Me.TypeLabel_13.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.TypeLabel_13, "TypeLabel_13")
		Me.TypeLabel_13.Name = "TypeLabel_13"
		'
		'UnitLabel_12
		'
		Me.UnitLabel_12.BackColor = System.Drawing.SystemColors.Control
		Me.UnitLabel_12.Cursor = System.Windows.Forms.Cursors.Default
		Me.UnitLabel_12.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.UnitLabel_12, "UnitLabel_12")
		Me.UnitLabel_12.Name = "UnitLabel_12"
		'
		'UnitLabel_11
		'
		Me.UnitLabel_11.BackColor = System.Drawing.SystemColors.Control
		Me.UnitLabel_11.Cursor = System.Windows.Forms.Cursors.Default
		Me.UnitLabel_11.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.UnitLabel_11, "UnitLabel_11")
		Me.UnitLabel_11.Name = "UnitLabel_11"
		'
		'RetryInterval_1
		'
		Me.RetryInterval_1.AcceptsReturn = True
		Me.RetryInterval_1.BackColor = System.Drawing.SystemColors.Window
		Me.RetryInterval_1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.RetryInterval_1.ForeColor = System.Drawing.SystemColors.WindowText
		resources.ApplyResources(Me.RetryInterval_1, "RetryInterval_1")
		Me.RetryInterval_1.Name = "RetryInterval_1"
		'
		'RetryTime_1
		'
		Me.RetryTime_1.AcceptsReturn = True
		Me.RetryTime_1.BackColor = System.Drawing.SystemColors.Window
		Me.RetryTime_1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.RetryTime_1.ForeColor = System.Drawing.SystemColors.WindowText
		resources.ApplyResources(Me.RetryTime_1, "RetryTime_1")
		Me.RetryTime_1.Name = "RetryTime_1"
		'
		'TypeLabel_12
		'
		Me.TypeLabel_12.BackColor = System.Drawing.SystemColors.Control
		Me.TypeLabel_12.Cursor = System.Windows.Forms.Cursors.Default
		Me.TypeLabel_12.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.TypeLabel_12, "TypeLabel_12")
		Me.TypeLabel_12.Name = "TypeLabel_12"
		'
		'TypeLabel_11
		'
		Me.TypeLabel_11.BackColor = System.Drawing.SystemColors.Control
		Me.TypeLabel_11.Cursor = System.Windows.Forms.Cursors.Default
		Me.TypeLabel_11.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.TypeLabel_11, "TypeLabel_11")
		Me.TypeLabel_11.Name = "TypeLabel_11"
		'
		'OpenType_Combo_1
		'
		Me.OpenType_Combo_1.BackColor = System.Drawing.SystemColors.Window
		Me.OpenType_Combo_1.Cursor = System.Windows.Forms.Cursors.Default
		Me.OpenType_Combo_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.OpenType_Combo_1.ForeColor = System.Drawing.SystemColors.WindowText
		resources.ApplyResources(Me.OpenType_Combo_1, "OpenType_Combo_1")
		Me.OpenType_Combo_1.Name = "OpenType_Combo_1"
		'
		'SendFrame_1
		'
		Me.SendFrame_1.BackColor = System.Drawing.SystemColors.Control
		Me.SendFrame_1.Controls.Add(Me.SendType_Button_11)
		Me.SendFrame_1.Controls.Add(Me.SendPanel_1)
		Me.SendFrame_1.Controls.Add(Me.SendLabel_11)
		Me.SendFrame_1.Controls.Add(Me.SendType_Button_12)
		Me.SendFrame_1.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.SendFrame_1, "SendFrame_1")
		Me.SendFrame_1.Name = "SendFrame_1"
		Me.SendFrame_1.TabStop = False
		'
		'SendType_Button_11
		'
		resources.ApplyResources(Me.SendType_Button_11, "SendType_Button_11")
		Me.SendType_Button_11.Name = "SendType_Button_11"
		Me.SendType_Button_11.TabStop = True
		Me.SendType_Button_11.UseVisualStyleBackColor = True
		'
		'SendPanel_1
		'
		Me.SendPanel_1.Controls.Add(Me.SendCyclic_Button_12)
		Me.SendPanel_1.Controls.Add(Me.SendCyclic_Button_11)
		Me.SendPanel_1.Controls.Add(Me.SendCyclic_Button_13)
		Me.SendPanel_1.Controls.Add(Me.SendCyclic_Button_14)
		Me.SendPanel_1.Controls.Add(Me.SendCyclic_1)
		Me.SendPanel_1.Controls.Add(Me.SendLabel_12)
		resources.ApplyResources(Me.SendPanel_1, "SendPanel_1")
		Me.SendPanel_1.Name = "SendPanel_1"
		'
		'SendCyclic_Button_12
		'
		resources.ApplyResources(Me.SendCyclic_Button_12, "SendCyclic_Button_12")
		Me.SendCyclic_Button_12.Name = "SendCyclic_Button_12"
		Me.SendCyclic_Button_12.TabStop = True
		Me.SendCyclic_Button_12.UseVisualStyleBackColor = True
		'
		'SendCyclic_Button_11
		'
		resources.ApplyResources(Me.SendCyclic_Button_11, "SendCyclic_Button_11")
		Me.SendCyclic_Button_11.Name = "SendCyclic_Button_11"
		Me.SendCyclic_Button_11.TabStop = True
		Me.SendCyclic_Button_11.UseVisualStyleBackColor = True
		'
		'SendCyclic_Button_13
		'
		resources.ApplyResources(Me.SendCyclic_Button_13, "SendCyclic_Button_13")
		Me.SendCyclic_Button_13.Name = "SendCyclic_Button_13"
		Me.SendCyclic_Button_13.TabStop = True
		Me.SendCyclic_Button_13.UseVisualStyleBackColor = True
		'
		'SendCyclic_Button_14
		'
		resources.ApplyResources(Me.SendCyclic_Button_14, "SendCyclic_Button_14")
		Me.SendCyclic_Button_14.Name = "SendCyclic_Button_14"
		Me.SendCyclic_Button_14.TabStop = True
		Me.SendCyclic_Button_14.UseVisualStyleBackColor = True
		'
		'SendCyclic_1
		'
		Me.SendCyclic_1.AcceptsReturn = True
		Me.SendCyclic_1.BackColor = System.Drawing.SystemColors.Window
		Me.SendCyclic_1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.SendCyclic_1.ForeColor = System.Drawing.SystemColors.WindowText
		resources.ApplyResources(Me.SendCyclic_1, "SendCyclic_1")
		Me.SendCyclic_1.Name = "SendCyclic_1"
		'
		'SendLabel_12
		'
		Me.SendLabel_12.BackColor = System.Drawing.SystemColors.Control
		Me.SendLabel_12.Cursor = System.Windows.Forms.Cursors.Default
		Me.SendLabel_12.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.SendLabel_12, "SendLabel_12")
		Me.SendLabel_12.Name = "SendLabel_12"
		'
		'SendLabel_11
		'
		Me.SendLabel_11.BackColor = System.Drawing.SystemColors.Control
		Me.SendLabel_11.Cursor = System.Windows.Forms.Cursors.Default
		Me.SendLabel_11.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.SendLabel_11, "SendLabel_11")
		Me.SendLabel_11.Name = "SendLabel_11"
		'
		'SendType_Button_12
		'
		resources.ApplyResources(Me.SendType_Button_12, "SendType_Button_12")
		Me.SendType_Button_12.Name = "SendType_Button_12"
		Me.SendType_Button_12.TabStop = True
		Me.SendType_Button_12.UseVisualStyleBackColor = True
		'
		'OtherFrame_1
		'
		Me.OtherFrame_1.BackColor = System.Drawing.SystemColors.Control
		Me.OtherFrame_1.Controls.Add(Me.Other_Button_12)
		Me.OtherFrame_1.Controls.Add(Me.Other_Button_11)
		Me.OtherFrame_1.Controls.Add(Me.OtherPanel_1)
		Me.OtherFrame_1.Controls.Add(Me.OtherLabel_11)
		Me.OtherFrame_1.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.OtherFrame_1, "OtherFrame_1")
		Me.OtherFrame_1.Name = "OtherFrame_1"
		Me.OtherFrame_1.TabStop = False
		'
		'Other_Button_12
		'
		resources.ApplyResources(Me.Other_Button_12, "Other_Button_12")
		Me.Other_Button_12.Name = "Other_Button_12"
		Me.Other_Button_12.TabStop = True
		Me.Other_Button_12.UseVisualStyleBackColor = True
		'
		'Other_Button_11
		'
		resources.ApplyResources(Me.Other_Button_11, "Other_Button_11")
		Me.Other_Button_11.Name = "Other_Button_11"
		Me.Other_Button_11.TabStop = True
		Me.Other_Button_11.UseVisualStyleBackColor = True
		'
		'OtherPanel_1
		'
		Me.OtherPanel_1.Controls.Add(Me.IPSet_Text_11)
		Me.OtherPanel_1.Controls.Add(Me.IPSet_Text_12)
		Me.OtherPanel_1.Controls.Add(Me.IPSet_Text_13)
		Me.OtherPanel_1.Controls.Add(Me.IPSet_Text_14)
		Me.OtherPanel_1.Controls.Add(Me.Adr_Label_11)
		Me.OtherPanel_1.Controls.Add(Me.Adr_Label_12)
		Me.OtherPanel_1.Controls.Add(Me.Adr_Label_13)
		Me.OtherPanel_1.Controls.Add(Me.OtherLabel_13)
		Me.OtherPanel_1.Controls.Add(Me.OtherLabel_12)
		Me.OtherPanel_1.Controls.Add(Me.OtherPortNo_1)
		resources.ApplyResources(Me.OtherPanel_1, "OtherPanel_1")
		Me.OtherPanel_1.Name = "OtherPanel_1"
		'
		'IPSet_Text_11
		'
		Me.IPSet_Text_11.AcceptsReturn = True
		Me.IPSet_Text_11.BackColor = System.Drawing.SystemColors.Window
		Me.IPSet_Text_11.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.IPSet_Text_11.ForeColor = System.Drawing.SystemColors.WindowText
		resources.ApplyResources(Me.IPSet_Text_11, "IPSet_Text_11")
		Me.IPSet_Text_11.Name = "IPSet_Text_11"
		'
		'IPSet_Text_12
		'
		Me.IPSet_Text_12.AcceptsReturn = True
		Me.IPSet_Text_12.BackColor = System.Drawing.SystemColors.Window
		Me.IPSet_Text_12.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.IPSet_Text_12.ForeColor = System.Drawing.SystemColors.WindowText
		resources.ApplyResources(Me.IPSet_Text_12, "IPSet_Text_12")
		Me.IPSet_Text_12.Name = "IPSet_Text_12"
		'
		'IPSet_Text_13
		'
		Me.IPSet_Text_13.AcceptsReturn = True
		Me.IPSet_Text_13.BackColor = System.Drawing.SystemColors.Window
		Me.IPSet_Text_13.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.IPSet_Text_13.ForeColor = System.Drawing.SystemColors.WindowText
		resources.ApplyResources(Me.IPSet_Text_13, "IPSet_Text_13")
		Me.IPSet_Text_13.Name = "IPSet_Text_13"
		'
		'IPSet_Text_14
		'
		Me.IPSet_Text_14.AcceptsReturn = True
		Me.IPSet_Text_14.BackColor = System.Drawing.SystemColors.Window
		Me.IPSet_Text_14.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.IPSet_Text_14.ForeColor = System.Drawing.SystemColors.WindowText
		resources.ApplyResources(Me.IPSet_Text_14, "IPSet_Text_14")
		Me.IPSet_Text_14.Name = "IPSet_Text_14"
		'
		'Adr_Label_11
		'
		Me.Adr_Label_11.BackColor = System.Drawing.SystemColors.Control
		Me.Adr_Label_11.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.Adr_Label_11, "Adr_Label_11")
		Me.Adr_Label_11.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Adr_Label_11.Name = "Adr_Label_11"
		'
		'Adr_Label_12
		'
		Me.Adr_Label_12.BackColor = System.Drawing.SystemColors.Control
		Me.Adr_Label_12.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.Adr_Label_12, "Adr_Label_12")
		Me.Adr_Label_12.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Adr_Label_12.Name = "Adr_Label_12"
		'
		'Adr_Label_13
		'
		Me.Adr_Label_13.BackColor = System.Drawing.SystemColors.Control
		Me.Adr_Label_13.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.Adr_Label_13, "Adr_Label_13")
		Me.Adr_Label_13.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Adr_Label_13.Name = "Adr_Label_13"
		'
		'OtherLabel_13
		'
		Me.OtherLabel_13.BackColor = System.Drawing.SystemColors.Control
		Me.OtherLabel_13.Cursor = System.Windows.Forms.Cursors.Default
		Me.OtherLabel_13.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.OtherLabel_13, "OtherLabel_13")
		Me.OtherLabel_13.Name = "OtherLabel_13"
		'
		'OtherLabel_12
		'
		Me.OtherLabel_12.BackColor = System.Drawing.SystemColors.Control
		Me.OtherLabel_12.Cursor = System.Windows.Forms.Cursors.Default
		Me.OtherLabel_12.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.OtherLabel_12, "OtherLabel_12")
		Me.OtherLabel_12.Name = "OtherLabel_12"
		'
		'OtherPortNo_1
		'
		Me.OtherPortNo_1.AcceptsReturn = True
		Me.OtherPortNo_1.BackColor = System.Drawing.SystemColors.Window
		Me.OtherPortNo_1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.OtherPortNo_1.ForeColor = System.Drawing.SystemColors.WindowText
		resources.ApplyResources(Me.OtherPortNo_1, "OtherPortNo_1")
		Me.OtherPortNo_1.Name = "OtherPortNo_1"
		'
		'OtherLabel_11
		'
		Me.OtherLabel_11.BackColor = System.Drawing.SystemColors.Control
		Me.OtherLabel_11.Cursor = System.Windows.Forms.Cursors.Default
		Me.OtherLabel_11.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.OtherLabel_11, "OtherLabel_11")
		Me.OtherLabel_11.Name = "OtherLabel_11"
		'
		'OwnFrame_1
		'
		Me.OwnFrame_1.BackColor = System.Drawing.SystemColors.Control
		Me.OwnFrame_1.Controls.Add(Me.OwnPanel_11)
		Me.OwnFrame_1.Controls.Add(Me.OwnPanel_12)
		Me.OwnFrame_1.Controls.Add(Me.OwnCheckBox_12)
		Me.OwnFrame_1.Controls.Add(Me.OwnCheckBox_11)
		Me.OwnFrame_1.Controls.Add(Me.OwnLabel_13)
		Me.OwnFrame_1.Controls.Add(Me.OwnLabel_12)
		Me.OwnFrame_1.Controls.Add(Me.OwnPortNo_1)
		Me.OwnFrame_1.Controls.Add(Me.OwnLabel_14)
		Me.OwnFrame_1.Controls.Add(Me.OwnLabel_11)
		Me.OwnFrame_1.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.OwnFrame_1, "OwnFrame_1")
		Me.OwnFrame_1.Name = "OwnFrame_1"
		Me.OwnFrame_1.TabStop = False
		'
		'OwnPanel_11
		'
		Me.OwnPanel_11.Controls.Add(Me.OwnPro_Button_12)
		Me.OwnPanel_11.Controls.Add(Me.OwnPro_Button_11)
		resources.ApplyResources(Me.OwnPanel_11, "OwnPanel_11")
		Me.OwnPanel_11.Name = "OwnPanel_11"
		'
		'OwnPro_Button_12
		'
		resources.ApplyResources(Me.OwnPro_Button_12, "OwnPro_Button_12")
		Me.OwnPro_Button_12.Name = "OwnPro_Button_12"
		Me.OwnPro_Button_12.TabStop = True
		Me.OwnPro_Button_12.UseVisualStyleBackColor = True
		'
		'OwnPro_Button_11
		'
		resources.ApplyResources(Me.OwnPro_Button_11, "OwnPro_Button_11")
		Me.OwnPro_Button_11.Name = "OwnPro_Button_11"
		Me.OwnPro_Button_11.TabStop = True
		Me.OwnPro_Button_11.UseVisualStyleBackColor = True
		'
		'OwnPanel_12
		'
		Me.OwnPanel_12.Controls.Add(Me.OwnType_Button_12)
		Me.OwnPanel_12.Controls.Add(Me.OwnType_Button_11)
		resources.ApplyResources(Me.OwnPanel_12, "OwnPanel_12")
		Me.OwnPanel_12.Name = "OwnPanel_12"
		'
		'OwnType_Button_12
		'
		resources.ApplyResources(Me.OwnType_Button_12, "OwnType_Button_12")
		Me.OwnType_Button_12.Name = "OwnType_Button_12"
		Me.OwnType_Button_12.TabStop = True
		Me.OwnType_Button_12.UseVisualStyleBackColor = True
		'
		'OwnType_Button_11
		'
		resources.ApplyResources(Me.OwnType_Button_11, "OwnType_Button_11")
		Me.OwnType_Button_11.Name = "OwnType_Button_11"
		Me.OwnType_Button_11.TabStop = True
		Me.OwnType_Button_11.UseVisualStyleBackColor = True
		'
		'OwnCheckBox_12
		'
		resources.ApplyResources(Me.OwnCheckBox_12, "OwnCheckBox_12")
		Me.OwnCheckBox_12.Name = "OwnCheckBox_12"
		Me.OwnCheckBox_12.UseVisualStyleBackColor = True
		'
		'OwnCheckBox_11
		'
		resources.ApplyResources(Me.OwnCheckBox_11, "OwnCheckBox_11")
		Me.OwnCheckBox_11.Name = "OwnCheckBox_11"
		Me.OwnCheckBox_11.UseVisualStyleBackColor = True
		'
		'OwnLabel_13
		'
		Me.OwnLabel_13.BackColor = System.Drawing.SystemColors.Control
		Me.OwnLabel_13.Cursor = System.Windows.Forms.Cursors.Default
		Me.OwnLabel_13.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.OwnLabel_13, "OwnLabel_13")
		Me.OwnLabel_13.Name = "OwnLabel_13"
		'
		'OwnLabel_12
		'
		Me.OwnLabel_12.BackColor = System.Drawing.SystemColors.Control
		Me.OwnLabel_12.Cursor = System.Windows.Forms.Cursors.Default
		Me.OwnLabel_12.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.OwnLabel_12, "OwnLabel_12")
		Me.OwnLabel_12.Name = "OwnLabel_12"
		'
		'OwnPortNo_1
		'
		Me.OwnPortNo_1.AcceptsReturn = True
		Me.OwnPortNo_1.BackColor = System.Drawing.SystemColors.Window
		Me.OwnPortNo_1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.OwnPortNo_1.ForeColor = System.Drawing.SystemColors.WindowText
		resources.ApplyResources(Me.OwnPortNo_1, "OwnPortNo_1")
		Me.OwnPortNo_1.Name = "OwnPortNo_1"
		'
		'OwnLabel_14
		'
		Me.OwnLabel_14.BackColor = System.Drawing.SystemColors.Control
		Me.OwnLabel_14.Cursor = System.Windows.Forms.Cursors.Default
		Me.OwnLabel_14.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.OwnLabel_14, "OwnLabel_14")
		Me.OwnLabel_14.Name = "OwnLabel_14"
		'
		'OwnLabel_11
		'
		Me.OwnLabel_11.BackColor = System.Drawing.SystemColors.Control
		Me.OwnLabel_11.Cursor = System.Windows.Forms.Cursors.Default
		Me.OwnLabel_11.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.OwnLabel_11, "OwnLabel_11")
		Me.OwnLabel_11.Name = "OwnLabel_11"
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
		'Check_Command
		'
		Me.Check_Command.BackColor = System.Drawing.SystemColors.Control
		Me.Check_Command.Cursor = System.Windows.Forms.Cursors.Default
		Me.Check_Command.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.Check_Command, "Check_Command")
		Me.Check_Command.Name = "Check_Command"
		Me.Check_Command.UseVisualStyleBackColor = False
		'
		'frmASRConnect
		'
		resources.ApplyResources(Me, "$this")
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.Controls.Add(Me.Check_Command)
		Me.Controls.Add(Me.ASRTabControl)
		Me.Controls.Add(Me.Conn_Command)
		Me.Controls.Add(Me.UnConnect_Command)
		Me.Controls.Add(Me.Exit_Command)
		Me.Controls.Add(Me.Setting_Command)
		Me.Controls.Add(Me.MainMenu1)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.MaximizeBox = False
		Me.Name = "frmASRConnect"
		Me.MainMenu1.ResumeLayout(False)
		Me.MainMenu1.PerformLayout()
		Me.ASRTabPage6.ResumeLayout(False)
		Me.OpenTypeFrame_6.ResumeLayout(False)
		Me.OpenTypeFrame_6.PerformLayout()
		Me.SendFrame_6.ResumeLayout(False)
		Me.SendFrame_6.PerformLayout()
		Me.SendPanel_6.ResumeLayout(False)
		Me.SendPanel_6.PerformLayout()
		Me.OtherFrame_6.ResumeLayout(False)
		Me.OtherFrame_6.PerformLayout()
		Me.OtherPanel_6.ResumeLayout(False)
		Me.OtherPanel_6.PerformLayout()
		Me.OwnFrame_6.ResumeLayout(False)
		Me.OwnFrame_6.PerformLayout()
		Me.OwnPanel_61.ResumeLayout(False)
		Me.OwnPanel_61.PerformLayout()
		Me.OwnPanel_62.ResumeLayout(False)
		Me.OwnPanel_62.PerformLayout()
		Me.ASRTabPage5.ResumeLayout(False)
		Me.OpenTypeFrame_5.ResumeLayout(False)
		Me.OpenTypeFrame_5.PerformLayout()
		Me.SendFrame_5.ResumeLayout(False)
		Me.SendFrame_5.PerformLayout()
		Me.SendPanel_5.ResumeLayout(False)
		Me.SendPanel_5.PerformLayout()
		Me.OtherFrame_5.ResumeLayout(False)
		Me.OtherFrame_5.PerformLayout()
		Me.OtherPanel_5.ResumeLayout(False)
		Me.OtherPanel_5.PerformLayout()
		Me.OwnFrame_5.ResumeLayout(False)
		Me.OwnFrame_5.PerformLayout()
		Me.OwnPanel_51.ResumeLayout(False)
		Me.OwnPanel_51.PerformLayout()
		Me.OwnPanel_52.ResumeLayout(False)
		Me.OwnPanel_52.PerformLayout()
		Me.ASRTabPage4.ResumeLayout(False)
		Me.OpenTypeFrame_4.ResumeLayout(False)
		Me.OpenTypeFrame_4.PerformLayout()
		Me.SendFrame_4.ResumeLayout(False)
		Me.SendFrame_4.PerformLayout()
		Me.SendPanel_4.ResumeLayout(False)
		Me.SendPanel_4.PerformLayout()
		Me.OtherFrame_4.ResumeLayout(False)
		Me.OtherFrame_4.PerformLayout()
		Me.OtherPanel_4.ResumeLayout(False)
		Me.OtherPanel_4.PerformLayout()
		Me.OwnFrame_4.ResumeLayout(False)
		Me.OwnFrame_4.PerformLayout()
		Me.OwnPanel_41.ResumeLayout(False)
		Me.OwnPanel_41.PerformLayout()
		Me.OwnPanel_42.ResumeLayout(False)
		Me.OwnPanel_42.PerformLayout()
		Me.ASRTabPage3.ResumeLayout(False)
		Me.OpenTypeFrame_3.ResumeLayout(False)
		Me.OpenTypeFrame_3.PerformLayout()
		Me.SendFrame_3.ResumeLayout(False)
		Me.SendFrame_3.PerformLayout()
		Me.SendPanel_3.ResumeLayout(False)
		Me.SendPanel_3.PerformLayout()
		Me.OtherFrame_3.ResumeLayout(False)
		Me.OtherFrame_3.PerformLayout()
		Me.OtherPanel_3.ResumeLayout(False)
		Me.OtherPanel_3.PerformLayout()
		Me.OwnFrame_3.ResumeLayout(False)
		Me.OwnFrame_3.PerformLayout()
		Me.OwnPanel_31.ResumeLayout(False)
		Me.OwnPanel_31.PerformLayout()
		Me.OwnPanel_32.ResumeLayout(False)
		Me.OwnPanel_32.PerformLayout()
		Me.ASRTabPage2.ResumeLayout(False)
		Me.OpenTypeFrame_2.ResumeLayout(False)
		Me.OpenTypeFrame_2.PerformLayout()
		Me.SendFrame_2.ResumeLayout(False)
		Me.SendFrame_2.PerformLayout()
		Me.SendPanel_2.ResumeLayout(False)
		Me.SendPanel_2.PerformLayout()
		Me.OtherFrame_2.ResumeLayout(False)
		Me.OtherFrame_2.PerformLayout()
		Me.OtherPanel_2.ResumeLayout(False)
		Me.OtherPanel_2.PerformLayout()
		Me.OwnFrame_2.ResumeLayout(False)
		Me.OwnFrame_2.PerformLayout()
		Me.OwnPanel_21.ResumeLayout(False)
		Me.OwnPanel_21.PerformLayout()
		Me.OwnPanel_22.ResumeLayout(False)
		Me.OwnPanel_22.PerformLayout()
		Me.ASRTabPage1.ResumeLayout(False)
		Me.OpenTypeFrame_1.ResumeLayout(False)
		Me.OpenTypeFrame_1.PerformLayout()
		Me.SendFrame_1.ResumeLayout(False)
		Me.SendFrame_1.PerformLayout()
		Me.SendPanel_1.ResumeLayout(False)
		Me.SendPanel_1.PerformLayout()
		Me.OtherFrame_1.ResumeLayout(False)
		Me.OtherFrame_1.PerformLayout()
		Me.OtherPanel_1.ResumeLayout(False)
		Me.OtherPanel_1.PerformLayout()
		Me.OwnFrame_1.ResumeLayout(False)
		Me.OwnFrame_1.PerformLayout()
		Me.OwnPanel_11.ResumeLayout(False)
		Me.OwnPanel_11.PerformLayout()
		Me.OwnPanel_12.ResumeLayout(False)
		Me.OwnPanel_12.PerformLayout()
		Me.ASRTabControl.ResumeLayout(False)
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
#End Region 
End Class
