<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmVerRev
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
	Public WithEvents lblVerNo As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVerRev))
        Me.lblVerNo = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.VerLabel = New System.Windows.Forms.Label
        Me.cmdOK = New System.Windows.Forms.Button
        Me.lblMemDump = New System.Windows.Forms.Label
        CType(Me.lblVerNo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'VerLabel
        '
        Me.VerLabel.AccessibleDescription = Nothing
        Me.VerLabel.AccessibleName = Nothing
        resources.ApplyResources(Me.VerLabel, "VerLabel")
        Me.VerLabel.BackColor = System.Drawing.SystemColors.Control
        Me.VerLabel.Cursor = System.Windows.Forms.Cursors.Default
        Me.VerLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VerLabel.Name = "VerLabel"
        '
        'cmdOK
        '
        Me.cmdOK.AccessibleDescription = Nothing
        Me.cmdOK.AccessibleName = Nothing
        resources.ApplyResources(Me.cmdOK, "cmdOK")
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.BackgroundImage = Nothing
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.UseVisualStyleBackColor = False
        '
        'lblMemDump
        '
        Me.lblMemDump.AccessibleDescription = Nothing
        Me.lblMemDump.AccessibleName = Nothing
        resources.ApplyResources(Me.lblMemDump, "lblMemDump")
        Me.lblMemDump.BackColor = System.Drawing.SystemColors.Control
        Me.lblMemDump.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMemDump.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMemDump.Name = "lblMemDump"
        '
        'frmVerRev
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.BackgroundImage = Nothing
        Me.Controls.Add(Me.VerLabel)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.lblMemDump)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmVerRev"
        CType(Me.lblVerNo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
	Public WithEvents VerLabel As System.Windows.Forms.Label
	Public WithEvents cmdOK As System.Windows.Forms.Button
    Public WithEvents lblMemDump As System.Windows.Forms.Label
#End Region 
End Class
