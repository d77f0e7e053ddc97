<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSetup
    Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナーで生成されたコード "
    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()
        'この呼び出しは Windows フォーム デザイナーで必要です。
        InitializeComponent()
    End Sub
    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer
    Public WithEvents MainMenu1 As System.Windows.Forms.MenuStrip
    Public WithEvents mnuFile As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuDownLoad As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuUpLoad As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuFileConvert As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuExit As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuHelp As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuAbout As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents DownLoad_Frame As System.Windows.Forms.GroupBox
    Public WithEvents Exit_Command As System.Windows.Forms.Button
    Public WithEvents DownLoad_Command As System.Windows.Forms.Button
    Public WithEvents UpLoad_Frame As System.Windows.Forms.GroupBox
    Public WithEvents UpLoad_Text As System.Windows.Forms.TextBox
    Public WithEvents NameLabel_1 As System.Windows.Forms.Label
    Public WithEvents UpLoad_Command As System.Windows.Forms.Button
    Public WithEvents ReferenceUP_Command As System.Windows.Forms.Button
    Public WithEvents FileConvert_Frame As System.Windows.Forms.GroupBox
    Public WithEvents FileConvert_Command As System.Windows.Forms.Button
    Public WithEvents ReferenceCO_Command As System.Windows.Forms.Button
    Public WithEvents Convert_Text As System.Windows.Forms.TextBox
    Public WithEvents NameLabel_2 As System.Windows.Forms.Label
    Public WithEvents MsgLabel_2 As System.Windows.Forms.Label
    Public WithEvents MsgLabel_1 As System.Windows.Forms.Label
    Public WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents FileSave_Command As System.Windows.Forms.Button
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents FileOpen_Command As System.Windows.Forms.Button
    Friend WithEvents mnuFileOpen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFileSave As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents ReferenceFO_Command As System.Windows.Forms.Button
    Public WithEvents Open_Text As System.Windows.Forms.TextBox
    Public WithEvents NameLabel_3 As System.Windows.Forms.Label
    Friend WithEvents mnuOperationManual As System.Windows.Forms.ToolStripMenuItem
    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSetup))
        Me.MainMenu1 = New System.Windows.Forms.MenuStrip()
        Me.mnuFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDownLoad = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuUpLoad = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFileConvert = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFileOpen = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFileSave = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAbout = New System.Windows.Forms.ToolStripMenuItem()
        Me.DownLoad_Frame = New System.Windows.Forms.GroupBox()
        Me.MsgLabel_1 = New System.Windows.Forms.Label()
        Me.DownLoad_Command = New System.Windows.Forms.Button()
        Me.Exit_Command = New System.Windows.Forms.Button()
        Me.UpLoad_Frame = New System.Windows.Forms.GroupBox()
        Me.MsgLabel_2 = New System.Windows.Forms.Label()
        Me.ReferenceUP_Command = New System.Windows.Forms.Button()
        Me.UpLoad_Command = New System.Windows.Forms.Button()
        Me.UpLoad_Text = New System.Windows.Forms.TextBox()
        Me.NameLabel_1 = New System.Windows.Forms.Label()
        Me.FileConvert_Frame = New System.Windows.Forms.GroupBox()
        Me.FileConvert_Command = New System.Windows.Forms.Button()
        Me.ReferenceCO_Command = New System.Windows.Forms.Button()
        Me.Convert_Text = New System.Windows.Forms.TextBox()
        Me.NameLabel_2 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ReferenceFO_Command = New System.Windows.Forms.Button()
        Me.Open_Text = New System.Windows.Forms.TextBox()
        Me.NameLabel_3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.FileSave_Command = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.FileOpen_Command = New System.Windows.Forms.Button()
        Me.mnuOperationManual = New System.Windows.Forms.ToolStripMenuItem()
        Me.MainMenu1.SuspendLayout()
        Me.DownLoad_Frame.SuspendLayout()
        Me.UpLoad_Frame.SuspendLayout()
        Me.FileConvert_Frame.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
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
        Me.mnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuDownLoad, Me.mnuUpLoad, Me.mnuFileConvert, Me.mnuFileOpen, Me.mnuFileSave, Me.mnuExit})
        resources.ApplyResources(Me.mnuFile, "mnuFile")
        Me.mnuFile.Name = "mnuFile"
        '
        'mnuDownLoad
        '
        Me.mnuDownLoad.Name = "mnuDownLoad"
        resources.ApplyResources(Me.mnuDownLoad, "mnuDownLoad")
        '
        'mnuUpLoad
        '
        Me.mnuUpLoad.Name = "mnuUpLoad"
        resources.ApplyResources(Me.mnuUpLoad, "mnuUpLoad")
        '
        'mnuFileConvert
        '
        Me.mnuFileConvert.Name = "mnuFileConvert"
        resources.ApplyResources(Me.mnuFileConvert, "mnuFileConvert")
        '
        'mnuFileOpen
        '
        Me.mnuFileOpen.Name = "mnuFileOpen"
        resources.ApplyResources(Me.mnuFileOpen, "mnuFileOpen")
        '
        'mnuFileSave
        '
        Me.mnuFileSave.Name = "mnuFileSave"
        resources.ApplyResources(Me.mnuFileSave, "mnuFileSave")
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
        'DownLoad_Frame
        '
        Me.DownLoad_Frame.BackColor = System.Drawing.SystemColors.Control
        Me.DownLoad_Frame.Controls.Add(Me.MsgLabel_1)
        Me.DownLoad_Frame.Controls.Add(Me.DownLoad_Command)
        Me.DownLoad_Frame.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.DownLoad_Frame, "DownLoad_Frame")
        Me.DownLoad_Frame.Name = "DownLoad_Frame"
        Me.DownLoad_Frame.TabStop = False
        '
        'MsgLabel_1
        '
        Me.MsgLabel_1.BackColor = System.Drawing.SystemColors.Control
        Me.MsgLabel_1.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.MsgLabel_1, "MsgLabel_1")
        Me.MsgLabel_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MsgLabel_1.Name = "MsgLabel_1"
        '
        'DownLoad_Command
        '
        Me.DownLoad_Command.BackColor = System.Drawing.SystemColors.Control
        Me.DownLoad_Command.Cursor = System.Windows.Forms.Cursors.Default
        Me.DownLoad_Command.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.DownLoad_Command, "DownLoad_Command")
        Me.DownLoad_Command.Name = "DownLoad_Command"
        Me.DownLoad_Command.UseVisualStyleBackColor = False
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
        'UpLoad_Frame
        '
        Me.UpLoad_Frame.BackColor = System.Drawing.SystemColors.Control
        Me.UpLoad_Frame.Controls.Add(Me.MsgLabel_2)
        Me.UpLoad_Frame.Controls.Add(Me.ReferenceUP_Command)
        Me.UpLoad_Frame.Controls.Add(Me.UpLoad_Command)
        Me.UpLoad_Frame.Controls.Add(Me.UpLoad_Text)
        Me.UpLoad_Frame.Controls.Add(Me.NameLabel_1)
        Me.UpLoad_Frame.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.UpLoad_Frame, "UpLoad_Frame")
        Me.UpLoad_Frame.Name = "UpLoad_Frame"
        Me.UpLoad_Frame.TabStop = False
        '
        'MsgLabel_2
        '
        Me.MsgLabel_2.BackColor = System.Drawing.SystemColors.Control
        Me.MsgLabel_2.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.MsgLabel_2, "MsgLabel_2")
        Me.MsgLabel_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MsgLabel_2.Name = "MsgLabel_2"
        '
        'ReferenceUP_Command
        '
        Me.ReferenceUP_Command.BackColor = System.Drawing.SystemColors.Control
        Me.ReferenceUP_Command.Cursor = System.Windows.Forms.Cursors.Default
        Me.ReferenceUP_Command.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.ReferenceUP_Command, "ReferenceUP_Command")
        Me.ReferenceUP_Command.Name = "ReferenceUP_Command"
        Me.ReferenceUP_Command.UseVisualStyleBackColor = False
        '
        'UpLoad_Command
        '
        Me.UpLoad_Command.BackColor = System.Drawing.SystemColors.Control
        Me.UpLoad_Command.Cursor = System.Windows.Forms.Cursors.Default
        Me.UpLoad_Command.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.UpLoad_Command, "UpLoad_Command")
        Me.UpLoad_Command.Name = "UpLoad_Command"
        Me.UpLoad_Command.UseVisualStyleBackColor = False
        '
        'UpLoad_Text
        '
        Me.UpLoad_Text.AcceptsReturn = True
        Me.UpLoad_Text.BackColor = System.Drawing.SystemColors.Window
        Me.UpLoad_Text.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.UpLoad_Text.ForeColor = System.Drawing.SystemColors.WindowText
        resources.ApplyResources(Me.UpLoad_Text, "UpLoad_Text")
        Me.UpLoad_Text.Name = "UpLoad_Text"
        '
        'NameLabel_1
        '
        Me.NameLabel_1.BackColor = System.Drawing.SystemColors.Control
        Me.NameLabel_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.NameLabel_1.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.NameLabel_1, "NameLabel_1")
        Me.NameLabel_1.Name = "NameLabel_1"
        '
        'FileConvert_Frame
        '
        Me.FileConvert_Frame.BackColor = System.Drawing.SystemColors.Control
        Me.FileConvert_Frame.Controls.Add(Me.FileConvert_Command)
        Me.FileConvert_Frame.Controls.Add(Me.ReferenceCO_Command)
        Me.FileConvert_Frame.Controls.Add(Me.Convert_Text)
        Me.FileConvert_Frame.Controls.Add(Me.NameLabel_2)
        Me.FileConvert_Frame.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.FileConvert_Frame, "FileConvert_Frame")
        Me.FileConvert_Frame.Name = "FileConvert_Frame"
        Me.FileConvert_Frame.TabStop = False
        '
        'FileConvert_Command
        '
        Me.FileConvert_Command.BackColor = System.Drawing.SystemColors.Control
        Me.FileConvert_Command.Cursor = System.Windows.Forms.Cursors.Default
        Me.FileConvert_Command.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.FileConvert_Command, "FileConvert_Command")
        Me.FileConvert_Command.Name = "FileConvert_Command"
        Me.FileConvert_Command.UseVisualStyleBackColor = False
        '
        'ReferenceCO_Command
        '
        Me.ReferenceCO_Command.BackColor = System.Drawing.SystemColors.Control
        Me.ReferenceCO_Command.Cursor = System.Windows.Forms.Cursors.Default
        Me.ReferenceCO_Command.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.ReferenceCO_Command, "ReferenceCO_Command")
        Me.ReferenceCO_Command.Name = "ReferenceCO_Command"
        Me.ReferenceCO_Command.UseVisualStyleBackColor = False
        '
        'Convert_Text
        '
        Me.Convert_Text.AcceptsReturn = True
        Me.Convert_Text.BackColor = System.Drawing.SystemColors.Window
        Me.Convert_Text.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Convert_Text.ForeColor = System.Drawing.SystemColors.WindowText
        resources.ApplyResources(Me.Convert_Text, "Convert_Text")
        Me.Convert_Text.Name = "Convert_Text"
        '
        'NameLabel_2
        '
        Me.NameLabel_2.BackColor = System.Drawing.SystemColors.Control
        Me.NameLabel_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.NameLabel_2.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.NameLabel_2, "NameLabel_2")
        Me.NameLabel_2.Name = "NameLabel_2"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox1.Controls.Add(Me.ReferenceFO_Command)
        Me.GroupBox1.Controls.Add(Me.Open_Text)
        Me.GroupBox1.Controls.Add(Me.NameLabel_3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.FileSave_Command)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.FileOpen_Command)
        Me.GroupBox1.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'ReferenceFO_Command
        '
        Me.ReferenceFO_Command.BackColor = System.Drawing.SystemColors.Control
        Me.ReferenceFO_Command.Cursor = System.Windows.Forms.Cursors.Default
        Me.ReferenceFO_Command.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.ReferenceFO_Command, "ReferenceFO_Command")
        Me.ReferenceFO_Command.Name = "ReferenceFO_Command"
        Me.ReferenceFO_Command.UseVisualStyleBackColor = False
        '
        'Open_Text
        '
        Me.Open_Text.AcceptsReturn = True
        Me.Open_Text.BackColor = System.Drawing.SystemColors.Window
        Me.Open_Text.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Open_Text.ForeColor = System.Drawing.SystemColors.WindowText
        resources.ApplyResources(Me.Open_Text, "Open_Text")
        Me.Open_Text.Name = "Open_Text"
        '
        'NameLabel_3
        '
        Me.NameLabel_3.BackColor = System.Drawing.SystemColors.Control
        Me.NameLabel_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.NameLabel_3.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.NameLabel_3, "NameLabel_3")
        Me.NameLabel_3.Name = "NameLabel_3"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Name = "Label2"
        '
        'FileSave_Command
        '
        Me.FileSave_Command.BackColor = System.Drawing.SystemColors.Control
        Me.FileSave_Command.Cursor = System.Windows.Forms.Cursors.Default
        Me.FileSave_Command.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.FileSave_Command, "FileSave_Command")
        Me.FileSave_Command.Name = "FileSave_Command"
        Me.FileSave_Command.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Name = "Label1"
        '
        'FileOpen_Command
        '
        Me.FileOpen_Command.BackColor = System.Drawing.SystemColors.Control
        Me.FileOpen_Command.Cursor = System.Windows.Forms.Cursors.Default
        Me.FileOpen_Command.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.FileOpen_Command, "FileOpen_Command")
        Me.FileOpen_Command.Name = "FileOpen_Command"
        Me.FileOpen_Command.UseVisualStyleBackColor = False
        '
        'mnuOperationManual
        '
        Me.mnuOperationManual.Name = "mnuOperationManual"
        resources.ApplyResources(Me.mnuOperationManual, "mnuOperationManual")
        '
        'frmSetup
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.FileConvert_Frame)
        Me.Controls.Add(Me.UpLoad_Frame)
        Me.Controls.Add(Me.Exit_Command)
        Me.Controls.Add(Me.DownLoad_Frame)
        Me.Controls.Add(Me.MainMenu1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "frmSetup"
        Me.MainMenu1.ResumeLayout(False)
        Me.MainMenu1.PerformLayout()
        Me.DownLoad_Frame.ResumeLayout(False)
        Me.UpLoad_Frame.ResumeLayout(False)
        Me.UpLoad_Frame.PerformLayout()
        Me.FileConvert_Frame.ResumeLayout(False)
        Me.FileConvert_Frame.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region 
End Class
