' Manages the connection form for six connection entries: it fills the open-type combos, reads
' each entry from the module when frmASR reports a connection, and checks for unsaved edits on
' disconnect and close. Entries are read one by one through the non-ETH monitor functions when
' Ser_Ins_F is 0 and through the _ETH variants otherwise. Each entry is shown with R_Disp_Sub and
' kept in SRD_Bak slots 0 to 5 through SRDBak_Sub. Slot 6 is a scratch slot where current field
' values are rebuilt for comparison. Shared flags IsInitializing and
' SetupFileRead(Ini_Number.ASR_INI) decide what Load does on its first run and on later runs.
Option Compare Text
Option Strict Off
Option Explicit On
Partial Public Class frmASRConnect
	Inherits System.Windows.Forms.Form

#Region "Windows フォーム デザイナによって生成されたコード "
    ''' <summary>
    ''' Controls for entries 4 to 6 follow the same pattern as OpenType_Combo_1 to _3: a frame,
    ''' retry interval and retry time boxes, labels, and an open-type combo, with the first suffix
    ''' digit giving the entry.
    ''' </summary>
    Public WithEvents OpenTypeFrame_6 As System.Windows.Forms.GroupBox
    Public WithEvents RetryInterval_6 As System.Windows.Forms.TextBox
    Public WithEvents RetryTime_6 As System.Windows.Forms.TextBox
    Public WithEvents TypeLabel_62 As System.Windows.Forms.Label
    Public WithEvents TypeLabel_61 As System.Windows.Forms.Label
    Public WithEvents OpenType_Combo_6 As System.Windows.Forms.ComboBox
    Public WithEvents OpenTypeFrame_5 As System.Windows.Forms.GroupBox
    Public WithEvents RetryInterval_5 As System.Windows.Forms.TextBox
    Public WithEvents RetryTime_5 As System.Windows.Forms.TextBox
    Public WithEvents TypeLabel_52 As System.Windows.Forms.Label
    Public WithEvents TypeLabel_51 As System.Windows.Forms.Label
    Public WithEvents OpenType_Combo_5 As System.Windows.Forms.ComboBox
    Public WithEvents OpenTypeFrame_4 As System.Windows.Forms.GroupBox
    Public WithEvents RetryInterval_4 As System.Windows.Forms.TextBox
    Public WithEvents RetryTime_4 As System.Windows.Forms.TextBox
    Public WithEvents TypeLabel_42 As System.Windows.Forms.Label
    Public WithEvents TypeLabel_41 As System.Windows.Forms.Label
    Public WithEvents OpenType_Combo_4 As System.Windows.Forms.ComboBox
    Public WithEvents UnitLabel_12 As System.Windows.Forms.Label
    Public WithEvents UnitLabel_11 As System.Windows.Forms.Label
    Public WithEvents UnitLabel_62 As System.Windows.Forms.Label
    Public WithEvents UnitLabel_61 As System.Windows.Forms.Label
    Public WithEvents UnitLabel_52 As System.Windows.Forms.Label
    Public WithEvents UnitLabel_51 As System.Windows.Forms.Label
    Public WithEvents UnitLabel_42 As System.Windows.Forms.Label
    Public WithEvents UnitLabel_41 As System.Windows.Forms.Label
    Public WithEvents UnitLabel_32 As System.Windows.Forms.Label
    Public WithEvents UnitLabel_31 As System.Windows.Forms.Label
    Public WithEvents UnitLabel_22 As System.Windows.Forms.Label
    Public WithEvents UnitLabel_21 As System.Windows.Forms.Label
    Public WithEvents TypeLabel_13 As System.Windows.Forms.Label
    Public WithEvents TypeLabel_63 As System.Windows.Forms.Label
    Public WithEvents TypeLabel_53 As System.Windows.Forms.Label
    Public WithEvents TypeLabel_43 As System.Windows.Forms.Label
    Public WithEvents TypeLabel_33 As System.Windows.Forms.Label
    Public WithEvents TypeLabel_23 As System.Windows.Forms.Label
    ''' <summary>
    ''' mnuCheck is handled in mnu_Command_Click, which forwards to Check_Command_Click.
    ''' </summary>
    Public WithEvents mnuCheck As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents Check_Command As System.Windows.Forms.Button
