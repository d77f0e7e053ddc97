' Moves keyboard focus and selects text across six columns of ten-row send fields, builds the
' outgoing settings frame, and fills those fields from a received reply. The PreviewKeyDown
' handlers take over Tab and Shift+Tab, so focus steps through a row's IO, top and size boxes.
' From a size box, Tab goes to the next row's number box, or to a connect button after the last
' row. The Enter handlers select the whole text of a box when it gains focus. SendMake_Data writes
' IO_Send(ConnNo) into a byte buffer, and R_Disp_Sub walks a reply through ChangeRecvData and
' writes each row's type, size and top, with ASR_IODisp_Sub formatting the top by IO code. Option
' Compare Text makes the Name comparisons in the row searches case-insensitive.
Option Compare Text
Option Strict Off
Option Explicit On
Partial Public Class frmASRIO
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Routes Tab from a column 3 top-number box to the size box of the same row, and Shift+Tab to
	''' its IO box. Setting IsInputKey makes Tab an input key, so the form's own Tab navigation does
	''' not move focus, and the Select call at the end picks the target instead.
	''' </summary>
	Private Sub SendTop_3_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs)
		Dim wkTextBox As TextBox = TryCast(sender, TextBox)
		Dim wk As Integer

		' Shift+Tab still reports KeyCode Tab, with Shift set, so the Shift test must come first
		' to tell the two directions apart.
		If e.Shift = True Then
			'トランスミット リターン処理
			If e.KeyCode = Keys.Tab Then
				e.IsInputKey = True
				' Finds the row by comparing the sender's Name with each of the ten boxes. Exit
				' For leaves wk on the matching index, which is then used to pick the box at the
				' same index in the neighbouring array.
				For wk = 0 To 9
					If SendTop_3(wk).Name = wkTextBox.Name Then
						Exit For
					End If
				Next 
				SendIO_3(wk).Select()
			End If
		Else
			'トランスミット 処理
			If e.KeyCode = Keys.Tab Then
				' Forward direction: same row search, but the target is the size box of the row.
				e.IsInputKey = True
				For wk = 0 To 9
					If SendTop_3(wk).Name = wkTextBox.Name Then
						Exit For
					End If
				Next 
				SendSize_3(wk).Select()
			End If
		End If
	End Sub
	''' <summary>
	''' Same Tab and Shift+Tab routing as the column 3 handler, applied to the column 4 arrays.
	''' </summary>
	Private Sub SendTop_4_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs)
		Dim wkTextBox As TextBox = TryCast(sender, TextBox)
		Dim wk As Integer

		If e.Shift = True Then
			'トランスミット リターン処理
			If e.KeyCode = Keys.Tab Then
				e.IsInputKey = True
				For wk = 0 To 9
					If SendTop_4(wk).Name = wkTextBox.Name Then
						Exit For
					End If
				Next 
				SendIO_4(wk).Select()
			End If
		Else
			'トランスミット 処理
			If e.KeyCode = Keys.Tab Then
				e.IsInputKey = True
				For wk = 0 To 9
					If SendTop_4(wk).Name = wkTextBox.Name Then
						Exit For
					End If
				Next 
				SendSize_4(wk).Select()
			End If
		End If
	End Sub
	''' <summary>
	''' Same routing as the column 3 handler, applied to the column 5 arrays.
	''' </summary>
	Private Sub SendTop_5_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs)
		Dim wkTextBox As TextBox = TryCast(sender, TextBox)
		Dim wk As Integer

		If e.Shift = True Then
			'トランスミット リターン処理
			If e.KeyCode = Keys.Tab Then
				e.IsInputKey = True
				For wk = 0 To 9
					If SendTop_5(wk).Name = wkTextBox.Name Then
						Exit For
					End If
				Next 
				SendIO_5(wk).Select()
			End If
		Else
			'トランスミット 処理
			If e.KeyCode = Keys.Tab Then
				e.IsInputKey = True
				For wk = 0 To 9
					If SendTop_5(wk).Name = wkTextBox.Name Then
						Exit For
					End If
				Next 
				SendSize_5(wk).Select()
			End If
		End If
	End Sub
	''' <summary>
	''' Same routing as the column 3 handler, applied to the column 6 arrays.
	''' </summary>
	Private Sub SendTop_6_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs)
		Dim wkTextBox As TextBox = TryCast(sender, TextBox)
		Dim wk As Integer

		If e.Shift = True Then
			'トランスミット リターン処理
			If e.KeyCode = Keys.Tab Then
				e.IsInputKey = True
				For wk = 0 To 9
					If SendTop_6(wk).Name = wkTextBox.Name Then
						Exit For
					End If
				Next 
				SendIO_6(wk).Select()
			End If
		Else
			'トランスミット 処理
			If e.KeyCode = Keys.Tab Then
				e.IsInputKey = True
				For wk = 0 To 9
					If SendTop_6(wk).Name = wkTextBox.Name Then
						Exit For
					End If
				Next 
				SendSize_6(wk).Select()
			End If
		End If
	End Sub
    ''' <summary>
    ''' Handles Tab out of a column 1 size box, the last box of a row. Shift+Tab goes back to the
    ''' top box of the same row, and Tab goes on to the number box of the next row.
    ''' </summary>
    Private Sub SendSize_1_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs)
        Dim wkTextBox As TextBox = TryCast(sender, TextBox)
        Dim wk As Integer

        If e.Shift = True Then
            'トランスミット リターン処理
            If e.KeyCode = Keys.Tab Then
                e.IsInputKey = True
                For wk = 0 To 9
                    If SendSize_1(wk).Name = wkTextBox.Name Then
                        Exit For
                    End If
                Next
                ' Backward step: the top box at the index found by the search above.
                SendTop_1(wk).Select()
            End If
        Else
            'トランスミット 処理
            If e.KeyCode = Keys.Tab Then
                e.IsInputKey = True
                For wk = 0 To 9
                    If SendSize_1(wk).Name = wkTextBox.Name Then
                        Exit For
                    End If
                Next
                ' Worked cases: leaving the size box at index 3 selects SendNo_1(4), which
                ' R_Disp_Sub labels "5". Leaving index 9, the last row, selects Conn_Command when
                ' it is enabled and UnConnect_Command otherwise, because there is no SendNo_1(10)
                ' to go to.
                If wk = 9 Then      '41 H87us対応
                    If Conn_Command.Enabled = True Then
                        Conn_Command.Select()
                    Else
                        UnConnect_Command.Select()
                    End If
                Else
                    SendNo_1(wk + 1).Select()
                End If

            End If
        End If
    End Sub
    ''' <summary>
    ''' Same end-of-row routing as SendSize_1_PreviewKeyDown, applied to the column 2 arrays, with
    ''' the same fallback to the connect buttons after index 9.
    ''' </summary>
    Private Sub SendSize_2_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs)
        Dim wkTextBox As TextBox = TryCast(sender, TextBox)
        Dim wk As Integer

        If e.Shift = True Then
            'トランスミット リターン処理
            If e.KeyCode = Keys.Tab Then
                e.IsInputKey = True
                For wk = 0 To 9
                    If SendSize_2(wk).Name = wkTextBox.Name Then
                        Exit For
                    End If
                Next
                SendTop_2(wk).Select()
            End If
        Else
            'トランスミット 処理
            If e.KeyCode = Keys.Tab Then
                e.IsInputKey = True
                For wk = 0 To 9
                    If SendSize_2(wk).Name = wkTextBox.Name Then
                        Exit For
                    End If
                Next
                ' The last row hands focus to whichever connect button is enabled, as in column 1.
                If wk = 9 Then      '41 H87us対応
                    If Conn_Command.Enabled = True Then
                        Conn_Command.Select()
                    Else
                        UnConnect_Command.Select()
                    End If
                Else
                    SendNo_2(wk + 1).Select()
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same end-of-row routing as the column 1 size handler, applied to the column 3 arrays.
    ''' </summary>
    Private Sub SendSize_3_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs)
        Dim wkTextBox As TextBox = TryCast(sender, TextBox)
        Dim wk As Integer

        If e.Shift = True Then
            'トランスミット リターン処理
            If e.KeyCode = Keys.Tab Then
                e.IsInputKey = True
                For wk = 0 To 9
                    If SendSize_3(wk).Name = wkTextBox.Name Then
                        Exit For
                    End If
                Next
                SendTop_3(wk).Select()
            End If
        Else
            'トランスミット 処理
            If e.KeyCode = Keys.Tab Then
                e.IsInputKey = True
                For wk = 0 To 9
                    If SendSize_3(wk).Name = wkTextBox.Name Then
                        Exit For
                    End If
                Next
                If wk = 9 Then      '41 H87us対応
                    If Conn_Command.Enabled = True Then
                        Conn_Command.Select()
                    Else
                        UnConnect_Command.Select()
                    End If
                Else
                    SendNo_3(wk + 1).Select()
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same end-of-row routing as the column 1 size handler, applied to the column 4 arrays.
    ''' </summary>
    Private Sub SendSize_4_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs)
        Dim wkTextBox As TextBox = TryCast(sender, TextBox)
        Dim wk As Integer

        If e.Shift = True Then
            'トランスミット リターン処理
            If e.KeyCode = Keys.Tab Then
                e.IsInputKey = True
                For wk = 0 To 9
                    If SendSize_4(wk).Name = wkTextBox.Name Then
                        Exit For
                    End If
                Next
                SendTop_4(wk).Select()
            End If
        Else
            'トランスミット 処理
            If e.KeyCode = Keys.Tab Then
                e.IsInputKey = True
                For wk = 0 To 9
                    If SendSize_4(wk).Name = wkTextBox.Name Then
                        Exit For
                    End If
                Next
                If wk = 9 Then      '41 H87us対応
                    If Conn_Command.Enabled = True Then
                        Conn_Command.Select()
                    Else
                        UnConnect_Command.Select()
                    End If
                Else
                    SendNo_4(wk + 1).Select()
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same end-of-row routing as the column 1 size handler, applied to the column 5 arrays.
    ''' </summary>
    Private Sub SendSize_5_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs)
        Dim wkTextBox As TextBox = TryCast(sender, TextBox)
        Dim wk As Integer

        If e.Shift = True Then
            'トランスミット リターン処理
            If e.KeyCode = Keys.Tab Then
                e.IsInputKey = True
                For wk = 0 To 9
                    If SendSize_5(wk).Name = wkTextBox.Name Then
                        Exit For
                    End If
                Next
                SendTop_5(wk).Select()
            End If
        Else
            'トランスミット 処理
            If e.KeyCode = Keys.Tab Then
                e.IsInputKey = True
                For wk = 0 To 9
                    If SendSize_5(wk).Name = wkTextBox.Name Then
                        Exit For
                    End If
                Next
                If wk = 9 Then      '41 H87us対応
                    If Conn_Command.Enabled = True Then
                        Conn_Command.Select()
                    Else
                        UnConnect_Command.Select()
                    End If
                Else
                    SendNo_5(wk + 1).Select()
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same end-of-row routing as the column 1 size handler, applied to the column 6 arrays.
    ''' </summary>
    Private Sub SendSize_6_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs)
        Dim wkTextBox As TextBox = TryCast(sender, TextBox)
        Dim wk As Integer

        If e.Shift = True Then
            'トランスミット リターン処理
            If e.KeyCode = Keys.Tab Then
                e.IsInputKey = True
                For wk = 0 To 9
                    If SendSize_6(wk).Name = wkTextBox.Name Then
                        Exit For
                    End If
                Next
                SendTop_6(wk).Select()
            End If
        Else
            'トランスミット 処理
            If e.KeyCode = Keys.Tab Then
                e.IsInputKey = True
                For wk = 0 To 9
                    If SendSize_6(wk).Name = wkTextBox.Name Then
                        Exit For
                    End If
                Next
                If wk = 9 Then      '41 H87us対応
                    If Conn_Command.Enabled = True Then
                        Conn_Command.Select()
                    Else
                        UnConnect_Command.Select()
                    End If
                Else
                    SendNo_6(wk + 1).Select()
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Selects the whole text when the box gains focus, so a value typed after tabbing in replaces
    ''' the old one instead of being added to it. The TryCast guard skips the work when the sender
    ''' is not a TextBox.
    ''' </summary>
    Private Sub SendTop_1_Text_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim mTextBox As TextBox = TryCast(sender, TextBox)

        If Not mTextBox Is Nothing Then
            ' SelectionStart 0 with SelectionLength TextLength covers every character, and an
            ' empty box gives a zero-length selection.
            mTextBox.SelectionStart = 0
            mTextBox.SelectionLength = mTextBox.TextLength
        End If

    End Sub
    ''' <summary>
    ''' Same select-all-on-entry behaviour as SendTop_1_Text_Enter, for the column 2 top boxes.
    ''' </summary>
    Private Sub SendTop_2_Text_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim mTextBox As TextBox = TryCast(sender, TextBox)

        If Not mTextBox Is Nothing Then
            mTextBox.SelectionStart = 0
            mTextBox.SelectionLength = mTextBox.TextLength
        End If

    End Sub
    Private Sub SendTop_3_Text_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim mTextBox As TextBox = TryCast(sender, TextBox)

        If Not mTextBox Is Nothing Then
            mTextBox.SelectionStart = 0
            mTextBox.SelectionLength = mTextBox.TextLength
        End If

    End Sub
    Private Sub SendTop_4_Text_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim mTextBox As TextBox = TryCast(sender, TextBox)

        If Not mTextBox Is Nothing Then
            mTextBox.SelectionStart = 0
            mTextBox.SelectionLength = mTextBox.TextLength
        End If

    End Sub
    Private Sub SendTop_5_Text_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim mTextBox As TextBox = TryCast(sender, TextBox)

        If Not mTextBox Is Nothing Then
            mTextBox.SelectionStart = 0
            mTextBox.SelectionLength = mTextBox.TextLength
        End If

    End Sub
    Private Sub SendTop_6_Text_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim mTextBox As TextBox = TryCast(sender, TextBox)

        If Not mTextBox Is Nothing Then
            mTextBox.SelectionStart = 0
            mTextBox.SelectionLength = mTextBox.TextLength
        End If

    End Sub
    ''' <summary>
    ''' Same select-all-on-entry behaviour, for the column 1 size boxes. The other Enter handlers in
    ''' this group repeat it for their own columns.
    ''' </summary>
    Private Sub SendSize_1_Text_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim mTextBox As TextBox = TryCast(sender, TextBox)

        If Not mTextBox Is Nothing Then
            mTextBox.SelectionStart = 0
            mTextBox.SelectionLength = mTextBox.TextLength
        End If

    End Sub
    Private Sub SendSize_2_Text_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim mTextBox As TextBox = TryCast(sender, TextBox)

        If Not mTextBox Is Nothing Then
            mTextBox.SelectionStart = 0
            mTextBox.SelectionLength = mTextBox.TextLength
        End If

    End Sub
    Private Sub SendSize_3_Text_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim mTextBox As TextBox = TryCast(sender, TextBox)

        If Not mTextBox Is Nothing Then
            mTextBox.SelectionStart = 0
            mTextBox.SelectionLength = mTextBox.TextLength
        End If

    End Sub
    Private Sub SendSize_4_Text_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim mTextBox As TextBox = TryCast(sender, TextBox)

        If Not mTextBox Is Nothing Then
            mTextBox.SelectionStart = 0
            mTextBox.SelectionLength = mTextBox.TextLength
        End If

    End Sub
    Private Sub SendSize_5_Text_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim mTextBox As TextBox = TryCast(sender, TextBox)

        If Not mTextBox Is Nothing Then
            mTextBox.SelectionStart = 0
            mTextBox.SelectionLength = mTextBox.TextLength
        End If

    End Sub
    Private Sub SendSize_6_Text_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim mTextBox As TextBox = TryCast(sender, TextBox)

        If Not mTextBox Is Nothing Then
            mTextBox.SelectionStart = 0
            mTextBox.SelectionLength = mTextBox.TextLength
        End If

    End Sub
    ''' <summary>
    ''' Builds the outgoing frame for connection ConnNo from IO_Send(ConnNo) into S_Data, passed
    ''' ByRef, and returns a length value computed from the last write index. The prefix and the
    ''' tail both depend on Ser_Ins_F, which is read again after the body has been written.
    ''' </summary>
    Private Function SendMake_Data(ByVal S_F As Byte, ByVal ConnNo As Byte, ByRef S_Data() As Byte) As Short


        Dim wki As Short
        Dim wkSum_Size As Short
        '----------------------------------------------------------------------
        '       Command Sammary
        'H-Data        L-Data        Command                Sum_Flag
        '01H               00H            PC No. 読み込み　         0
        '01H               02H            PC No. 書き込み　         0
        '01H               01H            IO 設定 読み込み　         0
        '01H               03H            IO 設定 書き込み  　       0
        '04H               00H            ノード 設定読み込み        0(ASR)
        '----------------------------------------------------------------------
        wkSum_Size = 0
        ' Replaces whatever array the caller passed with 256 zeroed bytes. That is more than the
        ' at most 93 bytes written here, and the array is trimmed at the end.
        ReDim S_Data(255)
        ' Only S_F = 4 writes a body. With any other value wkSum_Size stays 0, and the tail then
        ' gives a 2-byte buffer and -3 when Ser_Ins_F is 0, or a 1-byte buffer and -2 otherwise.
        Select Case S_F
            Case 4
                '電源投入時チェック
                If Ser_Ins_F = 0 Then       '電源起動していない場合
                    ' With Ser_Ins_F at 0 the frame starts with three bytes, &H02 then "[" then
                    ' "%". Otherwise it starts with two bytes, "Z" then "%", which shifts every
                    ' later byte one place toward the front.
                    S_Data(wkSum_Size) = &H2
                    wkSum_Size += 1
                    S_Data(wkSum_Size) = &H5B  '[
                    wkSum_Size += 1
                    S_Data(wkSum_Size) = &H25  '%
                    wkSum_Size += 1
                Else                        '電源投入完了時
                    S_Data(wkSum_Size) = &H5A  'Z
                    wkSum_Size += 1
                    S_Data(wkSum_Size) = &H25  '%
                    wkSum_Size += 1
                End If
                ' Each byte is written at wkSum_Size and the index is then advanced. After entry 0
                ' the index is not advanced, so wkSum_Size ends on the last byte written, and the
                ' loop below relies on this by advancing before each write.
                S_Data(wkSum_Size) = CByte(IO_Send(ConnNo).Connect_No)   '接続No.
                wkSum_Size += 1
                S_Data(wkSum_Size) = &H0
                wkSum_Size += 1
                ' Entry 0 is written without an index byte, while entries 1 to 10 below each carry
                ' one.
                S_Data(wkSum_Size) = CByte(IO_Send(ConnNo).IO_Type(0)) '区分
                wkSum_Size += 1
                ' Sizes go out high byte first: the mask keeps one byte and the division moves it
                ' to the low position. For example, a size of 300 (&H012C) gives 1 and then 44.
                S_Data(wkSum_Size) = CByte((IO_Send(ConnNo).IO_Size(0) And &HFF00L) / &H100S)
                wkSum_Size += 1
                S_Data(wkSum_Size) = CByte(IO_Send(ConnNo).IO_Size(0) And &HFFS)
                wkSum_Size += 1
                ' The top number goes out as four bytes, high byte first. For example, &H00012345
                ' gives &H00, &H01, &H23, &H45.
                S_Data(wkSum_Size) = CByte((IO_Send(ConnNo).IO_TopNo(0) And &HFF000000) / &H1000000)
                wkSum_Size += 1
                S_Data(wkSum_Size) = CByte((IO_Send(ConnNo).IO_TopNo(0) And &HFF0000L) / &H10000)
                wkSum_Size += 1
                S_Data(wkSum_Size) = CByte((IO_Send(ConnNo).IO_TopNo(0) And &HFF00L) / &H100S)
                wkSum_Size += 1
                S_Data(wkSum_Size) = CByte(IO_Send(ConnNo).IO_TopNo(0) And &HFFS)
                ' Each of the ten entries adds 8 bytes: its index (1 to 10), type, size high and
                ' low, and four top bytes. After the loop wkSum_Size is 11 + 80 = 91 with the
                ' three-byte prefix, or 90 with the two-byte one.
                For wki = 1 To 10
                    wkSum_Size += 1
                    S_Data(wkSum_Size) = CByte(wki)             'インデックス
                    wkSum_Size += 1
                    S_Data(wkSum_Size) = CByte(IO_Send(ConnNo).IO_Type(wki)) '区分
                    wkSum_Size += 1
                    S_Data(wkSum_Size) = CByte((IO_Send(ConnNo).IO_Size(wki) And &HFF00L) / &H100S)
                    wkSum_Size += 1
                    S_Data(wkSum_Size) = CByte(IO_Send(ConnNo).IO_Size(wki) And &HFFS)
                    wkSum_Size += 1
                    S_Data(wkSum_Size) = CByte((IO_Send(ConnNo).IO_TopNo(wki) And &HFF000000) / &H1000000)
                    wkSum_Size += 1
                    S_Data(wkSum_Size) = CByte((IO_Send(ConnNo).IO_TopNo(wki) And &HFF0000L) / &H10000)
                    wkSum_Size += 1
                    S_Data(wkSum_Size) = CByte((IO_Send(ConnNo).IO_TopNo(wki) And &HFF00L) / &H100S)
                    wkSum_Size += 1
                    S_Data(wkSum_Size) = CByte(IO_Send(ConnNo).IO_TopNo(wki) And &HFFS)
                Next wki
        End Select
        ' Worked totals for S_F = 4. With Ser_Ins_F at 0, the index moves to 92 before
        ' Sum_Check_Sub is called, the result is 92 - 4 = 88, and the buffer is cut to 93 bytes.
        ' Otherwise the result is 90 - 2 = 88 and the buffer holds 91 bytes.
        If Ser_Ins_F = 0 Then
            wkSum_Size += 1
            Sum_Check_Sub(S_Data, wkSum_Size)
            SendMake_Data = CShort(wkSum_Size - 4)
        Else
            SendMake_Data = CShort(wkSum_Size - 2)
        End If

        ' ReDim Preserve keeps the bytes already written and sets the upper bound to wkSum_Size,
        ' so the caller receives the trimmed array through the ByRef parameter.
        ReDim Preserve S_Data(wkSum_Size)
    End Function
    ''' <summary>
    ''' Writes one received settings reply into the column selected by ConnNo. The column's receive
    ''' fields are filled first, then its ten send rows, in the order the reply is consumed through
    ''' ChangeRecvData with the shared wkIndex.
    ''' </summary>
    Private Sub R_Disp_Sub(ByVal Command As Byte, ByVal ConnNo As Byte, ByVal R_Data() As Byte)
        '----------------------------------------------------------------------
        '       Command Sammary
        'H-Data        L-Data        Command                Sum_Flag
        '01H               00H            PC No. 読み込み　         0
        '01H               02H            PC No. 書き込み　         0
        '01H               01H            IO 設定 読み込み　         0
        '01H               03H            IO 設定 書き込み  　       0
        '04H               00H            ノード 設定読み込み        0(ASR)
        '----------------------------------------------------------------------

        Dim wki As Short
        Dim wkIO As Long
        Dim wkData As String
        Dim wkIndex As Short
        wkData = ""
        wkIndex = 0
        ' Only Command &H4 with ConnNo from 1 to 6 updates anything. Any other value leaves every
        ' field as it was.
        Select Case Command
            Case &H4S
                Select Case ConnNo
                    Case 1
                        '1列目の表示
                        wkData = ChangeRecvData(R_Data, 2, 0, wkIndex)
                        wkIO = HexToLong(wkData, wkData.Length)
                        Rec_IOCombo_1.Text = IORD_Sub(wkIO)
                        ' Reads the receive size field next, displayed through HexToDec using the
                        ' length of the text returned.
                        wkData = ChangeRecvData(R_Data, 2, 0, wkIndex)
                        RecSize_1.Text = HexToDec(wkData, CByte(wkData.Length))
                        wkData = ChangeRecvData(R_Data, 4, 0, wkIndex)
                        RecTop_1.Text = ASR_IODisp_Sub(wkIO, wkData)
                        ' Fills the ten send rows in reply order. Each row reads type, size and
                        ' top, and the top is again formatted with that row's own wkIO.
                        For wki = 0 To 9
                            ' wkIndex is raised by 1 before each row. The receive fields above are
                            ' read without this step.
                            wkIndex += 1                'インデックスの変換
                            ' Row labels show 1 to 10, one more than the array index, which
                            ' matches the SendNo index chosen by the size-box Tab handlers.
                            SendNo_1(wki).Text = Format(wki + 1, "0")
                            ' A row's type is read with width 1, while the column's receive type
                            ' above is read with width 2.
                            wkData = ChangeRecvData(R_Data, 1, 0, wkIndex)
                            wkIO = HexToLong(wkData, wkData.Length)
                            SendIO_1(wki).Text = IORD_Sub(wkIO)
                            wkData = ChangeRecvData(R_Data, 2, 0, wkIndex)
                            SendSize_1(wki).Text = HexToDec(wkData, CByte(wkData.Length))
                            wkData = ChangeRecvData(R_Data, 4, 0, wkIndex)
                            SendTop_1(wki).Text = ASR_IODisp_Sub(wkIO, wkData)
                        Next wki
                    ' Same field sequence as column 1, written to the column 2 controls.
                    Case 2                      '2列目の表示
                        wkData = ChangeRecvData(R_Data, 2, 0, wkIndex)
                        wkIO = HexToLong(wkData, wkData.Length)
                        Rec_IOCombo_2.Text = IORD_Sub(wkIO)
                        wkData = ChangeRecvData(R_Data, 2, 0, wkIndex)
                        RecSize_2.Text = HexToDec(wkData, CByte(wkData.Length))
                        wkData = ChangeRecvData(R_Data, 4, 0, wkIndex)
                        RecTop_2.Text = ASR_IODisp_Sub(wkIO, wkData)
                        For wki = 0 To 9
                            wkIndex += 1                'インデックスの変換
                            SendNo_2(wki).Text = Format(wki + 1, "0")
                            wkData = ChangeRecvData(R_Data, 1, 0, wkIndex)
                            wkIO = HexToLong(wkData, wkData.Length)
                            SendIO_2(wki).Text = IORD_Sub(wkIO)
                            wkData = ChangeRecvData(R_Data, 2, 0, wkIndex)
                            SendSize_2(wki).Text = HexToDec(wkData, CByte(wkData.Length))
                            wkData = ChangeRecvData(R_Data, 4, 0, wkIndex)
                            SendTop_2(wki).Text = ASR_IODisp_Sub(wkIO, wkData)
                        Next wki
                    ' Same field sequence as column 1, written to the column 3 controls.
                    Case 3                      '3列目の表示
                        wkData = ChangeRecvData(R_Data, 2, 0, wkIndex)
                        wkIO = HexToLong(wkData, wkData.Length)
                        Rec_IOCombo_3.Text = IORD_Sub(wkIO)
                        wkData = ChangeRecvData(R_Data, 2, 0, wkIndex)
                        RecSize_3.Text = HexToDec(wkData, CByte(wkData.Length))
                        wkData = ChangeRecvData(R_Data, 4, 0, wkIndex)
                        RecTop_3.Text = ASR_IODisp_Sub(wkIO, wkData)
                        For wki = 0 To 9
                            wkIndex += 1                'インデックスの変換
                            SendNo_3(wki).Text = Format(wki + 1, "0")
                            wkData = ChangeRecvData(R_Data, 1, 0, wkIndex)
                            wkIO = HexToLong(wkData, wkData.Length)
                            SendIO_3(wki).Text = IORD_Sub(wkIO)
                            wkData = ChangeRecvData(R_Data, 2, 0, wkIndex)
                            SendSize_3(wki).Text = HexToDec(wkData, CByte(wkData.Length))
                            wkData = ChangeRecvData(R_Data, 4, 0, wkIndex)
                            SendTop_3(wki).Text = ASR_IODisp_Sub(wkIO, wkData)
                        Next wki
                    ' Same field sequence as column 1, written to the column 4 controls.
                    Case 4                      '4列目の表示
                        wkData = ChangeRecvData(R_Data, 2, 0, wkIndex)
                        wkIO = HexToLong(wkData, wkData.Length)
                        Rec_IOCombo_4.Text = IORD_Sub(wkIO)
                        wkData = ChangeRecvData(R_Data, 2, 0, wkIndex)
                        RecSize_4.Text = HexToDec(wkData, CByte(wkData.Length))
                        wkData = ChangeRecvData(R_Data, 4, 0, wkIndex)
                        RecTop_4.Text = ASR_IODisp_Sub(wkIO, wkData)

                        For wki = 0 To 9
                            wkIndex += 1                'インデックスの変換
                            SendNo_4(wki).Text = Format(wki + 1, "0")
                            wkData = ChangeRecvData(R_Data, 1, 0, wkIndex)
                            wkIO = HexToLong(wkData, wkData.Length)
                            SendIO_4(wki).Text = IORD_Sub(wkIO)
                            wkData = ChangeRecvData(R_Data, 2, 0, wkIndex)
                            SendSize_4(wki).Text = HexToDec(wkData, CByte(wkData.Length))
                            wkData = ChangeRecvData(R_Data, 4, 0, wkIndex)
                            SendTop_4(wki).Text = ASR_IODisp_Sub(wkIO, wkData)
                        Next wki
                    ' Same field sequence as column 1, written to the column 5 controls.
                    Case 5                      '5列目の表示
                        wkData = ChangeRecvData(R_Data, 2, 0, wkIndex)
                        wkIO = HexToLong(wkData, wkData.Length)
                        Rec_IOCombo_5.Text = IORD_Sub(wkIO)
                        wkData = ChangeRecvData(R_Data, 2, 0, wkIndex)
                        RecSize_5.Text = HexToDec(wkData, CByte(wkData.Length))
                        wkData = ChangeRecvData(R_Data, 4, 0, wkIndex)
                        RecTop_5.Text = ASR_IODisp_Sub(wkIO, wkData)

                        For wki = 0 To 9
                            wkIndex += 1                'インデックスの変換
                            SendNo_5(wki).Text = Format(wki + 1, "0")
                            wkData = ChangeRecvData(R_Data, 1, 0, wkIndex)
                            wkIO = HexToLong(wkData, wkData.Length)
                            SendIO_5(wki).Text = IORD_Sub(wkIO)
                            wkData = ChangeRecvData(R_Data, 2, 0, wkIndex)
                            SendSize_5(wki).Text = HexToDec(wkData, CByte(wkData.Length))
                            wkData = ChangeRecvData(R_Data, 4, 0, wkIndex)
                            SendTop_5(wki).Text = ASR_IODisp_Sub(wkIO, wkData)
                        Next wki
                    ' Same field sequence as column 1, written to the column 6 controls.
                    Case 6                      '6列目の表示
                        wkData = ChangeRecvData(R_Data, 2, 0, wkIndex)
                        wkIO = HexToLong(wkData, wkData.Length)
                        Rec_IOCombo_6.Text = IORD_Sub(wkIO)
                        wkData = ChangeRecvData(R_Data, 2, 0, wkIndex)
                        RecSize_6.Text = HexToDec(wkData, CByte(wkData.Length))
                        wkData = ChangeRecvData(R_Data, 4, 0, wkIndex)
                        RecTop_6.Text = ASR_IODisp_Sub(wkIO, wkData)

                        For wki = 0 To 9
                            wkIndex += 1                'インデックスの変換
                            SendNo_6(wki).Text = Format(wki + 1, "0")
                            wkData = ChangeRecvData(R_Data, 1, 0, wkIndex)
                            wkIO = HexToLong(wkData, wkData.Length)
                            SendIO_6(wki).Text = IORD_Sub(wkIO)
                            wkData = ChangeRecvData(R_Data, 2, 0, wkIndex)
                            SendSize_6(wki).Text = HexToDec(wkData, CByte(wkData.Length))
                            wkData = ChangeRecvData(R_Data, 4, 0, wkIndex)
                            SendTop_6(wki).Text = ASR_IODisp_Sub(wkIO, wkData)
                        Next wki
                End Select
        End Select
    End Sub
    ''' <summary>
    ''' Turns a received top-number text into display text, with the rule chosen by IO_Code. Some
    ''' codes pass the text through ZeroDel, some convert it through HexToDec, and codes 0 and 1
    ''' combine both.
    ''' </summary>
    Private Function ASR_IODisp_Sub(ByVal IO_Code As Long, ByVal IO_Data As String) As String
        '----------------------------------------------------------------------
        '       IOデータ表示関数
        '----------------------------------------------------------------------
        Dim wkData As String
        ' "0" is the result for any code outside 0 to 57, and for the codes in that range that no
        ' Case lists: 7, 16 to 31, 33, 36 to 47, and 50 to 55.
        ASR_IODisp_Sub = "0"
        Select Case IO_Code
            Case 0 To 57
                ' CInt cannot overflow here because the outer Case has already limited IO_Code to
                ' 0 to 57.
                Select Case CInt(IO_Code)
                    Case 0,1    '"Ｅ", "Ｉ"
                        ' Codes 0 and 1 split the text. The left six characters go through
                        ' ZeroDel. If they reduce to "0", only the right two hex digits are shown,
                        ' as decimal. Otherwise the reduced left part is followed by those two
                        ' digits converted to decimal and padded to width 2 by ZeroMsk.
                        wkData = Strings.Left(IO_Data, 6)
                        wkData = ZeroDel(wkData)
                        If wkData = "0" Then
                            wkData = Strings.Right(IO_Data, 2)
                            ASR_IODisp_Sub = HexToDec(wkData, 2)
                        Else
                            ASR_IODisp_Sub = wkData & ZeroMsk(HexToDec(Strings.Right(IO_Data, 2), 2), 2)
                        End If
                    ' Codes 8 and 9 show the whole text after ZeroDel, with no hex conversion.
                    Case 8 To 9 '"Ｃ"
                        ASR_IODisp_Sub = ZeroDel(IO_Data)
                    ' Codes 2 to 4 and 48 to 49 are handled the same way, by ZeroDel over the
                    ' whole text.
                    Case 2 To 4 , 48 To 49      '"Ｄ"
                        ASR_IODisp_Sub = ZeroDel(IO_Data)
                    ' Codes 10 to 12, 32 and 56 to 57 are also shown through ZeroDel alone.
                    Case 10 To 12 , 32 , 56 To 57
                        '10:"ＯANA",   11:"ＯDNA",  12:"ＯPNA", 32:"出力制御",
                        ASR_IODisp_Sub = ZeroDel(IO_Data)
                    ' These codes convert the whole text from hex through HexToDec, using the
                    ' text's length as the digit count.
                    Case 5 , 6  , 13 , 14 , 15 , 34 , 35
                        'ほかは16進
                        ASR_IODisp_Sub = HexToDec(IO_Data, CByte(IO_Data.Length))

                End Select
        End Select
    End Function
End Class
