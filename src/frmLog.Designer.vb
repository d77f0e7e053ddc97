<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLog
#Region "Windows フォーム デザイナで生成されたコード "

    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()
        'この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()
    End Sub
    'フォームが Dispose をオーバーライドしてコンポーネント一覧をクリーンアップします。
    <System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(Disposing)
    End Sub
    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLog))
        Me.Task_Label = New System.Windows.Forms.Label
        Me.Task_Combo = New System.Windows.Forms.ComboBox
        Me.Online_Command = New System.Windows.Forms.Button
        Me.LogInit_Command = New System.Windows.Forms.Button
        Me.BufInit_Command = New System.Windows.Forms.Button
        Me.Exit_Command = New System.Windows.Forms.Button
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Task_Label
        '
        resources.ApplyResources(Me.Task_Label, "Task_Label")
        Me.Task_Label.Name = "Task_Label"
        '
        'Task_Combo
        '
        Me.Task_Combo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.Task_Combo, "Task_Combo")
        Me.Task_Combo.Name = "Task_Combo"
        '
        'Online_Command
        '
        resources.ApplyResources(Me.Online_Command, "Online_Command")
        Me.Online_Command.Name = "Online_Command"
        '
        'LogInit_Command
        '
        resources.ApplyResources(Me.LogInit_Command, "LogInit_Command")
        Me.LogInit_Command.Name = "LogInit_Command"
        '
        'BufInit_Command
        '
        resources.ApplyResources(Me.BufInit_Command, "BufInit_Command")
        Me.BufInit_Command.Name = "BufInit_Command"
        '
        'Exit_Command
        '
        resources.ApplyResources(Me.Exit_Command, "Exit_Command")
        Me.Exit_Command.Name = "Exit_Command"
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        resources.ApplyResources(Me.DataGridView1, "DataGridView1")
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3, Me.Column4})
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.RowTemplate.Height = 20
        '
        'Column1
        '
        resources.ApplyResources(Me.Column1, "Column1")
        Me.Column1.Name = "Column1"
        Me.Column1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column2
        '
        resources.ApplyResources(Me.Column2, "Column2")
        Me.Column2.Name = "Column2"
        Me.Column2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column3
        '
        resources.ApplyResources(Me.Column3, "Column3")
        Me.Column3.Name = "Column3"
        Me.Column3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column4
        '
        resources.ApplyResources(Me.Column4, "Column4")
        Me.Column4.Name = "Column4"
        Me.Column4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'frmLog
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.Exit_Command)
        Me.Controls.Add(Me.BufInit_Command)
        Me.Controls.Add(Me.LogInit_Command)
        Me.Controls.Add(Me.Online_Command)
        Me.Controls.Add(Me.Task_Combo)
        Me.Controls.Add(Me.Task_Label)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "frmLog"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents Task_Label As System.Windows.Forms.Label
    Public WithEvents Task_Combo As System.Windows.Forms.ComboBox
    Public WithEvents Online_Command As System.Windows.Forms.Button
    Public WithEvents LogInit_Command As System.Windows.Forms.Button
    Public WithEvents BufInit_Command As System.Windows.Forms.Button
    Public WithEvents Exit_Command As System.Windows.Forms.Button
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
#End Region
End Class