#End Region

	Private Sub frmASRConnect_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' iKey_No runs 1 to 6. Wrk_Data is one 256-byte buffer reused for every entry read.
        Dim iKey_No As Byte
        Dim Wrk_Data(255) As Byte

        ' The combos are filled only on the first load. Clearing first keeps exactly two items in
        ' each, so AUTO is index 0 and MANUAL is index 1.
        If IsInitializing Then
            'オープン種別
            Me.OpenType_Combo_1.Items.Clear()
            Me.OpenType_Combo_1.Items.Add("AUTO")
            Me.OpenType_Combo_1.Items.Add("MANUAL")
            Me.OpenType_Combo_2.Items.Clear()
            Me.OpenType_Combo_2.Items.Add("AUTO")
            Me.OpenType_Combo_2.Items.Add("MANUAL")
            Me.OpenType_Combo_3.Items.Clear()
            Me.OpenType_Combo_3.Items.Add("AUTO")
            Me.OpenType_Combo_3.Items.Add("MANUAL")
            Me.OpenType_Combo_4.Items.Clear()
            Me.OpenType_Combo_4.Items.Add("AUTO")
            Me.OpenType_Combo_4.Items.Add("MANUAL")
            Me.OpenType_Combo_5.Items.Clear()
            Me.OpenType_Combo_5.Items.Add("AUTO")
            Me.OpenType_Combo_5.Items.Add("MANUAL")
            Me.OpenType_Combo_6.Items.Clear()
            Me.OpenType_Combo_6.Items.Add("AUTO")
            Me.OpenType_Combo_6.Items.Add("MANUAL")
        End If

        ' A disabled Connect button on frmASR is taken to mean the module is connected, so the six
        ' connections are read again. Mono disables every other form (hidden frmASR too) during
        ' ShowDialog, which would make its Connect button read as disabled here.
        frmASR.Enabled = True
        ' Only when frmASR's Connect button is disabled are the entries read from the module.
        ' Otherwise the form only resets its buttons.
        If frmASR.Conn_Command.Enabled = False Then
            Enabled_Change(False)
            Key_Change(1)    '接続ボタンの設定無し
            'MONITOR
            If Ser_Ins_F = 0 Then
                '通信
                For iKey_No = 1 To 6
                    ' Entry n is backed up in slot n-1, so entry 1 goes to slot 0 and entry 6 to
                    ' slot 5. The close and disconnect checks compare against these slots.
                    If Receive_ConnectMON(iKey_No, Wrk_Data) = True Then
                        Call R_Disp_Sub(Display_Number.DSP_A_Monitor, iKey_No, Wrk_Data)
                        Call SRDBak_Sub(Display_Number.DSP_A_Monitor, (Wrk_Data), CType(iKey_No - 1, Byte))
                    Else
                        ' The first failed read stops the loop. Entries already read stay on
                        ' screen, and entries after it are not read.
                        Key_Change(0)    '接続ボタンの設定解除
                        'データチェックボタン表示
                        If IsInitializing Then
                            Key_Change(3)    'ｵﾌﾗｲﾝ表示
                            ' Cleared here because the Exit Sub below skips the reset at the end
                            ' of the method.
                            IsInitializing = False    '読込済&初期表示設定
                        End If
                        Enabled_Change(True)
                        Exit Sub
                    End If
                Next iKey_No
                ' Lets pending window messages run after all six reads succeed.
                System.Windows.Forms.Application.DoEvents()
            Else
                'Monitor(ETH-2)
                For iKey_No = 1 To 6
                    If Receive_ConnectMON_ETH(iKey_No, Wrk_Data) = True Then
                        Call R_Disp_Sub(Display_Number.DSP_A_Monitor, iKey_No, Wrk_Data)
                        Call SRDBak_Sub(Display_Number.DSP_A_Monitor, (Wrk_Data), CType(iKey_No - 1, Byte))
                    Else
                        Key_Change(0)    '接続ボタンの設定解除
                        'データチェックボタン表示
                        If IsInitializing Then
                            Key_Change(3)    'ｵﾌﾗｲﾝ表示
                            IsInitializing = False    '読込済&初期表示設定
                        End If
                        Enabled_Change(True)
                        Exit Sub
                    End If
                Next iKey_No
                System.Windows.Forms.Application.DoEvents()
            End If
            ' When connected, the pending ASR_INI flag is cleared without calling R_Disp_Sub_ASC,
            ' because the fields were just filled from the module.
            If SetupFileRead(Ini_Number.ASR_INI) Then
                SetupFileRead(Ini_Number.ASR_INI) = False
            End If
            Enabled_Change(True)
        Else
            ' Not connected: on a later load with the ASR_INI flag set, the fields are redisplayed
            ' from the stored setup data.
            Key_Change(0)    '接続ボタンの設定解除
            'データチェックボタン表示
            If IsInitializing Then
                Key_Change(3)    'ｵﾌﾗｲﾝ表示
            End If
            '画面再表示処理（ASCコマンド)
            If SetupFileRead(Ini_Number.ASR_INI) Then
                Try
                    ' An error while redisplaying is shown and the fields go back to their defaults.
                    ' The flag below is still cleared, so the redisplay is not retried.
                    R_Disp_Sub_ASC()
                Catch Ex As Exception
                    Key_Change(3)
                    MsgBox(Ex.Message, MsgBoxStyle.Exclamation, "EH-ETH2 Configurator")
                End Try
                SetupFileRead(Ini_Number.ASR_INI) = False
            End If
        End If
        ' Reached on every path except the failed-read exits, which clear the flag themselves.
        IsInitializing = False

    End Sub
	
	Private Sub frmASRConnect_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim ret As Short
        Dim Rec As Byte
        Dim uMsg As String
        Dim Wrk_Data(255) As Byte

        ' The unsaved-change check runs only while connected, that is while Conn_Command is
        ' disabled. InpBak_Check_Sub returning False counts as a change.
        uMsg = ""
        If Conn_Command.Enabled = False Then
            '切断
            'データチェック(変更データの呼びだし)
            If InpBak_Check_Sub() = False Then
                '変更あり
                If Speech_F = 0 Then
                    uMsg = "変更されています。処理を続行しますか?"
                Else
                    uMsg = "Changed parameter is not updated. Do you proceed?"
                End If
                If MsgBoxResult.No = MsgBox(uMsg, MsgBoxStyle.YesNo, "EH-ETH2 Configurator") Then
                    ' Cancelling keeps the form open and the connection as it is.
                    eventArgs.Cancel = True
                End If
            Else
                '変更なし
                For Rec = 1 To 6
                    'ﾃﾞｰﾀの作成
                    ret = SendMake_Data(Display_Number.DSP_A_Monitor, Rec, Wrk_Data)
                    ' The current fields for entry Rec are rebuilt by SendMake_Data into Wrk_Data
                    ' and stored in scratch slot 6. The next line compares that slot with slot
                    ' Rec-1, which was read from the module.
                    Call SRDBak_Sub(Display_Number.DSP_A_Monitor, Wrk_Data, 6)
                    '取出し
                    If SRD_Bak.ASRCon_BData(Rec - 1) <> SRD_Bak.ASRCon_BData(6) Then
                        Exit For
                    End If
                Next Rec
                ' A completed For leaves Rec at 7, so Rec < 7 means a mismatch broke the loop. For
                ' example, if entries 1 to 3 match and entry 4 differs, Rec is 4 and the user is
                ' asked.
                If Rec < 7 Then
                    If Speech_F = 0 Then
                        uMsg = "変更されています。処理を続行しますか?"
                    Else
                        uMsg = "Changed parameter is not updated. Do you proceed?"
                    End If
                    If MsgBoxResult.No = MsgBox(uMsg, MsgBoxStyle.YesNo, "EH-ETH2 Configurator") Then
                        eventArgs.Cancel = True
                    End If
                End If
            End If
        End If
        ' Runs on every close attempt, including cancelled ones and ones made while not connected.
        Call Set_Data_Sub_ASC()

    End Sub
	
	Private Sub mnu_Command_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuSet.Click, mnuCheck.Click, mnuExit.Click, mnuUnConnection.Click, mnuConnection.Click
		' Dispatch is by control Name. The button handlers are called directly, so a menu item
		' reaches its handler whatever the button's Enabled state is.
		Select Case CType(sender, System.Windows.Forms.ToolStripMenuItem).Name
			Case mnuConnection.Name
				Call Conn_Command_Click(Conn_Command, New System.EventArgs())
			Case mnuUnConnection.Name
				Call UnConnect_Command_Click(UnConnect_Command, New System.EventArgs())
			Case mnuCheck.Name
				Call Check_Command_Click(Check_Command, New System.EventArgs())
			Case mnuSet.Name
				Call Setting_Command_Click(Setting_Command, New System.EventArgs())
			Case mnuExit.Name
				Call Exit_Command_Click(Exit_Command, New System.EventArgs())
		End Select
	End Sub
	
	
	Private Sub Conn_Command_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Conn_Command.Click
		Dim Wrk_Data(255) As Byte
		Dim uData As String
		Dim Net1 As Byte
		
        ' Enabled_Change(False) and Enabled_Change(True) bracket the whole connection sequence. If
        ' InitComm fails, the form is restored before anything is sent.
        Enabled_Change(False)
        If InitComm() = False Then
            Enabled_Change(True)
            Exit Sub
        End If

        ' From here on, every failure calls Key_Change(0) and Enabled_Change(True) before exiting,
        ' which returns the buttons to the disconnected state. Values already written to P_CK
        ' stay.
        Key_Change(1) '接続ボタンの設定無し

        'MONITOR
        If Ser_Ins_F = 0 Then
            '診断(モニタ用)ボーレート送信
            If Receive_IPMON(Wrk_Data) = True Then
                ' The diagnosis port is converted with HexToDec from the text that ChangeRecvData
                ' extracts, using the whole extracted length.
                uData = ChangeRecvData(Wrk_Data, 2, 0, 12)
                P_CK.Diagnosis_Port = HexToDec(uData, CType(uData.Length, Byte))
                ' Task ports are requested only after the diagnosis read succeeds. Ports 0 to 3
                ' come from the same response, with the fourth ChangeRecvData argument stepping 0,
                ' 4, 8 and 12.
                If Receive_TSKMON(Wrk_Data) = True Then
                    uData = ChangeRecvData(Wrk_Data, 2, 0, 0)
                    P_CK.Task_Port(0) = HexToDec(uData, CType(uData.Length, Byte))
                    uData = ChangeRecvData(Wrk_Data, 2, 0, 4)
                    P_CK.Task_Port(1) = HexToDec(uData, CType(uData.Length, Byte))
                    uData = ChangeRecvData(Wrk_Data, 2, 0, 8)
                    P_CK.Task_Port(2) = HexToDec(uData, CType(uData.Length, Byte))
                    uData = ChangeRecvData(Wrk_Data, 2, 0, 12)
                    P_CK.Task_Port(3) = HexToDec(uData, CType(uData.Length, Byte))
                Else
                    Key_Change(0) '接続ボタンの設定解除
                    Enabled_Change(True)
                    Exit Sub
                End If
            Else
                Key_Change(0) '接続ボタンの設定解除
                Enabled_Change(True)
                Exit Sub
            End If
            ' The same read, display and slot backup as in Load. Here any failure resets the
            ' buttons without the offline display.
            For Net1 = 1 To 6
                If Receive_ConnectMON(Net1, Wrk_Data) = True Then
                    Call R_Disp_Sub(Display_Number.DSP_A_Monitor, Net1, Wrk_Data)
                    Call SRDBak_Sub(Display_Number.DSP_A_Monitor, (Wrk_Data), CType(Net1 - 1, Byte))
                Else
                    Key_Change(0) '接続ボタンの設定解除
                    Enabled_Change(True)
                    Exit Sub
                End If
            Next Net1
            Application.DoEvents()
        Else
            'MONITOR(ETH-2)
            If Receive_IPMON_ETH(Wrk_Data) = True Then
                uData = ChangeRecvData(Wrk_Data, 2, 0, 12)
                P_CK.Diagnosis_Port = HexToDec(uData, CType(uData.Length, Byte))
                If Receive_TSKMON_ETH(Wrk_Data) = True Then
                    uData = ChangeRecvData(Wrk_Data, 2, 0, 0)
                    P_CK.Task_Port(0) = HexToDec(uData, CType(uData.Length, Byte))
                    uData = ChangeRecvData(Wrk_Data, 2, 0, 4)
                    P_CK.Task_Port(1) = HexToDec(uData, CType(uData.Length, Byte))
                    uData = ChangeRecvData(Wrk_Data, 2, 0, 8)
                    P_CK.Task_Port(2) = HexToDec(uData, CType(uData.Length, Byte))
                    uData = ChangeRecvData(Wrk_Data, 2, 0, 12)
                    P_CK.Task_Port(3) = HexToDec(uData, CType(uData.Length, Byte))
                Else
                    Key_Change(0) '接続ボタンの設定解除
                    Enabled_Change(True)
                    Exit Sub
                End If
            Else
                Key_Change(0) '接続ボタンの設定解除
                Enabled_Change(True)
                Exit Sub
            End If
            '通信
            For Net1 = 1 To 6
                If Receive_ConnectMON_ETH(Net1, Wrk_Data) = True Then
                    Call R_Disp_Sub(Display_Number.DSP_A_Monitor, Net1, Wrk_Data)
                    Call SRDBak_Sub(Display_Number.DSP_A_Monitor, (Wrk_Data), CType(Net1 - 1, Byte))
                Else
                    Key_Change(0) '接続ボタンの設定解除
                    Enabled_Change(True)
                    Exit Sub
                End If
            Next Net1
            Application.DoEvents()
        End If

        ' Reached only when the port reads and all six entry reads succeed.
        Enabled_Change(True)

    End Sub
	
	Private Sub UnConnect_Command_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UnConnect_Command.Click
		Dim ret As Short
		Dim Rec As Byte
		Dim uMsg As String
		Dim Wrk_Data(255) As Byte
		
		' Unlike closing, answering No here simply leaves the connection open. Port_Close and
		' Key_Change(0) run only on Yes, or when nothing changed.
		uMsg = ""
		'データチェック(変更データの呼びだし)
		If InpBak_Check_Sub() = False Then
			'変更あり
			If Speech_F = 0 Then
				uMsg = "変更されています。処理を続行しますか?"
			Else
				uMsg = "Changed parameter is not updated. Do you proceed?"
			End If
			If MsgBoxResult.Yes = MsgBox(uMsg, MsgBoxStyle.YesNo, "EH-ETH2 Configurator") Then
				'処理続行
				Call Port_Close()
				Call Key_Change(0) '接続ボタンの設定解除
			End If
		Else
			'変更なし
			For Rec = 1 To 6
				'ﾃﾞｰﾀの作成
				ret = SendMake_Data(Display_Number.DSP_A_Monitor, Rec, Wrk_Data)
				' Scratch slot 6 is compared with each read slot in turn, exactly as in
				' FormClosing. Rec ends at 7 only when all six entries match.
				Call SRDBak_Sub(Display_Number.DSP_A_Monitor, Wrk_Data, 6)
				'取出し
				If SRD_Bak.ASRCon_BData(Rec - 1) <> SRD_Bak.ASRCon_BData(6) Then
					Exit For
				End If
			Next Rec
			If Rec < 7 Then
				If Speech_F = 0 Then
					uMsg = "変更されています。処理を続行しますか?"
				Else
					uMsg = "Changed parameter is not updated. Do you proceed?"
				End If
				If MsgBoxResult.Yes = MsgBox(uMsg, MsgBoxStyle.YesNo, "EH-ETH2 Configurator") Then
					'処理続行
					Call Port_Close()
					Call Key_Change(0) '接続ボタンの設定解除
				End If
			Else
				' No differences were found, so the port is closed without asking.
				Call Port_Close()
				Call Key_Change(0) '接続ボタンの設定解除
			End If
		End If
	End Sub
	
	Private Sub Check_Command_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check_Command.Click
		Enabled_Change(False)
		' If InpData_Check_Sub returns False, the method stops without a message. Message 27 is
		' shown only after the check passes.
		If InpData_Check_Sub() = False Then
			Enabled_Change(True)
			Exit Sub
		End If
		
		Enabled_Change(True)
		Message_Disp(27, "")
	End Sub
End Class
