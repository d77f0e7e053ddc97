<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLangSet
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLangSet))
        Me.Lang_Frame = New System.Windows.Forms.GroupBox
        Me.Lang_Button_0 = New System.Windows.Forms.RadioButton
        Me.Lang_Button_1 = New System.Windows.Forms.RadioButton
        Me.OK_Command = New System.Windows.Forms.Button
        Me.Cancel_Command = New System.Windows.Forms.Button
        Me.Lang_Frame.SuspendLayout()
        Me.SuspendLayout()
        '
        'Lang_Frame
        '
        resources.ApplyResources(Me.Lang_Frame, "Lang_Frame")
        Me.Lang_Frame.Controls.Add(Me.Lang_Button_0)
        Me.Lang_Frame.Controls.Add(Me.Lang_Button_1)
        Me.Lang_Frame.Name = "Lang_Frame"
        Me.Lang_Frame.TabStop = False
        '
        'Lang_Button_0
        '
        resources.ApplyResources(Me.Lang_Button_0, "Lang_Button_0")
        Me.Lang_Button_0.Name = "Lang_Button_0"
        '
        'Lang_Button_1
        '
        resources.ApplyResources(Me.Lang_Button_1, "Lang_Button_1")
        Me.Lang_Button_1.Name = "Lang_Button_1"
        '
        'OK_Command
        '
        resources.ApplyResources(Me.OK_Command, "OK_Command")
        Me.OK_Command.Name = "OK_Command"
        '
        'Cancel_Command
        '
        resources.ApplyResources(Me.Cancel_Command, "Cancel_Command")
        Me.Cancel_Command.Name = "Cancel_Command"
        '
        'frmLangSet
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Lang_Frame)
        Me.Controls.Add(Me.OK_Command)
        Me.Controls.Add(Me.Cancel_Command)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmLangSet"
        Me.Lang_Frame.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Lang_Frame As System.Windows.Forms.GroupBox
    Friend WithEvents Lang_Button_0 As System.Windows.Forms.RadioButton
    Friend WithEvents Lang_Button_1 As System.Windows.Forms.RadioButton
    Friend WithEvents OK_Command As System.Windows.Forms.Button
    Friend WithEvents Cancel_Command As System.Windows.Forms.Button
End Class
