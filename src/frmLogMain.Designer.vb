<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLogMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLogMain))
        Me.MainMenu1 = New System.Windows.Forms.MenuStrip
        Me.mnuFile = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReg = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuRegEESR = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuLog = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuExit = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuHelp = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAbout = New System.Windows.Forms.ToolStripMenuItem
        Me.Reg_Command = New System.Windows.Forms.Button
        Me.Log_Command = New System.Windows.Forms.Button
        Me.Exit_Command = New System.Windows.Forms.Button
        Me.EESR_Command = New System.Windows.Forms.Button
        Me.MainMenu1.SuspendLayout()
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
        Me.mnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuReg, Me.mnuRegEESR, Me.mnuLog, Me.mnuExit})
        resources.ApplyResources(Me.mnuFile, "mnuFile")
        Me.mnuFile.Name = "mnuFile"
        '
        'mnuReg
        '
        Me.mnuReg.Name = "mnuReg"
        resources.ApplyResources(Me.mnuReg, "mnuReg")
        '
        'mnuRegEESR
        '
        Me.mnuRegEESR.Name = "mnuRegEESR"
        resources.ApplyResources(Me.mnuRegEESR, "mnuRegEESR")
        '
        'mnuLog
        '
        Me.mnuLog.Name = "mnuLog"
        resources.ApplyResources(Me.mnuLog, "mnuLog")
        '
        'mnuExit
        '
        Me.mnuExit.Name = "mnuExit"
        resources.ApplyResources(Me.mnuExit, "mnuExit")
        '
        'mnuHelp
        '
        Me.mnuHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuAbout})
        resources.ApplyResources(Me.mnuHelp, "mnuHelp")
        Me.mnuHelp.Name = "mnuHelp"
        '
        'mnuAbout
        '
        Me.mnuAbout.Name = "mnuAbout"
        resources.ApplyResources(Me.mnuAbout, "mnuAbout")
        '
        'Reg_Command
        '
        Me.Reg_Command.BackColor = System.Drawing.SystemColors.Control
        Me.Reg_Command.Cursor = System.Windows.Forms.Cursors.Default
        Me.Reg_Command.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Reg_Command, "Reg_Command")
        Me.Reg_Command.Name = "Reg_Command"
        Me.Reg_Command.UseVisualStyleBackColor = False
        '
        'Log_Command
        '
        Me.Log_Command.BackColor = System.Drawing.SystemColors.Control
        Me.Log_Command.Cursor = System.Windows.Forms.Cursors.Default
        Me.Log_Command.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Log_Command, "Log_Command")
        Me.Log_Command.Name = "Log_Command"
        Me.Log_Command.UseVisualStyleBackColor = False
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
        'EESR_Command
        '
        Me.EESR_Command.BackColor = System.Drawing.SystemColors.Control
        Me.EESR_Command.Cursor = System.Windows.Forms.Cursors.Default
        Me.EESR_Command.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.EESR_Command, "EESR_Command")
        Me.EESR_Command.Name = "EESR_Command"
        Me.EESR_Command.UseVisualStyleBackColor = False
        '
        'frmLogMain
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.EESR_Command)
        Me.Controls.Add(Me.Exit_Command)
        Me.Controls.Add(Me.Log_Command)
        Me.Controls.Add(Me.Reg_Command)
        Me.Controls.Add(Me.MainMenu1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "frmLogMain"
        Me.MainMenu1.ResumeLayout(False)
        Me.MainMenu1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents MainMenu1 As System.Windows.Forms.MenuStrip
    Public WithEvents mnuFile As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuReg As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuLog As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuExit As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuHelp As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuAbout As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents Reg_Command As System.Windows.Forms.Button
    Public WithEvents Log_Command As System.Windows.Forms.Button
    Public WithEvents Exit_Command As System.Windows.Forms.Button
    Public WithEvents EESR_Command As System.Windows.Forms.Button
    Friend WithEvents mnuRegEESR As System.Windows.Forms.ToolStripMenuItem
End Class
