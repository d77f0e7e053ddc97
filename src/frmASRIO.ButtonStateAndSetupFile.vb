' Moves an I/O mapping between the form's controls and OfflineFile, which holds six receive
' entries and six send groups of ten rows. Loading strips the one-character prefix from each
' stored address and size and converts them for display. Saving turns the typed text back into
' "H"-prefixed hex strings through ASR_IOSet_Sub. Key_Change switches the connect and disconnect
' commands or, for any other code, resets every field. Enabled_Change locks the form around work,
' and SRDataCK checks an echoed buffer against the one sent.
Option Compare Text
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Public Class frmASRIO
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Returns True unless Command is 4 and a byte differs. For command 4, R_Data(0 to DLen-1) is
	''' compared with S_Data starting at B_No. For example, with Ser_Ins_F = 1 and DLen = 2,
	''' S_Data(3) is checked against R_Data(0) and S_Data(4) against R_Data(1). Any other command,
	''' or DLen of zero or less, returns True without checking. S_Data must hold at least B_No +
	''' DLen bytes.
	''' </summary>
	Private Function SRDataCK(ByVal Command As Byte, ByVal S_Data() As Byte, ByVal R_Data() As Byte, ByVal DLen As Short) As Boolean
		Dim i As Short
		Dim B_No As Short
		
		SRDataCK = True
		' The first compared byte of S_Data sits at index 4 when Ser_Ins_F is zero and at index 3
		' otherwise.
		If Ser_Ins_F = 0 Then
			B_No = 4
		Else
			B_No = 3
		End If
		
		Select Case Command
			
			Case &H4
				For i = 0 To DLen - 1
					If S_Data(B_No) <> R_Data(i) Then
						SRDataCK = False
						Exit For
					End If
					B_No = B_No + 1
				Next 
				
		End Select
	End Function
	
    ''' <summary>
    ''' Disabling the form blocks input while an operation runs, and the wait cursor shows it. Calls
    ''' should be paired, False then True, or the form stays locked.
    ''' </summary>
    Private Sub Enabled_Change(ByRef Enab As Boolean)
        Me.Enabled = Enab
        If Enab = False Then
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
        Else
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        End If
    End Sub
	
	''' <summary>
	''' K_F 0 is the disconnected state, where only the connect command and menu are usable. K_F 1
	''' is the connected state, which reverses that. Any other value leaves the commands as they are
	''' and clears the whole I/O grid. K_F is only read, despite ByRef.
	''' </summary>
	Private Sub Key_Change(ByRef K_F As Byte)
		Dim i As Short
		
		Select Case K_F
			
			Case 0 'close
                Setting_Command.Enabled = False
                mnuSet.Enabled = False
                UnConnect_Command.Enabled = False
                mnuUnConnection.Enabled = False
				Conn_Command.Enabled = True
				mnuConnection.Enabled = True
				
				
			Case 1 'open
                Setting_Command.Enabled = True
                mnuSet.Enabled = True
                UnConnect_Command.Enabled = True
                mnuUnConnection.Enabled = True
				Conn_Command.Enabled = False
				mnuConnection.Enabled = False
				
			Case Else
				
				' After the reset every receive entry and send row has top "0", size "0" and no
				' type, and the send rows are numbered 1 to 10.
				RecTop_1.Text = "0"
				RecTop_2.Text = "0"
				RecTop_3.Text = "0"
				RecTop_4.Text = "0"
				RecTop_5.Text = "0"
				RecTop_6.Text = "0"
				RecSize_1.Text = "0"
				RecSize_2.Text = "0"
				RecSize_3.Text = "0"
				RecSize_4.Text = "0"
				RecSize_5.Text = "0"
				RecSize_6.Text = "0"
				
				Rec_IOCombo_1.Text = ""
				Rec_IOCombo_2.Text = ""
				Rec_IOCombo_3.Text = ""
				Rec_IOCombo_4.Text = ""
				Rec_IOCombo_5.Text = ""
				Rec_IOCombo_6.Text = ""
				
				For i = 0 To 9
					
					SendNo_1(i).Text = Format(i + 1, "0")
					SendIO_1(i).Text = ""
					SendTop_1(i).Text = "0"
					SendSize_1(i).Text = "0"
					
					SendNo_2(i).Text = Format(i + 1, "0")
					SendIO_2(i).Text = ""
					SendTop_2(i).Text = "0"
					SendSize_2(i).Text = "0"

					SendNo_3(i).Text = Format(i + 1, "0")
					SendIO_3(i).Text = ""
					SendTop_3(i).Text = "0"
					SendSize_3(i).Text = "0"

					SendNo_4(i).Text = Format(i + 1, "0")
					SendIO_4(i).Text = ""
					SendTop_4(i).Text = "0"
					SendSize_4(i).Text = "0"

					SendNo_5(i).Text = Format(i + 1, "0")
					SendIO_5(i).Text = ""
					SendTop_5(i).Text = "0"
					SendSize_5(i).Text = "0"

					SendNo_6(i).Text = Format(i + 1, "0")
					SendIO_6(i).Text = ""
					SendTop_6(i).Text = "0"
					SendSize_6(i).Text = "0"
				Next 
				
		End Select
	End Sub

	
	''' <summary>
	''' Fills the controls from OfflineFile, the reverse of Set_Data_Sub_ASI. Each address goes to
	''' ASR_IODisp_Sub together with IOCK_Sub of its type, so the type must be read alongside it.
	''' </summary>
	Public Sub R_Disp_Sub_ASI()
		
		Dim i As Short
		Dim Get_ABC As String
		
		Get_ABC = ""
		
		Rec_IOCombo_1.Text = OfflineFile.IO_Recv.IO_Type(0)
		Rec_IOCombo_2.Text = OfflineFile.IO_Recv.IO_Type(1)
		Rec_IOCombo_3.Text = OfflineFile.IO_Recv.IO_Type(2)
		Rec_IOCombo_4.Text = OfflineFile.IO_Recv.IO_Type(3)
		Rec_IOCombo_5.Text = OfflineFile.IO_Recv.IO_Type(4)
		Rec_IOCombo_6.Text = OfflineFile.IO_Recv.IO_Type(5)
		
		' Mid(...,2) drops the leading prefix character, such as the "H" that Set_Data_Sub_ASI
		' writes, so only the digits are converted.
		Get_ABC = Mid(OfflineFile.IO_Recv.IO_No(0), 2)
		RecTop_1.Text = ASR_IODisp_Sub(IOCK_Sub(OfflineFile.IO_Recv.IO_Type(0)), Get_ABC)
		
		Get_ABC = Mid(OfflineFile.IO_Recv.IO_No(1), 2)
		RecTop_2.Text = ASR_IODisp_Sub(IOCK_Sub(OfflineFile.IO_Recv.IO_Type(1)), Get_ABC)
		
		Get_ABC = Mid(OfflineFile.IO_Recv.IO_No(2), 2)
		RecTop_3.Text = ASR_IODisp_Sub(IOCK_Sub(OfflineFile.IO_Recv.IO_Type(2)), Get_ABC)
		
		Get_ABC = Mid(OfflineFile.IO_Recv.IO_No(3), 2)
		RecTop_4.Text = ASR_IODisp_Sub(IOCK_Sub(OfflineFile.IO_Recv.IO_Type(3)), Get_ABC)
		
		Get_ABC = Mid(OfflineFile.IO_Recv.IO_No(4), 2)
		RecTop_5.Text = ASR_IODisp_Sub(IOCK_Sub(OfflineFile.IO_Recv.IO_Type(4)), Get_ABC)
		
		Get_ABC = Mid(OfflineFile.IO_Recv.IO_No(5), 2)
		RecTop_6.Text = ASR_IODisp_Sub(IOCK_Sub(OfflineFile.IO_Recv.IO_Type(5)), Get_ABC)
		
		
		' A stored size of "H0010" becomes "0010", and HexToDec receives those digits with length
		' 4.
		Get_ABC = Mid(OfflineFile.IO_Recv.IO_Size(0), 2)
		RecSize_1.Text = HexToDec(Get_ABC, Get_ABC.Length)
		
		Get_ABC = Mid(OfflineFile.IO_Recv.IO_Size(1), 2)
		RecSize_2.Text = HexToDec(Get_ABC, Get_ABC.Length)
		
		Get_ABC = Mid(OfflineFile.IO_Recv.IO_Size(2), 2)
		RecSize_3.Text = HexToDec(Get_ABC, Get_ABC.Length)
		
		Get_ABC = Mid(OfflineFile.IO_Recv.IO_Size(3), 2)
		RecSize_4.Text = HexToDec(Get_ABC, Get_ABC.Length)
		
		Get_ABC = Mid(OfflineFile.IO_Recv.IO_Size(4), 2)
		RecSize_5.Text = HexToDec(Get_ABC, Get_ABC.Length)
		
		Get_ABC = Mid(OfflineFile.IO_Recv.IO_Size(5), 2)
		RecSize_6.Text = HexToDec(Get_ABC, Get_ABC.Length)
		
		' Send group n in OfflineFile.IO_Send(n-1) maps to the controls with suffix _n, and row i
		' maps to control index i.
		For i = 0 To 9
			
			SendNo_1(i).Text = Format(i + 1, "0")
			SendNo_2(i).Text = Format(i + 1, "0")
			SendNo_3(i).Text = Format(i + 1, "0")
			SendNo_4(i).Text = Format(i + 1, "0")
			SendNo_5(i).Text = Format(i + 1, "0")
			SendNo_6(i).Text = Format(i + 1, "0")
			
			SendIO_1(i).Text = OfflineFile.IO_Send(0).IO_Type(i)
			SendIO_2(i).Text = OfflineFile.IO_Send(1).IO_Type(i)
			SendIO_3(i).Text = OfflineFile.IO_Send(2).IO_Type(i)
			SendIO_4(i).Text = OfflineFile.IO_Send(3).IO_Type(i)
			SendIO_5(i).Text = OfflineFile.IO_Send(4).IO_Type(i)
			SendIO_6(i).Text = OfflineFile.IO_Send(5).IO_Type(i)
			
			Get_ABC = Mid(OfflineFile.IO_Send(0).IO_No(i), 2)
			SendTop_1(i).Text = ASR_IODisp_Sub(IOCK_Sub(OfflineFile.IO_Send(0).IO_Type(i)), Get_ABC)
			
			Get_ABC = Mid(OfflineFile.IO_Send(1).IO_No(i), 2)
			SendTop_2(i).Text = ASR_IODisp_Sub(IOCK_Sub(OfflineFile.IO_Send(1).IO_Type(i)), Get_ABC)
			
			Get_ABC = Mid(OfflineFile.IO_Send(2).IO_No(i), 2)
			SendTop_3(i).Text = ASR_IODisp_Sub(IOCK_Sub(OfflineFile.IO_Send(2).IO_Type(i)), Get_ABC)
			
			Get_ABC = Mid(OfflineFile.IO_Send(3).IO_No(i), 2)
			SendTop_4(i).Text = ASR_IODisp_Sub(IOCK_Sub(OfflineFile.IO_Send(3).IO_Type(i)), Get_ABC)
			
			Get_ABC = Mid(OfflineFile.IO_Send(4).IO_No(i), 2)
			SendTop_5(i).Text = ASR_IODisp_Sub(IOCK_Sub(OfflineFile.IO_Send(4).IO_Type(i)), Get_ABC)
			
			Get_ABC = Mid(OfflineFile.IO_Send(5).IO_No(i), 2)
			SendTop_6(i).Text = ASR_IODisp_Sub(IOCK_Sub(OfflineFile.IO_Send(5).IO_Type(i)), Get_ABC)
			
			Get_ABC = Mid(OfflineFile.IO_Send(0).IO_Size(i), 2)
			SendSize_1(i).Text = HexToDec(Get_ABC, Get_ABC.Length)
			
			Get_ABC = Mid(OfflineFile.IO_Send(1).IO_Size(i), 2)
			SendSize_2(i).Text = HexToDec(Get_ABC, Get_ABC.Length)
			
			Get_ABC = Mid(OfflineFile.IO_Send(2).IO_Size(i), 2)
			SendSize_3(i).Text = HexToDec(Get_ABC, Get_ABC.Length)
			
			Get_ABC = Mid(OfflineFile.IO_Send(3).IO_Size(i), 2)
			SendSize_4(i).Text = HexToDec(Get_ABC, Get_ABC.Length)
			
			Get_ABC = Mid(OfflineFile.IO_Send(4).IO_Size(i), 2)
			SendSize_5(i).Text = HexToDec(Get_ABC, Get_ABC.Length)
			
			Get_ABC = Mid(OfflineFile.IO_Send(5).IO_Size(i), 2)
			SendSize_6(i).Text = HexToDec(Get_ABC, Get_ABC.Length)
		Next 
	End Sub
	
	
	
	''' <summary>
	''' Writes the controls back into OfflineFile. All six receive entries are always written, even
	''' with an empty type. In that case ASR_IOSet_Sub matches no case and stores "0" as the
	''' address, while the size is still encoded.
	''' </summary>
	Private Sub Set_Data_Sub_ASI()
		
		Dim i As Short
		Dim Get_ABC As String
		
		Get_ABC = ""
		
		OfflineFile.IO_Recv.IO_Type(0) = Rec_IOCombo_1.Text
		OfflineFile.IO_Recv.IO_Type(1) = Rec_IOCombo_2.Text
		OfflineFile.IO_Recv.IO_Type(2) = Rec_IOCombo_3.Text
		OfflineFile.IO_Recv.IO_Type(3) = Rec_IOCombo_4.Text
		OfflineFile.IO_Recv.IO_Type(4) = Rec_IOCombo_5.Text
		OfflineFile.IO_Recv.IO_Type(5) = Rec_IOCombo_6.Text
		
		OfflineFile.IO_Recv.IO_No(0) = ASR_IOSet_Sub(Rec_IOCombo_1.Text, RecTop_1.Text)
		OfflineFile.IO_Recv.IO_No(1) = ASR_IOSet_Sub(Rec_IOCombo_2.Text, RecTop_2.Text)
		OfflineFile.IO_Recv.IO_No(2) = ASR_IOSet_Sub(Rec_IOCombo_3.Text, RecTop_3.Text)
		OfflineFile.IO_Recv.IO_No(3) = ASR_IOSet_Sub(Rec_IOCombo_4.Text, RecTop_4.Text)
		OfflineFile.IO_Recv.IO_No(4) = ASR_IOSet_Sub(Rec_IOCombo_5.Text, RecTop_5.Text)
		OfflineFile.IO_Recv.IO_No(5) = ASR_IOSet_Sub(Rec_IOCombo_6.Text, RecTop_6.Text)
		
		' Val reads the size as decimal, and Hex converts it, padded to four digits. For example,
		' "16" becomes 16, then "10", then "00010", and finally "H0010". Text that is not numeric
		' gives "H0000". Values above 65535 keep only their low four hex digits, so 65536 gives
		' "H0000".
		OfflineFile.IO_Recv.IO_Size(0) = "H" & VB.Right("000" & Hex(Val(RecSize_1.Text)), 4)
		OfflineFile.IO_Recv.IO_Size(1) = "H" & VB.Right("000" & Hex(Val(RecSize_2.Text)), 4)
		OfflineFile.IO_Recv.IO_Size(2) = "H" & VB.Right("000" & Hex(Val(RecSize_3.Text)), 4)
		OfflineFile.IO_Recv.IO_Size(3) = "H" & VB.Right("000" & Hex(Val(RecSize_4.Text)), 4)
		OfflineFile.IO_Recv.IO_Size(4) = "H" & VB.Right("000" & Hex(Val(RecSize_5.Text)), 4)
		OfflineFile.IO_Recv.IO_Size(5) = "H" & VB.Right("000" & Hex(Val(RecSize_6.Text)), 4)
		
		
		
		For i = 0 To 9
			' A send entry with no type gets an empty IO_Type, IO_No and IO_Size, the unused row.
			If SendIO_1(i).Text <> "" Then
				OfflineFile.IO_Send(0).IO_Type(i) = SendIO_1(i).Text
				OfflineFile.IO_Send(0).IO_No(i) = ASR_IOSet_Sub(SendIO_1(i).Text, SendTop_1(i).Text)
				OfflineFile.IO_Send(0).IO_Size(i) = "H" & VB.Right("000" & Hex(Val(SendSize_1(i).Text)), 4)
			Else
				OfflineFile.IO_Send(0).IO_Type(i) = ""
				OfflineFile.IO_Send(0).IO_No(i) = ""
				OfflineFile.IO_Send(0).IO_Size(i) = ""
			End If
			
			If SendIO_2(i).Text <> "" Then
				OfflineFile.IO_Send(1).IO_Type(i) = SendIO_2(i).Text
				OfflineFile.IO_Send(1).IO_No(i) = ASR_IOSet_Sub(SendIO_2(i).Text, SendTop_2(i).Text)
				OfflineFile.IO_Send(1).IO_Size(i) = "H" & VB.Right("000" & Hex(Val(SendSize_2(i).Text)), 4)
			Else
				OfflineFile.IO_Send(1).IO_Type(i) = ""
				OfflineFile.IO_Send(1).IO_No(i) = ""
				OfflineFile.IO_Send(1).IO_Size(i) = ""
			End If

			If SendIO_3(i).Text <> "" Then
				OfflineFile.IO_Send(2).IO_Type(i) = SendIO_3(i).Text
				OfflineFile.IO_Send(2).IO_No(i) = ASR_IOSet_Sub(SendIO_3(i).Text, SendTop_3(i).Text)
				OfflineFile.IO_Send(2).IO_Size(i) = "H" & VB.Right("000" & Hex(Val(SendSize_3(i).Text)), 4)
			Else
				OfflineFile.IO_Send(2).IO_Type(i) = ""
				OfflineFile.IO_Send(2).IO_No(i) = ""
				OfflineFile.IO_Send(2).IO_Size(i) = ""
			End If

			If SendIO_4(i).Text <> "" Then
				OfflineFile.IO_Send(3).IO_Type(i) = SendIO_4(i).Text
				OfflineFile.IO_Send(3).IO_No(i) = ASR_IOSet_Sub(SendIO_4(i).Text, SendTop_4(i).Text)
				OfflineFile.IO_Send(3).IO_Size(i) = "H" & VB.Right("000" & Hex(Val(SendSize_4(i).Text)), 4)
			Else
				OfflineFile.IO_Send(3).IO_Type(i) = ""
				OfflineFile.IO_Send(3).IO_No(i) = ""
				OfflineFile.IO_Send(3).IO_Size(i) = ""
			End If

			If SendIO_5(i).Text <> "" Then
				OfflineFile.IO_Send(4).IO_Type(i) = SendIO_5(i).Text
				OfflineFile.IO_Send(4).IO_No(i) = ASR_IOSet_Sub(SendIO_5(i).Text, SendTop_5(i).Text)
				OfflineFile.IO_Send(4).IO_Size(i) = "H" & VB.Right("000" & Hex(Val(SendSize_5(i).Text)), 4)
			Else
				OfflineFile.IO_Send(4).IO_Type(i) = ""
				OfflineFile.IO_Send(4).IO_No(i) = ""
				OfflineFile.IO_Send(4).IO_Size(i) = ""
			End If

			
			If SendIO_6(i).Text <> "" Then
				OfflineFile.IO_Send(5).IO_Type(i) = SendIO_6(i).Text
				OfflineFile.IO_Send(5).IO_No(i) = ASR_IOSet_Sub(SendIO_6(i).Text, SendTop_6(i).Text)
				OfflineFile.IO_Send(5).IO_Size(i) = "H" & VB.Right("000" & Hex(Val(SendSize_6(i).Text)), 4)
			Else
				OfflineFile.IO_Send(5).IO_Type(i) = ""
				OfflineFile.IO_Send(5).IO_No(i) = ""
				OfflineFile.IO_Send(5).IO_Size(i) = ""
			End If
		Next 
	End Sub
	
	''' <summary>
	''' Encodes an address as "H" followed by eight characters, chosen by the device code. An
	''' unmatched code, including an empty one, returns "0" with no prefix. Text longer than eight
	''' characters keeps only its last eight.
	''' </summary>
	Private Function ASR_IOSet_Sub(ByVal IO_Code As String, ByVal IO_Data As String) As String
		
		Dim In_G As String
		
		ASR_IOSet_Sub = "0"
		
        ' Option Compare Text makes these case matches case-insensitive, so "x" is handled as "X".
        Select Case IO_Code
			
			Case "X", "Y"
                ' The text is left-padded to eight characters. When its first six are all zero,
                ' the whole value is read as decimal and hexed: "15" gives "H0000000F". Otherwise
                ' the first six characters are kept and only the last two are read as decimal and
                ' hexed: "1234" gives "000012" plus Hex(34) = "22", which is "H00001222".
                In_G = VB.Right("0000000" & IO_Data, 8)
                In_G = VB.Left(In_G, 6)
                If In_G = "000000" Then
                    ASR_IOSet_Sub = "H" & VB.Right("0000000" & Hex(Val(IO_Data)), 8)
                Else
                    ASR_IOSet_Sub = "H" & In_G & VB.Right("0" & Hex(Val(VB.Right(IO_Data, 2))), 2)
                End If

            ' Word and relay codes keep the typed characters unchanged, only left-padded to eight.
            ' So "1A" is stored as "H0000001A" with no numeric conversion.
            Case "WX", "WY"
                ASR_IOSet_Sub = "H" & VB.Right("0000000" & IO_Data, 8)

            Case "R", "L", "M", "EX", "EY"
                ASR_IOSet_Sub = "H" & VB.Right("0000000" & IO_Data, 8)
            Case "WR", "WL", "WM", "WN", "WEX", "WEY"
                ASR_IOSet_Sub = "H" & VB.Right("0000000" & IO_Data, 8)
            ' For these codes the text is decimal and is converted to hex. For example, "100"
            ' becomes "H00000064".
            Case "TD/CU", "CL", "TC", "DIF", "DFN", "TM", "TV"
                ASR_IOSet_Sub = "H" & VB.Right("0000000" & Hex(Val(IO_Data)), 8)


		End Select
	End Function
	
End Class
