' Runs the connect, read, write, check, disconnect and close workflow of an I/O settings form,
' plus focus handling for its input fields. Connecting opens a serial or Ethernet link, chosen by
' Ser_Ins_F, and compares the reported CPU type with CPU_Type. It then reads six I/O blocks,
' showing each with R_Disp_Sub and storing it in SRD_Bak slots 0 to 5 through SRDBak_Sub. Setting
' writes each block, reads it back, verifies it with SRDataCK and refreshes the same slots, so
' those slots hold the values last read or confirmed. Disconnecting and closing rebuild each block
' from the screen into slot 6 and compare it with its saved slot, asking the user before unsent
' edits are dropped. The Enter and PreviewKeyDown handlers select field text and replace Tab and
' Shift+Tab with a fixed focus order.
Option Compare Text
Option Strict Off
Option Explicit On

Partial Public Class frmASRIO
    Inherits System.Windows.Forms.Form

#Region "フォームイベント"

    ''------------------------------------------------------------------------------------
    ''   機能：Formを閉じる直前に発生するイベント
    ''   返値：なし
    ''   機体：なし
    ''   備考：なし
    ''------------------------------------------------------------------------------------
    Private Sub frmASRIO_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' CM_CD receives SendMake_Data's return value, but only the rebuilt DataL buffer is used
        ' in the comparison below.
        Dim CM_CD As Short
        Dim Pcode As Byte       '機器コード
        ' DataL is a 256-byte buffer (indexes 0 to 255) that is reused for each of the six rebuilt
        ' blocks.
        Dim DataL(255) As Byte      ''### 1.002A UPDATE 2007 08/20
        Dim OUT_MSG As String

        OUT_MSG = ""

        '越える過はないので計測中の場合はFormを閉じる
        If Conn_Command.Enabled = True Then
        Else
            '変更されているかを調べる
            If InpData_Check_Sub(False) = False Then
                ' Speech_F = 0 selects the Japanese message text and any other value selects the
                ' English text. The same switch is used for every prompt on this form.
                If Speech_F = 0 Then
                    OUT_MSG = "変更されています。処理を続行しますか?"
                Else
                    OUT_MSG = "Changed parameter is not updated. Do you proceed?"
                End If
                ' Answering No sets e.Cancel so the form stays open. On either answer, the Exit
                ' Sub below returns before the block comparison and Set_Data_Sub_ASI.
                If MsgBoxResult.No = MsgBox(OUT_MSG, MsgBoxStyle.YesNo, ("EH-ETH2 Configurator")) Then
                    e.Cancel = True     ''処理中断
                End If
                ' Leaving here means a failed input check skips both the per-block comparison and
                ' the Set_Data_Sub_ASI call at the end.
                Exit Sub
            Else
                ' For block n from 1 to 6, the command is rebuilt from the screen, stored in
                ' comparison slot 6, and compared with saved slot n-1 from the last read or write.
                For Pcode = 1 To 6
                    '送信コマンドの作成
                    CM_CD = SendMake_Data(4, CByte(Pcode - 1), DataL)
                    '比較用データの作成
                    Call SRDBak_Sub(4, DataL, 6)
                    '比較
                    If SRD_Bak.ASRIO_BData(Pcode - 1) <> SRD_Bak.ASRIO_BData(6) Then
                        ' Exit For leaves Pcode at the number of the first block that differs.
                        Exit For
                    End If
                Next
                ' If no block differs, the For loop finishes with Pcode = 7. If block 3 differs,
                ' it stops at Pcode = 3, and because 3 < 7 the prompt is shown.
                If Pcode < 7 Then
                    If Speech_F = 0 Then
                        OUT_MSG = "変更されています。処理を続行しますか?"
                    Else
                        OUT_MSG = "Changed parameter is not updated. Do you proceed?"
                    End If
                    If MsgBoxResult.No = MsgBox(OUT_MSG, MsgBoxStyle.YesNo, ("EH-ETH2 Configurator")) Then
                        e.Cancel = True     ''処理中断
                    End If
                End If
            End If
        End If

        ' This runs when Conn_Command is enabled, when all six blocks match, and also after the
        ' second prompt, even if that prompt set e.Cancel.
        Call Set_Data_Sub_ASI()

    End Sub

#End Region

#Region "メニュー選択イベント"
    ''------------------------------------------------------------------------------------
    ''   機能：メニューバーから選択された場合（共用で使用）
    ''   返値：なし
    ''   機体：なし
    ''   備考：なし
    ''------------------------------------------------------------------------------------
    Private Sub mnu_Command_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    mnuConnection.Click, mnuUnConnection.Click, mnuCheck.Click, mnuSet.Click, mnuExit.Click

        ' The item's Name, not its caption, selects the action. A sender that is not a
        ' ToolStripMenuItem makes DirectCast throw.
        Dim Index As String = DirectCast(sender, System.Windows.Forms.ToolStripMenuItem).Name

        Select Case Index
            Case mnuConnection.Name
                ' Each menu item calls the matching button handler with that button as sender, so
                ' menu and button clicks run the same code with the same arguments.
                Call Conn_Command_Click(Conn_Command, New System.EventArgs())
            Case mnuUnConnection.Name
                Call UnConnect_Command_Click(UnConnect_Command, New System.EventArgs())
            Case mnuCheck.Name
                Call Check_Command_Click(Check_Command, New System.EventArgs())
            Case mnuSet.Name
                Call Setting_Command_Click(Setting_Command, New System.EventArgs())
            Case mnuExit.Name
                ' Exit goes through Me.Close, so the FormClosing change check still runs for the
                ' menu path.
                Call Exit_Command_Click(Exit_Command, New System.EventArgs())
        End Select

    End Sub

