' Reads a device's control register, 32 blocks of status registers and up to 17 tasks of log
' records, and writes them as text to ETH2LOG.txt on the desktop. The device is reached over one
' of two links chosen by Ser_Ins_F: a framed link with STX and checksum when it is 0, and the _Eth
' routines otherwise. The Save click runs LogReg_FileSet, which disables the form and opens the
' port. Each block it reads is turned into text by R_File_Sub, written as one line, and moves the
' progress bar one step. Log requests are built by SendMake_Data from the shared Log_Send fields
' set in the loop. R_File_Sub also reads Log_Send for headings and record numbers, so Log_Send
' must be set before both calls. Both the normal end and the err label finish through FPEnd_Sub,
' which closes the file, fills the bar and re-enables the form.
Option Strict Off
Option Explicit On
Public Class frmLogFile
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Cleared at the end of Load, so it is True only while the form is still being built.
    ''' </summary>
    Private IsInitializing As Boolean = True

    Private Sub frmLogFile_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The bar stays hidden until the first save calls InitProgBar.
        pbrLoading.Visible = False
        IsInitializing = False
    End Sub

    Private Sub frmLogFile_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Releases the communication port when the form closes, whichever path the last save took.
        Call Port_Close()
    End Sub

    '********************************************************************************
    '*  Module Name     : Cancel_Command_Click
    '*  Function        : サブルーチン メニュー”終了”　クリック
    '*  Create          : 1995/08/04
    '*  Update          : 1999/06/29 (旧EH_TRE.FRM)

    Private Sub Cancel_Command_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Cancel_Command.Click
        Me.Close()
    End Sub

    '********************************************************************************
    '*  Module Name     : Save_Command_Click
    '*  Function        : サブルーチン ボタン”保存” クリック
    '*  Create          : 2000/12/27 (旧EH_SERI.FRM)
    '*  Update          : 2001/02/21 変数，関数宣言解除によるMy管理文字列の削除
    '*                  :            ｽｷｬﾝﾚｼﾞｽﾀ欄拡張への対応(Max=102)
    '*                  : 2001/04/19 V1.0 正式版からの反映


    Private Sub Save_Command_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Save_Command.Click
        ' The whole read runs on the UI thread, with the form disabled until FPEnd_Sub re-enables
        ' it.
        Call LogReg_FileSet()
    End Sub

    '********************************************************************************
    '*  Module Name     : InitProgBar
    '*  Function        : プログレスバーを初期化する
    '*  Create          : 2001/02/20
    '*  Update          :
    Private Sub InitProgBar(ByVal MaxValue As Integer)
        pbrLoading.Minimum = 0
        ' The caller passes 153, while a full serial read steps 1 + 32 + 17*7 = 152 times, so
        ' FPEnd_Sub tops up the rest.
        pbrLoading.Maximum = MaxValue
        pbrLoading.Value = 0

        pbrLoading.Visible = True
    End Sub

    '********************************************************************************
    '*  Module Name     : ForwardProgress
    '*  Function        : プログレス前進
    '*  Create          : 2000/12/27 (旧EH_SERI.FRM)
    '*  Update          : 2001/02/20 プログレスバー調査容量に応じてプログレスバー物理対応
    Private Sub ForwardProgress()
        ' Guards the upper bound, because setting Value above Maximum makes the ProgressBar throw.
        If (pbrLoading.Value < pbrLoading.Maximum) Then
            pbrLoading.Value = pbrLoading.Value + 1
        End If
    End Sub

    '********************************************************************************
    '*  Module Name     : LogReg_FileSet
    '*  Function        : レジスタ・ログのファイルを作成し表示する
    '*  Create          : 1999/06/22 (旧EH_TRE.FRM)
    '*                  : 2000/12/27 Ether対応
    '*  Update          : 2001/02/12 ログ集計容量に応じてプログレスバー物理対応
    '*                  : 2001/02/21 変数，関数宣言解除によるMy管理文字列の削除
    '*                  :            ｽｷｬﾝﾚｼﾞｽﾀ欄拡張への対応(Max=102)
    Private Sub LogReg_FileSet()
        Dim Rer As String                                               ' レシーブレジスタ
        ' Reused with a different meaning per call: 136 for the control register (ignored there),
        ' the block index 0..31 for status, and the received byte count for log reads.
        Dim UserCount As Integer                                        ' 表示ワード数（レコード数*4)
        Dim FpNo As Short                                               ' ファイルポインタ
        Dim LoopCnt As Byte                                             ' ﾚｼﾞｽﾀ作業用ループ変数
        Dim WKNU As Integer                                             ' ログの作業用ループ変数
        ' SendMake_Data takes this array ByRef and replaces it with a frame of the exact length.
        Dim S_Data(255) As Byte                                         ' 送信データ
        Dim R_Data(255) As Byte                                         ' 受信データ

       
        '  送信データ作成
        '  ログ送信処理

        ''''''''''''''''''''''''''''''''''''
        '  ダイアログスタート
        Me.Enabled = False

        ' On failure the method returns before any file is created, so an earlier ETH2LOG.txt is
        ' left as it was.
        If Not InitComm() Then          ' 通信ポートのオープン
            Me.Enabled = True
            Exit Sub
        End If

        FpNo = FreeFile()               ' 空いているファイルＨ
        ' OpenMode.Output creates the file or empties an existing one, so each save overwrites the
        ' previous dump.
        FileOpen(FpNo, CStr(My.Computer.FileSystem.SpecialDirectories.Desktop + "\ETH2LOG.txt"), OpenMode.Output)

        'レジスタ読込みファイル書込み
        '２５６バイト（コントロールレジスタ２２４／４／２レジスタ２８）

        InitProgBar(153)        ' プログレスバー初期化

        Rer = ""
        If Ser_Ins_F = 0 Then

            '  コントロールレジスタ処理
            If Receive_CONREG(R_Data) = True Then

                ' R_File_Sub case 5 always formats 35 fixed words, whatever length is passed here.
                UserCount = 8 * 17 '17行

                Rer = R_File_Sub(5, R_Data, UserCount)
                PrintLine(FpNo, Rer)
                ForwardProgress()
            Else : GoTo err
            End If

            '  ステータスレジスタ処理
            Rer = ""

            ' There are 32 blocks. Passing the block index lets R_File_Sub add the section header
            ' only for block 0 and a trailing break only for block 31.
            For LoopCnt = 0 To &H1F
                If Receive_STREG(LoopCnt, R_Data) = True Then

                    UserCount = LoopCnt
                    Rer = R_File_Sub(6, R_Data, UserCount)
                    PrintLine(FpNo, Rer)
                    ForwardProgress()
                Else : GoTo err
                End If
            Next LoopCnt

            '  ログバッファー設定処理

            If Log_BUFSET() = True Then    ' Return Code=Fｴﾗｰ
            Else : GoTo err
            End If

            ' ログデータ読込みファイル書込み

            For LoopCnt = 1 To 17
                Log_Send.Task_No = LoopCnt
                For WKNU = 0 To 6
                    ' Reads each task in chunks from log numbers 0, 40, ... 240. That is six
                    ' chunks of 40 records and a last chunk of 16, so 256 records per task. Log_No
                    ' 0 also makes R_File_Sub print the task heading.
                    Log_Send.Log_No = WKNU * 40
                    If WKNU = 6 Then
                        Log_Send.Record_Cnt = 16
                    Else
                        Log_Send.Record_Cnt = 40
                    End If
                    Call SendMake_Data(S_Data) ' ログ取り出し送信データ作成

                    ' The serial branch always asks for all seven chunks of every task and does
                    ' not check how many bytes came back.
                    If Log_TAKEDATA(S_Data, R_Data, UserCount) Then
                        Rer = R_File_Sub(8, R_Data, UserCount)
                        PrintLine(FpNo, Rer)
                        ForwardProgress()
                    Else : GoTo err
                    End If
                Next WKNU
            Next LoopCnt

        Else

            '  コントロールレジスタ処理
            If Receive_CONREG_Eth(R_Data) = True Then
                ' Same as the other branch: the length value is not used by the control register
                ' format.
                UserCount = 8 * 17 '17行
                Rer = R_File_Sub(5, R_Data, UserCount)
                PrintLine(FpNo, Rer)
                ForwardProgress()
            Else : GoTo err
            End If

            '  ステータスレジスタ処理
            Rer = ""
            For LoopCnt = 0 To &H1F
                If Receive_STREG_Eth(LoopCnt, R_Data) = True Then
                    UserCount = LoopCnt
                    Rer = R_File_Sub(6, R_Data, UserCount)
                    PrintLine(FpNo, Rer)
                    ForwardProgress()
                Else : GoTo err
                End If
            Next LoopCnt

            '  ログバッファー設定処理
            If Log_BUFSET_Eth() = True Then    ' Return Code=Fｴﾗｰ
            Else : GoTo err
            End If
            '  ログデータ読込みファイル書込み

            For LoopCnt = 1 To 17
                ' Task_No selects both the task in the request frame and the heading text that
                ' R_File_Sub prints.
                Log_Send.Task_No = LoopCnt
                For WKNU = 0 To 6
                    Log_Send.Log_No = WKNU * 40
                    If WKNU = 6 Then
                        Log_Send.Record_Cnt = 16
                    Else
                        Log_Send.Record_Cnt = 40
                    End If
                    Call SendMake_Data(S_Data) ' ログ取り出し送信データ作成
                    If (Log_TAKEDATA_Eth(S_Data, R_Data, UserCount) = True) Then
                        '受信データ数が0となった場合
                        If (UserCount <= 0) Then
                            ' An empty reply means the task has no more records. Exit For leaves
                            ' only the WKNU loop, so reading goes on with the next task.
                            Exit For
                        End If
                        Rer = R_File_Sub(8, R_Data, UserCount)
                        PrintLine(FpNo, Rer)
                        ForwardProgress()
                        '受信データ数が最大レコード数に満たない場合
                        If (UserCount < 240) Then
                            Exit For
                        End If
                    Else : GoTo err
                    End If
                Next WKNU
            Next LoopCnt
        End If

        ' The port is closed here only on the success path. The err path leaves it to FormClosed.
        Call Port_Close()

        '  編集にすることにより，再度ログ取り出し・レジスタ書き込みができる
        '  手間を最小限にする

        Call FPEnd_Sub(FpNo)

        ' Stops the success path from falling through into the err label.
        Exit Sub

' Reached on the first failed read. The file keeps whatever lines were already written.
err:
        Call FPEnd_Sub(FpNo)
    End Sub

    '********************************************************************************
    '*  Module Name     : SendMake_Data
    '*  Function        : 送信データ作成（EH_SERI.FRMより取り込み)
    '*  Create          : 1999/05/11 (旧EH_SERI.FRM)
    '*  Update          : 1999/06/28 Ethernet対応
    '*                  :            (外定義時)WK_SDPTL→Ser_Ins
    '*                  : 2001/02/21 変数，関数宣言解除によるMy管理文字列の削除
    Friend Sub SendMake_Data(ByRef S_Data() As Byte)

        Dim SPTR As Short
        Dim WK_LGNO As Integer

        ' SPTR always points at the next free byte, except after the record count, where it is not
        ' advanced.
        SPTR = 0                  ' 領域ポインタ初期化
        ' Because S_Data is ByRef, this replaces the caller's array with a fresh 256-byte buffer.
        ReDim S_Data(255)

        If Ser_Ins_F = 0 Then
            ' The framed layout is STX, LNG, CMD, task, address high, address low and record count
            ' at indexes 0 to 6. Index 7 is left for Sum_Check_Sub.
            S_Data(SPTR) = &H2 : SPTR = SPTR + 1                ' STX 対応

            S_Data(SPTR) = &H6 : SPTR = SPTR + 1                ' LNG 対応

            S_Data(SPTR) = &H43 : SPTR = SPTR + 1                ' CMD 対応

            S_Data(SPTR) = Log_Send.Task_No : SPTR = SPTR + 1  ' 1byte目taskNo

            WK_LGNO = Log_Send.Log_No
            ' The low byte is masked off before the division, so the result is a whole number. For
            ' example, 240 (&HF0) gives a high byte of 0 and a low byte of &HF0. Log_No never
            ' exceeds 240 here, so the high byte is always 0.
            S_Data(SPTR) = CByte((WK_LGNO And &HFF00) / &H100S) : SPTR = SPTR + 1      ' 2byte目Adress H
            S_Data(SPTR) = WK_LGNO And &HFFS : SPTR = SPTR + 1                          '      Adress L
            S_Data(SPTR) = Log_Send.Record_Cnt                     ' 3byte目Lane Length
        Else
            ' The Ethernet layout leaves out STX and the checksum: LNG 5, CMD, task, address high,
            ' address low and count at indexes 0 to 5.
            S_Data(SPTR) = &H5 : SPTR = SPTR + 1                ' LNG 対応
            S_Data(SPTR) = &H43 : SPTR = SPTR + 1                ' CMD 対応

            S_Data(SPTR) = Log_Send.Task_No : SPTR = SPTR + 1  ' 1byte目taskNo
            WK_LGNO = Log_Send.Log_No
            S_Data(SPTR) = CByte((WK_LGNO And &HFF00) / &H100S) : SPTR = SPTR + 1      ' 2byte目Adress H
            S_Data(SPTR) = WK_LGNO And &HFFS : SPTR = SPTR + 1                          '      Adress L
            S_Data(SPTR) = Log_Send.Record_Cnt                     ' 3byte目Lane Length
        End If

        If Ser_Ins_F = 0 Then
            ' Moves past the count byte, so Sum_Check_Sub receives 7, the checksum position.
            SPTR = SPTR + 1
            Call Sum_Check_Sub(S_Data, SPTR)
        End If

        ' Trims the frame to 8 bytes (serial, indexes 0 to 7) or 6 bytes (Ethernet, indexes 0 to
        ' 5).
        ReDim Preserve S_Data(SPTR)

    End Sub

    '********************************************************************************
    '*  Module Name     : FPEnd_Sub
    '*  Function        : プログレスバーをMaxとし，ファイルクローズ，フレーム有効
    '*                  : （EH_SERI.FRMより取り込み)
    '*  Create          : 1999/05/11 (旧EH_SERI.FRM)
    '*  Update          : 2001/02/20 プログレスバー調査容量に応じてプログレスバー物理対応
    Private Sub FPEnd_Sub(ByVal FileNum As Short)

        Dim FNO(0) As Integer
        ' FileClose takes an Integer ParamArray, so the Short file number is wrapped in a
        ' one-element array.
        FNO(0) = FileNum
        FileClose(FNO)

        ' Fills the bar even after an error or a short Ethernet read, so it always ends at
        ' Maximum.
        Do While pbrLoading.Value < pbrLoading.Maximum
            Call ForwardProgress()
        Loop

        Me.Enabled = True

        '  編集にすることにより，再度ログ取り出し・レジスタ書き込みができる
        '  手間を最小限にする

    End Sub

    '********************************************************************************
    '*  Module Name     : R_File_Sub
    '*  Function        : レシーブデータをファイル書式に編集
    '*                  : （EH_TRE.FRMより取り込み)
    '*  Create          : 1999/05/11 (旧EH_SERI.FRM)
    '*  Update          : 2001/02/20 プログレスバー調査容量に応じてプログレスバー物理対応
    '*                  : 2001/02/21 ログビューア数字表示バグの対応
    Private Function R_File_Sub(ByVal Command As Byte, ByVal RData() As Byte, ByVal D_Len As Integer) As String

        Dim Cnt As Integer
        Dim R_Pointer As Short
        Dim WYEAR As String
        Dim WKNU As Short
        Dim W_WRITE As String

        R_Pointer = 0
        WYEAR = ""
        W_WRITE = ""
        ' Commands without a case, including 7, return an empty string, and PrintLine then writes
        ' a blank line.
        R_File_Sub = ""

        Select Case Command
            '   コントロールレジスタ
            Case 5
                R_File_Sub = "[Ether Control Register]" & vbCrLf
                ' Formats 35 words as lines of "NN,name,H" followed by the 8-character value.
                ' Names come from ComReg_Name at the same index, and numbering runs from 01 to 35.
                For WKNU = 0 To 34
                    WYEAR = "H" & ZeroMsk(ChangeRecvData(RData, 4, 0, R_Pointer), 8)
                    R_File_Sub = R_File_Sub & ZeroMsk(Format(WKNU + 1, "0"), 2) & _
                              "," & ComReg_Name(WKNU) & "," & WYEAR & vbCrLf
                Next WKNU
                '   ステータスレジスタ
            Case 6

                If D_Len = 0 Then R_File_Sub = "[Ether Status Register]" & vbCrLf
                For WKNU = 0 To 31
                    WYEAR = "H" & ZeroMsk(ChangeRecvData(RData, 4, 0, R_Pointer), 8)
                    ' Register numbers continue across blocks as block*32 + index + 1. For
                    ' example, block 2, index 0 prints 0065, and the last register of block 31
                    ' prints 1024.
                    R_File_Sub = R_File_Sub & ZeroMsk(Format(D_Len * &H20S + WKNU + 1, "0"), 4) & "," & WYEAR
                    ' No break after the 32nd word, because PrintLine ends the line itself.
                    If WKNU < 31 Then R_File_Sub = R_File_Sub & vbCrLf
                Next WKNU
                ' Block 31 gets one extra break, which leaves a blank line before the log section.
                If D_Len = 31 Then R_File_Sub = R_File_Sub & vbCrLf

                '   シーケンス確認
            Case 7

                '   ログレコード
            Case 8

                Dim statusString As String
                Dim eventNumberString As String
                Dim logTimeString As String

                ' Headings appear only for the first chunk of a task. Task numbers outside 1 to 17
                ' get no heading.
                If Log_Send.Log_No = 0 Then
                    Select Case Log_Send.Task_No
                        Case 1
                            R_File_Sub = "[Communication Log  (Format: LogNo, St, Ev, Time) ]" & vbCrLf & "[01:Task code task1]" & vbCrLf
                        Case 2
                            R_File_Sub = vbCrLf & "[02:Task code task2]" & vbCrLf
                        Case 3
                            R_File_Sub = vbCrLf & "[03:Task code task3]" & vbCrLf
                        Case 4
                            R_File_Sub = vbCrLf & "[04:Task code task4]" & vbCrLf
                        Case 5
                            R_File_Sub = vbCrLf & "[05:ASR task1]" & vbCrLf
                        Case 6
                            R_File_Sub = vbCrLf & "[06:ASR task2]" & vbCrLf
                        Case 7
                            R_File_Sub = vbCrLf & "[07:ASR task3]" & vbCrLf
                        Case 8
                            R_File_Sub = vbCrLf & "[08:ASR task4]" & vbCrLf
                        Case 9
                            R_File_Sub = vbCrLf & "[09:ASR task5]" & vbCrLf
                        Case 10
                            R_File_Sub = vbCrLf & "[10:ASR task6]" & vbCrLf
                        Case 11
                            R_File_Sub = vbCrLf & "[11:Optional bus task]" & vbCrLf
                        Case 12
                            R_File_Sub = vbCrLf & "[12:ASR Task code task1]" & vbCrLf
                        Case 13
                            R_File_Sub = vbCrLf & "[13:ASR Task code task2]" & vbCrLf
                        Case 14
                            R_File_Sub = vbCrLf & "[14:ASR Task code task3]" & vbCrLf
                        Case 15
                            R_File_Sub = vbCrLf & "[15:ASR Task code task4]" & vbCrLf
                        Case 16
                            R_File_Sub = vbCrLf & "[16:ASR Task code task5]" & vbCrLf
                        Case 17
                            R_File_Sub = vbCrLf & "[17:ASR Task code task6]" & vbCrLf
                    End Select
                End If

                ' Record numbers start at this chunk's Log_No, so the chunk requested at 240
                ' prints 240, 241 and so on, as 3-digit fields.
                Cnt = Log_Send.Log_No
                ' D_Len is the received byte count, so the loop stops once every 6-byte record has
                ' been consumed. A D_Len of 0 produces only the heading, if any.
                While R_Pointer < D_Len   ' 受信バイト数分分ループ
                    W_WRITE = ZeroMsk(Format(Cnt, "0"), 3)
                    Cnt = Cnt + 1

                    statusString = ChangeRecvData(RData, 2, 3, R_Pointer)
                    eventNumberString = ChangeRecvData(RData, 2, 3, R_Pointer)
                    logTimeString = ChangeRecvData(RData, 2, 3, R_Pointer)

                    R_File_Sub = R_File_Sub & W_WRITE & _
                        "," & statusString & _
                        "," & eventNumberString & _
                        "," & logTimeString
                    ' Breaks go only between records. The line ending after the last one comes
                    ' from PrintLine.
                    If R_Pointer < D_Len Then R_File_Sub = R_File_Sub & vbCrLf
                End While
        End Select

    End Function
End Class
