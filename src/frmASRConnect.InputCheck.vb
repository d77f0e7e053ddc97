' Validates the settings typed into this form for six connections before they are accepted, and
' returns True only when every check passes. It runs its checks in a fixed order: own ports, then
' IP addresses, other ports, cyclic times, retry counts and retry intervals, then the type
' pairing, and finally clashes with the diagnosis and task ports read from P_CK. The first failure
' shows one message through Message_Disp or Error_Disp and leaves at once, so only one problem is
' reported per call. Port numbers converted into Set_check early on are kept for the clash checks
' at the end.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Public Class frmASRConnect
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Each Exit Function leaves before the result is assigned at the end, so every early exit
	''' returns the default False. The Ret_stat assignments before those exits do not change the
	''' value returned.
	''' </summary>
	Private Function InpData_Check_Sub() As Boolean
		Dim Ret_stat As Boolean
		' Holds one status per connection from Numeric_Check_Sub, where 0 means the field passed.
		' Every block below overwrites the entries it checks before it reads them.
		Dim Check_status(5) As Byte
		Dim L_check As Short
		Dim Sub_check As Short
		Dim Set_check_stat As Byte
		' Numeric own-port values for connections 1 to 6, by zero-based index. It is filled once
		' and read again by the diagnosis-port and task-port checks near the end.
		Dim Set_check(5) As Integer
		Dim ERR_Str As String
		' Receives the four Task_Port values from P_CK, indexes 0 to 3.
		Dim get_port(3) As Integer
		
		Set_check_stat = 0
		
		Ret_stat = True
		' Each own port must be numeric and within 1 to 65535. All six are tested before any
		' result is reported.
		Check_status(0) = Numeric_Check_Sub(OwnPortNo_1.Text, True, 1, 65535)
		Check_status(1) = Numeric_Check_Sub(OwnPortNo_2.Text, True, 1, 65535)
		Check_status(2) = Numeric_Check_Sub(OwnPortNo_3.Text, True, 1, 65535)
		Check_status(3) = Numeric_Check_Sub(OwnPortNo_4.Text, True, 1, 65535)
		Check_status(4) = Numeric_Check_Sub(OwnPortNo_5.Text, True, 1, 65535)
		Check_status(5) = Numeric_Check_Sub(OwnPortNo_6.Text, True, 1, 65535)
		' Reports only the lowest-numbered connection that failed. L_check + 1 turns the
		' zero-based index into the one-based connection number used in the message.
		For L_check = 0 To 5
			If Check_status(L_check) <> 0 Then
				
				ERR_Str = "Connection" & VB.Format(L_check + 1, "0") & ". Own Port No."
				
				' A status of 1 gets the generic message 5, while statuses 2 and 3 both get
				' Error_Disp code 8449. Any other nonzero status shows nothing but still fails the
				' check.
				Select Case Check_status(L_check)
					Case 1
						Message_Disp(5, ERR_Str)
					Case 2
						Error_Disp(224, 8449, ERR_Str, VB.Format(L_check + 1, "0"), "")
					Case 3
						Error_Disp(224, 8449, ERR_Str, VB.Format(L_check + 1, "0"), "")
				End Select
				Ret_stat = False
				Exit Function
			End If
		Next 
		
		' These conversions run only after all six fields have passed the range check. Val reads
		' the leading number of the text, so "5000" becomes 5000.
		Set_check(0) = Val(OwnPortNo_1.Text)
		Set_check(1) = Val(OwnPortNo_2.Text)
		Set_check(2) = Val(OwnPortNo_3.Text)
		Set_check(3) = Val(OwnPortNo_4.Text)
		Set_check(4) = Val(OwnPortNo_5.Text)
		Set_check(5) = Val(OwnPortNo_6.Text)
		
		Set_check_stat = 0
		' Compares every pair (i, j) with i < j, which gives 15 comparisons for six ports. When a
		' match is found, both loops exit with L_check and Sub_check still holding the indexes of
		' the first matching pair.
		For L_check = 0 To 5 - 1
			For Sub_check = L_check + 1 To 5
				If Set_check(L_check) = Set_check(Sub_check) Then
					Set_check_stat = 1
					' Exit For leaves only the inner loop, so the flag is tested again below to
					' break out of the outer loop as well.
					Exit For
				End If
			Next 
			If Set_check_stat = 1 Then
				Exit For
			End If
		Next 
		' For example, with ports 5000, 5001, 5000, 6000, 6001 and 6002, the loops stop at L_check
		' = 0 and Sub_check = 2. Error_Disp then receives "1" and "3" as the two clashing
		' connections.
		If Set_check_stat = 1 Then
			ERR_Str = "Own Port No."
			
			Error_Disp(224, 8454, ERR_Str, VB.Format(L_check + 1, "0"), VB.Format(Sub_check + 1, "0"))
			Ret_stat = False
			Exit Function
		End If
		
		
		' Each of the four octets of connection 1's IP address must be numeric and within 0 to
		' 255. Here the statuses map to messages 5, 6 and 7 instead of an Error_Disp code.
		Check_status(0) = Numeric_Check_Sub(IPSet_Text_11.Text, True, 0, 255)
		Check_status(1) = Numeric_Check_Sub(IPSet_Text_12.Text, True, 0, 255)
		Check_status(2) = Numeric_Check_Sub(IPSet_Text_13.Text, True, 0, 255)
		Check_status(3) = Numeric_Check_Sub(IPSet_Text_14.Text, True, 0, 255)
		For L_check = 0 To 3
			If Check_status(L_check) <> 0 Then
				
				ERR_Str = "Connection1. IP address."
				
				Select Case Check_status(L_check)
					Case 1
						Message_Disp(5, ERR_Str)
					Case 2
						Message_Disp(6, ERR_Str)
					Case 3
						Message_Disp(7, ERR_Str)
				End Select
				Ret_stat = False
				Exit Function
			End If
		Next 
		If Val(IPSet_Text_11.Text) = 0 And Val(IPSet_Text_12.Text) = 0 And Val(IPSet_Text_13.Text) = 0 And Val(IPSet_Text_14.Text) = 0 Then
			ERR_Str = "Connection1. IP address."
			Error_Disp(224, 8450, ERR_Str, "1", "")
			Ret_stat = False
			Exit Function
		ElseIf Val(IPSet_Text_11.Text) = 255 And Val(IPSet_Text_12.Text) = 255 And Val(IPSet_Text_13.Text) = 255 And Val(IPSet_Text_14.Text) = 255 Then 
			ERR_Str = "Connection1. IP address."
			Error_Disp(224, 8450, ERR_Str, "1", "")
			Ret_stat = False
			Exit Function
		End If
		' Same octet range test and all-zero or all-255 rejection for connection 2. The fixed
		' label and the connection number "2" identify it in the message.
		Check_status(0) = Numeric_Check_Sub(IPSet_Text_21.Text, True, 0, 255)
		Check_status(1) = Numeric_Check_Sub(IPSet_Text_22.Text, True, 0, 255)
		Check_status(2) = Numeric_Check_Sub(IPSet_Text_23.Text, True, 0, 255)
		Check_status(3) = Numeric_Check_Sub(IPSet_Text_24.Text, True, 0, 255)
		For L_check = 0 To 3
			If Check_status(L_check) <> 0 Then
				
				ERR_Str = "Connection2. IP address."
				
				Select Case Check_status(L_check)
					Case 1
						Message_Disp(5, ERR_Str)
					Case 2
						Message_Disp(6, ERR_Str)
					Case 3
						Message_Disp(7, ERR_Str)
				End Select
				Ret_stat = False
				Exit Function
			End If
		Next 
		If Val(IPSet_Text_21.Text) = 0 And Val(IPSet_Text_22.Text) = 0 And Val(IPSet_Text_23.Text) = 0 And Val(IPSet_Text_24.Text) = 0 Then
			ERR_Str = "Connection2. IP address."
			Error_Disp(224, 8450, ERR_Str, "2", "")
			Ret_stat = False
			Exit Function
		ElseIf Val(IPSet_Text_21.Text) = 255 And Val(IPSet_Text_22.Text) = 255 And Val(IPSet_Text_23.Text) = 255 And Val(IPSet_Text_24.Text) = 255 Then 
			ERR_Str = "Connection2. IP address."
			Error_Disp(224, 8450, ERR_Str, "2", "")
			Ret_stat = False
			Exit Function
		End If
		' Connection 3 repeats the same octet and whole-address checks.
		Check_status(0) = Numeric_Check_Sub(IPSet_Text_31.Text, True, 0, 255)
		Check_status(1) = Numeric_Check_Sub(IPSet_Text_32.Text, True, 0, 255)
		Check_status(2) = Numeric_Check_Sub(IPSet_Text_33.Text, True, 0, 255)
		Check_status(3) = Numeric_Check_Sub(IPSet_Text_34.Text, True, 0, 255)
		For L_check = 0 To 3
			If Check_status(L_check) <> 0 Then
				
				ERR_Str = "Connection3. IP address."
				
				Select Case Check_status(L_check)
					Case 1
						Message_Disp(5, ERR_Str)
					Case 2
						Message_Disp(6, ERR_Str)
					Case 3
						Message_Disp(7, ERR_Str)
				End Select
				Ret_stat = False
				Exit Function
			End If
		Next 
		If Val(IPSet_Text_31.Text) = 0 And Val(IPSet_Text_32.Text) = 0 And Val(IPSet_Text_33.Text) = 0 And Val(IPSet_Text_34.Text) = 0 Then
			ERR_Str = "Connection3. IP address."
			Error_Disp(224, 8450, ERR_Str, "3", "")
			Ret_stat = False
			Exit Function
		ElseIf Val(IPSet_Text_31.Text) = 255 And Val(IPSet_Text_32.Text) = 255 And Val(IPSet_Text_33.Text) = 255 And Val(IPSet_Text_34.Text) = 255 Then 
			ERR_Str = "Connection3. IP address."
			Error_Disp(224, 8450, ERR_Str, "3", "")
			Ret_stat = False
			Exit Function
		End If
		' Connection 4 repeats the same octet and whole-address checks.
		Check_status(0) = Numeric_Check_Sub(IPSet_Text_41.Text, True, 0, 255)
		Check_status(1) = Numeric_Check_Sub(IPSet_Text_42.Text, True, 0, 255)
		Check_status(2) = Numeric_Check_Sub(IPSet_Text_43.Text, True, 0, 255)
		Check_status(3) = Numeric_Check_Sub(IPSet_Text_44.Text, True, 0, 255)
		For L_check = 0 To 3
			If Check_status(L_check) <> 0 Then
				
				ERR_Str = "Connection4. IP address."
				
				Select Case Check_status(L_check)
					Case 1
						Message_Disp(5, ERR_Str)
					Case 2
						Message_Disp(6, ERR_Str)
					Case 3
						Message_Disp(7, ERR_Str)
				End Select
				Ret_stat = False
				Exit Function
			End If
		Next 
		If Val(IPSet_Text_41.Text) = 0 And Val(IPSet_Text_42.Text) = 0 And Val(IPSet_Text_43.Text) = 0 And Val(IPSet_Text_44.Text) = 0 Then
			ERR_Str = "Connection4. IP address."
			Error_Disp(224, 8450, ERR_Str, "4", "")
			Ret_stat = False
			Exit Function
		ElseIf Val(IPSet_Text_41.Text) = 255 And Val(IPSet_Text_42.Text) = 255 And Val(IPSet_Text_43.Text) = 255 And Val(IPSet_Text_44.Text) = 255 Then 
			ERR_Str = "Connection4. IP address."
			Error_Disp(224, 8450, ERR_Str, "4", "")
			Ret_stat = False
			Exit Function
		End If
		' Connection 5 repeats the same octet and whole-address checks.
		Check_status(0) = Numeric_Check_Sub(IPSet_Text_51.Text, True, 0, 255)
		Check_status(1) = Numeric_Check_Sub(IPSet_Text_52.Text, True, 0, 255)
		Check_status(2) = Numeric_Check_Sub(IPSet_Text_53.Text, True, 0, 255)
		Check_status(3) = Numeric_Check_Sub(IPSet_Text_54.Text, True, 0, 255)
		For L_check = 0 To 3
			If Check_status(L_check) <> 0 Then
				
				ERR_Str = "Connection5. IP address."
				
				Select Case Check_status(L_check)
					Case 1
						Message_Disp(5, ERR_Str)
					Case 2
						Message_Disp(6, ERR_Str)
					Case 3
						Message_Disp(7, ERR_Str)
				End Select
				Ret_stat = False
				Exit Function
			End If
		Next 
		If Val(IPSet_Text_51.Text) = 0 And Val(IPSet_Text_52.Text) = 0 And Val(IPSet_Text_53.Text) = 0 And Val(IPSet_Text_54.Text) = 0 Then
			ERR_Str = "Connection5. IP address."
			Error_Disp(224, 8450, ERR_Str, "5", "")
			Ret_stat = False
			Exit Function
		ElseIf Val(IPSet_Text_51.Text) = 255 And Val(IPSet_Text_52.Text) = 255 And Val(IPSet_Text_53.Text) = 255 And Val(IPSet_Text_54.Text) = 255 Then 
			ERR_Str = "Connection5. IP address."
			Error_Disp(224, 8450, ERR_Str, "5", "")
			Ret_stat = False
			Exit Function
		End If
		' Connection 6 repeats the same octet and whole-address checks. It is the last IP block
		' before the other-port checks.
		Check_status(0) = Numeric_Check_Sub(IPSet_Text_61.Text, True, 0, 255)
		Check_status(1) = Numeric_Check_Sub(IPSet_Text_62.Text, True, 0, 255)
		Check_status(2) = Numeric_Check_Sub(IPSet_Text_63.Text, True, 0, 255)
		Check_status(3) = Numeric_Check_Sub(IPSet_Text_64.Text, True, 0, 255)
		For L_check = 0 To 3
			If Check_status(L_check) <> 0 Then
				
				ERR_Str = "Connection6. IP address."
				
				Select Case Check_status(L_check)
					Case 1
						Message_Disp(5, ERR_Str)
					Case 2
						Message_Disp(6, ERR_Str)
					Case 3
						Message_Disp(7, ERR_Str)
				End Select
				Ret_stat = False
				Exit Function
			End If
		Next 
		If Val(IPSet_Text_61.Text) = 0 And Val(IPSet_Text_62.Text) = 0 And Val(IPSet_Text_63.Text) = 0 And Val(IPSet_Text_64.Text) = 0 Then
			ERR_Str = "Connection6. IP address."
			Error_Disp(224, 8450, ERR_Str, "6", "")
			Ret_stat = False
			Exit Function
		ElseIf Val(IPSet_Text_61.Text) = 255 And Val(IPSet_Text_62.Text) = 255 And Val(IPSet_Text_63.Text) = 255 And Val(IPSet_Text_64.Text) = 255 Then 
			ERR_Str = "Connection6. IP address."
			Error_Disp(224, 8450, ERR_Str, "6", "")
			Ret_stat = False
			Exit Function
		End If
		
		
		
		' Other ports use the same 1 to 65535 range as own ports. Unlike own ports, they are not
		' checked for duplicates here and are not compared with the diagnosis or task ports.
		Check_status(0) = Numeric_Check_Sub(OtherPortNo_1.Text, True, 1, 65535)
		Check_status(1) = Numeric_Check_Sub(OtherPortNo_2.Text, True, 1, 65535)
		Check_status(2) = Numeric_Check_Sub(OtherPortNo_3.Text, True, 1, 65535)
		Check_status(3) = Numeric_Check_Sub(OtherPortNo_4.Text, True, 1, 65535)
		Check_status(4) = Numeric_Check_Sub(OtherPortNo_5.Text, True, 1, 65535)
		Check_status(5) = Numeric_Check_Sub(OtherPortNo_6.Text, True, 1, 65535)
		For L_check = 0 To 5
			If Check_status(L_check) <> 0 Then
				
				' A status of 2 or 3 is reported with code 8451, which keeps other-port failures
				' apart from own-port failures (code 8449).
				ERR_Str = "Connection" & VB.Format(L_check + 1, "0") & ". Other Port No."
				
				Select Case Check_status(L_check)
					Case 1
						Message_Disp(5, ERR_Str)
					Case 2
						Error_Disp(224, 8451, ERR_Str, VB.Format(L_check + 1, "0"), "")
					Case 3
						Error_Disp(224, 8451, ERR_Str, VB.Format(L_check + 1, "0"), "")
				End Select
				Ret_stat = False
				Exit Function
			End If
		Next 
		
		
		' For each connection, the checked SendCyclic option selects the upper bound (1073741,
		' 17895, 298 or 12). The SendType option selects the lower bound: 0 when the first
		' SendType button is checked, otherwise 1. For example, with SendType_Button_11 unchecked
		' and SendCyclic_Button_13 checked, SendCyclic_1 must lie within 1 to 298.
		If SendType_Button_11.Checked = True Then
			If SendCyclic_Button_11.Checked = True Then
				Check_status(0) = Numeric_Check_Sub(SendCyclic_1.Text, True, 0, 1073741)
			ElseIf SendCyclic_Button_12.Checked = True Then 
				Check_status(0) = Numeric_Check_Sub(SendCyclic_1.Text, True, 0, 17895)
			ElseIf SendCyclic_Button_13.Checked = True Then 
				Check_status(0) = Numeric_Check_Sub(SendCyclic_1.Text, True, 0, 298)
			ElseIf SendCyclic_Button_14.Checked = True Then 
				Check_status(0) = Numeric_Check_Sub(SendCyclic_1.Text, True, 0, 12)
			End If
		Else
			' If none of the four SendCyclic buttons for a connection is checked, its entry is not
			' rewritten. It then keeps the 0 left by the other-port pass, so the cyclic time is
			' not tested at all.
			If SendCyclic_Button_11.Checked = True Then
				Check_status(0) = Numeric_Check_Sub(SendCyclic_1.Text, True, 1, 1073741)
			ElseIf SendCyclic_Button_12.Checked = True Then 
				Check_status(0) = Numeric_Check_Sub(SendCyclic_1.Text, True, 1, 17895)
			ElseIf SendCyclic_Button_13.Checked = True Then 
				Check_status(0) = Numeric_Check_Sub(SendCyclic_1.Text, True, 1, 298)
			ElseIf SendCyclic_Button_14.Checked = True Then 
				Check_status(0) = Numeric_Check_Sub(SendCyclic_1.Text, True, 1, 12)
			End If
		End If
		
		' Connection 2 uses the same bound selection as connection 1, with the _2x buttons and
		' SendCyclic_2.
		If SendType_Button_21.Checked = True Then
			If SendCyclic_Button_21.Checked = True Then
				Check_status(1) = Numeric_Check_Sub(SendCyclic_2.Text, True, 0, 1073741)
			ElseIf SendCyclic_Button_22.Checked = True Then 
				Check_status(1) = Numeric_Check_Sub(SendCyclic_2.Text, True, 0, 17895)
			ElseIf SendCyclic_Button_23.Checked = True Then 
				Check_status(1) = Numeric_Check_Sub(SendCyclic_2.Text, True, 0, 298)
			ElseIf SendCyclic_Button_24.Checked = True Then 
				Check_status(1) = Numeric_Check_Sub(SendCyclic_2.Text, True, 0, 12)
			End If
		Else
			If SendCyclic_Button_21.Checked = True Then
				Check_status(1) = Numeric_Check_Sub(SendCyclic_2.Text, True, 1, 1073741)
			ElseIf SendCyclic_Button_22.Checked = True Then 
				Check_status(1) = Numeric_Check_Sub(SendCyclic_2.Text, True, 1, 17895)
			ElseIf SendCyclic_Button_23.Checked = True Then 
				Check_status(1) = Numeric_Check_Sub(SendCyclic_2.Text, True, 1, 298)
			ElseIf SendCyclic_Button_24.Checked = True Then 
				Check_status(1) = Numeric_Check_Sub(SendCyclic_2.Text, True, 1, 12)
			End If
		End If
		
		' Connection 3 uses the same bound selection, with the _3x buttons.
		If SendType_Button_31.Checked = True Then
			If SendCyclic_Button_31.Checked = True Then
				Check_status(2) = Numeric_Check_Sub(SendCyclic_3.Text, True, 0, 1073741)
			ElseIf SendCyclic_Button_32.Checked = True Then 
				Check_status(2) = Numeric_Check_Sub(SendCyclic_3.Text, True, 0, 17895)
			ElseIf SendCyclic_Button_33.Checked = True Then 
				Check_status(2) = Numeric_Check_Sub(SendCyclic_3.Text, True, 0, 298)
			ElseIf SendCyclic_Button_34.Checked = True Then 
				Check_status(2) = Numeric_Check_Sub(SendCyclic_3.Text, True, 0, 12)
			End If
		Else
			If SendCyclic_Button_31.Checked = True Then
				Check_status(2) = Numeric_Check_Sub(SendCyclic_3.Text, True, 1, 1073741)
			ElseIf SendCyclic_Button_32.Checked = True Then 
				Check_status(2) = Numeric_Check_Sub(SendCyclic_3.Text, True, 1, 17895)
			ElseIf SendCyclic_Button_33.Checked = True Then 
				Check_status(2) = Numeric_Check_Sub(SendCyclic_3.Text, True, 1, 298)
			ElseIf SendCyclic_Button_34.Checked = True Then 
				Check_status(2) = Numeric_Check_Sub(SendCyclic_3.Text, True, 1, 12)
			End If
		End If
		
		' Connection 4 uses the same bound selection, with the _4x buttons.
		If SendType_Button_41.Checked = True Then
			If SendCyclic_Button_41.Checked = True Then
				Check_status(3) = Numeric_Check_Sub(SendCyclic_4.Text, True, 0, 1073741)
			ElseIf SendCyclic_Button_42.Checked = True Then 
				Check_status(3) = Numeric_Check_Sub(SendCyclic_4.Text, True, 0, 17895)
			ElseIf SendCyclic_Button_43.Checked = True Then 
				Check_status(3) = Numeric_Check_Sub(SendCyclic_4.Text, True, 0, 298)
			ElseIf SendCyclic_Button_44.Checked = True Then 
				Check_status(3) = Numeric_Check_Sub(SendCyclic_4.Text, True, 0, 12)
			End If
		Else
			If SendCyclic_Button_41.Checked = True Then
				Check_status(3) = Numeric_Check_Sub(SendCyclic_4.Text, True, 1, 1073741)
			ElseIf SendCyclic_Button_42.Checked = True Then 
				Check_status(3) = Numeric_Check_Sub(SendCyclic_4.Text, True, 1, 17895)
			ElseIf SendCyclic_Button_43.Checked = True Then 
				Check_status(3) = Numeric_Check_Sub(SendCyclic_4.Text, True, 1, 298)
			ElseIf SendCyclic_Button_44.Checked = True Then 
				Check_status(3) = Numeric_Check_Sub(SendCyclic_4.Text, True, 1, 12)
			End If
		End If
		
		' Connection 5 uses the same bound selection, with the _5x buttons.
		If SendType_Button_51.Checked = True Then
			If SendCyclic_Button_51.Checked = True Then
				Check_status(4) = Numeric_Check_Sub(SendCyclic_5.Text, True, 0, 1073741)
			ElseIf SendCyclic_Button_52.Checked = True Then 
				Check_status(4) = Numeric_Check_Sub(SendCyclic_5.Text, True, 0, 17895)
			ElseIf SendCyclic_Button_53.Checked = True Then 
				Check_status(4) = Numeric_Check_Sub(SendCyclic_5.Text, True, 0, 298)
			ElseIf SendCyclic_Button_54.Checked = True Then 
				Check_status(4) = Numeric_Check_Sub(SendCyclic_5.Text, True, 0, 12)
			End If
		Else
			If SendCyclic_Button_51.Checked = True Then
				Check_status(4) = Numeric_Check_Sub(SendCyclic_5.Text, True, 1, 1073741)
			ElseIf SendCyclic_Button_52.Checked = True Then 
				Check_status(4) = Numeric_Check_Sub(SendCyclic_5.Text, True, 1, 17895)
			ElseIf SendCyclic_Button_53.Checked = True Then 
				Check_status(4) = Numeric_Check_Sub(SendCyclic_5.Text, True, 1, 298)
			ElseIf SendCyclic_Button_54.Checked = True Then 
				Check_status(4) = Numeric_Check_Sub(SendCyclic_5.Text, True, 1, 12)
			End If
		End If
		
		' Connection 6 uses the same bound selection, with the _6x buttons.
		If SendType_Button_61.Checked = True Then
			If SendCyclic_Button_61.Checked = True Then
				Check_status(5) = Numeric_Check_Sub(SendCyclic_6.Text, True, 0, 1073741)
			ElseIf SendCyclic_Button_62.Checked = True Then 
				Check_status(5) = Numeric_Check_Sub(SendCyclic_6.Text, True, 0, 17895)
			ElseIf SendCyclic_Button_63.Checked = True Then 
				Check_status(5) = Numeric_Check_Sub(SendCyclic_6.Text, True, 0, 298)
			ElseIf SendCyclic_Button_64.Checked = True Then 
				Check_status(5) = Numeric_Check_Sub(SendCyclic_6.Text, True, 0, 12)
			End If
		Else
			If SendCyclic_Button_61.Checked = True Then
				Check_status(5) = Numeric_Check_Sub(SendCyclic_6.Text, True, 1, 1073741)
			ElseIf SendCyclic_Button_62.Checked = True Then 
				Check_status(5) = Numeric_Check_Sub(SendCyclic_6.Text, True, 1, 17895)
			ElseIf SendCyclic_Button_63.Checked = True Then 
				Check_status(5) = Numeric_Check_Sub(SendCyclic_6.Text, True, 1, 298)
			ElseIf SendCyclic_Button_64.Checked = True Then 
				Check_status(5) = Numeric_Check_Sub(SendCyclic_6.Text, True, 1, 12)
			End If
		End If
		
		' The six cyclic statuses are only inspected after all six have been computed. Statuses 2
		' and 3 are reported with code 8452.
		For L_check = 0 To 5
			If Check_status(L_check) <> 0 Then
				
				ERR_Str = "Connection" & VB.Format(L_check + 1, "0") & ". Cyclic Time."
				
				Select Case Check_status(L_check)
					Case 1
						Message_Disp(5, ERR_Str)
					Case 2
						Error_Disp(224, 8452, ERR_Str, VB.Format(L_check + 1, "0"), "")
					Case 3
						Error_Disp(224, 8452, ERR_Str, VB.Format(L_check + 1, "0"), "")
				End Select
				Ret_stat = False
				Exit Function
			End If
		Next 
		
		
		' Retry counts may be 0 to 65535. These must pass before the interval checks below,
		' because the count chooses each interval's lower bound.
		Check_status(0) = Numeric_Check_Sub(RetryTime_1.Text, True, 0, 65535)
		Check_status(1) = Numeric_Check_Sub(RetryTime_2.Text, True, 0, 65535)
		Check_status(2) = Numeric_Check_Sub(RetryTime_3.Text, True, 0, 65535)
		Check_status(3) = Numeric_Check_Sub(RetryTime_4.Text, True, 0, 65535)
		Check_status(4) = Numeric_Check_Sub(RetryTime_5.Text, True, 0, 65535)
		Check_status(5) = Numeric_Check_Sub(RetryTime_6.Text, True, 0, 65535)
		For L_check = 0 To 5
			If Check_status(L_check) <> 0 Then
				
				ERR_Str = "Connection" & VB.Format(L_check + 1, "0") & ". Open Retry Times."
				
				Select Case Check_status(L_check)
					Case 1
						Message_Disp(5, ERR_Str)
					Case 2
						Error_Disp(224, 9729, ERR_Str, VB.Format(L_check + 1, "0"), "")
					Case 3
						Error_Disp(224, 9729, ERR_Str, VB.Format(L_check + 1, "0"), "")
				End Select
				Ret_stat = False
				Exit Function
			End If
		Next 
		' A retry count of 0 allows an interval of 0. Any other count requires an interval of at
		' least 1, so a count of 3 with an interval of 0 fails with code 9730.
		If Val(RetryTime_1.Text) = 0 Then
			Check_status(0) = Numeric_Check_Sub(RetryInterval_1.Text, True, 0, 65535)
		Else
			Check_status(0) = Numeric_Check_Sub(RetryInterval_1.Text, True, 1, 65535)
		End If
		If Val(RetryTime_2.Text) = 0 Then
			Check_status(1) = Numeric_Check_Sub(RetryInterval_2.Text, True, 0, 65535)
		Else
			Check_status(1) = Numeric_Check_Sub(RetryInterval_2.Text, True, 1, 65535)
		End If
		If Val(RetryTime_3.Text) = 0 Then
			Check_status(2) = Numeric_Check_Sub(RetryInterval_3.Text, True, 0, 65535)
		Else
			Check_status(2) = Numeric_Check_Sub(RetryInterval_3.Text, True, 1, 65535)
		End If
		If Val(RetryTime_4.Text) = 0 Then
			Check_status(3) = Numeric_Check_Sub(RetryInterval_4.Text, True, 0, 65535)
		Else
			Check_status(3) = Numeric_Check_Sub(RetryInterval_4.Text, True, 1, 65535)
		End If
		If Val(RetryTime_5.Text) = 0 Then
			Check_status(4) = Numeric_Check_Sub(RetryInterval_5.Text, True, 0, 65535)
		Else
			Check_status(4) = Numeric_Check_Sub(RetryInterval_5.Text, True, 1, 65535)
		End If
		If Val(RetryTime_6.Text) = 0 Then
			Check_status(5) = Numeric_Check_Sub(RetryInterval_6.Text, True, 0, 65535)
		Else
			Check_status(5) = Numeric_Check_Sub(RetryInterval_6.Text, True, 1, 65535)
		End If
		' Reports the first connection whose retry interval failed. The same status-to-message
		' mapping is used as for the retry count, but with code 9730 instead of 9729.
		For L_check = 0 To 5
			If Check_status(L_check) <> 0 Then
				
				ERR_Str = "Connection" & VB.Format(L_check + 1, "0") & ". Open Retry Interval."
				
				Select Case Check_status(L_check)
					Case 1
						Message_Disp(5, ERR_Str)
					Case 2
						Error_Disp(224, 9730, ERR_Str, VB.Format(L_check + 1, "0"), "")
					Case 3
						Error_Disp(224, 9730, ERR_Str, VB.Format(L_check + 1, "0"), "")
				End Select
				Ret_stat = False
				Exit Function
			End If
		Next 
		
		' Rejects the combination of the second OwnType option with the first Other option for
		' connection 1, using code 8457 and the connection number.
		If OwnType_Button_12.Checked = True And Other_Button_11.Checked = True Then
			ERR_Str = "Connection1."
			Error_Disp(224, 8457, ERR_Str, "1", "")
			Ret_stat = False
			Exit Function
		End If
		
		' Connection 2 gets the same rejected OwnType/Other combination check.
		If OwnType_Button_22.Checked = True And Other_Button_21.Checked = True Then
			ERR_Str = "Connection2."
			Error_Disp(224, 8457, ERR_Str, "2", "")
			Ret_stat = False
			Exit Function
		End If
		
		' Connection 3 gets the same rejected OwnType/Other combination check.
		If OwnType_Button_32.Checked = True And Other_Button_31.Checked = True Then
			ERR_Str = "Connection3."
			Error_Disp(224, 8457, ERR_Str, "3", "")
			Ret_stat = False
			Exit Function
		End If
		
		' Connection 4 gets the same rejected OwnType/Other combination check.
		If OwnType_Button_42.Checked = True And Other_Button_41.Checked = True Then
			ERR_Str = "Connection4."
			Error_Disp(224, 8457, ERR_Str, "4", "")
			Ret_stat = False
			Exit Function
		End If
		
		' Connection 5 gets the same rejected OwnType/Other combination check.
		If OwnType_Button_52.Checked = True And Other_Button_51.Checked = True Then
			ERR_Str = "Connection5."
			Error_Disp(224, 8457, ERR_Str, "5", "")
			Ret_stat = False
			Exit Function
		End If
		
		' Connection 6 gets the same combination check, the last one before the port clash checks.
		If OwnType_Button_62.Checked = True And Other_Button_61.Checked = True Then
			ERR_Str = "Connection6."
			Error_Disp(224, 8457, ERR_Str, "6", "")
			Ret_stat = False
			Exit Function
		End If
		
		' Converts the four Task_Port entries with Val, so they can be compared numerically with
		' the own ports stored in Set_check.
		For L_check = 0 To 3
			get_port(L_check) = Val(P_CK.Task_Port(L_check))
		Next 
		
		' An own port equal to Diagnosis_Port fails with code 8456, reported for the lowest
		' connection that matches.
		For L_check = 0 To 5
			If Val(P_CK.Diagnosis_Port) = Set_check(L_check) Then
				ERR_Str = "Connection" & VB.Format(L_check + 1, "0") & ". Own Port No."
				Error_Disp(224, 8456, ERR_Str, VB.Format(L_check + 1, "0"), "")
				Ret_stat = False
				Exit Function
			End If
		Next 
		
		
		' Checks every task port against every own port, 24 comparisons in all. The first match is
		' reported with the connection number and the one-based task index. For example,
		' Task_Port(1) equal to connection 4's own port gives "4" and "2".
		For L_check = 0 To 3
			For Sub_check = 0 To 5
				If get_port(L_check) = Set_check(Sub_check) Then
					ERR_Str = "Connection" & VB.Format(Sub_check + 1, "0") & ". Own Port No."
					Error_Disp(224, 8455, ERR_Str, VB.Format(Sub_check + 1, "0"), VB.Format(L_check + 1, "0"))
					Ret_stat = False
					Exit Function
				End If
			Next 
		Next 
		
		' Reached only when every check above has passed, so the function returns True here.
		InpData_Check_Sub = Ret_stat
	End Function
End Class