#End Region

#Region "コマンドボタンのイベント"
    ''------------------------------------------------------------------------------------
    ''   機能：計測開始ボタン
    ''   返値：なし
    ''   機体：なし
    ''   備考：なし
    ''------------------------------------------------------------------------------------
    Private Sub Conn_Command_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Conn_Command.Click

        Dim EH_ETH2_IO As Byte
        Dim StrRet As String
        Dim rcvData(255) As Byte
        Dim OUT_MSG As String

        ' Controls stay disabled while connecting and reading. Every return path below calls
        ' Enabled_Change(True) to enable them again.
        Enabled_Change(False)

        ''コミュニケーションポートオープン
        If InitComm() = False Then
            ' If the port cannot be opened, only the controls are restored, because Key_Change(1)
            ' has not yet been called.
            Enabled_Change(True)    '<V1.005>
            Exit Sub
        End If

        ' Key_Change(1) is applied once the port is open. Each later failure path undoes it with
        ' Key_Change(0).
        Key_Change(1)

        ''型式認識
        If Ser_Ins_F = 0 Then
            ' Ser_Ins_F = 0 uses the serial receive routines and any other value uses the _ETH
            ' routines. Both fill rcvData in the same way.
            If Receive_ASRMON(rcvData) = True Then
                ' ChangeRecvData(rcvData, 2, 0, 10) turns part of the reply into the text that is
                ' parsed as hexadecimal for the CPU type check.
                StrRet = ChangeRecvData(rcvData, 2, 0, 10)
            Else
                Key_Change(0)
                Enabled_Change(True)    '<V1.005>
                Exit Sub
            End If
        Else
            If Receive_ASRMON_ETH(rcvData) = True Then
                StrRet = ChangeRecvData(rcvData, 2, 0, 10)
            Else
                Key_Change(0)
                Enabled_Change(True)    '<V1.005>
                Exit Sub
            End If
        End If
        ''判定
        If CPU_Type <> CByte(HexToLong(StrRet, StrRet.Length)) Then
            ' This branch is reached when the hex value of StrRet, narrowed with CByte, differs
            ' from CPU_Type. CByte throws OverflowException if the parsed value is above 255.
            If Speech_F = 0 Then
                OUT_MSG = "EH-ETH2のCPUTypeと不一致です。中断しますか?"
            Else
                OUT_MSG = "CPUType and disagreement of EH-ETH2. Do you stop it?"
            End If
            ' Yes aborts, closes the port and resets the controls. No continues reading the six
            ' blocks despite the mismatch.
            If MsgBoxResult.Yes = MsgBox(OUT_MSG, MsgBoxStyle.YesNo, ("EH-ETH2 Configurator")) Then
                Call Port_Close()
                Key_Change(0)
                Enabled_Change(True)
                Exit Sub
            End If
        End If

        ' Blocks are numbered 1 to 6. Block n is read, displayed, and saved in slot n-1, which
        ' keeps slot 6 free as the comparison buffer used by disconnect and close.
        For EH_ETH2_IO = 1 To 6
            '現在値読み込み処理
            If Ser_Ins_F = 0 Then
                If Receive_ASRMON_IO(EH_ETH2_IO, rcvData) = True Then
                    '受信データを画面表示
                    Call R_Disp_Sub(4, EH_ETH2_IO, rcvData)
                    '比較用データ格納
                    Call SRDBak_Sub(4, rcvData, EH_ETH2_IO - 1)
                Else
                    ' On a read failure, blocks already read stay on screen, and their saved slots
                    ' keep the new values.
                    Key_Change(0)
                    Enabled_Change(True)
                    Exit Sub
                End If
                ' DoEvents lets the form repaint after each block while its controls are disabled.
                System.Windows.Forms.Application.DoEvents()
            Else
                If Receive_ASRMON_IO_ETH(EH_ETH2_IO, rcvData) = True Then
                    '受信データを画面表示
                    Call R_Disp_Sub(4, EH_ETH2_IO, rcvData)
                    '比較用データ格納
                    Call SRDBak_Sub(4, rcvData, EH_ETH2_IO - 1)
                Else
                    Key_Change(0)
                    Enabled_Change(True)
                    Exit Sub
                End If
                ' This pumps messages after each Ethernet read, the same as the serial branch.
                System.Windows.Forms.Application.DoEvents()
            End If
        Next
        '読み込み後処理
        Enabled_Change(True)

    End Sub

    ''------------------------------------------------------------------------------------
    ''   機能：計測終了ボタン
    ''   返値：なし
    ''   機体：なし
    ''   備考：なし
    ''------------------------------------------------------------------------------------
    Private Sub UnConnect_Command_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UnConnect_Command.Click

        ' CM_CD is assigned by SendMake_Data but not used in this handler.
        Dim CM_CD As Short
        Dim Pcode As Byte        ''### 1.002A UPDATE 2007 08/20
        Dim DataL(255) As Byte      ''### 1.002A UPDATE 2007 08/20
        Dim OUT_MSG As String

        OUT_MSG = ""

        ' If the input check fails, the user chooses: Yes closes the port and resets the controls,
        ' and No keeps the connection open.
        If InpData_Check_Sub(False) = False Then
            ' The one-line If picks the message language from Speech_F.
            If Speech_F = 0 Then OUT_MSG = "変更されています。処理を続行しますか?" Else OUT_MSG = "Changed parameter is not updated. Do you proceed?"
            If MsgBoxResult.Yes = MsgBox(OUT_MSG, MsgBoxStyle.YesNo, ("EH-ETH2 Configurator")) Then
                Call Port_Close()
                Key_Change(0)
            End If
        Else

            ' This runs the same rebuild and compare loop as FormClosing: slot 6 receives the
            ' screen version of block Pcode, which is compared with saved slot Pcode-1.
            For Pcode = 1 To 6
                '送信コマンドの作成
                CM_CD = SendMake_Data(4, CByte(Pcode - 1), DataL)

                '比較用データの作成
                Call SRDBak_Sub(4, DataL, 6)
                '比較
                If SRD_Bak.ASRIO_BData(Pcode - 1) <> SRD_Bak.ASRIO_BData(6) Then
                    Exit For
                End If
            Next

            ' Pcode < 7 means some block differs from its saved value. For example, a change only
            ' in block 5 stops the loop at Pcode = 5.
            If Pcode < 7 Then
                If Speech_F = 0 Then OUT_MSG = "変更されています。処理を続行しますか?" Else OUT_MSG = "Changed parameter is not updated. Do you proceed?"
                If MsgBoxResult.Yes = MsgBox(OUT_MSG, MsgBoxStyle.YesNo, ("EH-ETH2 Configurator")) Then
                    Call Port_Close()
                    Key_Change(0)
                End If
                ' Exit Sub stops the unconditional disconnect below from running after the user
                ' answers No.
                Exit Sub
            End If

            ' This is reached only when all six rebuilt blocks match their saved slots, so the
            ' connection closes without asking.
            Call Port_Close()
            Key_Change(0)

        End If

    End Sub

    ''------------------------------------------------------------------------------------
    ''   機能：変更チェックボタン
    ''   返値：なし
    ''   機体：なし
    ''   備考：なし
    ''------------------------------------------------------------------------------------
    Private Sub Check_Command_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check_Command.Click

        ' Controls are disabled during validation and are enabled again on both outcomes.
        Enabled_Change(False)
        ' The check is called with True, unlike the False used before disconnect and close. On
        ' failure the handler returns without a success message.
        If InpData_Check_Sub(True) = False Then
            Enabled_Change(True)
            Exit Sub
        End If
        Enabled_Change(True)
        ' Message 27 is shown only when the input check passes.
        Call Message_Disp(27, "")

    End Sub

    ''------------------------------------------------------------------------------------
    ''   機能：設定実行ボタン
    ''   返値：なし
    ''   機体：なし
    ''   備考：なし
    ''------------------------------------------------------------------------------------
    Private Sub Setting_Command_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Setting_Command.Click

        Dim EH_ETH2_IO As Byte
        Dim CM_CD As Short
        Dim DataL(255) As Byte
        Dim rcvData(255) As Byte

        ' Controls stay disabled until all six blocks are written and verified, or until the first
        ' failure.
        Enabled_Change(False)

        ' Input must pass validation before anything is sent, so invalid screen values never reach
        ' the device.
        If InpData_Check_Sub(True) = False Then
            Enabled_Change(True)    '<V1.005>
            Exit Sub
        End If

        ' The serial and Ethernet branches run the same steps and differ only in the transmit and
        ' receive routines.
        If Ser_Ins_F = 0 Then
            ' For each block, the command is built from the screen, sent, read back and verified
            ' in that order. The loop stops at the first failure, so earlier blocks stay written.
            For EH_ETH2_IO = 1 To 6
                '送信コマンドの作成
                CM_CD = SendMake_Data(4, CByte(EH_ETH2_IO - 1), DataL)
                '送信
                If Trans_DATA(DataL) = True Then
                    ' The readback of the block just sent is what gets displayed and stored, not
                    ' the sent buffer.
                    If Receive_ASRMON_IO(EH_ETH2_IO, rcvData) = True Then
                        '受信データの評価
                        If SRDataCK(4, DataL, rcvData, CM_CD) = True Then
                            '受信データを画面表示
                            Call R_Disp_Sub(4, EH_ETH2_IO, rcvData)
                            '比較用データ格納
                            Call SRDBak_Sub(4, rcvData, EH_ETH2_IO - 1)
                            ' SRD_Bak slot n-1 now holds the confirmed reply, so later change
                            ' checks treat the written values as unchanged.
                            System.Windows.Forms.Application.DoEvents()
                        Else
                            ' Message 13 is shown when verification fails. This path also closes
                            ' the port, unlike the send and receive failure paths below.
                            Call Message_Disp(13, "") '応答処理コード異常
                            Call Port_Close()
                            Key_Change(0)
                            Enabled_Change(True)
                            Exit Sub
                        End If
                    Else
                        ' On a receive failure the controls are reset and the handler returns.
                        Key_Change(0)
                        Enabled_Change(True)
                        Exit Sub
                    End If
                Else
                    ' On a send failure the controls are reset and the handler returns before any
                    ' readback.
                    Key_Change(0)
                    Enabled_Change(True)
                    Exit Sub
                End If
            Next
        Else
            ' The Ethernet path repeats the serial steps using Trans_DATA_ETH and
            ' Receive_ASRMON_IO_ETH.
            For EH_ETH2_IO = 1 To 6
                '送信コマンドの作成
                CM_CD = SendMake_Data(4, CByte(EH_ETH2_IO - 1), DataL)

                If Trans_DATA_ETH(DataL) = True Then
                    If Receive_ASRMON_IO_ETH(EH_ETH2_IO, rcvData) = True Then
                        '受信データの評価
                        If SRDataCK(4, DataL, rcvData, CM_CD) = True Then
                            '受信データを画面表示
                            Call R_Disp_Sub(4, EH_ETH2_IO, rcvData)
                            '比較用データ格納
                            Call SRDBak_Sub(4, rcvData, EH_ETH2_IO - 1)
                            System.Windows.Forms.Application.DoEvents()
                        Else
                            ' Ethernet verification failure is handled the same way as serial:
                            ' message 13, then the port is closed.
                            Call Message_Disp(13, "") '応答処理コード異常
                            Call Port_Close()
                            Key_Change(0)
                            Enabled_Change(True)
                            Exit Sub
                        End If
                    Else
                        Key_Change(0)
                        Enabled_Change(True)
                        Exit Sub
                    End If
                Else
                    Key_Change(0)
                    Enabled_Change(True)
                    Exit Sub
                End If
            Next
        End If
        '設定処理終了後処理
        Enabled_Change(True)
        ' Message 2 is shown only after all six blocks have been written and verified.
        Call Message_Disp(2, "")

    End Sub

    ''------------------------------------------------------------------------------------
    ''   機能：画面終了ボタン
    ''   返値：なし
    ''   機体：なし
    ''   備考：なし
    ''------------------------------------------------------------------------------------
    Private Sub Exit_Command_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Exit_Command.Click
        ' Me.Close raises FormClosing, which can prompt about unsent changes and cancel the close.
        Me.Close()
    End Sub
