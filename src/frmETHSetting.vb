' Edits a device's Ethernet parameters: own IP, subnet mask, gateway, line speed, diagnosis
' station IP and port, four task-code logical ports with protocols, and a timeout. Connecting
' fills the fields from the device and stores each response with SRDBak_Sub. Writing validates
' with InpData_Check_Sub, builds two 20-byte payloads with SendMake_Data, sends them, reads them
' back and compares them with SRDataCK. Ser_Ins_F picks the plain or _ETH transfer routines and
' the frame header layout, and Key_Change switches button state or loads defaults. Closing or
' disconnecting rebuilds the frames to detect unsent edits, and closing copies the fields into
' OfflineFile as hex strings.
Option Compare Text
Option Explicit On
''' <summary>
''' Most fields are control arrays of four elements (IPSet_Text, SNSet_Text, DGSet_Text,
''' IPOther_Text, PortSet_Text, PrCombo), always addressed with indices 0 to 3. Single controls hold
''' the speed, timeout flag, timeout value, diagnosis port and MAC.
''' </summary>
Friend Class frmETHSetting
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' True until the first Load finishes. While it is set, the TextChanged handlers skip their
	''' auto-advance, so the default and offline values that Load assigns do not send Tab
	''' keystrokes. Load also uses it to fill the combo lists only once.
	''' </summary>
	Dim IsInitializing As Boolean = True

    Private Sub frmETHSetting_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim i As Short
        Dim ErrMsg As System.Exception
        If IsInitializing Then
            ' These item texts are the keys for every later mapping. SendMake_Data, R_Disp_Sub,
            ' R_Disp_Sub_ETH and Set_Data_Sub_ETH translate speed codes 0-4 to and from these
            ' exact strings, so renaming an item means changing all of those places.
            SpeedCombo.Items.Clear()
            SpeedCombo.Items.Add("Auto Negotiation")
            SpeedCombo.Items.Add("100Mbps / Full Duplex")
            SpeedCombo.Items.Add("100Mbps / Half Duplex")
            SpeedCombo.Items.Add("10Mbps / Full Duplex")
            SpeedCombo.Items.Add("10Mbps / Half Duplex")

            TimeOutCombo.Items.Clear()
            ' Disable maps to timeout flag 0 and Enable to flag 1, both in the device frame and in
            ' OfflineFile. InpData_Check_Sub also reads this text to decide whether a zero timeout
            ' value is allowed.
            TimeOutCombo.Items.Add("Disable")
            TimeOutCombo.Items.Add("Enable")

            ' The MAC is display-only: it is filled from the device on connect and cleared when
            ' Key_Change loads the defaults.
            MacSet_Text.ReadOnly = True
            MacSet_Text.BackColor = System.Drawing.SystemColors.Control

            ' Each of the four task ports has its own protocol combo. The text TCP/IP is encoded
            ' as 0 and anything else as 1.
            For i = 0 To 3
                PrCombo(i).Items.Clear()
                PrCombo(i).Items.Add("TCP/IP")
                PrCombo(i).Items.Add("UDP/IP")
            Next i

            '初期入力許可設定
            Call Key_Change(0)
            ' Key_Change(0) first puts the buttons in the disconnected state. Then a value other
            ' than 0 or 1 (here 3) writes the default field values, which the offline file below
            ' overwrites when it is requested.
            Call Key_Change(3)
        End If

        'オフラインファイル読込になった場合の処理
        If SetupFileRead(0) = True Then
            ' Errors while applying the offline file are caught and shown. The fields then go
            ' back to the default values.
            Try
                Call R_Disp_Sub_ETH()
            Catch ex As Exception
                ErrMsg = ex
                Call Key_Change(3)
                MsgBox(ErrMsg.Message, MsgBoxStyle.Exclamation, "EH-ETH2 Configurator")
            End Try
            ' Clearing the flag means the offline values are applied once; a later Load applies
            ' them again only if SetupFileRead(0) is set True again.
            SetupFileRead(0) = False
        End If

        ' From here on, any change to field text runs the auto-advance check, whether the user
        ' typed it or R_Disp_Sub filled it on connect.
        IsInitializing = False
    End Sub

    ''' <summary>
    ''' Conn_Command is disabled only while connected (after Key_Change(1)), so the unsent-change
    ''' check runs only then. Set_Data_Sub_ETH at the end runs on every close attempt, including one
    ''' the user cancels by answering No.
    ''' </summary>
    Private Sub frmETHSetting_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Dim MsgBox_Flag As Boolean
        Dim Data_len As Short
        Dim Send_Buf(255) As Byte
        Dim res As String
        res = ""

        If Conn_Command.Enabled = False Then
            'データ衝突チェック
            If InpBak_Check_Sub() = False Then
                ' Fields that fail the silent range checks cannot be packed into bytes, so they
                ' are treated as a change and the user is asked before closing.
                MsgBox_Flag = True
            Else
                'センドデータ作成
                Data_len = Me.SendMake_Data(0, Send_Buf)
                ' Each frame is rebuilt from the current fields and passed to SRDBak_Sub with flag
                ' 1, whereas device reads and verified writes pass flag 0. The test below then
                ' compares entries 0 and 1 of EthIP_BData and of EthTsk_BData, and any difference
                ' counts as an unsent change.
                Call SRDBak_Sub(0, Send_Buf, 1)

                Data_len = Me.SendMake_Data(1, Send_Buf)
                Call SRDBak_Sub(1, Send_Buf, 1)

                'データチェック
                If (SRD_Bak.EthIP_BData(0) <> SRD_Bak.EthIP_BData(1)) Or _
                    (SRD_Bak.EthTsk_BData(0) <> SRD_Bak.EthTsk_BData(1)) Then
                    MsgBox_Flag = True
                Else
                    MsgBox_Flag = False
                End If
            End If

            If MsgBox_Flag = True Then
                ' Speech_F 0 selects the Japanese prompt and any other value the English one;
                ' UnConnect_Command_Click and Def_Command_Click use the same switch.
                If Speech_F = 0 Then
                    res = "変更されています。処理を続行しますか?"
                Else
                    res = "Changed parameter is not updated. Do you proceed?"
                End If
                If MsgBoxResult.Yes = MsgBox(res, MsgBoxStyle.YesNo, "EH-ETH2 Configurator") Then
                    Call Port_Close()
                    Call Key_Change(0)
                Else
                    ' Cancelling keeps the form open and the port connected, but the OfflineFile
                    ' copy below still runs.
                    e.Cancel = True
                End If
            Else
                Call Port_Close()
                Call Key_Change(0)
            End If
        Else
            Call Port_Close()
            Call Key_Change(0)
        End If

        '補間データのバックアップ復帰
        Call Set_Data_Sub_ETH()
    End Sub

    Private Sub IPSet_Text_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles IPSet_Text.TextChanged
        ' One handler serves all four octet boxes of the control array; GetIndex turns the sender
        ' into its index 0-3.
        Dim Index As Short = IPSet_Text.GetIndex(CType(eventSender, System.Windows.Forms.TextBox))
        Dim Len_Data As Short

        If IsInitializing Then Exit Sub

        Len_Data = Len(IPSet_Text(Index).Text)

        ' Auto-advance: once the text reaches MaxLength, focus moves on as if Tab were pressed.
        ' For example, with a MaxLength of 3, typing the third digit jumps to the next octet.
        If Len_Data = IPSet_Text(Index).MaxLength Then
            SendKeys.Send("{Tab}")
        End If
    End Sub

    Private Sub IPSet_Text_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles IPSet_Text.Enter
        Dim Index As Short = IPSet_Text.GetIndex(CType(eventSender, System.Windows.Forms.TextBox))

        IPSet_Text(Index).SelectionStart = 0
        IPSet_Text(Index).SelectionLength = IPSet_Text(Index).TextLength
    End Sub

    Private Sub IPSet_Text_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles IPSet_Text.KeyDown
        Dim KeyCode As Short = eventArgs.KeyCode
        ' Integer division of KeyData by &H10000 leaves only the modifier bits: 1 for Shift, 2 for
        ' Ctrl, 4 for Alt, so Ctrl+Shift gives 3.
        Dim Shift As Short = eventArgs.KeyData \ &H10000
        Dim Index As Short = IPSet_Text.GetIndex(CType(eventSender, System.Windows.Forms.TextBox))

        ' Any error raised while sending keys jumps to the label at the end, so the handler ends
        ' without a message.
        On Error GoTo Err_Renamed

        ' The Left and Right arrows move focus to the previous or next control, so the user can
        ' walk the octet boxes as with Shift+Tab and Tab.
        Select Case KeyCode
            Case System.Windows.Forms.Keys.Left
                Call SendKeys.Send("+{Tab}")
            Case System.Windows.Forms.Keys.Right
                Call SendKeys.Send("{Tab}")
        End Select

Err_Renamed:
    End Sub

    Private Sub IPSet_Text_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles IPSet_Text.Leave
        Dim Index As Short = IPSet_Text.GetIndex(CType(eventSender, System.Windows.Forms.TextBox))

        ' Values above 255 are clamped to 255 and focus is returned so the user sees the
        ' correction; for example, 300 becomes 255. Non-numeric text gives Val 0 and is left
        ' unchanged here, for InpData_Check_Sub to report.
        If Val(IPSet_Text(Index).Text) > 255 Then
            IPSet_Text(Index).Text = "255"
            IPSet_Text(Index).Focus()
        End If
    End Sub

    ''' <summary>
    ''' Same auto-advance as the IP address boxes, applied to the four subnet mask octets.
    ''' </summary>
    Private Sub SNSet_Text_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SNSet_Text.TextChanged
        Dim Index As Short = SNSet_Text.GetIndex(CType(eventSender, System.Windows.Forms.TextBox))
        Dim Len_Data As Short

        If IsInitializing Then Exit Sub

        Len_Data = Len(SNSet_Text(Index).Text)

        If Len_Data = SNSet_Text(Index).MaxLength Then
            SendKeys.Send("{Tab}")
        End If
    End Sub

    Private Sub SNSet_Text_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SNSet_Text.Enter
        Dim Index As Short = SNSet_Text.GetIndex(CType(eventSender, System.Windows.Forms.TextBox))

        SNSet_Text(Index).SelectionStart = 0
        SNSet_Text(Index).SelectionLength = SNSet_Text(Index).TextLength
    End Sub

    Private Sub SNSet_Text_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles SNSet_Text.KeyDown
        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000
        Dim Index As Short = SNSet_Text.GetIndex(CType(eventSender, System.Windows.Forms.TextBox))

        On Error GoTo Err_Renamed

        Select Case KeyCode
            Case System.Windows.Forms.Keys.Left
                Call SendKeys.Send("+{Tab}")
            Case System.Windows.Forms.Keys.Right
                Call SendKeys.Send("{Tab}")
        End Select

Err_Renamed:
    End Sub

    Private Sub SNSet_Text_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SNSet_Text.Leave
        Dim Index As Short = SNSet_Text.GetIndex(CType(eventSender, System.Windows.Forms.TextBox))

        ' Mask octets are clamped to 255 the same way. The mask as a whole is range-checked later
        ' as one 32-bit number in InpData_Check_Sub.
        If Val(SNSet_Text(Index).Text) > 255 Then
            SNSet_Text(Index).Text = "255"
            SNSet_Text(Index).Focus()
        End If
    End Sub

    ''' <summary>
    ''' Same auto-advance for the four default gateway octets.
    ''' </summary>
    Private Sub DGSet_Text_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles DGSet_Text.TextChanged
        Dim Index As Short = DGSet_Text.GetIndex(CType(eventSender, System.Windows.Forms.TextBox))
        Dim Len_Data As Short

        If IsInitializing Then Exit Sub

        Len_Data = Len(DGSet_Text(Index).Text)
        If Len_Data = DGSet_Text(Index).MaxLength Then
            SendKeys.Send("{Tab}")
        End If
    End Sub

    Private Sub DGSet_Text_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles DGSet_Text.Enter
        Dim Index As Short = DGSet_Text.GetIndex(CType(eventSender, System.Windows.Forms.TextBox))

        DGSet_Text(Index).SelectionStart = 0
        DGSet_Text(Index).SelectionLength = DGSet_Text(Index).TextLength
    End Sub

    Private Sub DGSet_Text_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles DGSet_Text.KeyDown
        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000
        Dim Index As Short = DGSet_Text.GetIndex(CType(eventSender, System.Windows.Forms.TextBox))

        On Error GoTo Err_Renamed

        Select Case KeyCode
            Case System.Windows.Forms.Keys.Left
                Call SendKeys.Send("+{Tab}")
            Case System.Windows.Forms.Keys.Right
                Call SendKeys.Send("{Tab}")
        End Select

Err_Renamed:
    End Sub

    Private Sub DGSet_Text_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles DGSet_Text.Leave
        Dim Index As Short = DGSet_Text.GetIndex(CType(eventSender, System.Windows.Forms.TextBox))

        ' Clamping keeps each gateway octet at most 255. An all-255 gateway is rejected later,
        ' while an all-zero gateway is accepted.
        If Val(DGSet_Text(Index).Text) > 255 Then
            DGSet_Text(Index).Text = "255"
            DGSet_Text(Index).Focus()
        End If
    End Sub

    ''' <summary>
    ''' Same auto-advance for the four octets of the diagnosis station address.
    ''' </summary>
    Private Sub IPOther_Text_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles IPOther_Text.TextChanged
        Dim Index As Short = IPOther_Text.GetIndex(CType(eventSender, System.Windows.Forms.TextBox))
        Dim Len_Data As Short

        If IsInitializing Then Exit Sub

        Len_Data = Len(IPOther_Text(Index).Text)

        If Len_Data = IPOther_Text(Index).MaxLength Then
            SendKeys.Send("{Tab}")
        End If
    End Sub

    Private Sub IPOther_Text_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles IPOther_Text.Enter
        Dim Index As Short = IPOther_Text.GetIndex(CType(eventSender, System.Windows.Forms.TextBox))

        IPOther_Text(Index).SelectionStart = 0
        IPOther_Text(Index).SelectionLength = IPOther_Text(Index).TextLength
    End Sub

    Private Sub IPOther_Text_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles IPOther_Text.KeyDown
        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000
        Dim Index As Short = IPOther_Text.GetIndex(CType(eventSender, System.Windows.Forms.TextBox))

        On Error GoTo Err_Renamed

        Select Case KeyCode
            Case System.Windows.Forms.Keys.Left
                Call SendKeys.Send("+{Tab}")
            Case System.Windows.Forms.Keys.Right
                Call SendKeys.Send("{Tab}")
        End Select

Err_Renamed:
    End Sub

    Private Sub IPOther_Text_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles IPOther_Text.Leave
        Dim Index As Short = IPOther_Text.GetIndex(CType(eventSender, System.Windows.Forms.TextBox))

        ' Diagnosis station octets are clamped like the own address. All-zero and all-255 patterns
        ' are rejected later by InpData_Check_Sub.
        If Val(IPOther_Text(Index).Text) > 255 Then
            IPOther_Text(Index).Text = "255"
            IPOther_Text(Index).Focus()
        End If
    End Sub

    Private Sub TOutSet_Text_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TOutSet_Text.Enter
        ' Selecting the whole text on entry lets typing replace the timeout value instead of
        ' appending to it; the port boxes below do the same.
        TOutSet_Text.SelectionStart = 0
        TOutSet_Text.SelectionLength = TOutSet_Text.TextLength
    End Sub
    Private Sub PortSet_Text_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PortSet_Text.Enter
        Dim Index As Short = PortSet_Text.GetIndex(CType(eventSender, System.Windows.Forms.TextBox))

        PortSet_Text(Index).SelectionStart = 0
        PortSet_Text(Index).SelectionLength = PortSet_Text(Index).TextLength

    End Sub
    Private Sub PortNo_Text_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PortNo_Text.Enter
        PortNo_Text.SelectionStart = 0
        PortNo_Text.SelectionLength = PortNo_Text.TextLength
    End Sub
    Public Sub mnuExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuExit.Click
		' Closing goes through frmETHSetting_FormClosing, so the unsent-change prompt and the
		' OfflineFile copy apply to both the menu item and the exit button.
		Me.Close()
	End Sub
	
	Private Sub Exit_Command_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Exit_Command.Click
		Me.Close()
	End Sub
    'ファイルメニュー 操作マニュアル
    Private Sub mnuOperationManual_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOperationManual.Click
        Call PDF_DClass.PDF_Sub()
    End Sub
    Public Sub mnuAbout_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuAbout.Click
        ' The About dialog opens modally at this form's top-left corner.
        frmVerRev.Left = Me.Left
        frmVerRev.Top = Me.Top
        frmVerRev.ShowDialog()
    End Sub
	Public Sub mnuConnection_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuConnection.Click
		' Each menu item calls the matching button handler with the button as sender, so both
		' paths share one implementation; disconnect, check, set and default follow the same
		' pattern.
		Conn_Command_Click(Conn_Command, New System.EventArgs())
	End Sub
	
	Private Sub Conn_Command_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Conn_Command.Click
		' Reads the device's current settings into the form. The form is disabled during the
		' transfer, and the buttons switch to the connected state once InitComm succeeds, before
		' any read. Any failed read switches them back with Key_Change(0) and stops, leaving
		' fields filled by earlier reads as they are.
		Dim J As Byte
		Dim ret As String
		Dim RecvData(255) As Byte
		Dim res As String
		res = ""
		
		Call Enabled_Change(False)
		
		If InitComm = False Then
			Call Enabled_Change(True)
			Exit Sub
		End If
		
		'全てのキーの入力を制限する
		Call Key_Change(1)
		
		'ASR取得
		If Ser_Ins_F = 0 Then
			' Six ASR own port numbers are read one by one (J = 1 to 6) into
			' P_CK.ASROwn_Port(1..6). Def_Command_Click and InpData_Check_Sub later refuse task or
			' diagnosis ports equal to any of them.
			For J = 1 To 6
				If Receive_ConnectMON(J, RecvData) = True Then
					ret = ChangeRecvData(RecvData, 2, 0, 6)
					P_CK.ASROwn_Port(J) = HexToDec(ret, CByte(ret.Length))
				Else
					Call Key_Change(0)
					Call Enabled_Change(True)
					Exit Sub
				End If
			Next J

			'MAC読み込み
			If Receive_RPMA(res) = True Then
				'Receiveチェック
				MacSet_Text.Text = Mac_Disp_Set(res)

				' The IP response is shown and stored with SRDBak_Sub flag 0 before the task
				' response is requested, so a failed task read leaves the address fields already
				' updated.
				If Receive_IPMON(RecvData) = True Then
					'IP読み込み
					Call R_Disp_Sub(0, RecvData)
					Call SRDBak_Sub(0, RecvData, 0)

					If Receive_TSKMON(RecvData) = True Then
						'Receiveチェック
						Call R_Disp_Sub(1, RecvData)
						Call SRDBak_Sub(1, RecvData, 0)
					Else
						Call Key_Change(0)
						Call Enabled_Change(True)
						Exit Sub
					End If

					' Lets pending window messages run, such as repainting the newly filled
					' fields, before the form is re-enabled.
					System.Windows.Forms.Application.DoEvents()
				Else
					Call Key_Change(0)
					Call Enabled_Change(True)
					Exit Sub
				End If
			Else
				Call Key_Change(0)
				Call Enabled_Change(True)
				Exit Sub
			End If
		Else
			' Same sequence using the _ETH routines, chosen when Ser_Ins_F is non-zero.
			For J = 1 To 6
				If Receive_ConnectMON_ETH(J, RecvData) = True Then
					ret = ChangeRecvData(RecvData, 2, 0, 6)
					P_CK.ASROwn_Port(J) = HexToDec(ret, CByte(ret.Length))
				Else
					Call Key_Change(0)
					Call Enabled_Change(True)
					Exit Sub
				End If
			Next J

			'MAC読み込み
			If Receive_RPMA_ETH(res) = True Then
				'Receiveチェック
				MacSet_Text.Text = Mac_Disp_Set(res)

				If Receive_IPMON_ETH(RecvData) = True Then
					'IP読み込み
					Call R_Disp_Sub(0, RecvData)
					Call SRDBak_Sub(0, RecvData, 0)

					If Receive_TSKMON_ETH(RecvData) = True Then
						'Receiveチェック
						Call R_Disp_Sub(1, RecvData)
						Call SRDBak_Sub(1, RecvData, 0)
					Else
						Call Key_Change(0)
						Call Enabled_Change(True)
						Exit Sub
					End If

					System.Windows.Forms.Application.DoEvents()
				Else
					Call Key_Change(0)
					Call Enabled_Change(True)
					Exit Sub
				End If
			Else
				Call Key_Change(0)
				Call Enabled_Change(True)
				Exit Sub
			End If
		End If
		
		' Only the full success path reaches here; the buttons stay in the connected state set by
		' Key_Change(1).
		Call Enabled_Change(True)
	End Sub
	
	Public Sub mnuUnConnection_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuUnConnection.Click
		UnConnect_Command_Click(UnConnect_Command, New System.EventArgs())
	End Sub
	
	''' <summary>
	''' Runs the same unsent-change test as frmETHSetting_FormClosing, but answering No simply keeps
	''' the connection open. Nothing is written to OfflineFile here.
	''' </summary>
	Private Sub UnConnect_Command_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles UnConnect_Command.Click
        Dim MsgBox_Flag As Boolean
        Dim Data_len As Short
        Dim Send_Buf(255) As Byte
        Dim res As String
        res = ""

        'データ衝突チェック
        If InpBak_Check_Sub() = False Then
            MsgBox_Flag = True
        Else
            'センドデータ作成
            Data_len = Me.SendMake_Data(0, Send_Buf)
            Call SRDBak_Sub(0, Send_Buf, 1)

            Data_len = Me.SendMake_Data(1, Send_Buf)
            Call SRDBak_Sub(1, Send_Buf, 1)

            'データチェック
            If (SRD_Bak.EthIP_BData(0) <> SRD_Bak.EthIP_BData(1)) Or _
                (SRD_Bak.EthTsk_BData(0) <> SRD_Bak.EthTsk_BData(1)) Then
                MsgBox_Flag = True
            Else
                MsgBox_Flag = False
            End If
        End If

        If MsgBox_Flag = True Then
            If Speech_F = 0 Then
                res = "変更されています。処理を続行しますか?"
            Else
                res = "Changed parameter is not updated. Do you proceed?"
            End If
            ' Yes closes the port and returns the buttons to the disconnected state; No leaves the
            ' connection and the fields untouched.
            If MsgBoxResult.Yes = MsgBox(res, MsgBoxStyle.YesNo, "EH-ETH2 Configurator") Then
                Call Port_Close()
                Call Key_Change(0)
            End If
        Else
            Call Port_Close()
            Call Key_Change(0)
        End If
    End Sub
	
	Public Sub mnuCheck_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuCheck.Click
		Call Check_Command_Click(Check_Command, New System.EventArgs())
	End Sub
	
	''' <summary>
	''' Validation only. InpData_Check_Sub shows its own message on failure, and message 27 appears
	''' only when every check passes.
	''' </summary>
	Private Sub Check_Command_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check_Command.Click
		Call Enabled_Change(False)
		
		If InpData_Check_Sub() = False Then
			Call Enabled_Change(True)
		Else
			Call Enabled_Change(True)
			Call Message_Disp(27, "")
		End If
	End Sub
	
	Public Sub mnuSet_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuSet.Click
		Call Setting_Command_Click(Setting_Command, New System.EventArgs())
	End Sub
	
	Private Sub Setting_Command_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Setting_Command.Click
		' Writes the form to the device. After validation, frame 0 (addresses and speed) and frame
		' 1 (task ports and timeout) are sent and both monitors are read back; each returned
		' payload must match what was sent. Only then are the read-back bytes stored with
		' SRDBak_Sub flag 0, so a later close sees no change. A mismatch shows message 13 and also
		' closes the port, while a failed transfer only returns the buttons to the disconnected
		' state.
		Dim S_Len(1) As Short
		Dim S_Data1(255) As Byte
		Dim S_Data2(255) As Byte
		Dim R_Data1(255) As Byte
		Dim R_Data2(255) As Byte
		
		Call Enabled_Change(False)
		
		If InpData_Check_Sub = False Then
			Call Enabled_Change(True)
			Exit Sub
		End If

        If Ser_Ins_F = 0 Then
            'シリアル/イーサネット兼用機用
            S_Len(0) = SendMake_Data(0, S_Data1)
            If Trans_DATA(S_Data1) = True Then
                S_Len(1) = SendMake_Data(1, S_Data2)
                If Trans_DATA(S_Data2) = True Then
                    'データの受信チェック
                    If Receive_IPMON(R_Data1) = True Then
                        If Receive_TSKMON(R_Data2) = True Then
                            If SRDataCK(0, S_Data1, R_Data1, S_Len(0)) = True Then
                                If SRDataCK(1, S_Data2, R_Data2, S_Len(1)) = True Then
                                    Call SRDBak_Sub(0, R_Data1, 0)
                                    Call SRDBak_Sub(1, R_Data2, 0)
                                Else
                                    Call Message_Disp(13, "")
                                    Call Port_Close()
                                    Call Key_Change(0)
                                    Call Enabled_Change(True)
                                    Exit Sub
                                End If
                            Else
                                Call Message_Disp(13, "")
                                Call Port_Close()
                                Call Key_Change(0)
                                Call Enabled_Change(True)
                                Exit Sub
                            End If
                        Else
                            Call Key_Change(0)
                            Call Enabled_Change(True)
                            Exit Sub
                        End If
                    Else
                        Call Key_Change(0)
                        Call Enabled_Change(True)
                        Exit Sub
                    End If
                Else
                    Call Key_Change(0)
                    Call Enabled_Change(True)
                    Exit Sub
                End If
            Else
                Call Key_Change(0)
                Call Enabled_Change(True)
                Exit Sub
            End If
        Else
            'イーサネットコマンド送信
            S_Len(0) = SendMake_Data(0, S_Data1)
            If Trans_DATA_ETH(S_Data1) = True Then
                S_Len(1) = SendMake_Data(1, S_Data2)
                If Trans_DATA_ETH(S_Data2) = True Then
                    'データの受信チェック
                    If Receive_IPMON_ETH(R_Data1) = True Then
                        If Receive_TSKMON_ETH(R_Data2) = True Then
                            If SRDataCK(0, S_Data1, R_Data1, S_Len(0)) = True Then
                                If SRDataCK(1, S_Data2, R_Data2, S_Len(1)) = True Then
                                    Call SRDBak_Sub(0, R_Data1, 0)
                                    Call SRDBak_Sub(1, R_Data2, 0)
                                Else
                                    Call Message_Disp(13, "")
                                    Call Port_Close()
                                    Call Key_Change(0)
                                    Call Enabled_Change(True)
                                    Exit Sub
                                End If
                            Else
                                Call Message_Disp(13, "")
                                Call Port_Close()
                                Call Key_Change(0)
                                Call Enabled_Change(True)
                                Exit Sub
                            End If
                        Else
                            Call Key_Change(0)
                            Call Enabled_Change(True)
                            Exit Sub
                        End If
                    Else
                        Call Key_Change(0)
                        Call Enabled_Change(True)
                        Exit Sub
                    End If
                Else
                    Call Key_Change(0)
                    Call Enabled_Change(True)
                    Exit Sub
                End If
            Else
                Call Key_Change(0)
                Call Enabled_Change(True)
                Exit Sub
            End If
        End If

        Call Enabled_Change(True)
		' Message 2 is shown only when both frames were written and verified.
		Call Message_Disp(2, "")
	End Sub
	
	Public Sub mnuDef_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuDef.Click
		Call Def_Command_Click(Def_Command, New System.EventArgs())
	End Sub
	
	Private Sub Def_Command_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Def_Command.Click
		' Asks for confirmation first; No leaves everything untouched. It then refuses to continue
		' if the default ports collide with any ASR own port read at connect time. Otherwise it
		' sends the IP/port default command and re-reads both monitors. The fields are never set
		' locally here; they change only through that re-read.
		Dim i, j As Integer
		Dim Errmsg As String
		Dim RecvData(255) As Byte
		Dim PData(3) As Integer
		Dim OData(5) As Integer
		Dim res As String
		res = ""
		
		If Speech_F = 0 Then
			res = "デフォルト値をセットします！"
		Else
			res = "Default value is set!"
		End If
		If MsgBoxResult.No = MsgBox(res, MsgBoxStyle.YesNo, "Ethernet Parameters") Then
			Exit Sub
		End If
		
		Call Enabled_Change(False)
		
		' Default Port No
		For i = 0 To 3
			' 3004 to 3007 are the same task ports that Key_Change writes as defaults.
			PData(i) = 3004 + i
		Next i
		
		'Other Station Port No
		For i = 0 To 5
			' ASROwn_Port is indexed 1 to 6, so ASR n lands in OData(n-1).
			OData(i) = CInt(Val(P_CK.ASROwn_Port(i + 1)))
		Next i
		
		' Select Case 4000 with a list of cases matches if any of the six ASR ports equals 4000,
		' the default diagnosis port Key_Change writes. The loop then finds the first such ASR so
		' the error names it 1-based; for example, OData(2) = 4000 stops j at 2 and shows 3.
		Select Case 4000
			Case OData(0), OData(1), OData(2), OData(3), OData(4), OData(5)
				For j = 0 To 5
					If OData(j) = 4000 Then
						Exit For
					End If
				Next j
				
				Errmsg = "Other station for Diagnosis Port No."
				Call Error_Disp(&HE0S, &H1203S, Errmsg, Format(j + 1, "0"), "")
				Call Enabled_Change(True)
				Exit Sub
		End Select
		
		' Each default task port is checked the same way. For example, if ASR 4 uses 3006, then
		' PData(2) matches OData(3), j stops at 3 and error &H1305 names ASR 4.
		For i = 0 To 3
			Select Case PData(i)
				Case OData(0), OData(1), OData(2), OData(3), OData(4), OData(5)
					For j = 0 To 5
						If OData(j) = PData(i) Then
							Exit For
						End If
					Next j
					
					Errmsg = "Task Code Logical Port No."
					Call Error_Disp(&HE0S, &H1305S, Errmsg, Format(j + 1, "0"), "")
					Call Enabled_Change(True)
					Exit Sub
			End Select
		Next i

        If Ser_Ins_F = 0 Then
            'シリアル/イーサネット兼用機用
            'IP/ポート番号デフォルト値で設定
            If Trans_IPDEF() = True Then
                '再セット後の再モニタ
                If Receive_IPMON(RecvData) = True Then
                    ' After the default command the device is re-monitored. The responses are
                    ' displayed and stored with flag 0 exactly as on connect, so the defaults
                    ' become the saved state for the unsent-change check.
                    Call R_Disp_Sub(0, RecvData)

                    Call SRDBak_Sub(0, RecvData, 0)

                    If Receive_TSKMON(RecvData) = True Then
                        '再セット後の再モニタ
                        Call R_Disp_Sub(1, RecvData)

                        Call SRDBak_Sub(1, RecvData, 0)
                    Else
                        Call Key_Change(0)
                        Call Enabled_Change(True)
                        Exit Sub
                    End If

                    System.Windows.Forms.Application.DoEvents()
                Else
                    Call Key_Change(0)
                    Call Enabled_Change(True)
                    Exit Sub
                End If
            Else
                Call Key_Change(0)
                Call Enabled_Change(True)
                Exit Sub
            End If
        Else
            'IP/ポート番号デフォルト値で設定
            If Trans_IPDEF_ETH() = True Then
                '再セット後の再モニタ
                If Receive_IPMON_ETH(RecvData) = True Then
                    Call R_Disp_Sub(0, RecvData)

                    Call SRDBak_Sub(0, RecvData, 0)

                    If Receive_TSKMON_ETH(RecvData) = True Then
                        '再セット後の再モニタ
                        Call R_Disp_Sub(1, RecvData)

                        Call SRDBak_Sub(1, RecvData, 0)
                    Else
                        Call Key_Change(0)
                        Call Enabled_Change(True)
                        Exit Sub
                    End If

                    System.Windows.Forms.Application.DoEvents()
                Else
                    Call Key_Change(0)
                    Call Enabled_Change(True)
                    Exit Sub
                End If
            Else
                Call Key_Change(0)
                Call Enabled_Change(True)
                Exit Sub
            End If
        End If

        Call Enabled_Change(True)
		' This is the same completion message Setting_Command_Click shows after a verified write.
		Call Message_Disp(2, "")
	End Sub
	
	''' <summary>
	''' Builds one write frame from the fields into S_Data and returns its payload length. S_F 0
	''' packs the address settings and S_F 1 the task settings. Ser_Ins_F picks the header: three
	''' bytes (&amp;H02, 22, command) when 0, otherwise two bytes (21, command); the command byte is
	''' 17 for frame 0 and 19 for frame 1. For S_F 0 and 1 the payload is 20 bytes either way. The
	''' fields must already have passed InpData_Check_Sub or InpBak_Check_Sub, because CByte raises
	''' an overflow on octets above 255.
	''' </summary>
	Private Function SendMake_Data(ByVal S_F As Byte, ByRef S_Data() As Byte) As Short
        Dim Index As Short
        Dim Long_Data As Integer
		Dim Total_Len As Short
		Total_Len = 0
		
		' ReDim without Preserve gives a fresh zero-filled buffer, so any byte never assigned
		' stays 0. The timeout flag is one example, when TimeOutCombo matches neither text.
		ReDim S_Data(255)
		
		Select Case S_F
			Case 0 ' コマンド０ WR
				If Ser_Ins_F = 0 Then
                    'シリアル/イーサネット兼用機
					'Header
					S_Data(Total_Len) = &H2S
					Total_Len = Total_Len + 1
					S_Data(Total_Len) = 22
					Total_Len = Total_Len + 1
					S_Data(Total_Len) = 17
					Total_Len = Total_Len + 1
				Else
                    'イーサネット単独機
					'Header
                    S_Data(Total_Len) = 21
					Total_Len = Total_Len + 1
					S_Data(Total_Len) = 17
					Total_Len = Total_Len + 1
				End If

				'IPアドレス
				For Index = 0 To 3
					' Frame 0 payload order: 4 own IP octets, 4 mask octets, 4 diagnosis IP
					' octets, 2 port bytes, 4 gateway octets, a zero byte and the speed code, 20
					' bytes in all. R_Disp_Sub reads them back in the same order.
					S_Data(Total_Len) = CByte(Val(IPSet_Text(Index).Text))
					Total_Len = Total_Len + 1
				Next Index
				'サブネットマスク
				For Index = 0 To 3
					S_Data(Total_Len) = CByte(Val(SNSet_Text(Index).Text))
					Total_Len = Total_Len + 1
				Next Index
				'補間データのIPアドレス
				For Index = 0 To 3
					S_Data(Total_Len) = CByte(Val(IPOther_Text(Index).Text))
					Total_Len = Total_Len + 1
				Next Index
				'補間データのポートNo
                Long_Data = CInt(Val(PortNo_Text.Text))
				' Ports are sent high byte first. For 4000 = &H0FA0, (4000 And &HFF00) / 256 =
				' 3840 / 256 = 15, and 4000 And &HFF = 160.
				S_Data(Total_Len) = CByte(((Long_Data And &HFF00) / 256))
				Total_Len = Total_Len + 1
				S_Data(Total_Len) = CByte((Long_Data And &HFFS))
				Total_Len = Total_Len + 1

				'デフォルトゲートウェイ
				For Index = 0 To 3
					S_Data(Total_Len) = CByte(Val(DGSet_Text(Index).Text))
					Total_Len = Total_Len + 1
				Next Index

				'入力データなし
				S_Data(Total_Len) = 0
				Total_Len = Total_Len + 1

                '接続回線速度
                Select Case SpeedCombo.Text
                    Case "Auto Negotiation"
                        S_Data(Total_Len) = 0
                    Case "100Mbps / Full Duplex"
                        S_Data(Total_Len) = 1
                    Case "100Mbps / Half Duplex"
                        S_Data(Total_Len) = 2
                    Case "10Mbps / Full Duplex"
                        S_Data(Total_Len) = 3
                    Case "10Mbps / Half Duplex"
                        S_Data(Total_Len) = 4
                    Case Else
                        S_Data(Total_Len) = 0
                End Select

			Case 1 ' コマンド１ WR
				If Ser_Ins_F = 0 Then
                    'シリアル/イーサネット兼用機
					'Header
					S_Data(Total_Len) = &H2S
					Total_Len = Total_Len + 1
					S_Data(Total_Len) = 22
					Total_Len = Total_Len + 1
					S_Data(Total_Len) = 19
					Total_Len = Total_Len + 1
				Else
                    'イーサネット単独機
					'Header
                    S_Data(Total_Len) = 21
					Total_Len = Total_Len + 1
					S_Data(Total_Len) = 19
					Total_Len = Total_Len + 1
				End If

				' Frame 1 payload: four groups of port high byte, port low byte, a zero byte and a
				' protocol byte (0 for TCP/IP, 1 otherwise), then a zero byte, the timeout flag
				' and the 2-byte timeout value. That is 16 + 4 = 20 bytes.
				For Index = 0 To 3
					'PORT
					Long_Data = CInt(Val(PortSet_Text(Index).Text))
					S_Data(Total_Len) = CByte(((Long_Data And &HFF00) / 256))
					Total_Len = Total_Len + 1
					S_Data(Total_Len) = CByte((Long_Data And &HFFS))
					Total_Len = Total_Len + 1
					'DATA LENGTH
					S_Data(Total_Len) = 0
					Total_Len = Total_Len + 1
					'PROTCOL
					If PrCombo(Index).Text = "TCP/IP" Then
						S_Data(Total_Len) = 0
					Else
						S_Data(Total_Len) = 1
					End If
					Total_Len = Total_Len + 1
				Next Index

				'入力データなし
				S_Data(Total_Len) = 0
				Total_Len = Total_Len + 1

                'タイムアウト
                Select Case TimeOutCombo.Text
                    Case "Disable"
                        S_Data(Total_Len) = 0
                    Case "Enable"
                        S_Data(Total_Len) = 1
                End Select
                Total_Len = Total_Len + 1

                'タイムアウトデータ
                Long_Data = CInt(Val(TOutSet_Text.Text))
                S_Data(Total_Len) = CByte(((Long_Data And &HFF00) / 256))
                Total_Len = Total_Len + 1
                ' As in frame 0, the last byte leaves Total_Len on its own index.
                S_Data(Total_Len) = CByte((Long_Data And &HFFS))
		End Select
		
		' Trace with Ser_Ins_F = 0: the 3-byte header plus 20 payload bytes leave Total_Len at 22.
		' It becomes 23 and is passed to Sum_Check_Sub, and 23 - 3 = 20 is returned. With the
		' 2-byte header, Total_Len ends at 21 and 21 - 1 = 20. The final ReDim Preserve trims the
		' buffer to indices 0..23 or 0..21 respectively.
		If Ser_Ins_F = 0 Then
            'シリアル/イーサネット兼用機
			'ＣＳ値作成
			Total_Len = Total_Len + 1
			Call Sum_Check_Sub(S_Data, Total_Len)
			
			'返す送信バイト数
			SendMake_Data = Total_Len - 3
		Else
            'イーサネット単独機
			'返す送信バイト数
			SendMake_Data = Total_Len - 1
		End If
		
		'最後１バイトの余計なでーたを消す　2<==CSの番号
		ReDim Preserve S_Data(Total_Len)
	End Function
	
	'''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
	'関数名 : Private sub R_Disp_Sub
	'
	'機能 : 設定値表示処理
	'
	'返り値 : なし
	'
	'機能説明 : 設定値を画面上に表示する
	'
	'備考 : なし
	'
	'''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
	Private Sub R_Disp_Sub(ByVal Command As Byte, ByVal R_Data() As Byte)
        ' Command 0 fills the address fields and Command 1 the task fields from a monitor
        ' response. Fields are taken in the order SendMake_Data writes them. The counts are
        ' 4+4+4+2+4+2 for Command 0 and 4×(2+2)+2+2 for Command 1, both 20 bytes. Point starts at
        ' 0 and is handed to every ChangeRecvData call.
        Dim Index, ASR_No, Point, Long_Data As Short
        Dim res As String
        res = ""
        Point = 0
		
		Select Case Command
			Case 0 'ＩＰアドレス等の取得
				'IPｱﾄﾞﾚｽ（自己ｽﾃｰｼｮﾝ）
                res = ChangeRecvData(R_Data, 4, 0, Point)
                For Index = 0 To 3
                    ' res carries two characters per octet, so Index selects characters Index*2+1
                    ' and Index*2+2; for example, Index 3 takes characters 7 and 8.
                    IPSet_Text(Index).Text = HexToDec(Mid(res, (Index * 2) + 1, 2), 2)
				Next Index
                'ｻﾌﾞﾈｯﾄﾏｽｸ（自己ｽﾃｰｼｮﾝ）
                res = ChangeRecvData(R_Data, 4, 0, Point)
                For Index = 0 To 3
                    SNSet_Text(Index).Text = HexToDec(Mid(res, (Index * 2) + 1, 2), 2)
				Next Index
				'補間データ
                res = ChangeRecvData(R_Data, 4, 0, Point)
                For Index = 0 To 3
                    IPOther_Text(Index).Text = HexToDec(Mid(res, (Index * 2) + 1, 2), 2)
				Next Index
                'PORT
                res = ChangeRecvData(R_Data, 2, 0, Point)
                PortNo_Text.Text = HexToDec(res, CByte(res.Length))
                'デフォルトゲートウェイ
                res = ChangeRecvData(R_Data, 4, 0, Point)
                For Index = 0 To 3
                    DGSet_Text(Index).Text = HexToDec(Mid(res, (Index * 2) + 1, 2), 2)
                Next Index
                '接続回線速度
                res = ChangeRecvData(R_Data, 2, 0, Point)
                ' The 2-byte speed read spans the zero byte and the speed code of the frame 0
                ' layout. Values 0-4 pick a combo item, and any other value shows Auto
                ' Negotiation.
                Long_Data = CShort(HexToLong(res, res.Length))
                Select Case Long_Data
                    Case 0
                        SpeedCombo.Text = "Auto Negotiation"
                    Case 1
                        SpeedCombo.Text = "100Mbps / Full Duplex"
                    Case 2
                        SpeedCombo.Text = "100Mbps / Half Duplex"
                    Case 3
                        SpeedCombo.Text = "10Mbps / Full Duplex"
                    Case 4
                        SpeedCombo.Text = "10Mbps / Half Duplex"
                    Case Else
                        SpeedCombo.Text = "Auto Negotiation"
                End Select

			Case 1 'タスクコードデータ
				For ASR_No = 0 To 3
					
					'GET LOGICAL PORT NO
                    res = ChangeRecvData(R_Data, 2, 0, Point)
                    PortSet_Text(ASR_No).Text = HexToDec(res, CByte(res.Length))
					'PROTOCOL
                    res = ChangeRecvData(R_Data, 2, 0, Point)
                    Long_Data = CShort(HexToLong(res, res.Length))
                    ' Protocol 0 shows TCP/IP and any non-zero value UDP/IP, the reverse of the
                    ' 0/1 coding in SendMake_Data.
                    If Long_Data = 0 Then
                        PrCombo(ASR_No).Text = "TCP/IP"
                    Else
                        PrCombo(ASR_No).Text = "UDP/IP"
                    End If
				Next ASR_No

                'GET TIMEOUT
                res = ChangeRecvData(R_Data, 2, 0, Point)
                Long_Data = CShort(HexToLong(res, res.Length))
                ' Timeout flag 0 shows Disable; any other value shows Enable.
                If Long_Data = 0 Then
                    TimeOutCombo.Text = "Disable"
                Else
                    TimeOutCombo.Text = "Enable"
                End If
                'TIMEOUT DATA
                res = ChangeRecvData(R_Data, 2, 0, Point)
                TOutSet_Text.Text = HexToDec(res, CByte(res.Length))
		End Select
	End Sub
	
	''' <summary>
	''' Validates every field in a fixed order and stops at the first problem, showing its message
	''' through Message_Disp or Error_Disp and returning False. A Numeric_Check_Sub result of 0
	''' means valid, and 1, 2 or 3 are the failure kinds mapped below. The octet groups share
	''' messages 5, 6 and 7, while the port fields report Error_Disp codes.
	''' </summary>
	Private Function InpData_Check_Sub() As Boolean
		Dim Index As Short
		Dim Index2 As Integer
		Dim ErrMsg As String
		Dim TaskNo(3) As Integer
		Dim OtherNo(5) As Integer
		Dim ErrCode As Byte
		
		InpData_Check_Sub = True
		ErrMsg = ""
		
		For Index = 0 To 3
			' The loop exits at the first bad octet, so ErrCode describes that octet. When all
			' four pass, ErrCode is 0 and no case matches.
			ErrCode = Numeric_Check_Sub(IPSet_Text(Index).Text, True, 0, 255)
			If ErrCode Then
				Exit For
			End If
		Next Index
		Select Case ErrCode
			Case 1
				ErrMsg = "IP address."
				Call Message_Disp(5, ErrMsg)
				InpData_Check_Sub = False
				Exit Function
			Case 2
				ErrMsg = "IP address."
				Call Message_Disp(6, ErrMsg)
				InpData_Check_Sub = False
				Exit Function
			Case 3
				ErrMsg = "IP address."
				Call Message_Disp(7, ErrMsg)
				InpData_Check_Sub = False
				Exit Function
		End Select
		
		' All-zero and all-255 own addresses are both refused with code &H1101.
		If Val(IPSet_Text(0).Text) = (0) And Val(IPSet_Text(1).Text) = (0) And Val(IPSet_Text(2).Text) = (0) And Val(IPSet_Text(3).Text) = (0) Then
			ErrMsg = "IP address."
			Call Error_Disp(&HE0S, &H1101S, ErrMsg, "", "")
			InpData_Check_Sub = False
			Exit Function
		End If
		
		If Val(IPSet_Text(0).Text) = (255) And Val(IPSet_Text(1).Text) = (255) And Val(IPSet_Text(2).Text) = (255) And Val(IPSet_Text(3).Text) = (255) Then
			ErrMsg = "IP address."
			Call Error_Disp(&HE0S, &H1101S, ErrMsg, "", "")
			InpData_Check_Sub = False
			Exit Function
		End If
		
		For Index = 0 To 3
			ErrCode = Numeric_Check_Sub(SNSet_Text(Index).Text, True, 0, 255)
			If ErrCode Then
				Exit For
			End If
		Next Index
		Select Case ErrCode
			Case 1
				ErrMsg = "Subnet mask."
				Call Message_Disp(5, ErrMsg)
				InpData_Check_Sub = False
				Exit Function
			Case 2
				ErrMsg = "Subnet mask."
				Call Message_Disp(6, ErrMsg)
				InpData_Check_Sub = False
				Exit Function
			Case 3
				ErrMsg = "Subnet mask."
				Call Message_Disp(7, ErrMsg)
				InpData_Check_Sub = False
				Exit Function
		End Select
		
		' An all-255 mask gets its own code, &H1104, before the general range test.
		If Val(SNSet_Text(0).Text) = (255) And Val(SNSet_Text(1).Text) = (255) And Val(SNSet_Text(2).Text) = (255) And Val(SNSet_Text(3).Text) = (255) Then
			ErrMsg = "Subnet mask."
			Call Error_Disp(&HE0S, &H1104S, ErrMsg, "", "")
			InpData_Check_Sub = False
			Exit Function
		End If
		
		Dim SubNet As Long
		' The mask is folded into one 32-bit number. For octets 255, 255, 255, 0: 255×16777216 +
		' 255×65536 + 255×256 + 0 = 4294967040, inside the accepted range of 4278190080 (first
		' octet 255, rest 0) to 4294967288 (last octet 248). A first octet below 255 always fails,
		' since 254 with all others 255 gives only 4278190079.
		SubNet = (Val(SNSet_Text(0).Text) * (256 ^ 3)) + (Val(SNSet_Text(1).Text) * (256 ^ 2)) + (Val(SNSet_Text(2).Text) * (256 ^ 1)) + Val(SNSet_Text(3).Text)
        If SubNet < 4278190080 Or SubNet > 4294967288 Then

            ErrMsg = "Subnet mask."
			Call Error_Disp(&HE0S, &H1102S, ErrMsg, "", "")
			InpData_Check_Sub = False
			Exit Function
		End If
		
		For Index = 0 To 3
			ErrCode = Numeric_Check_Sub(DGSet_Text(Index).Text, True, 0, 255)
			If ErrCode Then
				Exit For
			End If
		Next Index
		Select Case ErrCode
			Case 1
				ErrMsg = "Default gateway."
				Call Message_Disp(5, ErrMsg)
				InpData_Check_Sub = False
				Exit Function
			Case 2
				ErrMsg = "Default gateway."
				Call Message_Disp(6, ErrMsg)
				InpData_Check_Sub = False
				Exit Function
			Case 3
				ErrMsg = "Default gateway."
				Call Message_Disp(7, ErrMsg)
				InpData_Check_Sub = False
				Exit Function
		End Select
		
		' The gateway may be all zeros, which is the default, but not all 255.
		If Val(DGSet_Text(0).Text) = (255) And Val(DGSet_Text(1).Text) = (255) And Val(DGSet_Text(2).Text) = (255) And Val(DGSet_Text(3).Text) = (255) Then
			ErrMsg = "Default gateway."
			Call Error_Disp(&HE0S, &H1103S, ErrMsg, "", "")
			InpData_Check_Sub = False
			Exit Function
		End If
		
		'タスクポート
		For Index = 0 To 3
			' Task ports must be 1-65535. Codes 2 and 3 both report &H1301 with the port's number;
			' code 1 uses the generic message 5 like the octet fields.
			ErrCode = Numeric_Check_Sub(PortSet_Text(Index).Text, True, 1, 65535)
			If ErrCode Then
				Exit For
			End If
		Next Index
		Select Case ErrCode
			Case 1
				ErrMsg = "Task Code Logical Port No."
				Call Message_Disp(5, ErrMsg)
				InpData_Check_Sub = False
				Exit Function
			Case 2
				ErrMsg = "Task Code Logical Port No."
				' Index is still at the failing port, so Index + 1 is its 1-based number; a bad
				' third port shows 3.
				Call Error_Disp(&HE0S, &H1301S, ErrMsg, Format(Index + 1, "0"), "")
				InpData_Check_Sub = False
				Exit Function
			Case 3
				ErrMsg = "Task Code Logical Port No."
				Call Error_Disp(&HE0S, &H1301S, ErrMsg, Format(Index + 1, "0"), "")
				InpData_Check_Sub = False
				Exit Function
		End Select
		
		'ポート重複
		For Index = 0 To 3
			' ErrCode is 0 here because every port passed. It becomes 4 only when one of the six
			' pairwise comparisons finds two equal task ports.
			TaskNo(Index) = CInt(Val(PortSet_Text(Index).Text))
		Next Index
		
		If TaskNo(0) = TaskNo(1) Or TaskNo(0) = TaskNo(2) Or TaskNo(0) = TaskNo(3) Then
			ErrCode = 4
		ElseIf TaskNo(1) = TaskNo(2) Or TaskNo(1) = TaskNo(3) Then 
			ErrCode = 4
		ElseIf TaskNo(2) = TaskNo(3) Then 
			ErrCode = 4
		End If
		If ErrCode = 4 Then
			Call Message_Disp(8, "Task Code Logical Port No.")
			InpData_Check_Sub = False
			Exit Function
		End If

        'タイムアウト
        If TimeOutCombo.Text = "Enable" Then
            ErrCode = Numeric_Check_Sub(TOutSet_Text.Text, True, 1, 65535)
        Else
            ErrCode = Numeric_Check_Sub(TOutSet_Text.Text, True, 0, 65535)
        End If
        Select Case ErrCode
            Case 1
                ErrMsg = "Timeout value."
                Call Message_Disp(5, ErrMsg)
                InpData_Check_Sub = False
                Exit Function
            Case 2
                ErrMsg = "Timeout value."
                Call Error_Disp(&HE0S, &H1303S, ErrMsg, "", "")
                InpData_Check_Sub = False
                Exit Function
            Case 3
                ErrMsg = "Timeout value."
                Call Error_Disp(&HE0S, &H1303S, ErrMsg, "", "")
                InpData_Check_Sub = False
                Exit Function
        End Select

        '診断対象外局IPアドレス
        For Index = 0 To 3
            ErrCode = Numeric_Check_Sub(IPOther_Text(Index).Text, True, 0, 255)
            If ErrCode Then
                Exit For
            End If
        Next Index
        Select Case ErrCode
            Case 1
                ErrMsg = "IP address of other station."
                Call Message_Disp(5, ErrMsg)
                InpData_Check_Sub = False
                Exit Function
            Case 2
                ErrMsg = "IP address of other station."
                Call Message_Disp(6, ErrMsg)
                InpData_Check_Sub = False
                Exit Function
            Case 3
                ErrMsg = "IP address of other station."
                Call Message_Disp(7, ErrMsg)
                InpData_Check_Sub = False
                Exit Function
        End Select

        ' A diagnosis station address of all zeros or all 255 is refused with code &H1201.
        If Val(IPOther_Text(0).Text) = (0) And Val(IPOther_Text(1).Text) = (0) And Val(IPOther_Text(2).Text) = (0) And Val(IPOther_Text(3).Text) = (0) Then
            ErrMsg = "Other station for Diagnosis IP address."
            Call Error_Disp(&HE0S, &H1201S, ErrMsg, "", "")
            InpData_Check_Sub = False
            Exit Function
        End If

        If Val(IPOther_Text(0).Text) = (255) And Val(IPOther_Text(1).Text) = (255) And Val(IPOther_Text(2).Text) = (255) And Val(IPOther_Text(3).Text) = (255) Then
            ErrMsg = "Other station for Diagnosis IP address."
            Call Error_Disp(&HE0S, &H1201S, ErrMsg, "", "")
            InpData_Check_Sub = False
            Exit Function
        End If

        '診断対象外局ポートNo
        ErrCode = Numeric_Check_Sub(PortNo_Text.Text, True, 1, 65535)
        Select Case ErrCode
            Case 1
                ErrMsg = "Port No. of other station."
                Call Message_Disp(5, ErrMsg)
                InpData_Check_Sub = False
                Exit Function
            Case 2
                ErrMsg = "Other station for Diagnosis Port No."
                Call Error_Disp(&HE0S, &H1202S, ErrMsg, "", "")
                InpData_Check_Sub = False
                Exit Function
            Case 3
                ErrMsg = "Other station for Diagnosis Port No."
                Call Error_Disp(&HE0S, &H1202S, ErrMsg, "", "")
                InpData_Check_Sub = False
                Exit Function
        End Select

        '診断対象外局ポート重複
        Select Case (Val(PortNo_Text.Text))
            ' A Select Case with a list matches when the diagnosis port equals any task port. The
            ' loop then finds which one, so Index + 1 names it.
            Case TaskNo(0), TaskNo(1), TaskNo(2), TaskNo(3)
                For Index = 0 To 3
                    If TaskNo(Index) = Val(PortNo_Text.Text) Then
                        Exit For
                    End If
                Next Index

                ErrMsg = "Other station for Diagnosis Port No."
                Call Error_Disp(&HE0S, &H1204S, ErrMsg, Format(Index + 1, "0"), "")
                InpData_Check_Sub = False
                Exit Function
        End Select


        '診断対象外局ポートNo&タスクポート同一番号はエラー
        For Index = 0 To 5
            ' OtherNo(n-1) holds ASR n's own port as stored on connect.
            OtherNo(Index) = CInt(Val(P_CK.ASROwn_Port(Index + 1)))
        Next Index

        Select Case (Val(PortNo_Text.Text))
            Case OtherNo(0), OtherNo(1), OtherNo(2), OtherNo(3), OtherNo(4), OtherNo(5)
                For Index = 0 To 5
                    If OtherNo(Index) = Val(PortNo_Text.Text) Then
                        Exit For
                    End If
                Next Index

                ErrMsg = "Other station for Diagnosis Port No."
                Call Error_Disp(&HE0S, &H1203S, ErrMsg, Format(Index + 1, "0"), "")
                InpData_Check_Sub = False
                Exit Function
        End Select

        ' Last rule: each task port is checked against the six ASR ports, and Index2 + 1 names the
        ' ASR. Exit For leaves the loop and nothing follows, so the function returns False.
        For Index = 0 To 3
            Select Case TaskNo(Index)
                Case OtherNo(0), OtherNo(1), OtherNo(2), OtherNo(3), OtherNo(4), OtherNo(5)
                    For Index2 = 0 To 5
                        If OtherNo(Index2) = TaskNo(Index) Then
                            Exit For
                        End If
                    Next Index2

                    ErrMsg = "Task Code Logical Port No."
                    Call Error_Disp(&HE0S, &H1305S, ErrMsg, Format(Index2 + 1, "0"), "")
                    InpData_Check_Sub = False
                    Exit For
            End Select
        Next Index
    End Function
	
	''' <summary>
	''' Silent variant used before frames are rebuilt on close or disconnect. It returns False at
	''' the first field that could not be packed or that breaks a range or duplicate rule, and shows
	''' no message. Unlike InpData_Check_Sub, it accepts a zero timeout whatever TimeOutCombo shows.
	''' It also skips the diagnosis address patterns and the port collisions with task and ASR
	''' ports.
	''' </summary>
	Private Function InpBak_Check_Sub() As Boolean
		Dim Index As Short
		Dim TaskNo(3) As Integer
		Dim ret As Byte
		
		InpBak_Check_Sub = True
		
		'IPアドレス
		For Index = 0 To 3
			ret = Numeric_Check_Sub(IPSet_Text(Index).Text, True, 0, 255)
			If ret Then
				Exit For
			End If
		Next Index
		
		' ret is non-zero only if the loop stopped on a bad octet. The ElseIf chain then applies
		' the all-zero and all-255 address rules.
		If ret Then
			InpBak_Check_Sub = False
		ElseIf Val(IPSet_Text(0).Text) = (0) And Val(IPSet_Text(1).Text) = (0) And Val(IPSet_Text(2).Text) = (0) And Val(IPSet_Text(3).Text) = (0) Then 
			InpBak_Check_Sub = False
		ElseIf Val(IPSet_Text(0).Text) = (255) And Val(IPSet_Text(1).Text) = (255) And Val(IPSet_Text(2).Text) = (255) And Val(IPSet_Text(3).Text) = (255) Then 
			InpBak_Check_Sub = False
		Else
			'ｻﾌﾞﾈｯﾄﾏｽｸ
			
			For Index = 0 To 3
				ret = Numeric_Check_Sub(SNSet_Text(Index).Text, True, 0, 255)
				If ret Then
					Exit For
				End If
			Next Index
			
			If ret Then
				InpBak_Check_Sub = False
			Else
				Dim SubNet As Long
				SubNet = (Val(SNSet_Text(0).Text) * (256 ^ 3)) + (Val(SNSet_Text(1).Text) * (256 ^ 2)) + (Val(SNSet_Text(2).Text) * (256 ^ 1)) + Val(SNSet_Text(3).Text)
                ' The same 32-bit mask range as in InpData_Check_Sub; an all-255 mask also fails
                ' here because it exceeds the upper bound.
                If SubNet < 4278190080 Or SubNet > 4294967288 Then

                    InpBak_Check_Sub = False
				Else
					'ﾃﾞﾌｧｸﾄｹﾞｰﾄｳｪｲ
					For Index = 0 To 3
						ret = Numeric_Check_Sub(DGSet_Text(Index).Text, True, 0, 255)
						If ret Then
							Exit For
						End If
					Next Index
					
					
					If ret Then
						InpBak_Check_Sub = False
					ElseIf Val(DGSet_Text(0).Text) = (255) And Val(DGSet_Text(1).Text) = (255) And Val(DGSet_Text(2).Text) = (255) And Val(DGSet_Text(3).Text) = (255) Then 
						InpBak_Check_Sub = False
					Else
						'タスクポート
						For Index = 0 To 3
							ret = Numeric_Check_Sub(PortSet_Text(Index).Text, True, 1, 65535)
							If ret Then
								Exit For
							End If
						Next Index
						
						If ret Then
							InpBak_Check_Sub = False
						Else
							'未使用のときの重複チェック
							For Index = 0 To 3
								TaskNo(Index) = CInt(Val(PortSet_Text(Index).Text))
							Next Index
							
							' ret is 0 here, so it becomes 4 only on a duplicate task port.
							If TaskNo(0) = TaskNo(1) Or TaskNo(0) = TaskNo(2) Or TaskNo(0) = TaskNo(3) Then
								ret = 4
							ElseIf TaskNo(1) = TaskNo(2) Or TaskNo(1) = TaskNo(3) Then 
								ret = 4
							ElseIf TaskNo(2) = TaskNo(3) Then 
								ret = 4
							End If
							If ret = 4 Then
								InpBak_Check_Sub = False
                            Else
                                '入力データなし
                                ret = Numeric_Check_Sub(TOutSet_Text.Text, True, 0, 65535)
                                If ret Then
                                    InpBak_Check_Sub = False
                                Else
                                    '診断対象外局IPアドレス
                                    For Index = 0 To 3
                                        ret = Numeric_Check_Sub(IPOther_Text(Index).Text, True, 0, 255)
                                        If ret Then
                                            Exit For
                                        End If
                                    Next Index

                                    If ret Then
                                        InpBak_Check_Sub = False
                                    Else
                                        '診断対象外局ポートNo
                                        ret = Numeric_Check_Sub(PortNo_Text.Text, True, 1, 65535)
                                        If ret Then
                                            InpBak_Check_Sub = False
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If
    End Function

    ''' <summary>
    ''' Compares a sent frame's payload with a read-back response byte by byte. The sent payload
    ''' starts after the header (index 3 when Ser_Ins_F is 0, else 2), while the response is
    ''' compared from index 0. With DLen 20 and Ser_Ins_F 0, S_Data(3..22) is checked against
    ''' R_Data(0..19). The first difference returns False, and a Command other than 0 or 1 returns
    ''' True without comparing.
    ''' </summary>
    Private Function SRDataCK(ByVal Command As Byte, ByVal S_Data() As Byte, ByVal R_Data() As Byte, ByVal DLen As Short) As Boolean
        Dim Index, st_index As Short

        SRDataCK = True
        If Ser_Ins_F = 0 Then
            st_index = 3
        Else
            st_index = 2
        End If

        Select Case Command
            Case 0, 1
                For Index = 0 To DLen - 1
                    If S_Data(st_index) <> R_Data(Index) Then
                        SRDataCK = False
                        Exit For
                    End If
                    st_index = st_index + 1
                Next Index
        End Select
    End Function

    ''' <summary>
    ''' Disables the whole form and shows the wait cursor during device transfers, and restores both
    ''' afterwards. Every exit from the transfer handlers after the form is disabled calls it with
    ''' True.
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
    ''' A value of 0 sets the disconnected state, with only Connect enabled. A value of 1 sets the
    ''' connected state: Connect off, and Set, Default and Disconnect on. Each button is switched
    ''' together with its menu item. Any other value leaves the buttons alone and writes defaults
    ''' into every field.
    ''' </summary>
    Private Sub Key_Change(ByRef K_F As Byte)
        If K_F = 0 Then
            'キー入力制限　接続解除時
            Setting_Command.Enabled = False
            mnuSet.Enabled = False

            Def_Command.Enabled = False
            mnuDef.Enabled = False

            UnConnect_Command.Enabled = False
            mnuUnConnection.Enabled = False

            Conn_Command.Enabled = True
            mnuConnection.Enabled = True
        ElseIf K_F = 1 Then
            'キー入力制限　接続時
            Setting_Command.Enabled = True
            mnuSet.Enabled = True

            Def_Command.Enabled = True
            mnuDef.Enabled = True

            UnConnect_Command.Enabled = True
            mnuUnConnection.Enabled = True

            Conn_Command.Enabled = False
            mnuConnection.Enabled = False
        Else
            SpeedCombo.Text = "Auto Negotiation"
            TimeOutCombo.Text = "Enable"

            MacSet_Text.Text = ""

            ' Task ports 3004-3007 and diagnosis port 4000 below are the same numbers
            ' Def_Command_Click checks against the ASR ports before sending the default command.
            IPSet_Text(0).Text = "192"
            IPSet_Text(1).Text = "168"
            IPSet_Text(2).Text = "0"
            IPSet_Text(3).Text = "1"

            SNSet_Text(0).Text = "255"
            SNSet_Text(1).Text = "255"
            SNSet_Text(2).Text = "255"
            SNSet_Text(3).Text = "0"

            DGSet_Text(0).Text = "0"
            DGSet_Text(1).Text = "0"
            DGSet_Text(2).Text = "0"
            DGSet_Text(3).Text = "0"

            IPOther_Text(0).Text = "192"
            IPOther_Text(1).Text = "168"
            IPOther_Text(2).Text = "0"
            IPOther_Text(3).Text = "254"

            TOutSet_Text.Text = "30"
            PortNo_Text.Text = "4000"

            PrCombo(0).Text = "TCP/IP"
            PrCombo(1).Text = "TCP/IP"
            PrCombo(2).Text = "TCP/IP"
            PrCombo(3).Text = "TCP/IP"

            PortSet_Text(0).Text = "3004"
            PortSet_Text(1).Text = "3005"
            PortSet_Text(2).Text = "3006"
            PortSet_Text(3).Text = "3007"
        End If
    End Sub
    '''''''''''''''''''''''''''''''''''''''''''''''''''
    '関数名 : Private sub R_Disp_Sub_ETH
    '．
    '機能 : オフラインファイルセットアップ処理
    '．
    '返り値 : なし
    '．
    '機能説明 : 設定値を画面上に表示する
    '．
    '備考 : なし
    '．
    Private Sub R_Disp_Sub_ETH()
        ' Fills the fields from OfflineFile, the reverse of Set_Data_Sub_ETH. Mid(..., 2) drops
        ' the leading H that Set_Data_Sub_ETH puts before each hex string. Tran_Type and
        ' Task_Timeout(0) are stored without that prefix and are read whole. Errors raised here
        ' are caught by frmETHSetting_Load.
        Dim ASR_No, Point As Short
        Dim res As String

        res = ""
        res = Mid(OfflineFile.IPAddr, 2)
        'IPアドレス
        For ASR_No = 0 To 3
            ' Two hex characters per octet, as in R_Disp_Sub. Once the H is removed, octet 2 uses
            ' characters 5 and 6.
            IPSet_Text(ASR_No).Text = HexToDec(Mid(res, (ASR_No * 2) + 1, 2), 2)
        Next ASR_No

        'サブネットマスク
        res = Mid(OfflineFile.SubMsk, 2)
        For ASR_No = 0 To 3
            SNSet_Text(ASR_No).Text = HexToDec(Mid(res, (ASR_No * 2) + 1, 2), 2)
        Next ASR_No

        'ゲートウェイ
        res = Mid(OfflineFile.Gateway, 2)
        For ASR_No = 0 To 3
            DGSet_Text(ASR_No).Text = HexToDec(Mid(res, (ASR_No * 2) + 1, 2), 2)
        Next ASR_No


        '接続回線速度
        Point = CShort(HexToLong(OfflineFile.Tran_Type, OfflineFile.Tran_Type.Length))

        ' Speed codes 0-4 select the matching combo text; any other code falls back to Auto
        ' Negotiation.
        Select Case Point
            Case 0
                SpeedCombo.Text = "Auto Negotiation"
            Case 1
                SpeedCombo.Text = "100Mbps / Full Duplex"
            Case 2
                SpeedCombo.Text = "100Mbps / Half Duplex"
            Case 3
                SpeedCombo.Text = "10Mbps / Full Duplex"
            Case 4
                SpeedCombo.Text = "10Mbps / Half Duplex"
            Case Else
                SpeedCombo.Text = "Auto Negotiation"
        End Select

        '補間データのIPアドレス
        res = Mid(OfflineFile.Test_inf(0), 2)
        For ASR_No = 0 To 3
            IPOther_Text(ASR_No).Text = HexToDec(Mid(res, (ASR_No * 2) + 1, 2), 2)
        Next ASR_No

        res = Mid(OfflineFile.Test_inf(1), 2)
        PortNo_Text.Text = HexToDec(res, CByte(res.Length))

        Point = CShort(HexToLong(OfflineFile.Task_Timeout(0), OfflineFile.Task_Timeout(0).Length))
        If Point = 0 Then
            TimeOutCombo.Text = "Disable"
        Else
            TimeOutCombo.Text = "Enable"
        End If

        res = Mid(OfflineFile.Task_Timeout(1), 2)
        TOutSet_Text.Text = HexToDec(res, CByte(res.Length))

        For ASR_No = 0 To 3 'タスクコードデータ
            res = Mid(OfflineFile.Task_inf.PortNo(ASR_No), 2)
            PortSet_Text(ASR_No).Text = HexToDec(res, CByte(res.Length))
            res = Mid(OfflineFile.Task_inf.Protocol(ASR_No), 2)
            ' A stored protocol of H0 becomes 0 and shows TCP/IP; any other code shows UDP/IP.
            Point = CShort(HexToLong(res, res.Length))
            If Point = 0 Then
                PrCombo(ASR_No).Text = "TCP/IP"
            Else
                PrCombo(ASR_No).Text = "UDP/IP"
            End If
        Next ASR_No
    End Sub

    ''' <summary>
    ''' Copies the current fields into OfflineFile as hex text and is called on every close attempt
    ''' from frmETHSetting_FormClosing. The values are not validated here.
    ''' </summary>
    Private Sub Set_Data_Sub_ETH()
        'IPアドレス
        Dim ASR_No As Short
        Dim res As String

        res = ""
        For ASR_No = 0 To 3
            ' Right("0" & Hex(v), 2) gives two upper-case digits per octet, so 5 becomes 05 and
            ' 200 becomes C8. The four pairs are joined and prefixed with H.
            res = res & Microsoft.VisualBasic.Right("0" & CStr(Hex(Val(IPSet_Text(ASR_No).Text))), 2)
        Next
        OfflineFile.IPAddr = "H" & res

        res = ""
        'サブネットマスク
        For ASR_No = 0 To 3
            res = res & Microsoft.VisualBasic.Right("0" & CStr(Hex(Val(SNSet_Text(ASR_No).Text))), 2)
        Next
        OfflineFile.SubMsk = "H" & res

        res = ""
        'ゲートウェイ
        For ASR_No = 0 To 3
            res = res & Microsoft.VisualBasic.Right("0" & CStr(Hex(Val(DGSet_Text(ASR_No).Text))), 2)
        Next
        OfflineFile.Gateway = "H" & res

        '接続回線速度
        Select Case SpeedCombo.Text
            Case "Auto Negotiation"
                ' Speed is stored as a bare digit 0-4 without the H prefix, matching how
                ' R_Disp_Sub_ETH reads Tran_Type whole.
                OfflineFile.Tran_Type = "0"
            Case "100Mbps / Full Duplex"
                OfflineFile.Tran_Type = "1"
            Case "100Mbps / Half Duplex"
                OfflineFile.Tran_Type = "2"
            Case "10Mbps / Full Duplex"
                OfflineFile.Tran_Type = "3"
            Case "10Mbps / Half Duplex"
                OfflineFile.Tran_Type = "4"
            Case Else
                OfflineFile.Tran_Type = "0"
        End Select

        res = ""
        '診断対象外局IPアドレス
        For ASR_No = 0 To 3
            res = res & Microsoft.VisualBasic.Right("0" & CStr(Hex(Val(IPOther_Text(ASR_No).Text))), 2)
        Next
        OfflineFile.Test_inf(0) = "H" & res

        '診断対象外局ポートNo
        OfflineFile.Test_inf(1) = "H" & Microsoft.VisualBasic.Right("000" & CStr(Hex(Val(PortNo_Text.Text))), 4)

        'タイムアウト機能
        If TimeOutCombo.Text = "Disable" Then
            ' The timeout flag is stored as a bare 0 or 1, like Tran_Type, while the timeout value
            ' and the ports are padded to four hex digits with an H prefix.
            OfflineFile.Task_Timeout(0) = "0"
        Else
            OfflineFile.Task_Timeout(0) = "1"
        End If
        'タイムアウトデータ
        OfflineFile.Task_Timeout(1) = "H" & Microsoft.VisualBasic.Right("000" & CStr(Hex(Val(TOutSet_Text.Text))), 4)

        'タスク情報(VER2)
        For ASR_No = 0 To 3
            'ポートＮｏ
            OfflineFile.Task_inf.PortNo(ASR_No) = "H" & Microsoft.VisualBasic.Right("000" & CStr(Hex(Val(PortSet_Text(ASR_No).Text))), 4)
            ' Port padding example: 3004 is BBC, which becomes 000BBC and then 0BBC, stored as
            ' H0BBC. The protocol is H0 for TCP/IP and H1 otherwise, which R_Disp_Sub_ETH decodes
            ' after dropping the H.
            If PrCombo(ASR_No).Text = "TCP/IP" Then
                OfflineFile.Task_inf.Protocol(ASR_No) = "H0"
            Else
                OfflineFile.Task_inf.Protocol(ASR_No) = "H1"
            End If
        Next ASR_No
    End Sub

End Class
