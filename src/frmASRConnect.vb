Imports VB = Microsoft.VisualBasic
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmASRConnect
	Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナで生成されたコード "
	'Windows フォーム デザイナで必要です。
	Private components As System.ComponentModel.IContainer
	Friend WithEvents mnuOperationManual As System.Windows.Forms.ToolStripMenuItem
#End Region 
	
	''' <summary>
	''' Dim at class level declares a Private field, so only this class can read or set it. As a
	''' Boolean field it starts as True when the form is constructed, until the first Load. It lies outside the designer
	''' region, so the designer does not rewrite it when the form is edited.
	''' </summary>
	Dim IsInitializing As Boolean = True
End Class
