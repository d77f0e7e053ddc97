Option Strict Off
Option Explicit On
''' <summary>
''' Reads one task's communication log from the module in fixed-size blocks and lists its records,
''' and initialises the module's log or log buffer. Each operation opens the link with InitComm and
''' picks the serial or _ETH routines by Ser_Ins_F.
''' </summary>
Public Class frmLog
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' True until the first Load finishes, so the 17 task names are added to Task_Combo only once
    ''' per form instance.
    ''' </summary>
    Private IsInitializing As Boolean = True

    Private Sub frmLog_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The 17 tasks in the order of their task numbers, as ETH2LOG.txt names them.
        If IsInitializing = True Then
            Task_Combo.Items.AddRange(New String() {"01:Task code task1", "02:Task code task2", "03:Task code task3", "04:Task code task4", _
                "05:ASR task1", "06:ASR task2", "07:ASR task3", "08:ASR task4", "09:ASR task5", "10:ASR task6", "11:Optional bus task", _
                "12:ASR Task code task1", "13:ASR Task code task2", "14:ASR Task code task3", "15:ASR Task code task4", "16:ASR Task code task5", "17:ASR Task code task6"})
            ' Online_Command_Click takes the task number as SelectedIndex + 1, so the item order
            ' must stay task 1 to 17.
            Task_Combo.SelectedIndex = 0
        End If
        IsInitializing = False
    End Sub

    Private Sub frmLog_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Online_Command_Click and LogInit_Command_Click return after a failed exchange without
        ' calling Port_Close, so closing the form also closes the port.
        Call Port_Close()
    End Sub

    Private Sub Exit_Command_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Exit_Command.Click
        Me.Close()
    End Sub

    '********************************************************************************
    '*  Function        : 選択タスクのログを読み込み表示する (frmLogFile.LogReg_FileSet と同じ手順)
    Private Sub Online_Command_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Online_Command.Click
        Dim UserCount As Integer                                        ' 受信バイト数
        Dim WKNU As Integer                                             ' ブロックのループ変数
        Dim S_Data(255) As Byte                                         ' 送信データ
        Dim R_Data(255) As Byte                                         ' 受信データ
        Dim Ret As Boolean

        ' Disabling the form blocks further clicks during the exchange; every exit path below sets
        ' Enabled back to True.
        Me.Enabled = False
        If Not InitComm() Then
            Me.Enabled = True
            Exit Sub
        End If
        DataGridView1.Rows.Clear()

        '  ログバッファー設定処理
        If Ser_Ins_F = 0 Then
            Ret = Log_BUFSET()
        Else
            Ret = Log_BUFSET_ETH()
        End If
        If Ret = False Then
            Me.Enabled = True
            Exit Sub
        End If

        ' Seven requests cover records 0 to 255. Blocks 0 to 5 ask for 40 records each from Log_No
        ' 0, 40, … 200, and block 6 asks for the last 16 from 240.
        Log_Send.Task_No = CByte(Task_Combo.SelectedIndex + 1)
        For WKNU = 0 To 6
            Log_Send.Log_No = WKNU * 40
            If WKNU = 6 Then
                Log_Send.Record_Cnt = 16
            Else
                Log_Send.Record_Cnt = 40
            End If
            ' Log_Send's task, start and count are set above before this call, which is given only
            ' S_Data to fill.
            Call frmLogFile.SendMake_Data(S_Data) ' ログ取り出し送信データ作成
            If Ser_Ins_F = 0 Then
                Ret = Log_TAKEDATA(S_Data, R_Data, UserCount)
            Else
                Ret = Log_TAKEDATA_ETH(S_Data, R_Data, UserCount)
            End If
            If Ret = False Then
                Me.Enabled = True
                Exit Sub
            End If
            R_Disp_Sub(R_Data, UserCount)
            ' As in frmLogFile, over Ethernet a block short of 40 records ends the task's log.
            If Ser_Ins_F <> 0 And UserCount < 240 Then Exit For
        Next WKNU

        Call Port_Close()
        Me.Enabled = True
    End Sub

    '********************************************************************************
    '*  Function        : ログレコード (St, Ev, Time 各2バイト) を一覧に追加
    Private Sub R_Disp_Sub(ByVal RData() As Byte, ByVal D_Len As Integer)
        Dim R_Pointer As Short = 0
        ' Row numbers start at the block's first record, so the second block's rows read 040
        ' onward and follow on from the first block's.
        Dim Cnt As Integer = Log_Send.Log_No

        ' R_Pointer changes only through ChangeRecvData, so the loop ends when those calls move it
        ' to D_Len. The three calls, in order, give the St, Ev and Time of one 6-byte record.
        While R_Pointer < D_Len
            DataGridView1.Rows.Add(ZeroMsk(Format(Cnt, "0"), 3), ChangeRecvData(RData, 2, 3, R_Pointer), _
                ChangeRecvData(RData, 2, 3, R_Pointer), ChangeRecvData(RData, 2, 3, R_Pointer))
            Cnt = Cnt + 1
        End While
    End Sub

    Private Sub LogInit_Command_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LogInit_Command.Click, BufInit_Command.Click
        Dim Initmsg As String
        Dim Ret As Boolean

        If Speech_F = 0 Then
            ' Speech_F 0 gives the Japanese prompt; the sender tells which of the two buttons was
            ' clicked.
            Initmsg = If(sender Is LogInit_Command, "ログを初期化します!", "ログバッファを初期化します!")
        Else
            Initmsg = If(sender Is LogInit_Command, "The log is initialized!", "The log buffer is initialized!")
        End If
        ' Nothing is sent to the module unless the user answers Yes.
        If MsgBoxResult.Yes <> MsgBox(Initmsg, MsgBoxStyle.YesNo, PSTEXT) Then Exit Sub

        Me.Enabled = False
        If Not InitComm() Then
            Me.Enabled = True
            Exit Sub
        End If
        If sender Is LogInit_Command Then
            Ret = If(Ser_Ins_F = 0, Log_INIT(), Log_INIT_ETH())
        Else
            Ret = If(Ser_Ins_F = 0, Log_BUFINIT(), Log_BUFINIT_ETH())
        End If
        Me.Enabled = True
        ' After a failed exchange the handler returns with no success message; only a successful
        ' one closes the port and shows INIT_OK.
        If Ret = False Then Exit Sub
        Call Port_Close()
        Call Message_Disp(INIT_OK, "")
    End Sub
End Class
