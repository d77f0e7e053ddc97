<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.MainMenu1 = New System.Windows.Forms.MenuStrip()
        Me.mnuFile = New System.Windows.Forms.ToolStripMenuItem()
        Me._mnu_Command_0 = New System.Windows.Forms.ToolStripMenuItem()
        Me._mnu_Command_1 = New System.Windows.Forms.ToolStripMenuItem()
        Me._mnu_Command_2 = New System.Windows.Forms.ToolStripMenuItem()
        Me._mnu_Command_3 = New System.Windows.Forms.ToolStripMenuItem()
        Me._mnu_Command_5 = New System.Windows.Forms.ToolStripMenuItem()
        Me._mnu_Command_4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuOption = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSetting = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuLanguage = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAbout = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuOperationManual = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuLogInf = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDebug = New System.Windows.Forms.ToolStripMenuItem()
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.tmr1000ms = New System.Windows.Forms.Timer(Me.components)
        Me.VerText_Label = New System.Windows.Forms.Label()
        Me.Ver_Label = New System.Windows.Forms.Label()
        Me.Exit_Button = New System.Windows.Forms.Button()
        Me.ETH_Button = New System.Windows.Forms.Button()
        Me.Setup_Button = New System.Windows.Forms.Button()
        Me.ASR_Button = New System.Windows.Forms.Button()
        Me.Ver_Button = New System.Windows.Forms.Button()
        Me.Reset_Button = New System.Windows.Forms.Button()
        Me.MainMenu1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainMenu1
        '
        Me.MainMenu1.BackColor = System.Drawing.SystemColors.MenuBar
        Me.MainMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFile, Me.mnuOption, Me.mnuHelp})
        resources.ApplyResources(Me.MainMenu1, "MainMenu1")
        Me.MainMenu1.Name = "MainMenu1"
        Me.MainMenu1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        '
        'mnuFile
        '
        Me.mnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me._mnu_Command_0, Me._mnu_Command_1, Me._mnu_Command_2, Me._mnu_Command_3, Me._mnu_Command_5, Me._mnu_Command_4})
        resources.ApplyResources(Me.mnuFile, "mnuFile")
        Me.mnuFile.Name = "mnuFile"
        '
        '_mnu_Command_0
        '
        Me._mnu_Command_0.Name = "_mnu_Command_0"
        resources.ApplyResources(Me._mnu_Command_0, "_mnu_Command_0")
        '
        '_mnu_Command_1
        '
        Me._mnu_Command_1.Name = "_mnu_Command_1"
        resources.ApplyResources(Me._mnu_Command_1, "_mnu_Command_1")
        '
        '_mnu_Command_2
        '
        Me._mnu_Command_2.Name = "_mnu_Command_2"
        resources.ApplyResources(Me._mnu_Command_2, "_mnu_Command_2")
        '
        '_mnu_Command_3
        '
        Me._mnu_Command_3.Name = "_mnu_Command_3"
        resources.ApplyResources(Me._mnu_Command_3, "_mnu_Command_3")
        '
        '_mnu_Command_5
        '
        Me._mnu_Command_5.Name = "_mnu_Command_5"
        resources.ApplyResources(Me._mnu_Command_5, "_mnu_Command_5")
        '
        '_mnu_Command_4
        '
        Me._mnu_Command_4.Name = "_mnu_Command_4"
        resources.ApplyResources(Me._mnu_Command_4, "_mnu_Command_4")
        '
        'mnuOption
        '
        Me.mnuOption.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSetting, Me.mnuLanguage})
        resources.ApplyResources(Me.mnuOption, "mnuOption")
        Me.mnuOption.Name = "mnuOption"
        '
        'mnuSetting
        '
        Me.mnuSetting.Name = "mnuSetting"
        resources.ApplyResources(Me.mnuSetting, "mnuSetting")
        '
        'mnuLanguage
        '
        Me.mnuLanguage.Name = "mnuLanguage"
        resources.ApplyResources(Me.mnuLanguage, "mnuLanguage")
        '
        'mnuHelp
        '
        Me.mnuHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuLogInf, Me.mnuDebug, Me.mnuOperationManual, Me.mnuAbout})
        resources.ApplyResources(Me.mnuHelp, "mnuHelp")
        Me.mnuHelp.Name = "mnuHelp"
        '
        'mnuAbout
        '
        resources.ApplyResources(Me.mnuAbout, "mnuAbout")
        Me.mnuAbout.Name = "mnuAbout"
        '
        'mnuOperationManual
        '
        Me.mnuOperationManual.Name = "mnuOperationManual"
        resources.ApplyResources(Me.mnuOperationManual, "mnuOperationManual")
        '
        'mnuLogInf
        '
        Me.mnuLogInf.Name = "mnuLogInf"
        resources.ApplyResources(Me.mnuLogInf, "mnuLogInf")
        '
        'mnuDebug
        '
        Me.mnuDebug.Name = "mnuDebug"
        resources.ApplyResources(Me.mnuDebug, "mnuDebug")
        '
        'tmr1000ms
        '
        Me.tmr1000ms.Interval = 1000
        '
        'VerText_Label
        '
        Me.VerText_Label.BackColor = System.Drawing.SystemColors.Window
        Me.VerText_Label.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.VerText_Label.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.VerText_Label.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.VerText_Label, "VerText_Label")
        Me.VerText_Label.Name = "VerText_Label"
        '
        'Ver_Label
        '
        Me.Ver_Label.BackColor = System.Drawing.SystemColors.Control
        Me.Ver_Label.Cursor = System.Windows.Forms.Cursors.Default
        Me.Ver_Label.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Ver_Label, "Ver_Label")
        Me.Ver_Label.Name = "Ver_Label"
        '
        'Exit_Button
        '
        Me.Exit_Button.BackColor = System.Drawing.SystemColors.Control
        Me.Exit_Button.Cursor = System.Windows.Forms.Cursors.Default
        Me.Exit_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Exit_Button.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Exit_Button, "Exit_Button")
        Me.Exit_Button.Name = "Exit_Button"
        Me.Exit_Button.UseVisualStyleBackColor = False
        '
        'ETH_Button
        '
        Me.ETH_Button.BackColor = System.Drawing.SystemColors.Control
        Me.ETH_Button.Cursor = System.Windows.Forms.Cursors.Default
        Me.ETH_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ETH_Button.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.ETH_Button, "ETH_Button")
        Me.ETH_Button.Name = "ETH_Button"
        Me.ETH_Button.UseVisualStyleBackColor = False
        '
        'Setup_Button
        '
        Me.Setup_Button.BackColor = System.Drawing.SystemColors.Control
        Me.Setup_Button.Cursor = System.Windows.Forms.Cursors.Default
        Me.Setup_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Setup_Button.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Setup_Button, "Setup_Button")
        Me.Setup_Button.Name = "Setup_Button"
        Me.Setup_Button.UseVisualStyleBackColor = False
        '
        'ASR_Button
        '
        Me.ASR_Button.BackColor = System.Drawing.SystemColors.Control
        Me.ASR_Button.Cursor = System.Windows.Forms.Cursors.Default
        Me.ASR_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ASR_Button.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.ASR_Button, "ASR_Button")
        Me.ASR_Button.Name = "ASR_Button"
        Me.ASR_Button.UseVisualStyleBackColor = False
        '
        'Ver_Button
        '
        Me.Ver_Button.BackColor = System.Drawing.SystemColors.Control
        Me.Ver_Button.Cursor = System.Windows.Forms.Cursors.Default
        Me.Ver_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Ver_Button.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Ver_Button, "Ver_Button")
        Me.Ver_Button.Name = "Ver_Button"
        Me.Ver_Button.UseVisualStyleBackColor = False
        '
        'Reset_Button
        '
        Me.Reset_Button.BackColor = System.Drawing.SystemColors.Control
        Me.Reset_Button.Cursor = System.Windows.Forms.Cursors.Default
        Me.Reset_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Reset_Button.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Reset_Button, "Reset_Button")
        Me.Reset_Button.Name = "Reset_Button"
        Me.Reset_Button.UseVisualStyleBackColor = False
        '
        'frmMain
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Reset_Button)
        Me.Controls.Add(Me.Ver_Button)
        Me.Controls.Add(Me.VerText_Label)
        Me.Controls.Add(Me.Ver_Label)
        Me.Controls.Add(Me.Exit_Button)
        Me.Controls.Add(Me.ETH_Button)
        Me.Controls.Add(Me.Setup_Button)
        Me.Controls.Add(Me.ASR_Button)
        Me.Controls.Add(Me.MainMenu1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "frmMain"
        Me.MainMenu1.ResumeLayout(False)
        Me.MainMenu1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents MainMenu1 As System.Windows.Forms.MenuStrip
    Public WithEvents mnuFile As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents _mnu_Command_0 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents _mnu_Command_1 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents _mnu_Command_2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _mnu_Command_4 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuHelp As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuAbout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SerialPort1 As System.IO.Ports.SerialPort
    Public WithEvents tmr1000ms As System.Windows.Forms.Timer
    Public WithEvents VerText_Label As System.Windows.Forms.Label
    Public WithEvents Ver_Label As System.Windows.Forms.Label
    Public WithEvents Exit_Button As System.Windows.Forms.Button
    Public WithEvents ETH_Button As System.Windows.Forms.Button
    Public WithEvents Setup_Button As System.Windows.Forms.Button
    Public WithEvents ASR_Button As System.Windows.Forms.Button
    Friend WithEvents mnuOption As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents Ver_Button As System.Windows.Forms.Button
    Friend WithEvents _mnu_Command_3 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents Reset_Button As System.Windows.Forms.Button
    Friend WithEvents _mnu_Command_5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDebug As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuLogInf As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuOperationManual As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSetting As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuLanguage As System.Windows.Forms.ToolStripMenuItem

End Class
