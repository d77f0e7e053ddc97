<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLogFile
#Region "Windows フォーム デザイナで生成されたコード "

    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()
        'この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()
    End Sub
    'フォームが Dispose をオーバーライドしてコンポーネント一覧をクリーンアップします。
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
    'メモ : 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLogFile))
        Me.pbrLoading = New System.Windows.Forms.ProgressBar
        Me.Save_Command = New System.Windows.Forms.Button
        Me.Cancel_Command = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'pbrLoading
        '
        Me.pbrLoading.AccessibleDescription = Nothing
        Me.pbrLoading.AccessibleName = Nothing
        resources.ApplyResources(Me.pbrLoading, "pbrLoading")
        Me.pbrLoading.BackgroundImage = Nothing
        Me.pbrLoading.Font = Nothing
        Me.pbrLoading.Name = "pbrLoading"
        '
        'Save_Command
        '
        Me.Save_Command.AccessibleDescription = Nothing
        Me.Save_Command.AccessibleName = Nothing
        resources.ApplyResources(Me.Save_Command, "Save_Command")
        Me.Save_Command.BackColor = System.Drawing.SystemColors.Control
        Me.Save_Command.BackgroundImage = Nothing
        Me.Save_Command.Cursor = System.Windows.Forms.Cursors.Default
        Me.Save_Command.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Save_Command.Font = Nothing
        Me.Save_Command.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Save_Command.Name = "Save_Command"
        Me.Save_Command.UseVisualStyleBackColor = False
        '
        'Cancel_Command
        '
        Me.Cancel_Command.AccessibleDescription = Nothing
        Me.Cancel_Command.AccessibleName = Nothing
        resources.ApplyResources(Me.Cancel_Command, "Cancel_Command")
        Me.Cancel_Command.BackColor = System.Drawing.SystemColors.Control
        Me.Cancel_Command.BackgroundImage = Nothing
        Me.Cancel_Command.Cursor = System.Windows.Forms.Cursors.Default
        Me.Cancel_Command.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Command.Font = Nothing
        Me.Cancel_Command.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Cancel_Command.Name = "Cancel_Command"
        Me.Cancel_Command.UseVisualStyleBackColor = False
        '
        'frmLogFile
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Nothing
        Me.Controls.Add(Me.Cancel_Command)
        Me.Controls.Add(Me.Save_Command)
        Me.Controls.Add(Me.pbrLoading)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "frmLogFile"
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents pbrLoading As System.Windows.Forms.ProgressBar
    Public WithEvents Save_Command As System.Windows.Forms.Button
    Public WithEvents Cancel_Command As System.Windows.Forms.Button
#End Region
End Class
