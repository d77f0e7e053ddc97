<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInsSet
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmInsSet))
        Me.Other_Frame = New System.Windows.Forms.GroupBox
        Me.PortNo_Text = New System.Windows.Forms.TextBox
        Me.IPText_3 = New System.Windows.Forms.TextBox
        Me._Adr_Label_11 = New System.Windows.Forms.Label
        Me.IPText_2 = New System.Windows.Forms.TextBox
        Me._Adr_Label_10 = New System.Windows.Forms.Label
        Me.IPText_1 = New System.Windows.Forms.TextBox
        Me._Adr_Label_9 = New System.Windows.Forms.Label
        Me.IPText_0 = New System.Windows.Forms.TextBox
        Me._IPLabel_6 = New System.Windows.Forms.Label
        Me._IPLabel_5 = New System.Windows.Forms.Label
        Me.SetCommand = New System.Windows.Forms.Button
        Me.CancelCommand = New System.Windows.Forms.Button
        Me.Other_Frame.SuspendLayout()
        Me.SuspendLayout()
        '
        'Other_Frame
        '
        Me.Other_Frame.AccessibleDescription = Nothing
        Me.Other_Frame.AccessibleName = Nothing
        resources.ApplyResources(Me.Other_Frame, "Other_Frame")
        Me.Other_Frame.BackColor = System.Drawing.SystemColors.Control
        Me.Other_Frame.BackgroundImage = Nothing
        Me.Other_Frame.Controls.Add(Me.PortNo_Text)
        Me.Other_Frame.Controls.Add(Me.IPText_3)
        Me.Other_Frame.Controls.Add(Me._Adr_Label_11)
        Me.Other_Frame.Controls.Add(Me.IPText_2)
        Me.Other_Frame.Controls.Add(Me._Adr_Label_10)
        Me.Other_Frame.Controls.Add(Me.IPText_1)
        Me.Other_Frame.Controls.Add(Me._Adr_Label_9)
        Me.Other_Frame.Controls.Add(Me.IPText_0)
        Me.Other_Frame.Controls.Add(Me._IPLabel_6)
        Me.Other_Frame.Controls.Add(Me._IPLabel_5)
        Me.Other_Frame.Font = Nothing
        Me.Other_Frame.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Other_Frame.Name = "Other_Frame"
        Me.Other_Frame.TabStop = False
        '
        'PortNo_Text
        '
        Me.PortNo_Text.AcceptsReturn = True
        Me.PortNo_Text.AccessibleDescription = Nothing
        Me.PortNo_Text.AccessibleName = Nothing
        resources.ApplyResources(Me.PortNo_Text, "PortNo_Text")
        Me.PortNo_Text.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PortNo_Text.BackgroundImage = Nothing
        Me.PortNo_Text.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.PortNo_Text.Font = Nothing
        Me.PortNo_Text.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PortNo_Text.Name = "PortNo_Text"
        '
        'IPText_3
        '
        Me.IPText_3.AcceptsReturn = True
        Me.IPText_3.AccessibleDescription = Nothing
        Me.IPText_3.AccessibleName = Nothing
        resources.ApplyResources(Me.IPText_3, "IPText_3")
        Me.IPText_3.BackColor = System.Drawing.SystemColors.Window
        Me.IPText_3.BackgroundImage = Nothing
        Me.IPText_3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.IPText_3.Font = Nothing
        Me.IPText_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.IPText_3.Name = "IPText_3"
        '
        '_Adr_Label_11
        '
        Me._Adr_Label_11.AccessibleDescription = Nothing
        Me._Adr_Label_11.AccessibleName = Nothing
        resources.ApplyResources(Me._Adr_Label_11, "_Adr_Label_11")
        Me._Adr_Label_11.BackColor = System.Drawing.SystemColors.Control
        Me._Adr_Label_11.Cursor = System.Windows.Forms.Cursors.Default
        Me._Adr_Label_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Adr_Label_11.Name = "_Adr_Label_11"
        '
        'IPText_2
        '
        Me.IPText_2.AcceptsReturn = True
        Me.IPText_2.AccessibleDescription = Nothing
        Me.IPText_2.AccessibleName = Nothing
        resources.ApplyResources(Me.IPText_2, "IPText_2")
        Me.IPText_2.BackColor = System.Drawing.SystemColors.Window
        Me.IPText_2.BackgroundImage = Nothing
        Me.IPText_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.IPText_2.Font = Nothing
        Me.IPText_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.IPText_2.Name = "IPText_2"
        '
        '_Adr_Label_10
        '
        Me._Adr_Label_10.AccessibleDescription = Nothing
        Me._Adr_Label_10.AccessibleName = Nothing
        resources.ApplyResources(Me._Adr_Label_10, "_Adr_Label_10")
        Me._Adr_Label_10.BackColor = System.Drawing.SystemColors.Control
        Me._Adr_Label_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._Adr_Label_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Adr_Label_10.Name = "_Adr_Label_10"
        '
        'IPText_1
        '
        Me.IPText_1.AcceptsReturn = True
        Me.IPText_1.AccessibleDescription = Nothing
        Me.IPText_1.AccessibleName = Nothing
        resources.ApplyResources(Me.IPText_1, "IPText_1")
        Me.IPText_1.BackColor = System.Drawing.SystemColors.Window
        Me.IPText_1.BackgroundImage = Nothing
        Me.IPText_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.IPText_1.Font = Nothing
        Me.IPText_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.IPText_1.Name = "IPText_1"
        '
        '_Adr_Label_9
        '
        Me._Adr_Label_9.AccessibleDescription = Nothing
        Me._Adr_Label_9.AccessibleName = Nothing
        resources.ApplyResources(Me._Adr_Label_9, "_Adr_Label_9")
        Me._Adr_Label_9.BackColor = System.Drawing.SystemColors.Control
        Me._Adr_Label_9.Cursor = System.Windows.Forms.Cursors.Default
        Me._Adr_Label_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Adr_Label_9.Name = "_Adr_Label_9"
        '
        'IPText_0
        '
        Me.IPText_0.AcceptsReturn = True
        Me.IPText_0.AccessibleDescription = Nothing
        Me.IPText_0.AccessibleName = Nothing
        resources.ApplyResources(Me.IPText_0, "IPText_0")
        Me.IPText_0.BackColor = System.Drawing.SystemColors.Window
        Me.IPText_0.BackgroundImage = Nothing
        Me.IPText_0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.IPText_0.Font = Nothing
        Me.IPText_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.IPText_0.Name = "IPText_0"
        '
        '_IPLabel_6
        '
        Me._IPLabel_6.AccessibleDescription = Nothing
        Me._IPLabel_6.AccessibleName = Nothing
        resources.ApplyResources(Me._IPLabel_6, "_IPLabel_6")
        Me._IPLabel_6.BackColor = System.Drawing.SystemColors.Control
        Me._IPLabel_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._IPLabel_6.Font = Nothing
        Me._IPLabel_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me._IPLabel_6.Name = "_IPLabel_6"
        '
        '_IPLabel_5
        '
        Me._IPLabel_5.AccessibleDescription = Nothing
        Me._IPLabel_5.AccessibleName = Nothing
        resources.ApplyResources(Me._IPLabel_5, "_IPLabel_5")
        Me._IPLabel_5.BackColor = System.Drawing.SystemColors.Control
        Me._IPLabel_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._IPLabel_5.Font = Nothing
        Me._IPLabel_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._IPLabel_5.Name = "_IPLabel_5"
        '
        'SetCommand
        '
        Me.SetCommand.AccessibleDescription = Nothing
        Me.SetCommand.AccessibleName = Nothing
        resources.ApplyResources(Me.SetCommand, "SetCommand")
        Me.SetCommand.BackColor = System.Drawing.SystemColors.Control
        Me.SetCommand.BackgroundImage = Nothing
        Me.SetCommand.Cursor = System.Windows.Forms.Cursors.Default
        Me.SetCommand.Font = Nothing
        Me.SetCommand.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SetCommand.Name = "SetCommand"
        Me.SetCommand.UseVisualStyleBackColor = False
        '
        'CancelCommand
        '
        Me.CancelCommand.AccessibleDescription = Nothing
        Me.CancelCommand.AccessibleName = Nothing
        resources.ApplyResources(Me.CancelCommand, "CancelCommand")
        Me.CancelCommand.BackColor = System.Drawing.SystemColors.Control
        Me.CancelCommand.BackgroundImage = Nothing
        Me.CancelCommand.Cursor = System.Windows.Forms.Cursors.Default
        Me.CancelCommand.Font = Nothing
        Me.CancelCommand.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CancelCommand.Name = "CancelCommand"
        Me.CancelCommand.UseVisualStyleBackColor = False
        '
        'frmInsSet
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Nothing
        Me.Controls.Add(Me.SetCommand)
        Me.Controls.Add(Me.CancelCommand)
        Me.Controls.Add(Me.Other_Frame)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "frmInsSet"
        Me.Other_Frame.ResumeLayout(False)
        Me.Other_Frame.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents Other_Frame As System.Windows.Forms.GroupBox
    Public WithEvents PortNo_Text As System.Windows.Forms.TextBox
    Public WithEvents IPText_3 As System.Windows.Forms.TextBox
    Public WithEvents _Adr_Label_11 As System.Windows.Forms.Label
    Public WithEvents IPText_2 As System.Windows.Forms.TextBox
    Public WithEvents _Adr_Label_10 As System.Windows.Forms.Label
    Public WithEvents IPText_1 As System.Windows.Forms.TextBox
    Public WithEvents _Adr_Label_9 As System.Windows.Forms.Label
    Public WithEvents IPText_0 As System.Windows.Forms.TextBox
    Public WithEvents _IPLabel_6 As System.Windows.Forms.Label
    Public WithEvents _IPLabel_5 As System.Windows.Forms.Label
    Public WithEvents SetCommand As System.Windows.Forms.Button
    Public WithEvents CancelCommand As System.Windows.Forms.Button
End Class
