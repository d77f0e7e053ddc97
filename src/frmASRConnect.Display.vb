' Decodes a settings reply for one connection and shows it in one of six numbered control groups
' on the form. For command &H3, R_Disp_Sub reads fixed-width hex fields from R_Data in a set order
' through ChangeRecvData, passing cnt as the shared read position. It converts them with HexToLong
' or HexToDec into No_Data, No_String, IPSet_string and Timer_Data. ConnNo then picks the control
' group, whose suffix matches ConnNo, and all six groups use the same mapping. Option Strict Off
' lets the mixed numeric and string assignments below compile without explicit conversions.
Option Strict Off
Option Explicit On
Partial Public Class frmASRConnect
    Inherits System.Windows.Forms.Form

	''' <summary>
	''' Command selects how R_Data is laid out, and only &amp;H3 is decoded. ConnNo from 1 to 6
	''' selects the control group, and any other value changes no controls.
	''' </summary>
	Private Sub R_Disp_Sub(ByVal Command As Byte, ByVal ConnNo As Byte, ByVal R_Data() As Byte)
		Dim Temp As String
		Dim i As Short
		Dim No_String() As String
		Dim IPSet_string() As String
		' cnt2 and cnt3 are write indexes into No_Data and No_String. cnt is handed to every
		' ChangeRecvData call as the read position.
		Dim cnt2, cnt3 As Short
		Dim cnt As Short
		Dim No_Data() As Short
		Dim iData As Long
		Dim Timer_Data() As String
		
		Temp = ""
		cnt = 0
		' The upper bounds fix the field counts: four address parts, three strings, six numeric
		' codes and three timer values. If Command is not &H3 these keep their defaults, zeros in
		' No_Data and Nothing in the string arrays, and those defaults still reach the controls
		' below.
		ReDim IPSet_string(3)
		ReDim No_String(2)
		ReDim No_Data(5)
		cnt2 = 0
		cnt3 = 0
		ReDim Timer_Data(2)
		
		' Every read below passes the same cnt, so the order and widths of these calls must follow
		' the field layout of R_Data. Reordering one read shifts every later field.
		Select Case Command
			Case &H3
				' The first three 2-wide fields are numeric codes No_Data(0) to No_Data(2), read
				' in the order the checkbox mask, OwnPro and OwnType choices use them.
				Temp = ChangeRecvData(R_Data, 2, 0, cnt)
				No_Data(cnt2) = HexToLong(Temp, Temp.Length)
				cnt2 = cnt2 + 1
				Temp = ChangeRecvData(R_Data, 2, 0, cnt)
				No_Data(cnt2) = HexToLong(Temp, Temp.Length)
				cnt2 = cnt2 + 1
				Temp = ChangeRecvData(R_Data, 2, 0, cnt)
				No_Data(cnt2) = HexToLong(Temp, Temp.Length)
				cnt2 = cnt2 + 1
				' The fourth 2-wide field is kept as text in No_String(0) and shown as the own
				' port number.
				Temp = ChangeRecvData(R_Data, 2, 0, cnt)
				No_String(cnt3) = HexToDec(Temp, Temp.Length)
				cnt3 = cnt3 + 1
				
				' This 4-wide field is split into four two-character slices. For example, Temp
				' "C0A80001" gives "C0", "A8", "00" and "01", each passed through HexToDec into
				' IPSet_string(0) to IPSet_string(3), so the read must yield eight characters.
				Temp = ChangeRecvData(R_Data, 4, 0, cnt)
				For i = 0 To 3
					IPSet_string(i) = HexToDec(Mid(Temp, i * 2 + 1, 2), 2)
				Next 
				
				' No_String(1) becomes the other port number.
				Temp = ChangeRecvData(R_Data, 2, 0, cnt)
				No_String(cnt3) = HexToDec(Temp, Temp.Length)
				cnt3 = cnt3 + 1
				' No_Data(3) and then No_Data(4) follow, each 2 wide.
				Temp = ChangeRecvData(R_Data, 2, 0, cnt)
				No_Data(cnt2) = HexToLong(Temp, Temp.Length)
				cnt2 = cnt2 + 1
				
				Temp = ChangeRecvData(R_Data, 2, 0, cnt)
				No_Data(cnt2) = HexToLong(Temp, Temp.Length)
				cnt2 = cnt2 + 1
				' No_Data(5) is the last numeric code, so cnt2 stays at 5 and is not advanced
				' after it.
				Temp = ChangeRecvData(R_Data, 2, 0, cnt)
				No_Data(cnt2) = HexToLong(Temp, Temp.Length)
				' A 4-wide field is converted whole into No_String(2) and shown in the SendCyclic
				' text box.
				Temp = ChangeRecvData(R_Data, 4, 0, cnt)
				No_String(cnt3) = HexToDec(Temp, Temp.Length)
				Temp = ChangeRecvData(R_Data, 2, 0, cnt)
				iData = HexToLong(Temp, Temp.Length)
				' In the mode field, 0 gives AUTO and 1 gives MANUAL. Any other value, for example
				' 7, falls back to AUTO, so the combo text is one of the two when Command is &H3.
				If (iData <= 1) And (iData >= 0) Then
					Select Case iData
						Case 0
							Timer_Data(0) = "AUTO"
						Case 1
							Timer_Data(0) = "MANUAL"
					End Select
				Else
					Timer_Data(0) = "AUTO"
				End If
				' The two final 2-wide fields become the retry time and retry interval text.
				Temp = ChangeRecvData(R_Data, 2, 0, cnt)
				Timer_Data(1) = HexToDec(Temp, Temp.Length)
				Temp = ChangeRecvData(R_Data, 2, 0, cnt)
				Timer_Data(2) = HexToDec(Temp, Temp.Length)
		End Select
		
		
		' Each case repeats the same mapping onto controls whose suffix starts with ConnNo, so a
		' change to one case must be made to all six.
		Select Case ConnNo
			Case 1
				' No_Data(0) is a two-bit mask: bit 0 checks OwnCheckBox_11 and bit 1 checks
				' OwnCheckBox_12, so 3 checks both. Values above 3 leave both as they were.
				Select Case No_Data(0)
                    Case 0
                        OwnCheckBox_11.Checked = False
                        OwnCheckBox_12.Checked = False
                    Case 1
                        OwnCheckBox_11.Checked = True
                        OwnCheckBox_12.Checked = False
                    Case 2
                        OwnCheckBox_11.Checked = False
                        OwnCheckBox_12.Checked = True
                    Case 3
                        OwnCheckBox_11.Checked = True
                        OwnCheckBox_12.Checked = True
                End Select
				
				' Only the chosen button of each pair is set to Checked = True, and the other is
				' not cleared here. Zero picks the first button and any nonzero value picks the
				' second.
				If No_Data(1) = 0 Then
					OwnPro_Button_11.Checked = True
				Else
					OwnPro_Button_12.Checked = True
				End If
				
				If No_Data(2) = 0 Then
					OwnType_Button_11.Checked = True
				Else
					OwnType_Button_12.Checked = True
				End If
				OwnPortNo_1.Text = No_String(0)
				IPSet_Text_11.Text = IPSet_string(0)
				IPSet_Text_12.Text = IPSet_string(1)
				IPSet_Text_13.Text = IPSet_string(2)
				IPSet_Text_14.Text = IPSet_string(3)
				OtherPortNo_1.Text = No_String(1)
				' No_Data(3) follows the same zero-or-nonzero rule for the Other pair.
				If No_Data(3) = 0 Then
					Other_Button_11.Checked = True
				Else
					Other_Button_12.Checked = True
				End If
				
				' Unlike the other pairs, value 1 picks the first button, and every other value,
				' including 0, picks the second.
				If No_Data(4) = 1 Then
					SendType_Button_11.Checked = True
				Else
					SendType_Button_12.Checked = True
				End If
				
				' Values 0 to 3 pick one of four buttons. Any other value leaves all four
				' unchanged.
				Select Case No_Data(5)
					Case 0
						SendCyclic_Button_11.Checked = True
					Case 1
						SendCyclic_Button_12.Checked = True
					Case 2
						SendCyclic_Button_13.Checked = True
					Case 3
						SendCyclic_Button_14.Checked = True
				End Select
				SendCyclic_1.Text = No_String(2)
				' Timer_Data holds AUTO or MANUAL and two numbers only after an &H3 decode.
				' Otherwise these Text values receive Nothing.
				OpenType_Combo_1.Text = Timer_Data(0)
				RetryTime_1.Text = Timer_Data(1)
				RetryInterval_1.Text = Timer_Data(2)
			' Same mapping as case 1, onto the controls numbered 2x.
			Case 2
				
				Select Case No_Data(0)
					Case 0
						OwnCheckBox_21.Checked = False
						OwnCheckBox_22.Checked = False
					Case 1
						OwnCheckBox_21.Checked = True
						OwnCheckBox_22.Checked = False
					Case 2
						OwnCheckBox_21.Checked = False
						OwnCheckBox_22.Checked = True
					Case 3
						OwnCheckBox_21.Checked = True
						OwnCheckBox_22.Checked = True
				End Select
				
				If No_Data(1) = 0 Then
					OwnPro_Button_21.Checked = True
				Else
					OwnPro_Button_22.Checked = True
				End If
				
				If No_Data(2) = 0 Then
					OwnType_Button_21.Checked = True
				Else
					OwnType_Button_22.Checked = True
				End If
				OwnPortNo_2.Text = No_String(0)
				IPSet_Text_21.Text = IPSet_string(0)
				IPSet_Text_22.Text = IPSet_string(1)
				IPSet_Text_23.Text = IPSet_string(2)
				IPSet_Text_24.Text = IPSet_string(3)
				OtherPortNo_2.Text = No_String(1)
				If No_Data(3) = 0 Then
					Other_Button_21.Checked = True
				Else
					Other_Button_22.Checked = True
				End If
				
				' As in every group, value 1 selects SendType_Button_21 and all other values
				' select SendType_Button_22.
				If No_Data(4) = 1 Then
					SendType_Button_21.Checked = True
				Else
					SendType_Button_22.Checked = True
				End If
				
				Select Case No_Data(5)
					Case 0
						SendCyclic_Button_21.Checked = True
					Case 1
						SendCyclic_Button_22.Checked = True
					Case 2
						SendCyclic_Button_23.Checked = True
					Case 3
						SendCyclic_Button_24.Checked = True
				End Select
				SendCyclic_2.Text = No_String(2)
				OpenType_Combo_2.Text = Timer_Data(0)
				RetryTime_2.Text = Timer_Data(1)
				RetryInterval_2.Text = Timer_Data(2)
			' Same mapping as case 1, onto the controls numbered 3x.
			Case 3
				
				Select Case No_Data(0)
					Case 0
						OwnCheckBox_31.Checked = False
						OwnCheckBox_32.Checked = False
					Case 1
						OwnCheckBox_31.Checked = True
						OwnCheckBox_32.Checked = False
					Case 2
						OwnCheckBox_31.Checked = False
						OwnCheckBox_32.Checked = True
					Case 3
						OwnCheckBox_31.Checked = True
						OwnCheckBox_32.Checked = True
				End Select
				
				If No_Data(1) = 0 Then
					OwnPro_Button_31.Checked = True
				Else
					OwnPro_Button_32.Checked = True
				End If
				
				If No_Data(2) = 0 Then
					OwnType_Button_31.Checked = True
				Else
					OwnType_Button_32.Checked = True
				End If
				OwnPortNo_3.Text = No_String(0)
				IPSet_Text_31.Text = IPSet_string(0)
				IPSet_Text_32.Text = IPSet_string(1)
				IPSet_Text_33.Text = IPSet_string(2)
				IPSet_Text_34.Text = IPSet_string(3)
				OtherPortNo_3.Text = No_String(1)
				If No_Data(3) = 0 Then
					Other_Button_31.Checked = True
				Else
					Other_Button_32.Checked = True
				End If
				
				If No_Data(4) = 1 Then
					SendType_Button_31.Checked = True
				Else
					SendType_Button_32.Checked = True
				End If
				
				Select Case No_Data(5)
					Case 0
						SendCyclic_Button_31.Checked = True
					Case 1
						SendCyclic_Button_32.Checked = True
					Case 2
						SendCyclic_Button_33.Checked = True
					Case 3
						SendCyclic_Button_34.Checked = True
				End Select
				SendCyclic_3.Text = No_String(2)
				OpenType_Combo_3.Text = Timer_Data(0)
				RetryTime_3.Text = Timer_Data(1)
				RetryInterval_3.Text = Timer_Data(2)
			' Same mapping as case 1, onto the controls numbered 4x.
			Case 4
				
				Select Case No_Data(0)
					Case 0
						OwnCheckBox_41.Checked = False
						OwnCheckBox_42.Checked = False
					Case 1
						OwnCheckBox_41.Checked = True
						OwnCheckBox_42.Checked = False
					Case 2
						OwnCheckBox_41.Checked = False
						OwnCheckBox_42.Checked = True
					Case 3
						OwnCheckBox_41.Checked = True
						OwnCheckBox_42.Checked = True
				End Select
				
				If No_Data(1) = 0 Then
					OwnPro_Button_41.Checked = True
				Else
					OwnPro_Button_42.Checked = True
				End If
				
				If No_Data(2) = 0 Then
					OwnType_Button_41.Checked = True
				Else
					OwnType_Button_42.Checked = True
				End If
				OwnPortNo_4.Text = No_String(0)
				IPSet_Text_41.Text = IPSet_string(0)
				IPSet_Text_42.Text = IPSet_string(1)
				IPSet_Text_43.Text = IPSet_string(2)
				IPSet_Text_44.Text = IPSet_string(3)
				OtherPortNo_4.Text = No_String(1)
				If No_Data(3) = 0 Then
					Other_Button_41.Checked = True
				Else
					Other_Button_42.Checked = True
				End If
				
				If No_Data(4) = 1 Then
					SendType_Button_41.Checked = True
				Else
					SendType_Button_42.Checked = True
				End If
				
				Select Case No_Data(5)
					Case 0
						SendCyclic_Button_41.Checked = True
					Case 1
						SendCyclic_Button_42.Checked = True
					Case 2
						SendCyclic_Button_43.Checked = True
					Case 3
						SendCyclic_Button_44.Checked = True
				End Select
				SendCyclic_4.Text = No_String(2)
				OpenType_Combo_4.Text = Timer_Data(0)
				RetryTime_4.Text = Timer_Data(1)
				RetryInterval_4.Text = Timer_Data(2)
			' Same mapping as case 1, onto the controls numbered 5x.
			Case 5
				
				Select Case No_Data(0)
					Case 0
						OwnCheckBox_51.Checked = False
						OwnCheckBox_52.Checked = False
					Case 1
						OwnCheckBox_51.Checked = True
						OwnCheckBox_52.Checked = False
					Case 2
						OwnCheckBox_51.Checked = False
						OwnCheckBox_52.Checked = True
					Case 3
						OwnCheckBox_51.Checked = True
						OwnCheckBox_52.Checked = True
				End Select
				
				If No_Data(1) = 0 Then
					OwnPro_Button_51.Checked = True
				Else
					OwnPro_Button_52.Checked = True
				End If
				
				If No_Data(2) = 0 Then
					OwnType_Button_51.Checked = True
				Else
					OwnType_Button_52.Checked = True
				End If
				OwnPortNo_5.Text = No_String(0)
				IPSet_Text_51.Text = IPSet_string(0)
				IPSet_Text_52.Text = IPSet_string(1)
				IPSet_Text_53.Text = IPSet_string(2)
				IPSet_Text_54.Text = IPSet_string(3)
				OtherPortNo_5.Text = No_String(1)
				If No_Data(3) = 0 Then
					Other_Button_51.Checked = True
				Else
					Other_Button_52.Checked = True
				End If
				
				If No_Data(4) = 1 Then
					SendType_Button_51.Checked = True
				Else
					SendType_Button_52.Checked = True
				End If
				
				Select Case No_Data(5)
					Case 0
						SendCyclic_Button_51.Checked = True
					Case 1
						SendCyclic_Button_52.Checked = True
					Case 2
						SendCyclic_Button_53.Checked = True
					Case 3
						SendCyclic_Button_54.Checked = True
				End Select
				SendCyclic_5.Text = No_String(2)
				OpenType_Combo_5.Text = Timer_Data(0)
				RetryTime_5.Text = Timer_Data(1)
				RetryInterval_5.Text = Timer_Data(2)
			' Same mapping as case 1, onto the controls numbered 6x, the last group ConnNo can
			' select.
			Case 6
				
				Select Case No_Data(0)
					Case 0
						OwnCheckBox_61.Checked = False
						OwnCheckBox_62.Checked = False
					Case 1
						OwnCheckBox_61.Checked = True
						OwnCheckBox_62.Checked = False
					Case 2
						OwnCheckBox_61.Checked = False
						OwnCheckBox_62.Checked = True
					Case 3
						OwnCheckBox_61.Checked = True
						OwnCheckBox_62.Checked = True
				End Select
				
				If No_Data(1) = 0 Then
					OwnPro_Button_61.Checked = True
				Else
					OwnPro_Button_62.Checked = True
				End If
				
				If No_Data(2) = 0 Then
					OwnType_Button_61.Checked = True
				Else
					OwnType_Button_62.Checked = True
				End If
				OwnPortNo_6.Text = No_String(0)
				IPSet_Text_61.Text = IPSet_string(0)
				IPSet_Text_62.Text = IPSet_string(1)
				IPSet_Text_63.Text = IPSet_string(2)
				IPSet_Text_64.Text = IPSet_string(3)
				OtherPortNo_6.Text = No_String(1)
				If No_Data(3) = 0 Then
					Other_Button_61.Checked = True
				Else
					Other_Button_62.Checked = True
				End If
				
				If No_Data(4) = 1 Then
					SendType_Button_61.Checked = True
				Else
					SendType_Button_62.Checked = True
				End If
				
				' Values outside 0 to 3 leave all four SendCyclic buttons of group 6 unchanged.
				Select Case No_Data(5)
					Case 0
						SendCyclic_Button_61.Checked = True
					Case 1
						SendCyclic_Button_62.Checked = True
					Case 2
						SendCyclic_Button_63.Checked = True
					Case 3
						SendCyclic_Button_64.Checked = True
				End Select
				SendCyclic_6.Text = No_String(2)
				OpenType_Combo_6.Text = Timer_Data(0)
				RetryTime_6.Text = Timer_Data(1)
				RetryInterval_6.Text = Timer_Data(2)
				
		End Select
	End Sub
End Class
