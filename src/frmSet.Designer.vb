<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmSet
#Region "Windows フォーム デザイナが生成したコード "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'この呼び出しは Windows フォーム デザイナで必要です。
		InitializeComponent()
	End Sub
	'Form は dispose をオーバーライドしてコンポーネント一覧をクリーンアップします。
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Windows フォーム デザイナで必要です。
	Private components As System.ComponentModel.IContainer
	Public WithEvents RS_232C_Frame As System.Windows.Forms.GroupBox
	Public WithEvents PortCombo As System.Windows.Forms.ComboBox
	Public WithEvents BitCombo As System.Windows.Forms.ComboBox
	Public WithEvents PoLabel As System.Windows.Forms.Label
	Public WithEvents TrLabel As System.Windows.Forms.Label
	Public WithEvents DataCancelCommand As System.Windows.Forms.Button
	Public WithEvents DataSetCommand As System.Windows.Forms.Button
	Public WithEvents LAN_Frame As System.Windows.Forms.GroupBox
	Public WithEvents Eth_Check As System.Windows.Forms.CheckBox
	Public WithEvents IPText_7 As System.Windows.Forms.TextBox
	Public WithEvents IPText_6 As System.Windows.Forms.TextBox
	Public WithEvents IPText_5 As System.Windows.Forms.TextBox
	Public WithEvents IPText_4 As System.Windows.Forms.TextBox
	Public WithEvents IPText_3 As System.Windows.Forms.TextBox
	Public WithEvents IPText_2 As System.Windows.Forms.TextBox
	Public WithEvents IPText_1 As System.Windows.Forms.TextBox
	Public WithEvents IPText_0 As System.Windows.Forms.TextBox
	Public WithEvents Eth_Label9 As System.Windows.Forms.Label
	Public WithEvents Eth_Label7 As System.Windows.Forms.Label
	Public WithEvents Eth_Label4 As System.Windows.Forms.Label
	Public WithEvents Eth_Label2 As System.Windows.Forms.Label
	Public WithEvents Eth_Label6 As System.Windows.Forms.Label
	Public WithEvents Eth_Label5 As System.Windows.Forms.Label
	Public WithEvents Eth_Label3 As System.Windows.Forms.Label
	Public WithEvents Eth_Label1 As System.Windows.Forms.Label
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'変更するには Windows フォーム デザイナを使用してください。  
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSet))
        Me.RS_232C_Frame = New System.Windows.Forms.GroupBox
        Me.PortCombo = New System.Windows.Forms.ComboBox
        Me.BitCombo = New System.Windows.Forms.ComboBox
        Me.PoLabel = New System.Windows.Forms.Label
        Me.TrLabel = New System.Windows.Forms.Label
        Me.DataCancelCommand = New System.Windows.Forms.Button
        Me.DataSetCommand = New System.Windows.Forms.Button
        Me.LAN_Frame = New System.Windows.Forms.GroupBox
        Me.Eth_Check = New System.Windows.Forms.CheckBox
        Me.IPText_7 = New System.Windows.Forms.TextBox
        Me.IPText_6 = New System.Windows.Forms.TextBox
        Me.IPText_5 = New System.Windows.Forms.TextBox
        Me.IPText_4 = New System.Windows.Forms.TextBox
        Me.IPText_3 = New System.Windows.Forms.TextBox
        Me.IPText_2 = New System.Windows.Forms.TextBox
        Me.IPText_1 = New System.Windows.Forms.TextBox
        Me.IPText_0 = New System.Windows.Forms.TextBox
        Me.Eth_Label9 = New System.Windows.Forms.Label
        Me.Eth_Label7 = New System.Windows.Forms.Label
        Me.Eth_Label4 = New System.Windows.Forms.Label
        Me.Eth_Label2 = New System.Windows.Forms.Label
        Me.Eth_Label6 = New System.Windows.Forms.Label
        Me.Eth_Label5 = New System.Windows.Forms.Label
        Me.Eth_Label3 = New System.Windows.Forms.Label
        Me.Eth_Label1 = New System.Windows.Forms.Label
        Me.Comm_Frame = New System.Windows.Forms.GroupBox
        Me.Comm_Button_2 = New System.Windows.Forms.RadioButton
        Me.Comm_Button_1 = New System.Windows.Forms.RadioButton
        Me.RS_232C_Frame.SuspendLayout()
        Me.LAN_Frame.SuspendLayout()
        Me.Comm_Frame.SuspendLayout()
        Me.SuspendLayout()
        '
        'RS_232C_Frame
        '
        Me.RS_232C_Frame.AccessibleDescription = Nothing
        Me.RS_232C_Frame.AccessibleName = Nothing
        resources.ApplyResources(Me.RS_232C_Frame, "RS_232C_Frame")
        Me.RS_232C_Frame.BackColor = System.Drawing.SystemColors.Control
        Me.RS_232C_Frame.BackgroundImage = Nothing
        Me.RS_232C_Frame.Controls.Add(Me.PortCombo)
        Me.RS_232C_Frame.Controls.Add(Me.BitCombo)
        Me.RS_232C_Frame.Controls.Add(Me.PoLabel)
        Me.RS_232C_Frame.Controls.Add(Me.TrLabel)
        Me.RS_232C_Frame.Font = Nothing
        Me.RS_232C_Frame.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RS_232C_Frame.Name = "RS_232C_Frame"
        Me.RS_232C_Frame.TabStop = False
        '
        'PortCombo
        '
        Me.PortCombo.AccessibleDescription = Nothing
        Me.PortCombo.AccessibleName = Nothing
        resources.ApplyResources(Me.PortCombo, "PortCombo")
        Me.PortCombo.BackColor = System.Drawing.SystemColors.Window
        Me.PortCombo.BackgroundImage = Nothing
        Me.PortCombo.Cursor = System.Windows.Forms.Cursors.Default
        Me.PortCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.PortCombo.Font = Nothing
        Me.PortCombo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PortCombo.Name = "PortCombo"
        '
        'BitCombo
        '
        Me.BitCombo.AccessibleDescription = Nothing
        Me.BitCombo.AccessibleName = Nothing
        resources.ApplyResources(Me.BitCombo, "BitCombo")
        Me.BitCombo.BackColor = System.Drawing.SystemColors.Window
        Me.BitCombo.BackgroundImage = Nothing
        Me.BitCombo.Cursor = System.Windows.Forms.Cursors.Default
        Me.BitCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.BitCombo.Font = Nothing
        Me.BitCombo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.BitCombo.Name = "BitCombo"
        '
        'PoLabel
        '
        Me.PoLabel.AccessibleDescription = Nothing
        Me.PoLabel.AccessibleName = Nothing
        resources.ApplyResources(Me.PoLabel, "PoLabel")
        Me.PoLabel.BackColor = System.Drawing.SystemColors.Control
        Me.PoLabel.Cursor = System.Windows.Forms.Cursors.Default
        Me.PoLabel.Font = Nothing
        Me.PoLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PoLabel.Name = "PoLabel"
        '
        'TrLabel
        '
        Me.TrLabel.AccessibleDescription = Nothing
        Me.TrLabel.AccessibleName = Nothing
        resources.ApplyResources(Me.TrLabel, "TrLabel")
        Me.TrLabel.BackColor = System.Drawing.SystemColors.Control
        Me.TrLabel.Cursor = System.Windows.Forms.Cursors.Default
        Me.TrLabel.Font = Nothing
        Me.TrLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TrLabel.Name = "TrLabel"
        '
        'DataCancelCommand
        '
        Me.DataCancelCommand.AccessibleDescription = Nothing
        Me.DataCancelCommand.AccessibleName = Nothing
        resources.ApplyResources(Me.DataCancelCommand, "DataCancelCommand")
        Me.DataCancelCommand.BackColor = System.Drawing.SystemColors.Control
        Me.DataCancelCommand.BackgroundImage = Nothing
        Me.DataCancelCommand.Cursor = System.Windows.Forms.Cursors.Default
        Me.DataCancelCommand.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.DataCancelCommand.Font = Nothing
        Me.DataCancelCommand.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DataCancelCommand.Name = "DataCancelCommand"
        Me.DataCancelCommand.UseVisualStyleBackColor = False
        '
        'DataSetCommand
        '
        Me.DataSetCommand.AccessibleDescription = Nothing
        Me.DataSetCommand.AccessibleName = Nothing
        resources.ApplyResources(Me.DataSetCommand, "DataSetCommand")
        Me.DataSetCommand.BackColor = System.Drawing.SystemColors.Control
        Me.DataSetCommand.BackgroundImage = Nothing
        Me.DataSetCommand.Cursor = System.Windows.Forms.Cursors.Default
        Me.DataSetCommand.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.DataSetCommand.Font = Nothing
        Me.DataSetCommand.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DataSetCommand.Name = "DataSetCommand"
        Me.DataSetCommand.UseVisualStyleBackColor = False
        '
        'LAN_Frame
        '
        Me.LAN_Frame.AccessibleDescription = Nothing
        Me.LAN_Frame.AccessibleName = Nothing
        resources.ApplyResources(Me.LAN_Frame, "LAN_Frame")
        Me.LAN_Frame.BackColor = System.Drawing.SystemColors.Control
        Me.LAN_Frame.BackgroundImage = Nothing
        Me.LAN_Frame.Controls.Add(Me.Eth_Check)
        Me.LAN_Frame.Controls.Add(Me.IPText_7)
        Me.LAN_Frame.Controls.Add(Me.IPText_6)
        Me.LAN_Frame.Controls.Add(Me.IPText_5)
        Me.LAN_Frame.Controls.Add(Me.IPText_4)
        Me.LAN_Frame.Controls.Add(Me.IPText_3)
        Me.LAN_Frame.Controls.Add(Me.IPText_2)
        Me.LAN_Frame.Controls.Add(Me.IPText_1)
        Me.LAN_Frame.Controls.Add(Me.IPText_0)
        Me.LAN_Frame.Controls.Add(Me.Eth_Label9)
        Me.LAN_Frame.Controls.Add(Me.Eth_Label7)
        Me.LAN_Frame.Controls.Add(Me.Eth_Label4)
        Me.LAN_Frame.Controls.Add(Me.Eth_Label2)
        Me.LAN_Frame.Controls.Add(Me.Eth_Label6)
        Me.LAN_Frame.Controls.Add(Me.Eth_Label5)
        Me.LAN_Frame.Controls.Add(Me.Eth_Label3)
        Me.LAN_Frame.Controls.Add(Me.Eth_Label1)
        Me.LAN_Frame.Font = Nothing
        Me.LAN_Frame.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LAN_Frame.Name = "LAN_Frame"
        Me.LAN_Frame.TabStop = False
        '
        'Eth_Check
        '
        Me.Eth_Check.AccessibleDescription = Nothing
        Me.Eth_Check.AccessibleName = Nothing
        resources.ApplyResources(Me.Eth_Check, "Eth_Check")
        Me.Eth_Check.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Eth_Check.BackgroundImage = Nothing
        Me.Eth_Check.Checked = True
        Me.Eth_Check.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Eth_Check.Cursor = System.Windows.Forms.Cursors.Default
        Me.Eth_Check.Font = Nothing
        Me.Eth_Check.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Eth_Check.Name = "Eth_Check"
        Me.Eth_Check.UseVisualStyleBackColor = False
        '
        'IPText_7
        '
        Me.IPText_7.AcceptsReturn = True
        Me.IPText_7.AccessibleDescription = Nothing
        Me.IPText_7.AccessibleName = Nothing
        resources.ApplyResources(Me.IPText_7, "IPText_7")
        Me.IPText_7.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.IPText_7.BackgroundImage = Nothing
        Me.IPText_7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.IPText_7.Font = Nothing
        Me.IPText_7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.IPText_7.Name = "IPText_7"
        '
        'IPText_6
        '
        Me.IPText_6.AcceptsReturn = True
        Me.IPText_6.AccessibleDescription = Nothing
        Me.IPText_6.AccessibleName = Nothing
        resources.ApplyResources(Me.IPText_6, "IPText_6")
        Me.IPText_6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.IPText_6.BackgroundImage = Nothing
        Me.IPText_6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.IPText_6.Font = Nothing
        Me.IPText_6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.IPText_6.Name = "IPText_6"
        '
        'IPText_5
        '
        Me.IPText_5.AcceptsReturn = True
        Me.IPText_5.AccessibleDescription = Nothing
        Me.IPText_5.AccessibleName = Nothing
        resources.ApplyResources(Me.IPText_5, "IPText_5")
        Me.IPText_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.IPText_5.BackgroundImage = Nothing
        Me.IPText_5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.IPText_5.Font = Nothing
        Me.IPText_5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.IPText_5.Name = "IPText_5"
        '
        'IPText_4
        '
        Me.IPText_4.AcceptsReturn = True
        Me.IPText_4.AccessibleDescription = Nothing
        Me.IPText_4.AccessibleName = Nothing
        resources.ApplyResources(Me.IPText_4, "IPText_4")
        Me.IPText_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.IPText_4.BackgroundImage = Nothing
        Me.IPText_4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.IPText_4.Font = Nothing
        Me.IPText_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.IPText_4.Name = "IPText_4"
        '
        'IPText_3
        '
        Me.IPText_3.AcceptsReturn = True
        Me.IPText_3.AccessibleDescription = Nothing
        Me.IPText_3.AccessibleName = Nothing
        resources.ApplyResources(Me.IPText_3, "IPText_3")
        Me.IPText_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.IPText_3.BackgroundImage = Nothing
        Me.IPText_3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.IPText_3.Font = Nothing
        Me.IPText_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.IPText_3.Name = "IPText_3"
        '
        'IPText_2
        '
        Me.IPText_2.AcceptsReturn = True
        Me.IPText_2.AccessibleDescription = Nothing
        Me.IPText_2.AccessibleName = Nothing
        resources.ApplyResources(Me.IPText_2, "IPText_2")
        Me.IPText_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.IPText_2.BackgroundImage = Nothing
        Me.IPText_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.IPText_2.Font = Nothing
        Me.IPText_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.IPText_2.Name = "IPText_2"
        '
        'IPText_1
        '
        Me.IPText_1.AcceptsReturn = True
        Me.IPText_1.AccessibleDescription = Nothing
        Me.IPText_1.AccessibleName = Nothing
        resources.ApplyResources(Me.IPText_1, "IPText_1")
        Me.IPText_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.IPText_1.BackgroundImage = Nothing
        Me.IPText_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.IPText_1.Font = Nothing
        Me.IPText_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.IPText_1.Name = "IPText_1"
        '
        'IPText_0
        '
        Me.IPText_0.AcceptsReturn = True
        Me.IPText_0.AccessibleDescription = Nothing
        Me.IPText_0.AccessibleName = Nothing
        resources.ApplyResources(Me.IPText_0, "IPText_0")
        Me.IPText_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.IPText_0.BackgroundImage = Nothing
        Me.IPText_0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.IPText_0.Font = Nothing
        Me.IPText_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.IPText_0.Name = "IPText_0"
        '
        'Eth_Label9
        '
        Me.Eth_Label9.AccessibleDescription = Nothing
        Me.Eth_Label9.AccessibleName = Nothing
        resources.ApplyResources(Me.Eth_Label9, "Eth_Label9")
        Me.Eth_Label9.BackColor = System.Drawing.SystemColors.Control
        Me.Eth_Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Eth_Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Eth_Label9.Name = "Eth_Label9"
        '
        'Eth_Label7
        '
        Me.Eth_Label7.AccessibleDescription = Nothing
        Me.Eth_Label7.AccessibleName = Nothing
        resources.ApplyResources(Me.Eth_Label7, "Eth_Label7")
        Me.Eth_Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Eth_Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Eth_Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Eth_Label7.Name = "Eth_Label7"
        '
        'Eth_Label4
        '
        Me.Eth_Label4.AccessibleDescription = Nothing
        Me.Eth_Label4.AccessibleName = Nothing
        resources.ApplyResources(Me.Eth_Label4, "Eth_Label4")
        Me.Eth_Label4.BackColor = System.Drawing.SystemColors.Window
        Me.Eth_Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Eth_Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Eth_Label4.Font = Nothing
        Me.Eth_Label4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Eth_Label4.Name = "Eth_Label4"
        '
        'Eth_Label2
        '
        Me.Eth_Label2.AccessibleDescription = Nothing
        Me.Eth_Label2.AccessibleName = Nothing
        resources.ApplyResources(Me.Eth_Label2, "Eth_Label2")
        Me.Eth_Label2.BackColor = System.Drawing.SystemColors.Window
        Me.Eth_Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Eth_Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Eth_Label2.Font = Nothing
        Me.Eth_Label2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Eth_Label2.Name = "Eth_Label2"
        '
        'Eth_Label6
        '
        Me.Eth_Label6.AccessibleDescription = Nothing
        Me.Eth_Label6.AccessibleName = Nothing
        resources.ApplyResources(Me.Eth_Label6, "Eth_Label6")
        Me.Eth_Label6.BackColor = System.Drawing.SystemColors.Window
        Me.Eth_Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Eth_Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Eth_Label6.Font = Nothing
        Me.Eth_Label6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Eth_Label6.Name = "Eth_Label6"
        '
        'Eth_Label5
        '
        Me.Eth_Label5.AccessibleDescription = Nothing
        Me.Eth_Label5.AccessibleName = Nothing
        resources.ApplyResources(Me.Eth_Label5, "Eth_Label5")
        Me.Eth_Label5.BackColor = System.Drawing.SystemColors.Window
        Me.Eth_Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Eth_Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Eth_Label5.Font = Nothing
        Me.Eth_Label5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Eth_Label5.Name = "Eth_Label5"
        '
        'Eth_Label3
        '
        Me.Eth_Label3.AccessibleDescription = Nothing
        Me.Eth_Label3.AccessibleName = Nothing
        resources.ApplyResources(Me.Eth_Label3, "Eth_Label3")
        Me.Eth_Label3.BackColor = System.Drawing.SystemColors.Window
        Me.Eth_Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Eth_Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Eth_Label3.Font = Nothing
        Me.Eth_Label3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Eth_Label3.Name = "Eth_Label3"
        '
        'Eth_Label1
        '
        Me.Eth_Label1.AccessibleDescription = Nothing
        Me.Eth_Label1.AccessibleName = Nothing
        resources.ApplyResources(Me.Eth_Label1, "Eth_Label1")
        Me.Eth_Label1.BackColor = System.Drawing.SystemColors.Window
        Me.Eth_Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Eth_Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Eth_Label1.Font = Nothing
        Me.Eth_Label1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Eth_Label1.Name = "Eth_Label1"
        '
        'Comm_Frame
        '
        Me.Comm_Frame.AccessibleDescription = Nothing
        Me.Comm_Frame.AccessibleName = Nothing
        resources.ApplyResources(Me.Comm_Frame, "Comm_Frame")
        Me.Comm_Frame.BackColor = System.Drawing.SystemColors.Control
        Me.Comm_Frame.BackgroundImage = Nothing
        Me.Comm_Frame.Controls.Add(Me.Comm_Button_2)
        Me.Comm_Frame.Controls.Add(Me.Comm_Button_1)
        Me.Comm_Frame.Font = Nothing
        Me.Comm_Frame.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Comm_Frame.Name = "Comm_Frame"
        Me.Comm_Frame.TabStop = False
        '
        'Comm_Button_2
        '
        Me.Comm_Button_2.AccessibleDescription = Nothing
        Me.Comm_Button_2.AccessibleName = Nothing
        resources.ApplyResources(Me.Comm_Button_2, "Comm_Button_2")
        Me.Comm_Button_2.BackgroundImage = Nothing
        Me.Comm_Button_2.Font = Nothing
        Me.Comm_Button_2.Name = "Comm_Button_2"
        Me.Comm_Button_2.TabStop = True
        Me.Comm_Button_2.UseVisualStyleBackColor = True
        '
        'Comm_Button_1
        '
        Me.Comm_Button_1.AccessibleDescription = Nothing
        Me.Comm_Button_1.AccessibleName = Nothing
        resources.ApplyResources(Me.Comm_Button_1, "Comm_Button_1")
        Me.Comm_Button_1.BackgroundImage = Nothing
        Me.Comm_Button_1.Font = Nothing
        Me.Comm_Button_1.Name = "Comm_Button_1"
        Me.Comm_Button_1.TabStop = True
        Me.Comm_Button_1.UseVisualStyleBackColor = True
        '
        'frmSet
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Nothing
        Me.Controls.Add(Me.Comm_Frame)
        Me.Controls.Add(Me.RS_232C_Frame)
        Me.Controls.Add(Me.DataCancelCommand)
        Me.Controls.Add(Me.DataSetCommand)
        Me.Controls.Add(Me.LAN_Frame)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "frmSet"
        Me.RS_232C_Frame.ResumeLayout(False)
        Me.LAN_Frame.ResumeLayout(False)
        Me.LAN_Frame.PerformLayout()
        Me.Comm_Frame.ResumeLayout(False)
        Me.Comm_Frame.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents Comm_Frame As System.Windows.Forms.GroupBox
    Friend WithEvents Comm_Button_2 As System.Windows.Forms.RadioButton
    Friend WithEvents Comm_Button_1 As System.Windows.Forms.RadioButton
#End Region 
End Class