#End Region

#Region "Menu Bar"

    Private Sub mnuOperationManual_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles mnuOperationManual.Click

        ' The operation manual menu item hands all of its work to PDF_DClass.PDF_Sub.
        Call PDF_DClass.PDF_Sub()

    End Sub

    Private Sub mnuAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAbout.Click

        ' The About dialog is placed at this form's top-left corner and shown modally, so this
        ' form waits until it closes.
        My.Forms.frmVerRev.Left = Me.Left
        My.Forms.frmVerRev.Top = Me.Top
        My.Forms.frmVerRev.ShowDialog()

    End Sub

#End Region

#Region "Enter"
    ''------------------------------------------------------
    '' Enterイベント
    ''------------------------------------------------------
    Private Sub RecTop_1_Text_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RecTop_1.Enter, RecTop_2.Enter, RecTop_3.Enter, RecTop_4.Enter, RecTop_5.Enter, RecTop_6.Enter

        ' The sender must be a TextBox, or DirectCast throws.
        Dim Index As String = DirectCast(sender, System.Windows.Forms.TextBox).Name

        ' Whichever RecTop box gains focus has its whole text selected, so typing replaces the old
        ' value instead of inserting into it.
        Select Case Index
            Case RecTop_1.Name
                RecTop_1.SelectionStart = 0
                RecTop_1.SelectionLength = RecTop_1.TextLength
            Case RecTop_2.Name
                RecTop_2.SelectionStart = 0
                RecTop_2.SelectionLength = RecTop_2.TextLength
            Case RecTop_3.Name
                RecTop_3.SelectionStart = 0
                RecTop_3.SelectionLength = RecTop_3.TextLength
            Case RecTop_4.Name
                RecTop_4.SelectionStart = 0
                RecTop_4.SelectionLength = RecTop_4.TextLength
            Case RecTop_5.Name
                RecTop_5.SelectionStart = 0
                RecTop_5.SelectionLength = RecTop_5.TextLength
            Case RecTop_6.Name
                RecTop_6.SelectionStart = 0
                RecTop_6.SelectionLength = RecTop_6.TextLength
        End Select


    End Sub
    ''' <summary>
    ''' The RecSize boxes get the same select-all-on-focus behavior as the RecTop boxes.
    ''' </summary>
    Private Sub RecSize_1_Text_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RecSize_1.Enter, RecSize_2.Enter, RecSize_3.Enter, RecSize_4.Enter, RecSize_5.Enter, RecSize_6.Enter

        Dim Index As String = DirectCast(sender, System.Windows.Forms.TextBox).Name

        Select Case Index
            Case RecSize_1.Name
                RecSize_1.SelectionStart = 0
                RecSize_1.SelectionLength = RecSize_1.TextLength
            Case RecSize_2.Name
                RecSize_2.SelectionStart = 0
                RecSize_2.SelectionLength = RecSize_2.TextLength
            Case RecSize_3.Name
                RecSize_3.SelectionStart = 0
                RecSize_3.SelectionLength = RecSize_3.TextLength
            Case RecSize_4.Name
                RecSize_4.SelectionStart = 0
                RecSize_4.SelectionLength = RecSize_4.TextLength
            Case RecSize_5.Name
                RecSize_5.SelectionStart = 0
                RecSize_5.SelectionLength = RecSize_5.TextLength
            Case RecSize_6.Name
                RecSize_6.SelectionStart = 0
                RecSize_6.SelectionLength = RecSize_6.TextLength
        End Select

    End Sub
#End Region

#Region "tab contorol"

#Region "Key down"

    ''' <summary>
    ''' Shift+Tab from SendNo_1(LID) goes to SendSize_1(LID-1), or to RecSize_1 for row 0. Tab goes
    ''' to SendIO_1(LID). The sender must be a ComboBox, because TryCast yields Nothing otherwise
    ''' and TBox.Name would then fail.
    ''' </summary>
    Private Sub SendNo_1_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs)

        Dim TBox As System.Windows.Forms.ComboBox = TryCast(sender, ComboBox)
        Dim LID As Integer
        '' Shiftキーが押されているか調べる
        If e.Shift Then
            '' Shiftキーが押されていてTabキーなら	
            If e.KeyCode = Keys.Tab Then
                '' カーソルは移動しないので自分で設定	
                e.IsInputKey = True
                ' Setting e.IsInputKey keeps WinForms from applying its own Tab focus move, and
                ' Select() then sets focus directly. The Name search finds the row index LID,
                ' which assumes the sender is one of SendNo_1(0) to SendNo_1(9).
                For LID = 0 To 9
                    If SendNo_1(LID).Name = TBox.Name Then Exit For
                Next
                ' Row 0 has no earlier row, so focus returns to RecSize_1. For example, LID = 3
                ' selects SendSize_1(2).
                If LID = 0 Then
                    RecSize_1.Select()
                Else
                    SendSize_1(LID - 1).Select()
                End If
                '' TextBoxから抜けないよう Shift+Tab をキャンセル	
            End If
        Else
            '' Shiftキーが押されていなくTabキーなら	
            If e.KeyCode = Keys.Tab Then
                '' カーソルは移動しないので自分で設定	
                e.IsInputKey = True
                For LID = 0 To 9
                    If SendNo_1(LID).Name = TBox.Name Then Exit For
                Next
                ' Tab stays in the same row and moves on to the I/O column.
                SendIO_1(LID).Select()
                '' TextBoxから抜けないよう Tab をキャンセル	
            End If
        End If

    End Sub

    ''' <summary>
    ''' This is the same navigation as SendNo_1 for group 2: back to SendSize_2(LID-1), or RecSize_2
    ''' for row 0, and forward to SendIO_2(LID).
    ''' </summary>
    Private Sub SendNo_2_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs)

        Dim TBox As System.Windows.Forms.ComboBox = TryCast(sender, ComboBox)
        Dim LID As Integer
        '' Shiftキーが押されているか調べる
        If e.Shift Then
            '' Shiftキーが押されていてTabキーなら	
            If e.KeyCode = Keys.Tab Then
                '' カーソルは移動しないので自分で設定	
                e.IsInputKey = True
                For LID = 0 To 9
                    If SendNo_2(LID).Name = TBox.Name Then Exit For
                Next
                ' Only row 0 leaves the row grid and goes back to the RecSize_2 field.
                If LID = 0 Then
                    RecSize_2.Select()
                Else
                    SendSize_2(LID - 1).Select()
                End If
                '' TextBoxから抜けないよう Shift+Tab をキャンセル	
            End If
        Else
            '' Shiftキーが押されていなくTabキーなら	
            If e.KeyCode = Keys.Tab Then
                '' カーソルは移動しないので自分で設定	
                e.IsInputKey = True
                For LID = 0 To 9
                    If SendNo_2(LID).Name = TBox.Name Then Exit For
                Next
                SendIO_2(LID).Select()
                '' TextBoxから抜けないよう Tab をキャンセル	
            End If
        End If

    End Sub


    ''' <summary>
    ''' This is the same navigation for group 3, using SendNo_3, SendIO_3, SendSize_3 and RecSize_3.
    ''' </summary>
    Private Sub SendNo_3_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs)

        Dim TBox As System.Windows.Forms.ComboBox = TryCast(sender, ComboBox)
        Dim LID As Integer
        '' Shiftキーが押されているか調べる
        If e.Shift Then
            '' Shiftキーが押されていてTabキーなら	
            If e.KeyCode = Keys.Tab Then
                '' カーソルは移動しないので自分で設定	
                e.IsInputKey = True
                For LID = 0 To 9
                    If SendNo_3(LID).Name = TBox.Name Then Exit For
                Next
                If LID = 0 Then
                    RecSize_3.Select()
                Else
                    SendSize_3(LID - 1).Select()
                End If
                '' TextBoxから抜けないよう Shift+Tab をキャンセル	
            End If
        Else
            '' Shiftキーが押されていなくTabキーなら	
            If e.KeyCode = Keys.Tab Then
                '' カーソルは移動しないので自分で設定	
                e.IsInputKey = True
                For LID = 0 To 9
                    If SendNo_3(LID).Name = TBox.Name Then Exit For
                Next
                SendIO_3(LID).Select()
                '' TextBoxから抜けないよう Tab をキャンセル	
            End If
        End If

    End Sub

    ''' <summary>
    ''' This is the same navigation for group 4, using SendNo_4, SendIO_4, SendSize_4 and RecSize_4.
    ''' </summary>
    Private Sub SendNo_4_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs)

        Dim TBox As System.Windows.Forms.ComboBox = TryCast(sender, ComboBox)
        Dim LID As Integer
        '' Shiftキーが押されているか調べる
        If e.Shift Then
            '' Shiftキーが押されていてTabキーなら	
            If e.KeyCode = Keys.Tab Then
                '' カーソルは移動しないので自分で設定	
                e.IsInputKey = True
                For LID = 0 To 9
                    If SendNo_4(LID).Name = TBox.Name Then Exit For
                Next
                If LID = 0 Then
                    RecSize_4.Select()
                Else
                    SendSize_4(LID - 1).Select()
                End If
                '' TextBoxから抜けないよう Shift+Tab をキャンセル	
            End If
        Else
            '' Shiftキーが押されていなくTabキーなら	
            If e.KeyCode = Keys.Tab Then
                '' カーソルは移動しないので自分で設定	
                e.IsInputKey = True
                For LID = 0 To 9
                    If SendNo_4(LID).Name = TBox.Name Then Exit For
                Next
                SendIO_4(LID).Select()
                '' TextBoxから抜けないよう Tab をキャンセル	
            End If
        End If

    End Sub


    ''' <summary>
    ''' This is the same navigation for group 5, using SendNo_5, SendIO_5, SendSize_5 and RecSize_5.
    ''' </summary>
    Private Sub SendNo_5_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs)

        Dim TBox As System.Windows.Forms.ComboBox = TryCast(sender, ComboBox)
        Dim LID As Integer
        '' Shiftキーが押されているか調べる
        If e.Shift Then
            '' Shiftキーが押されていてTabキーなら	
            If e.KeyCode = Keys.Tab Then
                '' カーソルは移動しないので自分で設定	
                e.IsInputKey = True
                For LID = 0 To 9
                    If SendNo_5(LID).Name = TBox.Name Then Exit For
                Next
                If LID = 0 Then
                    RecSize_5.Select()
                Else
                    SendSize_5(LID - 1).Select()
                End If
                '' TextBoxから抜けないよう Shift+Tab をキャンセル	
            End If
        Else
            '' Shiftキーが押されていなくTabキーなら	
            If e.KeyCode = Keys.Tab Then
                '' カーソルは移動しないので自分で設定	
                e.IsInputKey = True
                For LID = 0 To 9
                    If SendNo_5(LID).Name = TBox.Name Then Exit For
                Next
                SendIO_5(LID).Select()
                '' TextBoxから抜けないよう Tab をキャンセル	
            End If
        End If

    End Sub


    ''' <summary>
    ''' This is the same navigation for group 6, using SendNo_6, SendIO_6, SendSize_6 and RecSize_6.
    ''' </summary>
    Private Sub SendNo_6_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs)

        Dim TBox As System.Windows.Forms.ComboBox = TryCast(sender, ComboBox)
        Dim LID As Integer
        '' Shiftキーが押されているか調べる
        If e.Shift Then
            '' Shiftキーが押されていてTabキーなら	
            If e.KeyCode = Keys.Tab Then
                '' カーソルは移動しないので自分で設定	
                e.IsInputKey = True
                For LID = 0 To 9
                    If SendNo_6(LID).Name = TBox.Name Then Exit For
                Next
                If LID = 0 Then
                    RecSize_6.Select()
                Else
                    SendSize_6(LID - 1).Select()
                End If
                '' TextBoxから抜けないよう Shift+Tab をキャンセル	
            End If
        Else
            '' Shiftキーが押されていなくTabキーなら	
            If e.KeyCode = Keys.Tab Then
                '' カーソルは移動しないので自分で設定	
                e.IsInputKey = True
                For LID = 0 To 9
                    If SendNo_6(LID).Name = TBox.Name Then Exit For
                Next
                SendIO_6(LID).Select()
                '' TextBoxから抜けないよう Tab をキャンセル	
            End If
        End If

    End Sub


    ''' <summary>
    ''' In group 1's I/O column, Shift+Tab returns to SendNo_1 and Tab advances to SendTop_1 in the
    ''' same row. The row index comes from the same Name search over indexes 0 to 9.
    ''' </summary>
    Private Sub SendIO_1_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs)

        Dim TBox As System.Windows.Forms.ComboBox = TryCast(sender, ComboBox)
        Dim LID As Integer
        '' Shiftキーが押されているか調べる
        If e.Shift Then
            '' Shiftキーが押されていてTabキーなら	
            If e.KeyCode = Keys.Tab Then
                '' カーソルは移動しないので自分で設定	
                e.IsInputKey = True
                For LID = 0 To 9
                    If SendIO_1(LID).Name = TBox.Name Then Exit For
                Next
                SendNo_1(LID).Select()
                '' TextBoxから抜けないよう Shift+Tab をキャンセル	
            End If
        Else
            '' Shiftキーが押されていなくTabキーなら	
            If e.KeyCode = Keys.Tab Then
                '' カーソルは移動しないので自分で設定	
                e.IsInputKey = True
                For LID = 0 To 9
                    If SendIO_1(LID).Name = TBox.Name Then Exit For
                Next
                SendTop_1(LID).Select()
                '' TextBoxから抜けないよう Tab をキャンセル	
            End If
        End If

    End Sub

    ''' <summary>
    ''' For group 2's I/O column, Shift+Tab goes to SendNo_2(LID) and Tab goes to SendTop_2(LID).
    ''' </summary>
    Private Sub SendIO_2_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs)

        Dim TBox As System.Windows.Forms.ComboBox = TryCast(sender, ComboBox)
        Dim LID As Integer
        '' Shiftキーが押されているか調べる
        If e.Shift Then
            '' Shiftキーが押されていてTabキーなら	
            If e.KeyCode = Keys.Tab Then
                '' カーソルは移動しないので自分で設定	
                e.IsInputKey = True
                For LID = 0 To 9
                    If SendIO_2(LID).Name = TBox.Name Then Exit For
                Next
                SendNo_2(LID).Select()
                '' TextBoxから抜けないよう Shift+Tab をキャンセル	
            End If
        Else
            '' Shiftキーが押されていなくTabキーなら	
            If e.KeyCode = Keys.Tab Then
                '' カーソルは移動しないので自分で設定	
                e.IsInputKey = True
                For LID = 0 To 9
                    If SendIO_2(LID).Name = TBox.Name Then Exit For
                Next
                SendTop_2(LID).Select()
                '' TextBoxから抜けないよう Tab をキャンセル	
            End If
        End If

    End Sub


    ''' <summary>
    ''' For group 3's I/O column, Shift+Tab goes to SendNo_3(LID) and Tab goes to SendTop_3(LID).
    ''' </summary>
    Private Sub SendIO_3_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs)

        Dim TBox As System.Windows.Forms.ComboBox = TryCast(sender, ComboBox)
        Dim LID As Integer
        '' Shiftキーが押されているか調べる
        If e.Shift Then
            '' Shiftキーが押されていてTabキーなら	
            If e.KeyCode = Keys.Tab Then
                '' カーソルは移動しないので自分で設定	
                e.IsInputKey = True
                For LID = 0 To 9
                    If SendIO_3(LID).Name = TBox.Name Then Exit For
                Next
                SendNo_3(LID).Select()
                '' TextBoxから抜けないよう Shift+Tab をキャンセル	
            End If
        Else
            '' Shiftキーが押されていなくTabキーなら	
            If e.KeyCode = Keys.Tab Then
                '' カーソルは移動しないので自分で設定	
                e.IsInputKey = True
                For LID = 0 To 9
                    If SendIO_3(LID).Name = TBox.Name Then Exit For
                Next
                SendTop_3(LID).Select()
                '' TextBoxから抜けないよう Tab をキャンセル	
            End If
        End If

    End Sub

    ''' <summary>
    ''' For group 4's I/O column, Shift+Tab goes to SendNo_4(LID) and Tab goes to SendTop_4(LID).
    ''' </summary>
    Private Sub SendIO_4_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs)

        Dim TBox As System.Windows.Forms.ComboBox = TryCast(sender, ComboBox)
        Dim LID As Integer
        '' Shiftキーが押されているか調べる
        If e.Shift Then
            '' Shiftキーが押されていてTabキーなら	
            If e.KeyCode = Keys.Tab Then
                '' カーソルは移動しないので自分で設定	
                e.IsInputKey = True
                For LID = 0 To 9
                    If SendIO_4(LID).Name = TBox.Name Then Exit For
                Next
                SendNo_4(LID).Select()
                '' TextBoxから抜けないよう Shift+Tab をキャンセル	
            End If
        Else
            '' Shiftキーが押されていなくTabキーなら	
            If e.KeyCode = Keys.Tab Then
                '' カーソルは移動しないので自分で設定	
                e.IsInputKey = True
                For LID = 0 To 9
                    If SendIO_4(LID).Name = TBox.Name Then Exit For
                Next
                SendTop_4(LID).Select()
                '' TextBoxから抜けないよう Tab をキャンセル	
            End If
        End If

    End Sub


    ''' <summary>
    ''' For group 5's I/O column, Shift+Tab goes to SendNo_5(LID) and Tab goes to SendTop_5(LID).
    ''' </summary>
    Private Sub SendIO_5_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs)

        Dim TBox As System.Windows.Forms.ComboBox = TryCast(sender, ComboBox)
        Dim LID As Integer
        '' Shiftキーが押されているか調べる
        If e.Shift Then
            '' Shiftキーが押されていてTabキーなら	
            If e.KeyCode = Keys.Tab Then
                '' カーソルは移動しないので自分で設定	
                e.IsInputKey = True
                For LID = 0 To 9
                    If SendIO_5(LID).Name = TBox.Name Then Exit For
                Next
                SendNo_5(LID).Select()
                '' TextBoxから抜けないよう Shift+Tab をキャンセル	
            End If
        Else
            '' Shiftキーが押されていなくTabキーなら	
            If e.KeyCode = Keys.Tab Then
                '' カーソルは移動しないので自分で設定	
                e.IsInputKey = True
                For LID = 0 To 9
                    If SendIO_5(LID).Name = TBox.Name Then Exit For
                Next
                SendTop_5(LID).Select()
                '' TextBoxから抜けないよう Tab をキャンセル	
            End If
        End If

    End Sub

    ''' <summary>
    ''' For group 6's I/O column, Shift+Tab goes to SendNo_6(LID) and Tab goes to SendTop_6(LID).
    ''' </summary>
    Private Sub SendIO_6_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs)

        Dim TBox As System.Windows.Forms.ComboBox = TryCast(sender, ComboBox)
        Dim LID As Integer
        '' Shiftキーが押されているか調べる
        If e.Shift Then
            '' Shiftキーが押されていてTabキーなら	
            If e.KeyCode = Keys.Tab Then
                '' カーソルは移動しないので自分で設定	
                e.IsInputKey = True
                For LID = 0 To 9
                    If SendIO_6(LID).Name = TBox.Name Then Exit For
                Next
                SendNo_6(LID).Select()
                '' TextBoxから抜けないよう Shift+Tab をキャンセル	
            End If
        Else
            '' Shiftキーが押されていなくTabキーなら	
            If e.KeyCode = Keys.Tab Then
                '' カーソルは移動しないので自分で設定	
                e.IsInputKey = True
                For LID = 0 To 9
                    If SendIO_6(LID).Name = TBox.Name Then Exit For
                Next
                SendTop_6(LID).Select()
                '' TextBoxから抜けないよう Tab をキャンセル	
            End If
        End If

    End Sub

    ''' <summary>
    ''' SendTop_1 entries are TextBoxes, not ComboBoxes. Shift+Tab returns to SendIO_1 and Tab
    ''' advances to SendSize_1 in the same row.
    ''' </summary>
    Private Sub SendTop_1_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs)

        Dim TBox As System.Windows.Forms.TextBox = TryCast(sender, TextBox)
        Dim LID As Integer
        '' Shiftキーが押されているか調べる
        If e.Shift Then
            '' Shiftキーが押されていてTabキーなら	
            If e.KeyCode = Keys.Tab Then
                '' カーソルは移動しないので自分で設定	
                e.IsInputKey = True
                For LID = 0 To 9
                    If SendTop_1(LID).Name = TBox.Name Then Exit For
                Next
                SendIO_1(LID).Select()
                '' TextBoxから抜けないよう Shift+Tab をキャンセル	
            End If
        Else
            '' Shiftキーが押されていなくTabキーなら	
            If e.KeyCode = Keys.Tab Then
                '' カーソルは移動しないので自分で設定	
                e.IsInputKey = True
                For LID = 0 To 9
                    If SendTop_1(LID).Name = TBox.Name Then Exit For
                Next
                SendSize_1(LID).Select()
                '' TextBoxから抜けないよう Tab をキャンセル	
            End If
        End If

    End Sub


    ''' <summary>
    ''' Group 2's SendTop boxes follow the same rule: Shift+Tab goes to SendIO_2(LID) and Tab goes
    ''' to SendSize_2(LID).
    ''' </summary>
    Private Sub SendTop_2_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs)

        Dim TBox As System.Windows.Forms.TextBox = TryCast(sender, TextBox)
        Dim LID As Integer
        '' Shiftキーが押されているか調べる
        If e.Shift Then
            '' Shiftキーが押されていてTabキーなら	
            If e.KeyCode = Keys.Tab Then
                '' カーソルは移動しないので自分で設定	
                e.IsInputKey = True
                For LID = 0 To 9
                    If SendTop_2(LID).Name = TBox.Name Then Exit For
                Next
                SendIO_2(LID).Select()
                '' TextBoxから抜けないよう Shift+Tab をキャンセル	
            End If
        Else
            '' Shiftキーが押されていなくTabキーなら	
            If e.KeyCode = Keys.Tab Then
                '' カーソルは移動しないので自分で設定	
                e.IsInputKey = True
                For LID = 0 To 9
                    If SendTop_2(LID).Name = TBox.Name Then Exit For
                Next
                SendSize_2(LID).Select()
                '' TextBoxから抜けないよう Tab をキャンセル	
            End If
        End If

    End Sub
#End Region

#End Region

End Class
