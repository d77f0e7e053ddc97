<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRegister
#Region "Windows フォーム デザイナで生成されたコード "
    Public Sub New()
        MyBase.New()

        'この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()
    End Sub
    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub
    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer
    Public WithEvents Exit_Command As System.Windows.Forms.Button
    Public WithEvents Online_Command As System.Windows.Forms.Button
	Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
	Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRegister))
		Me.Exit_Command = New System.Windows.Forms.Button
		Me.Online_Command = New System.Windows.Forms.Button
		Me.DataGridView1 = New System.Windows.Forms.DataGridView
		Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn
		Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn
		Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn
		Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn
		CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'Exit_Command
		'
		Me.Exit_Command.AccessibleDescription = Nothing
		Me.Exit_Command.AccessibleName = Nothing
		resources.ApplyResources(Me.Exit_Command, "Exit_Command")
		Me.Exit_Command.BackColor = System.Drawing.SystemColors.Control
		Me.Exit_Command.BackgroundImage = Nothing
		Me.Exit_Command.Cursor = System.Windows.Forms.Cursors.Default
		Me.Exit_Command.Font = Nothing
		Me.Exit_Command.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Exit_Command.Name = "Exit_Command"
		Me.Exit_Command.UseVisualStyleBackColor = False
		'
		'Online_Command
		'
		Me.Online_Command.AccessibleDescription = Nothing
		Me.Online_Command.AccessibleName = Nothing
		resources.ApplyResources(Me.Online_Command, "Online_Command")
		Me.Online_Command.BackColor = System.Drawing.SystemColors.Control
		Me.Online_Command.BackgroundImage = Nothing
		Me.Online_Command.Cursor = System.Windows.Forms.Cursors.Default
		Me.Online_Command.Font = Nothing
		Me.Online_Command.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Online_Command.Name = "Online_Command"
		Me.Online_Command.UseVisualStyleBackColor = False
		'
		'DataGridView1
		'
		Me.DataGridView1.AccessibleDescription = Nothing
		Me.DataGridView1.AccessibleName = Nothing
		Me.DataGridView1.AllowUserToAddRows = False
		Me.DataGridView1.AllowUserToDeleteRows = False
		resources.ApplyResources(Me.DataGridView1, "DataGridView1")
		Me.DataGridView1.BackgroundImage = Nothing
		Me.DataGridView1.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleVertical
		Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
		Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3, Me.Column4})
		Me.DataGridView1.Font = Nothing
		Me.DataGridView1.Name = "DataGridView1"
		Me.DataGridView1.ReadOnly = True
		Me.DataGridView1.RowHeadersVisible = False
		Me.DataGridView1.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.DataGridView1.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.Black
		Me.DataGridView1.RowTemplate.Height = 20
		Me.DataGridView1.RowTemplate.ReadOnly = True
		Me.DataGridView1.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
		'
		'Column1
		'
		resources.ApplyResources(Me.Column1, "Column1")
		Me.Column1.Name = "Column1"
		Me.Column1.ReadOnly = True
		Me.Column1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
		Me.Column1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		'
		'Column2
		'
		resources.ApplyResources(Me.Column2, "Column2")
		Me.Column2.Name = "Column2"
		Me.Column2.ReadOnly = True
		Me.Column2.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
		Me.Column2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		'
		'Column3
		'
		resources.ApplyResources(Me.Column3, "Column3")
		Me.Column3.Name = "Column3"
		Me.Column3.ReadOnly = True
		Me.Column3.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
		Me.Column3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		'
		'Column4
		'
		resources.ApplyResources(Me.Column4, "Column4")
		Me.Column4.Name = "Column4"
		Me.Column4.ReadOnly = True
		Me.Column4.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
		Me.Column4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		'
		'frmRegister
		'
		Me.AccessibleDescription = Nothing
		Me.AccessibleName = Nothing
		resources.ApplyResources(Me, "$this")
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackgroundImage = Nothing
		Me.Controls.Add(Me.DataGridView1)
		Me.Controls.Add(Me.Exit_Command)
		Me.Controls.Add(Me.Online_Command)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.MaximizeBox = False
		Me.Name = "frmRegister"
		CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

    End Sub
#End Region
End Class
