' Switches the form between two command states and resets its six rows of connection settings, all
' through the Byte selector passed to Key_Change. Values 0 and 1 set the same six buttons and menu
' items to opposite states, so each command and its menu item always match. Any other value leaves
' those states alone and writes defaults into the checkboxes, option buttons and text fields of
' rows 1 to 6.
Partial Public Class frmASRConnect
	Inherits System.Windows.Forms.Form

''' <summary>
''' K_F is passed ByRef but never written here. Only 0 and 1 change Enabled states, and any value
''' from 2 to 255 goes to the reset branch.
''' </summary>
Private Sub Key_Change(ByRef K_F As Byte)
	' With 0, the setting and unconnect commands and their menu items are disabled, so only the
	' connect command and its menu item can be used.
	If K_F = 0 Then
		Setting_Command.Enabled = False
		mnuSet.Enabled = False
		UnConnect_Command.Enabled = False
		mnuUnConnection.Enabled = False
		
		Conn_Command.Enabled = True
		mnuConnection.Enabled = True
	ElseIf K_F = 1 Then
		' With 1, each of the same six controls takes the opposite state to the 0 case.
		Setting_Command.Enabled = True
		mnuSet.Enabled = True
		UnConnect_Command.Enabled = True
		mnuUnConnection.Enabled = True
		
		Conn_Command.Enabled = False
		mnuConnection.Enabled = False
	Else
		' The reset branch changes no Enabled state, so the commands keep whatever 0 or 1 last
		' set.
		OwnCheckBox_11.Checked = False
		OwnCheckBox_12.Checked = False
		OwnCheckBox_21.Checked = False
		OwnCheckBox_22.Checked = False
		OwnCheckBox_31.Checked = False
		OwnCheckBox_32.Checked = False
		OwnCheckBox_41.Checked = False
		OwnCheckBox_42.Checked = False
		OwnCheckBox_51.Checked = False
		OwnCheckBox_52.Checked = False
		OwnCheckBox_61.Checked = False
		OwnCheckBox_62.Checked = False
		
		OwnPro_Button_11.Checked = True
		OwnPro_Button_21.Checked = True
		OwnPro_Button_31.Checked = True
		OwnPro_Button_41.Checked = True
		OwnPro_Button_51.Checked = True
		OwnPro_Button_61.Checked = True
		
		OwnType_Button_11.Checked = True
		OwnType_Button_21.Checked = True
		OwnType_Button_31.Checked = True
		OwnType_Button_41.Checked = True
		OwnType_Button_51.Checked = True
		OwnType_Button_61.Checked = True
		
		' Local port defaults step by one per row, so row 1 gets 1024 and row 6 gets 1029, while
		' the remote port is 3004 in every row.
		OwnPortNo_1.Text = "1024"
		OwnPortNo_2.Text = "1025"
		OwnPortNo_3.Text = "1026"
		OwnPortNo_4.Text = "1027"
		OwnPortNo_5.Text = "1028"
		OwnPortNo_6.Text = "1029"
		
		Other_Button_11.Checked = True
		Other_Button_21.Checked = True
		Other_Button_31.Checked = True
		Other_Button_41.Checked = True
		Other_Button_51.Checked = True
		Other_Button_61.Checked = True
		
		
		' Every row gets the same four address octets, with one text box per octet.
		IPSet_Text_11.Text = "192"
		IPSet_Text_12.Text = "168"
		IPSet_Text_13.Text = "0"
		IPSet_Text_14.Text = "240"
		IPSet_Text_21.Text = "192"
		IPSet_Text_22.Text = "168"
		IPSet_Text_23.Text = "0"
		IPSet_Text_24.Text = "240"
		IPSet_Text_31.Text = "192"
		IPSet_Text_32.Text = "168"
		IPSet_Text_33.Text = "0"
		IPSet_Text_34.Text = "240"
		IPSet_Text_41.Text = "192"
		IPSet_Text_42.Text = "168"
		IPSet_Text_43.Text = "0"
		IPSet_Text_44.Text = "240"
		IPSet_Text_51.Text = "192"
		IPSet_Text_52.Text = "168"
		IPSet_Text_53.Text = "0"
		IPSet_Text_54.Text = "240"
		IPSet_Text_61.Text = "192"
		IPSet_Text_62.Text = "168"
		IPSet_Text_63.Text = "0"
		IPSet_Text_64.Text = "240"
		
		OtherPortNo_1.Text = "3004"
		OtherPortNo_2.Text = "3004"
		OtherPortNo_3.Text = "3004"
		OtherPortNo_4.Text = "3004"
		OtherPortNo_5.Text = "3004"
		OtherPortNo_6.Text = "3004"
		
		SendType_Button_11.Checked = True
		SendType_Button_21.Checked = True
		SendType_Button_31.Checked = True
		SendType_Button_41.Checked = True
		SendType_Button_51.Checked = True
		SendType_Button_61.Checked = True
		
		SendCyclic_1.Text = "0"
		SendCyclic_2.Text = "0"
		SendCyclic_3.Text = "0"
		SendCyclic_4.Text = "0"
		SendCyclic_5.Text = "0"
		SendCyclic_6.Text = "0"
		
		SendCyclic_Button_11.Checked = True
		SendCyclic_Button_21.Checked = True
		SendCyclic_Button_31.Checked = True
		SendCyclic_Button_41.Checked = True
		SendCyclic_Button_51.Checked = True
		SendCyclic_Button_61.Checked = True
		
		OpenType_Combo_1.Text = "AUTO"
		OpenType_Combo_2.Text = "AUTO"
		OpenType_Combo_3.Text = "AUTO"
		OpenType_Combo_4.Text = "AUTO"
		OpenType_Combo_5.Text = "AUTO"
		OpenType_Combo_6.Text = "AUTO"
		
		' Integers assigned to Text are converted to strings implicitly, so each row shows "10"
		' here and "1" below.
		RetryTime_1.Text = 10
		RetryTime_2.Text = 10
		RetryTime_3.Text = 10
		RetryTime_4.Text = 10
		RetryTime_5.Text = 10
		RetryTime_6.Text = 10
		
		RetryInterval_1.Text = 1
		RetryInterval_2.Text = 1
		RetryInterval_3.Text = 1
		RetryInterval_4.Text = 1
		RetryInterval_5.Text = 1
		RetryInterval_6.Text = 1
		
	End If
End Sub
End Class
