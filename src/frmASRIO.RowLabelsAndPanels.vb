' Declares the form's row labels, send labels, panels, a check button and a check menu item as
' public WithEvents fields, so other parts of this partial class can bind handlers with Handles
' clauses and outside code can reach each control directly. The fields only hold references and
' none is created here, so each stays Nothing until it is assigned, and touching a member before
' then raises a NullReferenceException. Every part of the class that states a base type must name
' this same Form type.
Partial Public Class frmASRIO
	Inherits System.Windows.Forms.Form

#Region "Windows 続きのフォーム デザイナで生成されたコード"
	''' <summary>
	''' Assigning a new control to a WithEvents field detaches any Handles-bound handlers from the
	''' old control and attaches them to the new one, so these fields should be swapped by
	''' assignment, not by editing the old control's events.
	''' </summary>
	Public WithEvents Line_Label_63 As System.Windows.Forms.Label
	Public WithEvents Line_Label_62 As System.Windows.Forms.Label
	Public WithEvents Line_Label_61 As System.Windows.Forms.Label
	''' <summary>
	''' The send labels run 61 to 64 but are declared out of numeric order; field order has no
	''' effect on layout or behavior.
	''' </summary>
	Public WithEvents SendLabel_63 As System.Windows.Forms.Label
	Public WithEvents SendLabel_62 As System.Windows.Forms.Label
	Public WithEvents SendLabel_64 As System.Windows.Forms.Label
	Public WithEvents SendLabel_61 As System.Windows.Forms.Label
	''' <summary>
	''' The record-number labels form one set numbered 1 to 6.
	''' </summary>
	Public WithEvents RecNo_Label_1 As System.Windows.Forms.Label
	Public WithEvents RecNo_Label_2 As System.Windows.Forms.Label
	Public WithEvents RecNo_Label_3 As System.Windows.Forms.Label
	Public WithEvents RecNo_Label_4 As System.Windows.Forms.Label
	Public WithEvents RecNo_Label_5 As System.Windows.Forms.Label
	Public WithEvents RecNo_Label_6 As System.Windows.Forms.Label
	''' <summary>
	''' The line-number labels come in six groups of nine. The tens digit gives the group (1 to 6)
	''' and the units digit gives the position (1 to 9), so there are 54 labels in all. For example,
	''' LineNo_Label_34 is the fourth label of the third group.
	''' </summary>
	Public WithEvents LineNo_Label_19 As System.Windows.Forms.Label
	Public WithEvents LineNo_Label_18 As System.Windows.Forms.Label
	Public WithEvents LineNo_Label_16 As System.Windows.Forms.Label
	Public WithEvents LineNo_Label_17 As System.Windows.Forms.Label
	Public WithEvents LineNo_Label_15 As System.Windows.Forms.Label
	Public WithEvents LineNo_Label_14 As System.Windows.Forms.Label
	Public WithEvents LineNo_Label_13 As System.Windows.Forms.Label
	Public WithEvents LineNo_Label_12 As System.Windows.Forms.Label
	Public WithEvents LineNo_Label_11 As System.Windows.Forms.Label
	Public WithEvents LineNo_Label_29 As System.Windows.Forms.Label
	Public WithEvents LineNo_Label_28 As System.Windows.Forms.Label
	Public WithEvents LineNo_Label_26 As System.Windows.Forms.Label
	Public WithEvents LineNo_Label_27 As System.Windows.Forms.Label
	Public WithEvents LineNo_Label_25 As System.Windows.Forms.Label
	Public WithEvents LineNo_Label_24 As System.Windows.Forms.Label
	Public WithEvents LineNo_Label_23 As System.Windows.Forms.Label
	Public WithEvents LineNo_Label_22 As System.Windows.Forms.Label
	Public WithEvents LineNo_Label_21 As System.Windows.Forms.Label
	Public WithEvents LineNo_Label_39 As System.Windows.Forms.Label
	Public WithEvents LineNo_Label_38 As System.Windows.Forms.Label
	Public WithEvents LineNo_Label_36 As System.Windows.Forms.Label
	Public WithEvents LineNo_Label_37 As System.Windows.Forms.Label
	Public WithEvents LineNo_Label_35 As System.Windows.Forms.Label
	Public WithEvents LineNo_Label_34 As System.Windows.Forms.Label
	Public WithEvents LineNo_Label_33 As System.Windows.Forms.Label
	Public WithEvents LineNo_Label_32 As System.Windows.Forms.Label
	Public WithEvents LineNo_Label_31 As System.Windows.Forms.Label
	Public WithEvents LineNo_Label_49 As System.Windows.Forms.Label
	Public WithEvents LineNo_Label_48 As System.Windows.Forms.Label
	Public WithEvents LineNo_Label_46 As System.Windows.Forms.Label
	Public WithEvents LineNo_Label_47 As System.Windows.Forms.Label
	Public WithEvents LineNo_Label_45 As System.Windows.Forms.Label
	Public WithEvents LineNo_Label_44 As System.Windows.Forms.Label
	Public WithEvents LineNo_Label_43 As System.Windows.Forms.Label
	Public WithEvents LineNo_Label_42 As System.Windows.Forms.Label
	Public WithEvents LineNo_Label_41 As System.Windows.Forms.Label
	Public WithEvents LineNo_Label_59 As System.Windows.Forms.Label
	Public WithEvents LineNo_Label_58 As System.Windows.Forms.Label
	Public WithEvents LineNo_Label_56 As System.Windows.Forms.Label
	Public WithEvents LineNo_Label_57 As System.Windows.Forms.Label
	Public WithEvents LineNo_Label_55 As System.Windows.Forms.Label
	Public WithEvents LineNo_Label_54 As System.Windows.Forms.Label
	Public WithEvents LineNo_Label_53 As System.Windows.Forms.Label
	Public WithEvents LineNo_Label_52 As System.Windows.Forms.Label
	Public WithEvents LineNo_Label_51 As System.Windows.Forms.Label
	Public WithEvents LineNo_Label_69 As System.Windows.Forms.Label
	Public WithEvents LineNo_Label_68 As System.Windows.Forms.Label
	Public WithEvents LineNo_Label_66 As System.Windows.Forms.Label
	Public WithEvents LineNo_Label_67 As System.Windows.Forms.Label
	Public WithEvents LineNo_Label_65 As System.Windows.Forms.Label
	Public WithEvents LineNo_Label_64 As System.Windows.Forms.Label
	Public WithEvents LineNo_Label_63 As System.Windows.Forms.Label
	Public WithEvents LineNo_Label_62 As System.Windows.Forms.Label
	Public WithEvents LineNo_Label_61 As System.Windows.Forms.Label
	''' <summary>
	''' Each panel carries the suffix 1, matching the first position of the numbered label sets.
	''' </summary>
	Public WithEvents Send_IOPanel_1 As System.Windows.Forms.Panel
	Public WithEvents Send_SizePanel_1 As System.Windows.Forms.Panel
	Public WithEvents Send_TopPanel_1 As System.Windows.Forms.Panel
	Public WithEvents Send_NoPanel_1 As System.Windows.Forms.Panel
	''' <summary>
	''' The button and the menu item are both WithEvents, so a single handler can list both events
	''' in its Handles clause.
	''' </summary>
	Public WithEvents Check_Command As System.Windows.Forms.Button
	Public WithEvents mnuCheck As System.Windows.Forms.ToolStripMenuItem
#End Region
End Class
