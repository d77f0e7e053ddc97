<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmASR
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
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmASR))
        Me.MainMenu1 = New System.Windows.Forms.MenuStrip()
        Me.mnuFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuConnection = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuUnConnection = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCheck = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSet = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDef = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuASR_CON = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuASR_IO = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAbout = New System.Windows.Forms.ToolStripMenuItem()
        Me.ASR_Frame = New System.Windows.Forms.GroupBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.TANTime_Button_3 = New System.Windows.Forms.RadioButton()
        Me.TANTime_Button_2 = New System.Windows.Forms.RadioButton()
        Me.TANTime_Button_1 = New System.Windows.Forms.RadioButton()
        Me.ASRconPanel = New System.Windows.Forms.Panel()
        Me.CONTime_Button_2 = New System.Windows.Forms.RadioButton()
        Me.CONTime_Button_1 = New System.Windows.Forms.RadioButton()
        Me.ASRPanel = New System.Windows.Forms.Panel()
        Me.ASR_Button_2 = New System.Windows.Forms.RadioButton()
        Me.ASR_Button_1 = New System.Windows.Forms.RadioButton()
        Me.ASR_Label_3 = New System.Windows.Forms.Label()
        Me.ASR_Label_2 = New System.Windows.Forms.Label()
        Me.TimeOut_Combo = New System.Windows.Forms.ComboBox()
        Me.TimeOut_Text = New System.Windows.Forms.TextBox()
        Me.ASR_Label_1 = New System.Windows.Forms.Label()
        Me.ASR_Label_0 = New System.Windows.Forms.Label()
        Me.Def_Command = New System.Windows.Forms.Button()
        Me.UnConnect_Command = New System.Windows.Forms.Button()
        Me.Exit_Command = New System.Windows.Forms.Button()
        Me.Setting_Command = New System.Windows.Forms.Button()
        Me.ASR_CON_Command = New System.Windows.Forms.Button()
        Me.ASR_IO_Command = New System.Windows.Forms.Button()
        Me.CPUType_Frame = New System.Windows.Forms.GroupBox()
        Me.Type_Label = New System.Windows.Forms.Label()
        Me.CPUType_Combo = New System.Windows.Forms.ComboBox()
        Me.Conn_Command = New System.Windows.Forms.Button()
        Me.Check_Command = New System.Windows.Forms.Button()
        Me.mnuOperationManual = New System.Windows.Forms.ToolStripMenuItem()
        Me.MainMenu1.SuspendLayout()
        Me.ASR_Frame.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.ASRconPanel.SuspendLayout()
        Me.ASRPanel.SuspendLayout()
        Me.CPUType_Frame.SuspendLayout()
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
        Me.mnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuConnection, Me.mnuUnConnection, Me.mnuCheck, Me.mnuSet, Me.mnuDef, Me.mnuASR_CON, Me.mnuASR_IO, Me.mnuExit})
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
        'mnuASR_CON
        '
        Me.mnuASR_CON.Name = "mnuASR_CON"
        resources.ApplyResources(Me.mnuASR_CON, "mnuASR_CON")
        '
        'mnuASR_IO
        '
        Me.mnuASR_IO.Name = "mnuASR_IO"
        resources.ApplyResources(Me.mnuASR_IO, "mnuASR_IO")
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
        'ASR_Frame
        '
        Me.ASR_Frame.BackColor = System.Drawing.SystemColors.Control
        Me.ASR_Frame.Controls.Add(Me.Panel1)
        Me.ASR_Frame.Controls.Add(Me.ASRconPanel)
        Me.ASR_Frame.Controls.Add(Me.ASRPanel)
        Me.ASR_Frame.Controls.Add(Me.ASR_Label_3)
        Me.ASR_Frame.Controls.Add(Me.ASR_Label_2)
        Me.ASR_Frame.Controls.Add(Me.TimeOut_Combo)
        Me.ASR_Frame.Controls.Add(Me.TimeOut_Text)
        Me.ASR_Frame.Controls.Add(Me.ASR_Label_1)
        Me.ASR_Frame.Controls.Add(Me.ASR_Label_0)
        Me.ASR_Frame.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.ASR_Frame, "ASR_Frame")
        Me.ASR_Frame.Name = "ASR_Frame"
        Me.ASR_Frame.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.TANTime_Button_3)
        Me.Panel1.Controls.Add(Me.TANTime_Button_2)
        Me.Panel1.Controls.Add(Me.TANTime_Button_1)
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Name = "Panel1"
        '
        'TANTime_Button_3
        '
        resources.ApplyResources(Me.TANTime_Button_3, "TANTime_Button_3")
        Me.TANTime_Button_3.Name = "TANTime_Button_3"
        Me.TANTime_Button_3.TabStop = True
        Me.TANTime_Button_3.UseVisualStyleBackColor = True
        '
        'TANTime_Button_2
        '
        resources.ApplyResources(Me.TANTime_Button_2, "TANTime_Button_2")
        Me.TANTime_Button_2.Name = "TANTime_Button_2"
        Me.TANTime_Button_2.TabStop = True
        Me.TANTime_Button_2.UseVisualStyleBackColor = True
        '
        'TANTime_Button_1
        '
        resources.ApplyResources(Me.TANTime_Button_1, "TANTime_Button_1")
        Me.TANTime_Button_1.Name = "TANTime_Button_1"
        Me.TANTime_Button_1.TabStop = True
        Me.TANTime_Button_1.UseVisualStyleBackColor = True
        '
        'ASRconPanel
        '
        Me.ASRconPanel.Controls.Add(Me.CONTime_Button_2)
        Me.ASRconPanel.Controls.Add(Me.CONTime_Button_1)
        resources.ApplyResources(Me.ASRconPanel, "ASRconPanel")
        Me.ASRconPanel.Name = "ASRconPanel"
        '
        'CONTime_Button_2
        '
        resources.ApplyResources(Me.CONTime_Button_2, "CONTime_Button_2")
        Me.CONTime_Button_2.Name = "CONTime_Button_2"
        Me.CONTime_Button_2.TabStop = True
        Me.CONTime_Button_2.UseVisualStyleBackColor = True
        '
        'CONTime_Button_1
        '
        resources.ApplyResources(Me.CONTime_Button_1, "CONTime_Button_1")
        Me.CONTime_Button_1.Name = "CONTime_Button_1"
        Me.CONTime_Button_1.TabStop = True
        Me.CONTime_Button_1.UseVisualStyleBackColor = True
        '
        'ASRPanel
        '
        Me.ASRPanel.Controls.Add(Me.ASR_Button_2)
        Me.ASRPanel.Controls.Add(Me.ASR_Button_1)
        resources.ApplyResources(Me.ASRPanel, "ASRPanel")
        Me.ASRPanel.Name = "ASRPanel"
        '
        'ASR_Button_2
        '
        resources.ApplyResources(Me.ASR_Button_2, "ASR_Button_2")
        Me.ASR_Button_2.Name = "ASR_Button_2"
        Me.ASR_Button_2.TabStop = True
        Me.ASR_Button_2.UseVisualStyleBackColor = True
        '
        'ASR_Button_1
        '
        resources.ApplyResources(Me.ASR_Button_1, "ASR_Button_1")
        Me.ASR_Button_1.Name = "ASR_Button_1"
        Me.ASR_Button_1.TabStop = True
        Me.ASR_Button_1.UseVisualStyleBackColor = True
        '
        'ASR_Label_3
        '
        Me.ASR_Label_3.BackColor = System.Drawing.SystemColors.Control
        Me.ASR_Label_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.ASR_Label_3.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.ASR_Label_3, "ASR_Label_3")
        Me.ASR_Label_3.Name = "ASR_Label_3"
        '
        'ASR_Label_2
        '
        Me.ASR_Label_2.BackColor = System.Drawing.SystemColors.Control
        Me.ASR_Label_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.ASR_Label_2.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.ASR_Label_2, "ASR_Label_2")
        Me.ASR_Label_2.Name = "ASR_Label_2"
        '
        'TimeOut_Combo
        '
        Me.TimeOut_Combo.BackColor = System.Drawing.SystemColors.Window
        Me.TimeOut_Combo.Cursor = System.Windows.Forms.Cursors.Default
        Me.TimeOut_Combo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TimeOut_Combo.ForeColor = System.Drawing.SystemColors.WindowText
        resources.ApplyResources(Me.TimeOut_Combo, "TimeOut_Combo")
        Me.TimeOut_Combo.Name = "TimeOut_Combo"
        '
        'TimeOut_Text
        '
        Me.TimeOut_Text.AcceptsReturn = True
        Me.TimeOut_Text.BackColor = System.Drawing.SystemColors.Window
        Me.TimeOut_Text.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TimeOut_Text.ForeColor = System.Drawing.SystemColors.WindowText
        resources.ApplyResources(Me.TimeOut_Text, "TimeOut_Text")
        Me.TimeOut_Text.Name = "TimeOut_Text"
        '
        'ASR_Label_1
        '
        Me.ASR_Label_1.BackColor = System.Drawing.SystemColors.Control
        Me.ASR_Label_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.ASR_Label_1.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.ASR_Label_1, "ASR_Label_1")
        Me.ASR_Label_1.Name = "ASR_Label_1"
        '
        'ASR_Label_0
        '
        Me.ASR_Label_0.BackColor = System.Drawing.SystemColors.Control
        Me.ASR_Label_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.ASR_Label_0.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.ASR_Label_0, "ASR_Label_0")
        Me.ASR_Label_0.Name = "ASR_Label_0"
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
        'ASR_CON_Command
        '
        Me.ASR_CON_Command.BackColor = System.Drawing.SystemColors.Control
        Me.ASR_CON_Command.Cursor = System.Windows.Forms.Cursors.Default
        Me.ASR_CON_Command.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.ASR_CON_Command, "ASR_CON_Command")
        Me.ASR_CON_Command.Name = "ASR_CON_Command"
        Me.ASR_CON_Command.UseVisualStyleBackColor = False
        '
        'ASR_IO_Command
        '
        Me.ASR_IO_Command.BackColor = System.Drawing.SystemColors.Control
        Me.ASR_IO_Command.Cursor = System.Windows.Forms.Cursors.Default
        Me.ASR_IO_Command.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.ASR_IO_Command, "ASR_IO_Command")
        Me.ASR_IO_Command.Name = "ASR_IO_Command"
        Me.ASR_IO_Command.UseVisualStyleBackColor = False
        '
        'CPUType_Frame
        '
        Me.CPUType_Frame.BackColor = System.Drawing.SystemColors.Control
        Me.CPUType_Frame.Controls.Add(Me.Type_Label)
        Me.CPUType_Frame.Controls.Add(Me.CPUType_Combo)
        Me.CPUType_Frame.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.CPUType_Frame, "CPUType_Frame")
        Me.CPUType_Frame.Name = "CPUType_Frame"
        Me.CPUType_Frame.TabStop = False
        '
        'Type_Label
        '
        Me.Type_Label.BackColor = System.Drawing.SystemColors.Control
        Me.Type_Label.Cursor = System.Windows.Forms.Cursors.Default
        Me.Type_Label.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Type_Label, "Type_Label")
        Me.Type_Label.Name = "Type_Label"
        '
        'CPUType_Combo
        '
        Me.CPUType_Combo.BackColor = System.Drawing.SystemColors.Window
        Me.CPUType_Combo.Cursor = System.Windows.Forms.Cursors.Default
        Me.CPUType_Combo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CPUType_Combo.ForeColor = System.Drawing.SystemColors.WindowText
        resources.ApplyResources(Me.CPUType_Combo, "CPUType_Combo")
        Me.CPUType_Combo.Name = "CPUType_Combo"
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
        'frmASR
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Check_Command)
        Me.Controls.Add(Me.Conn_Command)
        Me.Controls.Add(Me.CPUType_Frame)
        Me.Controls.Add(Me.ASR_IO_Command)
        Me.Controls.Add(Me.ASR_CON_Command)
        Me.Controls.Add(Me.Def_Command)
        Me.Controls.Add(Me.UnConnect_Command)
        Me.Controls.Add(Me.Exit_Command)
        Me.Controls.Add(Me.Setting_Command)
        Me.Controls.Add(Me.ASR_Frame)
        Me.Controls.Add(Me.MainMenu1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "frmASR"
        Me.MainMenu1.ResumeLayout(False)
        Me.MainMenu1.PerformLayout()
        Me.ASR_Frame.ResumeLayout(False)
        Me.ASR_Frame.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ASRconPanel.ResumeLayout(False)
        Me.ASRconPanel.PerformLayout()
        Me.ASRPanel.ResumeLayout(False)
        Me.ASRPanel.PerformLayout()
        Me.CPUType_Frame.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
	Public WithEvents MainMenu1 As System.Windows.Forms.MenuStrip
	Public WithEvents mnuFile As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuConnection As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuUnConnection As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuSet As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuDef As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuExit As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuHelp As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuAbout As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents ASR_Frame As System.Windows.Forms.GroupBox
    Public WithEvents TimeOut_Combo As System.Windows.Forms.ComboBox
    Public WithEvents TimeOut_Text As System.Windows.Forms.TextBox
    Public WithEvents ASR_Label_1 As System.Windows.Forms.Label
    Public WithEvents ASR_Label_0 As System.Windows.Forms.Label
    Public WithEvents ASR_Label_2 As System.Windows.Forms.Label
    Public WithEvents ASR_Label_3 As System.Windows.Forms.Label
    Public WithEvents Def_Command As System.Windows.Forms.Button
    Public WithEvents UnConnect_Command As System.Windows.Forms.Button
    Public WithEvents Exit_Command As System.Windows.Forms.Button
    Public WithEvents Setting_Command As System.Windows.Forms.Button
    Public WithEvents ASR_CON_Command As System.Windows.Forms.Button
    Public WithEvents ASR_IO_Command As System.Windows.Forms.Button
    Public WithEvents CPUType_Frame As System.Windows.Forms.GroupBox
    Public WithEvents CPUType_Combo As System.Windows.Forms.ComboBox
    Friend WithEvents mnuASR_CON As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuASR_IO As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents Conn_Command As System.Windows.Forms.Button
    Friend WithEvents ASRPanel As System.Windows.Forms.Panel
    Friend WithEvents ASR_Button_2 As System.Windows.Forms.RadioButton
    Friend WithEvents ASR_Button_1 As System.Windows.Forms.RadioButton
    Friend WithEvents ASRconPanel As System.Windows.Forms.Panel
    Friend WithEvents CONTime_Button_2 As System.Windows.Forms.RadioButton
    Friend WithEvents CONTime_Button_1 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents TANTime_Button_3 As System.Windows.Forms.RadioButton
    Friend WithEvents TANTime_Button_2 As System.Windows.Forms.RadioButton
    Friend WithEvents TANTime_Button_1 As System.Windows.Forms.RadioButton
    Public WithEvents Type_Label As System.Windows.Forms.Label
    Public WithEvents Check_Command As System.Windows.Forms.Button
    Public WithEvents mnuCheck As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuOperationManual As System.Windows.Forms.ToolStripMenuItem
#End Region 
End Class
