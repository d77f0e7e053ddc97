Option Strict Off
Option Explicit On
Partial Public Class frmASRConnect
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Returns True only when every active link passes every check. A link is active when either of
	''' its two checkboxes is ticked. Checks run in group order and the first failing group ends the
	''' run, so later groups are not evaluated.
	''' </summary>
	Private Function InpBak_Check_Sub() As Boolean 
		Dim CHKFLG() As Byte
		Dim I As Short
		Dim wSCheck As Boolean
		Dim SocketNo() As Integer
		Dim NoCheck As Byte
		
		' Index 0 to 5 holds one slot per link. The IP blocks reuse slots 0 to 3.
		ReDim CHKFLG(5)
		ReDim SocketNo(5)
		
		NoCheck = 0
		wSCheck = True
		
		'Socket No. Check
		CHKFLG(0) = 0
		' A nonzero result from Numeric_Check_Sub counts as a failure. Inactive links keep 0, so
		' their fields are never checked.
		If OwnCheckBox_11.Checked Or OwnCheckBox_12.Checked Then CHKFLG(0) = Numeric_Check_Sub((OwnPortNo_1.Text), True, 1, 65535)
		CHKFLG(1) = 0
		If OwnCheckBox_21.Checked Or OwnCheckBox_22.Checked Then CHKFLG(1) = Numeric_Check_Sub((OwnPortNo_2.Text), True, 1, 65535)
		CHKFLG(2) = 0
		If OwnCheckBox_31.Checked Or OwnCheckBox_32.Checked Then CHKFLG(2) = Numeric_Check_Sub((OwnPortNo_3.Text), True, 1, 65535)
		CHKFLG(3) = 0
		If OwnCheckBox_41.Checked Or OwnCheckBox_42.Checked Then CHKFLG(3) = Numeric_Check_Sub((OwnPortNo_4.Text), True, 1, 65535)
		CHKFLG(4) = 0
		If OwnCheckBox_51.Checked Or OwnCheckBox_52.Checked Then CHKFLG(4) = Numeric_Check_Sub((OwnPortNo_5.Text), True, 1, 65535)
		CHKFLG(5) = 0
		If OwnCheckBox_61.Checked Or OwnCheckBox_62.Checked Then CHKFLG(5) = Numeric_Check_Sub((OwnPortNo_6.Text), True, 1, 65535)
		' The scan starts only after all six slots are filled. The first failing slot, in link
		' order, then ends the function, so every later group is skipped.
		For I = 0 To 5
			If CHKFLG(I) Then
				wSCheck = False
				GoTo Exit_Renamed4
			End If
		Next 
		' All six ports are read, but only pairs of active links are compared below, so text in an
		' inactive link cannot cause a duplicate error.
		SocketNo(0) = Val(OwnPortNo_1.Text)
		' Val reads the leading number of each text and gives 0 when none is found. The own port
		' group above has already passed at this point, so each active link's field holds a port
		' in range.
		SocketNo(1) = Val(OwnPortNo_2.Text)
		SocketNo(2) = Val(OwnPortNo_3.Text)
		SocketNo(3) = Val(OwnPortNo_4.Text)
		SocketNo(4) = Val(OwnPortNo_5.Text)
		SocketNo(5) = Val(OwnPortNo_6.Text)
		' Each active pair is compared once, 15 pairs in all. Any equal own port numbers mark the
		' whole input invalid.
		If OwnCheckBox_11.Checked Or OwnCheckBox_12.Checked Then
			' For example, if links 1 and 3 are active and both hold 5000, while inactive link 2
			' also holds 5000, only the pair (1, 3) is compared here. It sets NoCheck; the pairs
			' (1, 2) and (2, 3) are never looked at.
			If OwnCheckBox_21.Checked Or OwnCheckBox_22.Checked Then
				If SocketNo(0) = SocketNo(1) Then NoCheck = 1
			End If
			If OwnCheckBox_31.Checked Or OwnCheckBox_32.Checked Then
				If SocketNo(0) = SocketNo(2) Then NoCheck = 1
			End If
			If OwnCheckBox_41.Checked Or OwnCheckBox_42.Checked Then
				If SocketNo(0) = SocketNo(3) Then NoCheck = 1
			End If
			If OwnCheckBox_51.Checked Or OwnCheckBox_52.Checked Then
				If SocketNo(0) = SocketNo(4) Then NoCheck = 1
			End If
			If OwnCheckBox_61.Checked Or OwnCheckBox_62.Checked Then
				If SocketNo(0) = SocketNo(5) Then NoCheck = 1
			End If
		End If
		' Link 2 is only compared with links 3 to 6, because its pair with link 1 is handled in
		' the block above. Each later block likewise starts at the next link.
		If OwnCheckBox_21.Checked Or OwnCheckBox_22.Checked Then
			If OwnCheckBox_31.Checked Or OwnCheckBox_32.Checked Then
				If SocketNo(1) = SocketNo(2) Then NoCheck = 1
			End If
			If OwnCheckBox_41.Checked Or OwnCheckBox_42.Checked Then
				If SocketNo(1) = SocketNo(3) Then NoCheck = 1
			End If
			If OwnCheckBox_51.Checked Or OwnCheckBox_52.Checked Then
				If SocketNo(1) = SocketNo(4) Then NoCheck = 1
			End If
			If OwnCheckBox_61.Checked Or OwnCheckBox_62.Checked Then
				If SocketNo(1) = SocketNo(5) Then NoCheck = 1
			End If
		End If
		If OwnCheckBox_31.Checked Or OwnCheckBox_32.Checked Then
			If OwnCheckBox_41.Checked Or OwnCheckBox_42.Checked Then
				If SocketNo(2) = SocketNo(3) Then NoCheck = 1
			End If
			If OwnCheckBox_51.Checked Or OwnCheckBox_52.Checked Then
				If SocketNo(2) = SocketNo(4) Then NoCheck = 1
			End If
			If OwnCheckBox_61.Checked Or OwnCheckBox_62.Checked Then
				If SocketNo(2) = SocketNo(5) Then NoCheck = 1
			End If
		End If
		If OwnCheckBox_41.Checked Or OwnCheckBox_42.Checked Then
			If OwnCheckBox_51.Checked Or OwnCheckBox_52.Checked Then
				If SocketNo(3) = SocketNo(4) Then NoCheck = 1
			End If
			If OwnCheckBox_61.Checked Or OwnCheckBox_62.Checked Then
				If SocketNo(3) = SocketNo(5) Then NoCheck = 1
			End If
		End If
		' This is the last pair, links 5 and 6. Link 6 needs no block of its own because all of
		' its pairs are covered above.
		If OwnCheckBox_51.Checked Or OwnCheckBox_52.Checked Then
			If OwnCheckBox_61.Checked Or OwnCheckBox_62.Checked Then
				If SocketNo(4) = SocketNo(5) Then NoCheck = 1
			End If
		End If
		' Duplicates are only collected above and rejected here, after every pair has been
		' compared.
		If NoCheck = 1 Then
			' A duplicate ends the function before the IP, remote port, send cycle and retry
			' groups are checked.
			wSCheck = False
			GoTo Exit_Renamed4
		End If
		
		'IP Address Special No Check
		'Own IP Address Check
		If OwnCheckBox_11.Checked Or OwnCheckBox_12.Checked Then
			' Each octet must be 0 to 255. These assignments overwrite slots 0 to 3 for every
			' active link, so results left from the port check cannot leak into this block.
			CHKFLG(0) = Numeric_Check_Sub((IPSet_Text_11.Text), True, 0, 255)
			CHKFLG(1) = Numeric_Check_Sub((IPSet_Text_12.Text), True, 0, 255)
			CHKFLG(2) = Numeric_Check_Sub((IPSet_Text_13.Text), True, 0, 255)
			CHKFLG(3) = Numeric_Check_Sub((IPSet_Text_14.Text), True, 0, 255)
			For I = 0 To 3
				If CHKFLG(I) Then
					wSCheck = False
					GoTo Exit_Renamed4
				End If
			Next 
			If Val(IPSet_Text_11.Text) = 0 And Val(IPSet_Text_12.Text) = 0 And Val(IPSet_Text_13.Text) = 0 And Val(IPSet_Text_14.Text) = 0 Then
				wSCheck = False
				GoTo Exit_Renamed4
			End If
			If Val(IPSet_Text_11.Text) = 255 And Val(IPSet_Text_12.Text) = 255 And Val(IPSet_Text_13.Text) = 255 And Val(IPSet_Text_14.Text) = 255 Then
				wSCheck = False
				GoTo Exit_Renamed4
			End If
		End If
		' Links are checked one after another, so link 2's address is only examined when link 1 is
		' inactive or its address passed. A failure here leaves links 3 to 6 unchecked.
		If OwnCheckBox_21.Checked Or OwnCheckBox_22.Checked Then
			CHKFLG(0) = Numeric_Check_Sub((IPSet_Text_21.Text), True, 0, 255)
			CHKFLG(1) = Numeric_Check_Sub((IPSet_Text_22.Text), True, 0, 255)
			CHKFLG(2) = Numeric_Check_Sub((IPSet_Text_23.Text), True, 0, 255)
			CHKFLG(3) = Numeric_Check_Sub((IPSet_Text_24.Text), True, 0, 255)
			For I = 0 To 3
				If CHKFLG(I) Then
					wSCheck = False
					GoTo Exit_Renamed4
				End If
			Next 
			If Val(IPSet_Text_21.Text) = 0 And Val(IPSet_Text_22.Text) = 0 And Val(IPSet_Text_23.Text) = 0 And Val(IPSet_Text_24.Text) = 0 Then
				wSCheck = False
				GoTo Exit_Renamed4
			End If
			If Val(IPSet_Text_21.Text) = 255 And Val(IPSet_Text_22.Text) = 255 And Val(IPSet_Text_23.Text) = 255 And Val(IPSet_Text_24.Text) = 255 Then
				wSCheck = False
				GoTo Exit_Renamed4
			End If
		End If
		If OwnCheckBox_31.Checked Or OwnCheckBox_32.Checked Then
			CHKFLG(0) = Numeric_Check_Sub((IPSet_Text_31.Text), True, 0, 255)
			CHKFLG(1) = Numeric_Check_Sub((IPSet_Text_32.Text), True, 0, 255)
			CHKFLG(2) = Numeric_Check_Sub((IPSet_Text_33.Text), True, 0, 255)
			CHKFLG(3) = Numeric_Check_Sub((IPSet_Text_34.Text), True, 0, 255)
			For I = 0 To 3
				If CHKFLG(I) Then
					wSCheck = False
					GoTo Exit_Renamed4
				End If
			Next 
			If Val(IPSet_Text_31.Text) = 0 And Val(IPSet_Text_32.Text) = 0 And Val(IPSet_Text_33.Text) = 0 And Val(IPSet_Text_34.Text) = 0 Then
				wSCheck = False
				GoTo Exit_Renamed4
			End If
			If Val(IPSet_Text_31.Text) = 255 And Val(IPSet_Text_32.Text) = 255 And Val(IPSet_Text_33.Text) = 255 And Val(IPSet_Text_34.Text) = 255 Then
				wSCheck = False
				GoTo Exit_Renamed4
			End If
		End If
		If OwnCheckBox_41.Checked Or OwnCheckBox_42.Checked Then
			CHKFLG(0) = Numeric_Check_Sub((IPSet_Text_41.Text), True, 0, 255)
			CHKFLG(1) = Numeric_Check_Sub((IPSet_Text_42.Text), True, 0, 255)
			CHKFLG(2) = Numeric_Check_Sub((IPSet_Text_43.Text), True, 0, 255)
			CHKFLG(3) = Numeric_Check_Sub((IPSet_Text_44.Text), True, 0, 255)
			For I = 0 To 3
				If CHKFLG(I) Then
					wSCheck = False
					GoTo Exit_Renamed4
				End If
			Next 
			If Val(IPSet_Text_41.Text) = 0 And Val(IPSet_Text_42.Text) = 0 And Val(IPSet_Text_43.Text) = 0 And Val(IPSet_Text_44.Text) = 0 Then
				wSCheck = False
				GoTo Exit_Renamed4
			End If
			If Val(IPSet_Text_41.Text) = 255 And Val(IPSet_Text_42.Text) = 255 And Val(IPSet_Text_43.Text) = 255 And Val(IPSet_Text_44.Text) = 255 Then
				wSCheck = False
				GoTo Exit_Renamed4
			End If
		End If
		If OwnCheckBox_51.Checked Or OwnCheckBox_52.Checked Then
			CHKFLG(0) = Numeric_Check_Sub((IPSet_Text_51.Text), True, 0, 255)
			CHKFLG(1) = Numeric_Check_Sub((IPSet_Text_52.Text), True, 0, 255)
			CHKFLG(2) = Numeric_Check_Sub((IPSet_Text_53.Text), True, 0, 255)
			CHKFLG(3) = Numeric_Check_Sub((IPSet_Text_54.Text), True, 0, 255)
			For I = 0 To 3
				If CHKFLG(I) Then
					wSCheck = False
					GoTo Exit_Renamed4
				End If
			Next 
			If Val(IPSet_Text_51.Text) = 0 And Val(IPSet_Text_52.Text) = 0 And Val(IPSet_Text_53.Text) = 0 And Val(IPSet_Text_54.Text) = 0 Then
				wSCheck = False
				GoTo Exit_Renamed4
			End If
			If Val(IPSet_Text_51.Text) = 255 And Val(IPSet_Text_52.Text) = 255 And Val(IPSet_Text_53.Text) = 255 And Val(IPSet_Text_54.Text) = 255 Then
				wSCheck = False
				GoTo Exit_Renamed4
			End If
		End If
		If OwnCheckBox_61.Checked Or OwnCheckBox_62.Checked Then
			CHKFLG(0) = Numeric_Check_Sub((IPSet_Text_61.Text), True, 0, 255)
			CHKFLG(1) = Numeric_Check_Sub((IPSet_Text_62.Text), True, 0, 255)
			CHKFLG(2) = Numeric_Check_Sub((IPSet_Text_63.Text), True, 0, 255)
			CHKFLG(3) = Numeric_Check_Sub((IPSet_Text_64.Text), True, 0, 255)
			For I = 0 To 3
				If CHKFLG(I) Then
					wSCheck = False
					GoTo Exit_Renamed4
				End If
			Next 
			If Val(IPSet_Text_61.Text) = 0 And Val(IPSet_Text_62.Text) = 0 And Val(IPSet_Text_63.Text) = 0 And Val(IPSet_Text_64.Text) = 0 Then
				wSCheck = False
				GoTo Exit_Renamed4
			End If
			If Val(IPSet_Text_61.Text) = 255 And Val(IPSet_Text_62.Text) = 255 And Val(IPSet_Text_63.Text) = 255 And Val(IPSet_Text_64.Text) = 255 Then
				wSCheck = False
				GoTo Exit_Renamed4
			End If
		End If
		
		'Other Port No
		CHKFLG(0) = 0
		' Remote ports use the same 1 to 65535 range as own ports but are never compared for
		' duplicates, so two active links may give the same value here.
		If OwnCheckBox_11.Checked Or OwnCheckBox_12.Checked Then CHKFLG(0) = Numeric_Check_Sub((OtherPortNo_1.Text), True, 1, 65535)
		CHKFLG(1) = 0
		If OwnCheckBox_21.Checked Or OwnCheckBox_22.Checked Then CHKFLG(1) = Numeric_Check_Sub((OtherPortNo_2.Text), True, 1, 65535)
		CHKFLG(2) = 0
		If OwnCheckBox_31.Checked Or OwnCheckBox_32.Checked Then CHKFLG(2) = Numeric_Check_Sub((OtherPortNo_3.Text), True, 1, 65535)
		CHKFLG(3) = 0
		If OwnCheckBox_41.Checked Or OwnCheckBox_42.Checked Then CHKFLG(3) = Numeric_Check_Sub((OtherPortNo_4.Text), True, 1, 65535)
		CHKFLG(4) = 0
		If OwnCheckBox_51.Checked Or OwnCheckBox_52.Checked Then CHKFLG(4) = Numeric_Check_Sub((OtherPortNo_5.Text), True, 1, 65535)
		CHKFLG(5) = 0
		If OwnCheckBox_61.Checked Or OwnCheckBox_62.Checked Then CHKFLG(5) = Numeric_Check_Sub((OtherPortNo_6.Text), True, 1, 65535)
		For I = 0 To 5
			If CHKFLG(I) Then
				wSCheck = False
				GoTo Exit_Renamed4
			End If
		Next 
		'Send Cycle
		CHKFLG(0) = 0
		' The allowed maximum for the send cycle depends on which of the link's four option
		' buttons is selected. The minimum is 0 for every button, unlike the port groups, whose
		' minimum is 1.
		If OwnCheckBox_11.Checked Or OwnCheckBox_12.Checked Then
			If SendCyclic_Button_11.Checked Then
				CHKFLG(0) = Numeric_Check_Sub((SendCyclic_1.Text), True, 0, 1073741)
			ElseIf SendCyclic_Button_12.Checked Then 
				CHKFLG(0) = Numeric_Check_Sub((SendCyclic_1.Text), True, 0, 17895)
			ElseIf SendCyclic_Button_13.Checked Then 
				' For example, a text of 300 fails under this button because it exceeds 298. The
				' same text passes under either of the two buttons above.
				CHKFLG(0) = Numeric_Check_Sub((SendCyclic_1.Text), True, 0, 298)
			ElseIf SendCyclic_Button_14.Checked Then 
				CHKFLG(0) = Numeric_Check_Sub((SendCyclic_1.Text), True, 0, 12)
			End If
		End If
		CHKFLG(1) = 0
		' If none of a link's four buttons is selected, no branch runs. The slot keeps the 0 set
		' just before, so that link's send cycle text passes without being checked.
		If OwnCheckBox_21.Checked Or OwnCheckBox_22.Checked Then
			If SendCyclic_Button_21.Checked Then
				CHKFLG(1) = Numeric_Check_Sub((SendCyclic_2.Text), True, 0, 1073741)
			ElseIf SendCyclic_Button_22.Checked Then 
				CHKFLG(1) = Numeric_Check_Sub((SendCyclic_2.Text), True, 0, 17895)
			ElseIf SendCyclic_Button_23.Checked Then 
				CHKFLG(1) = Numeric_Check_Sub((SendCyclic_2.Text), True, 0, 298)
			ElseIf SendCyclic_Button_24.Checked Then 
				CHKFLG(1) = Numeric_Check_Sub((SendCyclic_2.Text), True, 0, 12)
			End If
		End If
		CHKFLG(2) = 0
		If OwnCheckBox_31.Checked Or OwnCheckBox_32.Checked Then
			If SendCyclic_Button_31.Checked Then
				CHKFLG(2) = Numeric_Check_Sub((SendCyclic_3.Text), True, 0, 1073741)
			ElseIf SendCyclic_Button_32.Checked Then 
				CHKFLG(2) = Numeric_Check_Sub((SendCyclic_3.Text), True, 0, 17895)
			ElseIf SendCyclic_Button_33.Checked Then 
				CHKFLG(2) = Numeric_Check_Sub((SendCyclic_3.Text), True, 0, 298)
			ElseIf SendCyclic_Button_34.Checked Then 
				CHKFLG(2) = Numeric_Check_Sub((SendCyclic_3.Text), True, 0, 12)
			End If
		End If
		CHKFLG(3) = 0
		If OwnCheckBox_41.Checked Or OwnCheckBox_42.Checked Then
			If SendCyclic_Button_41.Checked Then
				CHKFLG(3) = Numeric_Check_Sub((SendCyclic_4.Text), True, 0, 1073741)
			ElseIf SendCyclic_Button_42.Checked Then 
				CHKFLG(3) = Numeric_Check_Sub((SendCyclic_4.Text), True, 0, 17895)
			ElseIf SendCyclic_Button_43.Checked Then 
				CHKFLG(3) = Numeric_Check_Sub((SendCyclic_4.Text), True, 0, 298)
			ElseIf SendCyclic_Button_44.Checked Then 
				CHKFLG(3) = Numeric_Check_Sub((SendCyclic_4.Text), True, 0, 12)
			End If
		End If
		CHKFLG(4) = 0
		If OwnCheckBox_51.Checked Or OwnCheckBox_52.Checked Then
			If SendCyclic_Button_51.Checked Then
				CHKFLG(4) = Numeric_Check_Sub((SendCyclic_5.Text), True, 0, 1073741)
			ElseIf SendCyclic_Button_52.Checked Then 
				CHKFLG(4) = Numeric_Check_Sub((SendCyclic_5.Text), True, 0, 17895)
			ElseIf SendCyclic_Button_53.Checked Then 
				CHKFLG(4) = Numeric_Check_Sub((SendCyclic_5.Text), True, 0, 298)
			ElseIf SendCyclic_Button_54.Checked Then 
				CHKFLG(4) = Numeric_Check_Sub((SendCyclic_5.Text), True, 0, 12)
			End If
		End If
		CHKFLG(5) = 0
		If OwnCheckBox_61.Checked Or OwnCheckBox_62.Checked Then
			If SendCyclic_Button_61.Checked Then
				CHKFLG(5) = Numeric_Check_Sub((SendCyclic_6.Text), True, 0, 1073741)
			ElseIf SendCyclic_Button_62.Checked Then 
				CHKFLG(5) = Numeric_Check_Sub((SendCyclic_6.Text), True, 0, 17895)
			ElseIf SendCyclic_Button_63.Checked Then 
				CHKFLG(5) = Numeric_Check_Sub((SendCyclic_6.Text), True, 0, 298)
			ElseIf SendCyclic_Button_64.Checked Then 
				CHKFLG(5) = Numeric_Check_Sub((SendCyclic_6.Text), True, 0, 12)
			End If
		End If
		' As in the other groups, every active link's send cycle is checked before any result is
		' read, and the lowest failing link ends the run.
		For I = 0 To 5
			If CHKFLG(I) Then
				wSCheck = False
				GoTo Exit_Renamed4
			End If
		Next 
		'Retry Time
		CHKFLG(0) = 0
		' Retry time accepts 0 as well as any value up to 65535.
		If OwnCheckBox_11.Checked Or OwnCheckBox_12.Checked Then CHKFLG(0) = Numeric_Check_Sub((RetryTime_1.Text), True, 0, 65535)
		CHKFLG(1) = 0
		If OwnCheckBox_21.Checked Or OwnCheckBox_22.Checked Then CHKFLG(1) = Numeric_Check_Sub((RetryTime_2.Text), True, 0, 65535)
		CHKFLG(2) = 0
		If OwnCheckBox_31.Checked Or OwnCheckBox_32.Checked Then CHKFLG(2) = Numeric_Check_Sub((RetryTime_3.Text), True, 0, 65535)
		CHKFLG(3) = 0
		If OwnCheckBox_41.Checked Or OwnCheckBox_42.Checked Then CHKFLG(3) = Numeric_Check_Sub((RetryTime_4.Text), True, 0, 65535)
		CHKFLG(4) = 0
		If OwnCheckBox_51.Checked Or OwnCheckBox_52.Checked Then CHKFLG(4) = Numeric_Check_Sub((RetryTime_5.Text), True, 0, 65535)
		CHKFLG(5) = 0
		If OwnCheckBox_61.Checked Or OwnCheckBox_62.Checked Then CHKFLG(5) = Numeric_Check_Sub((RetryTime_6.Text), True, 0, 65535)
		For I = 0 To 5
			If CHKFLG(I) Then
				wSCheck = False
				GoTo Exit_Renamed4
			End If
		Next 
		'Retry Interval
		CHKFLG(0) = 0
		' Retry interval shares the 0 to 65535 range of retry time. It is only reached once every
		' active link's retry time has passed.
		If OwnCheckBox_11.Checked Or OwnCheckBox_12.Checked Then CHKFLG(0) = Numeric_Check_Sub((RetryInterval_1.Text), True, 0, 65535)
		CHKFLG(1) = 0
		If OwnCheckBox_21.Checked Or OwnCheckBox_22.Checked Then CHKFLG(1) = Numeric_Check_Sub((RetryInterval_2.Text), True, 0, 65535)
		CHKFLG(2) = 0
		If OwnCheckBox_31.Checked Or OwnCheckBox_32.Checked Then CHKFLG(2) = Numeric_Check_Sub((RetryInterval_3.Text), True, 0, 65535)
		CHKFLG(3) = 0
		If OwnCheckBox_41.Checked Or OwnCheckBox_42.Checked Then CHKFLG(3) = Numeric_Check_Sub((RetryInterval_4.Text), True, 0, 65535)
		CHKFLG(4) = 0
		If OwnCheckBox_51.Checked Or OwnCheckBox_52.Checked Then CHKFLG(4) = Numeric_Check_Sub((RetryInterval_5.Text), True, 0, 65535)
		CHKFLG(5) = 0
		If OwnCheckBox_61.Checked Or OwnCheckBox_62.Checked Then CHKFLG(5) = Numeric_Check_Sub((RetryInterval_6.Text), True, 0, 65535)
		For I = 0 To 5
			If CHKFLG(I) Then
				wSCheck = False
				' This is the last group, so leaving the loop reaches the result line the same way
				' the GoTo jumps do.
				Exit For
			End If
		Next 
' Every GoTo in the function lands here, and the normal path falls through to it. The result is
' therefore returned from this one point, whatever failed.
Exit_Renamed4: 
		' Assigning to the function name sets the value that the caller receives.
		InpBak_Check_Sub = wSCheck
	End Function
	
	''' <summary>
	''' Returns False on the first byte where the received data differs from the sent data. Only
	''' command 3 is compared. Every other command returns True without looking at the data.
	''' </summary>
	Private Function SRDataCK(ByVal Command As Byte, ByVal S_Data() As Byte, ByVal R_Data() As Byte, ByVal Dlen As Short) As Boolean 
		' Cou indexes R_Data from 0, while TmpCount indexes S_Data from the offset chosen below.
		' Both advance by one on each pass.
		Dim Cou As Short
		Dim TmpCount As Short
		Dim wSCheck As Boolean
		
		' The result stays True unless a mismatch is found. Any command other than 3, and command
		' 3 with all bytes equal, therefore returns True.
		wSCheck = True
		' The sent data is read from offset 4 when Ser_Ins_F is 0, and from offset 3 otherwise.
		' For example, with Ser_Ins_F = 0 and Dlen = 2, S_Data(4) is compared with R_Data(0) and
		' S_Data(5) with R_Data(1).
		If Ser_Ins_F = 0 Then
			' Ser_Ins_F is read at call time, so its value at that moment decides which byte of
			' S_Data is paired with R_Data(0).
			TmpCount = 4
		Else
			TmpCount = 3
		End If
		Select Case Command
			' The Byte command is widened and compared with the Short literal 3, so only a command
			' value of exactly 3 enters the loop.
			Case &H3S
				' S_Data must hold at least offset + Dlen bytes and R_Data at least Dlen bytes, or
				' indexing throws. A Dlen of 0 makes the loop empty and returns True.
				For Cou = 0 To CShort(Dlen - 1)
					' Comparison stops at the first mismatch, and later bytes are not examined.
					' For example, with offset 4, Dlen 3, S_Data(4..6) = 1, 2, 3 and R_Data = 1,
					' 9, 3, the check fails at Cou = 1.
					If S_Data(TmpCount) <> R_Data(Cou) Then
						wSCheck = False
						GoTo Exit_Renamed5
					End If
					TmpCount = TmpCount + 1
				Next 
			' An empty branch leaves wSCheck True, so unknown commands are reported as matching.
			Case Else
		End Select
Exit_Renamed5: 
		SRDataCK = wSCheck
	End Function
	''' <summary>
	''' Disabling the form blocks user input while the wait cursor is shown. Passing True restores
	''' both input and the default cursor.
	''' </summary>
	Private Sub Enabled_Change(ByRef Enab As Boolean)
		' Setting Enabled on the form disables or enables all of its child controls together. Enab
		' is passed ByRef but only read, so the caller's variable keeps its value.
		Me.Enabled = Enab
		If Enab = False Then
			' Only the cursor and the Enabled state change here. The form stays disabled until
			' this method is called again with True.
			System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
		Else
			System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
		End If
	End Sub
End Class
