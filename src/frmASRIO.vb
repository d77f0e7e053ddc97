' Declares the form's controls as fields: WithEvents panels for groups 2 to 6, a menu item, and
' six groups of combo box and text box arrays that share one layout, with Option Strict Off
' allowing late binding elsewhere in the class.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmASRIO
	Inherits System.Windows.Forms.Form

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	''' <summary>
	''' WithEvents lets methods of this class attach to these panels' events through Handles
	''' clauses.
	''' </summary>
	Friend WithEvents Send_NoPanel_2 As System.Windows.Forms.Panel
	Friend WithEvents Send_NoPanel_3 As System.Windows.Forms.Panel
	Friend WithEvents Send_NoPanel_4 As System.Windows.Forms.Panel
	Friend WithEvents Send_NoPanel_5 As System.Windows.Forms.Panel
	Friend WithEvents Send_NoPanel_6 As System.Windows.Forms.Panel
	Friend WithEvents mnuOperationManual As System.Windows.Forms.ToolStripMenuItem

	''' <summary>
	''' Class-level Dim is Private and starts as True, so the first Load builds the rows.
	''' </summary>
	Dim IsInitializing As Boolean = True
	''' <summary>
	''' These arrays are declared without bounds, so they stay Nothing until assigned; indexing one
	''' before that throws NullReferenceException.
	''' </summary>
	Dim SendNo_1() As ComboBox
	Dim SendTop_1() As TextBox
	Dim SendSize_1() As TextBox
	Dim SendIO_1() As ComboBox
	''' <summary>
	''' Groups 2 to 6 repeat group 1's pattern of two combo box arrays and two text box arrays.
	''' </summary>
	Dim SendNo_2() As ComboBox
	Dim SendTop_2() As TextBox
	Dim SendSize_2() As TextBox
	Dim SendIO_2() As ComboBox
	Dim SendNo_3() As ComboBox
	Dim SendTop_3() As TextBox
	Dim SendSize_3() As TextBox
	Dim SendIO_3() As ComboBox
	Dim SendNo_4() As ComboBox
	Dim SendTop_4() As TextBox
	Dim SendSize_4() As TextBox
	Dim SendIO_4() As ComboBox
	Dim SendNo_5() As ComboBox
	Dim SendTop_5() As TextBox
	Dim SendSize_5() As TextBox
	Dim SendIO_5() As ComboBox
	Dim SendNo_6() As ComboBox
	Dim SendTop_6() As TextBox
	Dim SendSize_6() As TextBox
	Dim SendIO_6() As ComboBox

End Class
