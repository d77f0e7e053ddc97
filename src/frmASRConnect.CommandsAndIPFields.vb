' Runs the settings transfer for this connection form and handles editing in its 24 IP octet
' boxes. The settings button checks the input, then sends six header telegrams one at a time: over
' serial when Ser_Ins_F is 0, and over the network otherwise. Each reply is checked against what
' was sent and stored by zero-based index, and any failure stops the loop. Four shared handlers
' make the octet boxes select all on entry, advance when full, follow the arrow keys and cap
' values above 255.
Option Compare Text
Option Strict Off
Option Explicit On
Partial Public Class frmASRConnect
	Inherits System.Windows.Forms.Form

#Region "変数宣言"
	'ロード中フラグ
#End Region

	''' <summary>
	''' Sends header telegrams 1 to 6 in order and stops at the first telegram that fails to send,
	''' fails to arrive or does not match. Controls are disabled at the start, and every exit path,
	''' success or failure, calls Enabled_Change(True) to enable them again.
	''' </summary>
	Private Sub Setting_Command_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Setting_Command.Click
		' Holds the value returned by SendMake_Data for the current telegram, which is passed on
		' to SRDataCK as its fourth argument.
		Dim send_byte As Short
		' Both buffers are indexed 0 to 255, so each holds 256 bytes. The same buffers are reused
		' for all six telegrams.
		Dim Receive_Data(255) As Byte
		Dim Send_Data(255) As Byte
		
		' Disables the controls so the user cannot start another action while telegrams are in
		' flight.
		Enabled_Change((False))
		
		'入力書式チェック
		If InpData_Check_Sub = False Then
			' Input that fails the format check sends nothing, and the controls are enabled again
			' right away.
			Enabled_Change((True))
			Exit Sub
		End If
		
		' The two branches are identical except for the transport calls: Trans_DATA and
		' Receive_ConnectMON here, and the _ETH versions in the network branch. A change to one
		' branch usually needs the same change in the other.
		If Ser_Ins_F = 0 Then
			'ヘッダー分のデータ伝文を送る(シリアル)
			For i As Byte = 1 To 6
				' Command 3 with telegram number i builds the outgoing frame into Send_Data. The
				' same command number 3 is passed to SRDataCK and SRDBak_Sub, so all three calls
				' must agree on it.
				send_byte = SendMake_Data(3, i, Send_Data) 'データ送信コマンド作成2
				If Trans_DATA(Send_Data) = True Then 'シリアルポートに送信
					If Receive_ConnectMON(i, Receive_Data) = True Then '受信
						If SRDataCK(3, Send_Data, Receive_Data, send_byte) = True Then
							' Stores the checked reply under index i - 1, so telegrams 1 to 6 land
							' in slots 0 to 5.
							SRDBak_Sub(3, Receive_Data, i - 1)
						Else '送信データと受信データが一致しない
							' Only a mismatch between the sent and received data shows message 13
							' and calls Port_Close. The send and receive failure exits below only
							' reset the keys and enable the controls.
							Message_Disp(13, "")
							Port_Close()
							Key_Change((0))
							Enabled_Change((True))
							Exit Sub
						End If
					Else
						' The receive call failed for telegram i. The loop ends here, and
						' telegrams after i are not sent.
						Key_Change((0))
						Enabled_Change((True))
						Exit Sub
					End If
					
				Else
					' Sending failed, so no receive is attempted for this telegram or any later
					' one.
					Key_Change((0))
					Enabled_Change((True))
					Exit Sub
				End If
			Next 
		Else
			'ヘッダー分のデータ伝文を送る(ネットワーク)
			For i As Byte = 1 To 6
				' Builds each telegram the same way as the serial branch, so both transports send
				' identical frames.
				send_byte = SendMake_Data(3, i, Send_Data) 'データ送信コマンド作成2
				If Trans_DATA_ETH(Send_Data) = True Then
					If Receive_ConnectMON_ETH(i, Receive_Data) = True Then '受信
						' The echo check and the storing by index i - 1 match the serial branch
						' exactly.
						If SRDataCK(3, Send_Data, Receive_Data, send_byte) = True Then
							SRDBak_Sub(3, Receive_Data, i - 1)
						Else '送信データと受信データが一致しない
							' On a mismatch over the network, the same message is shown and the
							' same Port_Close call is made as in the serial branch.
							Message_Disp(13, "")
							Port_Close()
							Key_Change((0))
							Enabled_Change((True))
							Exit Sub
						End If
					Else
						' A network receive failure ends the loop without showing a message.
						Key_Change((0))
						Enabled_Change((True))
						Exit Sub
					End If
					
				Else
					' A network send failure ends the loop without attempting to receive.
					Key_Change((0))
					Enabled_Change((True))
					Exit Sub
				End If
			Next 
		End If
		
		' This point is reached only after all six telegrams were sent, received and matched.
		Enabled_Change((True))
		
		' Message 2 is shown only after a fully successful transfer. Early exits never reach this
		' line.
		Message_Disp(2, "")
		
	End Sub
	
	''' <summary>
	''' Closing the form goes through the normal Close sequence, so any FormClosing handlers still
	''' run.
	''' </summary>
	Private Sub Exit_Command_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Exit_Command.Click
		'閉じる
		Me.Close()
	End Sub
	
	Private Sub mnuOperationManual_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuOperationManual.Click
		
		' Opens the operation manual through PDF_DClass. This form passes it no arguments.
		Call PDF_DClass.PDF_Sub()
		
	End Sub
	
	''' <summary>
	''' Places the version dialog at this form's left and top so it opens over the form.
	''' </summary>
	Private Sub mnuAbout_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuAbout.Click
		'バージョン情報の表示
		frmVerRev.Left = Me.Left
		frmVerRev.Top = Me.Top
		' ShowDialog is modal, so this form does not respond until the version dialog is closed.
		frmVerRev.ShowDialog()
	End Sub
	
	''' <summary>
	''' One handler serves all 24 octet boxes, which are grouped in the code as six sets of four.
	''' When a box reaches its MaxLength, a Tab is sent so focus moves on in tab order. For example,
	''' with MaxLength 3, typing "192" moves focus to the next box.
	''' </summary>
	Private Sub IPSet_Text_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IPSet_Text_11.TextChanged, IPSet_Text_12.TextChanged, IPSet_Text_13.TextChanged, IPSet_Text_14.TextChanged, IPSet_Text_21.TextChanged, IPSet_Text_22.TextChanged, IPSet_Text_23.TextChanged, IPSet_Text_24.TextChanged, IPSet_Text_31.TextChanged, IPSet_Text_32.TextChanged, IPSet_Text_33.TextChanged, IPSet_Text_34.TextChanged, IPSet_Text_41.TextChanged, IPSet_Text_42.TextChanged, IPSet_Text_43.TextChanged, IPSet_Text_44.TextChanged, IPSet_Text_51.TextChanged, IPSet_Text_52.TextChanged, IPSet_Text_53.TextChanged, IPSet_Text_54.TextChanged, IPSet_Text_61.TextChanged, IPSet_Text_62.TextChanged, IPSet_Text_63.TextChanged, IPSet_Text_64.TextChanged
        
        ' Text assigned while the form is initializing also raises TextChanged. This guard stops
        ' those assignments from sending Tab keystrokes.
        If IsInitializing = True Then Exit Sub
        
        ' With Option Compare Text, the Select Case on names compares strings without regard to
        ' case. Every case has the same body, so a box added to the Handles list also needs its
        ' own Case here.
        Select Case CType(sender, TextBox).Name
            Case IPSet_Text_11.Name
                If IPSet_Text_11.TextLength = IPSet_Text_11.MaxLength Then
                    '入力文字数の上限になったら次のコントロールへフォーカス移動
                    SendKeys.Send("{Tab}")
                End If
            Case IPSet_Text_12.Name
                If IPSet_Text_12.TextLength = IPSet_Text_12.MaxLength Then
                    '入力文字数の上限になったら次のコントロールへフォーカス移動
                    SendKeys.Send("{Tab}")
                End If
            Case IPSet_Text_13.Name
                If IPSet_Text_13.TextLength = IPSet_Text_13.MaxLength Then
                    '入力文字数の上限になったら次のコントロールへフォーカス移動
                    SendKeys.Send("{Tab}")
                End If
            Case IPSet_Text_14.Name
                If IPSet_Text_14.TextLength = IPSet_Text_14.MaxLength Then
                    '入力文字数の上限になったら次のコントロールへフォーカス移動
                    SendKeys.Send("{Tab}")
                End If
                
            ' The second set of four boxes. The test is the same as for the first set.
            Case IPSet_Text_21.Name
                If IPSet_Text_21.TextLength = IPSet_Text_21.MaxLength Then
                    '入力文字数の上限になったら次のコントロールへフォーカス移動
                    SendKeys.Send("{Tab}")
                End If
            Case IPSet_Text_22.Name
                If IPSet_Text_22.TextLength = IPSet_Text_22.MaxLength Then
                    '入力文字数の上限になったら次のコントロールへフォーカス移動
                    SendKeys.Send("{Tab}")
                End If
            Case IPSet_Text_23.Name
                If IPSet_Text_23.TextLength = IPSet_Text_23.MaxLength Then
                    '入力文字数の上限になったら次のコントロールへフォーカス移動
                    SendKeys.Send("{Tab}")
                End If
            Case IPSet_Text_24.Name
                If IPSet_Text_24.TextLength = IPSet_Text_24.MaxLength Then
                    '入力文字数の上限になったら次のコントロールへフォーカス移動
                    SendKeys.Send("{Tab}")
                End If
                
            ' The third set of four boxes. It behaves the same way.
            Case IPSet_Text_31.Name
                If IPSet_Text_31.TextLength = IPSet_Text_31.MaxLength Then
                    '入力文字数の上限になったら次のコントロールへフォーカス移動
                    SendKeys.Send("{Tab}")
                End If
            Case IPSet_Text_32.Name
                If IPSet_Text_32.TextLength = IPSet_Text_32.MaxLength Then
                    '入力文字数の上限になったら次のコントロールへフォーカス移動
                    SendKeys.Send("{Tab}")
                End If
            Case IPSet_Text_33.Name
                If IPSet_Text_33.TextLength = IPSet_Text_33.MaxLength Then
                    '入力文字数の上限になったら次のコントロールへフォーカス移動
                    SendKeys.Send("{Tab}")
                End If
            Case IPSet_Text_34.Name
                If IPSet_Text_34.TextLength = IPSet_Text_34.MaxLength Then
                    '入力文字数の上限になったら次のコントロールへフォーカス移動
                    SendKeys.Send("{Tab}")
                End If
                
            ' The fourth set of four boxes.
            Case IPSet_Text_41.Name
                If IPSet_Text_41.TextLength = IPSet_Text_41.MaxLength Then
                    '入力文字数の上限になったら次のコントロールへフォーカス移動
                    SendKeys.Send("{Tab}")
                End If
            Case IPSet_Text_42.Name
                If IPSet_Text_42.TextLength = IPSet_Text_42.MaxLength Then
                    '入力文字数の上限になったら次のコントロールへフォーカス移動
                    SendKeys.Send("{Tab}")
                End If
            Case IPSet_Text_43.Name
                If IPSet_Text_43.TextLength = IPSet_Text_43.MaxLength Then
                    '入力文字数の上限になったら次のコントロールへフォーカス移動
                    SendKeys.Send("{Tab}")
                End If
            Case IPSet_Text_44.Name
                If IPSet_Text_44.TextLength = IPSet_Text_44.MaxLength Then
                    '入力文字数の上限になったら次のコントロールへフォーカス移動
                    SendKeys.Send("{Tab}")
                End If
                
            ' The fifth set of four boxes.
            Case IPSet_Text_51.Name
                If IPSet_Text_51.TextLength = IPSet_Text_51.MaxLength Then
                    '入力文字数の上限になったら次のコントロールへフォーカス移動
                    SendKeys.Send("{Tab}")
                End If
            Case IPSet_Text_52.Name
                If IPSet_Text_52.TextLength = IPSet_Text_52.MaxLength Then
                    '入力文字数の上限になったら次のコントロールへフォーカス移動
                    SendKeys.Send("{Tab}")
                End If
            Case IPSet_Text_53.Name
                If IPSet_Text_53.TextLength = IPSet_Text_53.MaxLength Then
                    '入力文字数の上限になったら次のコントロールへフォーカス移動
                    SendKeys.Send("{Tab}")
                End If
            Case IPSet_Text_54.Name
                If IPSet_Text_54.TextLength = IPSet_Text_54.MaxLength Then
                    '入力文字数の上限になったら次のコントロールへフォーカス移動
                    SendKeys.Send("{Tab}")
                End If
                
            ' The sixth and last set of four boxes. A box that matches no Case gets no automatic
            ' advance.
            Case IPSet_Text_61.Name
                If IPSet_Text_61.TextLength = IPSet_Text_61.MaxLength Then
                    '入力文字数の上限になったら次のコントロールへフォーカス移動
                    SendKeys.Send("{Tab}")
                End If
            Case IPSet_Text_62.Name
                If IPSet_Text_62.TextLength = IPSet_Text_62.MaxLength Then
                    '入力文字数の上限になったら次のコントロールへフォーカス移動
                    SendKeys.Send("{Tab}")
                End If
            Case IPSet_Text_63.Name
                If IPSet_Text_63.TextLength = IPSet_Text_63.MaxLength Then
                    '入力文字数の上限になったら次のコントロールへフォーカス移動
                    SendKeys.Send("{Tab}")
                End If
            Case IPSet_Text_64.Name
                If IPSet_Text_64.TextLength = IPSet_Text_64.MaxLength Then
                    '入力文字数の上限になったら次のコントロールへフォーカス移動
                    SendKeys.Send("{Tab}")
                End If
                
        End Select
        
        
    End Sub
	
	''' <summary>
	''' Selects the whole text when a box gains focus, so typing replaces the old octet instead of
	''' adding to it. This works whether focus arrives by Tab, by the arrow keys or by clicking.
	''' </summary>
	Private Sub IPSet_Text_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IPSet_Text_11.Enter, IPSet_Text_12.Enter, IPSet_Text_13.Enter, IPSet_Text_14.Enter, IPSet_Text_21.Enter, IPSet_Text_22.Enter, IPSet_Text_23.Enter, IPSet_Text_24.Enter, IPSet_Text_31.Enter, IPSet_Text_32.Enter, IPSet_Text_33.Enter, IPSet_Text_34.Enter, IPSet_Text_41.Enter, IPSet_Text_42.Enter, IPSet_Text_43.Enter, IPSet_Text_44.Enter, IPSet_Text_51.Enter, IPSet_Text_52.Enter, IPSet_Text_53.Enter, IPSet_Text_54.Enter, IPSet_Text_61.Enter, IPSet_Text_62.Enter, IPSet_Text_63.Enter, IPSet_Text_64.Enter
        
        ' As in the TextChanged handler, the Name comparison here ignores case.
        Select Case CType(sender, TextBox).Name
            Case IPSet_Text_11.Name
                ' Setting SelectionStart to 0 and SelectionLength to TextLength selects all the
                ' text. An empty box gets an empty selection.
                IPSet_Text_11.SelectionStart = 0
                IPSet_Text_11.SelectionLength = IPSet_Text_11.TextLength
            Case IPSet_Text_12.Name
                IPSet_Text_12.SelectionStart = 0
                IPSet_Text_12.SelectionLength = IPSet_Text_12.TextLength
            Case IPSet_Text_13.Name
                IPSet_Text_13.SelectionStart = 0
                IPSet_Text_13.SelectionLength = IPSet_Text_13.TextLength
            Case IPSet_Text_14.Name
                IPSet_Text_14.SelectionStart = 0
                IPSet_Text_14.SelectionLength = IPSet_Text_14.TextLength
                
            ' The second set of four boxes gets the same select-all.
            Case IPSet_Text_21.Name
                IPSet_Text_21.SelectionStart = 0
                IPSet_Text_21.SelectionLength = IPSet_Text_21.TextLength
            Case IPSet_Text_22.Name
                IPSet_Text_22.SelectionStart = 0
                IPSet_Text_22.SelectionLength = IPSet_Text_22.TextLength
            Case IPSet_Text_23.Name
                IPSet_Text_23.SelectionStart = 0
                IPSet_Text_23.SelectionLength = IPSet_Text_23.TextLength
            Case IPSet_Text_24.Name
                IPSet_Text_24.SelectionStart = 0
                IPSet_Text_24.SelectionLength = IPSet_Text_24.TextLength
                
            Case IPSet_Text_31.Name
                IPSet_Text_31.SelectionStart = 0
                IPSet_Text_31.SelectionLength = IPSet_Text_31.TextLength
            Case IPSet_Text_32.Name
                IPSet_Text_32.SelectionStart = 0
                IPSet_Text_32.SelectionLength = IPSet_Text_32.TextLength
            Case IPSet_Text_33.Name
                IPSet_Text_33.SelectionStart = 0
                IPSet_Text_33.SelectionLength = IPSet_Text_33.TextLength
            Case IPSet_Text_34.Name
                IPSet_Text_34.SelectionStart = 0
                IPSet_Text_34.SelectionLength = IPSet_Text_34.TextLength
                
            ' The fourth set of four boxes.
            Case IPSet_Text_41.Name
                IPSet_Text_41.SelectionStart = 0
                IPSet_Text_41.SelectionLength = IPSet_Text_41.TextLength
            Case IPSet_Text_42.Name
                IPSet_Text_42.SelectionStart = 0
                IPSet_Text_42.SelectionLength = IPSet_Text_42.TextLength
            Case IPSet_Text_43.Name
                IPSet_Text_43.SelectionStart = 0
                IPSet_Text_43.SelectionLength = IPSet_Text_43.TextLength
            Case IPSet_Text_44.Name
                IPSet_Text_44.SelectionStart = 0
                IPSet_Text_44.SelectionLength = IPSet_Text_44.TextLength
                
            Case IPSet_Text_51.Name
                IPSet_Text_51.SelectionStart = 0
                IPSet_Text_51.SelectionLength = IPSet_Text_51.TextLength
            Case IPSet_Text_52.Name
                IPSet_Text_52.SelectionStart = 0
                IPSet_Text_52.SelectionLength = IPSet_Text_52.TextLength
            Case IPSet_Text_53.Name
                IPSet_Text_53.SelectionStart = 0
                IPSet_Text_53.SelectionLength = IPSet_Text_53.TextLength
            Case IPSet_Text_54.Name
                IPSet_Text_54.SelectionStart = 0
                IPSet_Text_54.SelectionLength = IPSet_Text_54.TextLength
                
            ' The sixth set of four boxes.
            Case IPSet_Text_61.Name
                IPSet_Text_61.SelectionStart = 0
                IPSet_Text_61.SelectionLength = IPSet_Text_61.TextLength
            Case IPSet_Text_62.Name
                IPSet_Text_62.SelectionStart = 0
                IPSet_Text_62.SelectionLength = IPSet_Text_62.TextLength
            Case IPSet_Text_63.Name
                IPSet_Text_63.SelectionStart = 0
                IPSet_Text_63.SelectionLength = IPSet_Text_63.TextLength
            Case IPSet_Text_64.Name
                IPSet_Text_64.SelectionStart = 0
                IPSet_Text_64.SelectionLength = IPSet_Text_64.TextLength
        End Select
    End Sub
	
	''' <summary>
	''' The Left and Right arrow keys move between boxes instead of moving the caret inside a box.
	''' The caret cannot be moved within an octet with the arrow keys. Other keys are left alone.
	''' </summary>
	Private Sub IPSet_Text_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles IPSet_Text_11.KeyDown, IPSet_Text_12.KeyDown, IPSet_Text_13.KeyDown, IPSet_Text_14.KeyDown, IPSet_Text_21.KeyDown, IPSet_Text_22.KeyDown, IPSet_Text_23.KeyDown, IPSet_Text_24.KeyDown, IPSet_Text_31.KeyDown, IPSet_Text_32.KeyDown, IPSet_Text_33.KeyDown, IPSet_Text_34.KeyDown, IPSet_Text_41.KeyDown, IPSet_Text_42.KeyDown, IPSet_Text_43.KeyDown, IPSet_Text_44.KeyDown, IPSet_Text_51.KeyDown, IPSet_Text_52.KeyDown, IPSet_Text_53.KeyDown, IPSet_Text_54.KeyDown, IPSet_Text_61.KeyDown, IPSet_Text_62.KeyDown, IPSet_Text_63.KeyDown, IPSet_Text_64.KeyDown
        
        Dim KeyCode As Short = CShort(e.KeyCode)
        ' KeyData keeps the modifier flags above bit 16, so integer division by &H10000 moves them
        ' into the low bits. For example, Shift+Left gives 1 and Ctrl+Left gives 2.
        Dim Shift As Short = CShort(e.KeyData \ &H10000)
        
        ' A runtime error in the Select Case jumps to the label at the end, so the handler ends
        ' without reporting it.
        On Error GoTo ErrorHandler
        
        Select Case KeyCode
            Case System.Windows.Forms.Keys.Left     '←キーが押された場合の処理
                ' In SendKeys notation "+" means Shift, so this sends Shift+Tab and moves focus to
                ' the previous control in tab order.
                SendKeys.Send("+{Tab}")
            Case System.Windows.Forms.Keys.Right   '→キーが押された場合の処理
                SendKeys.Send("{Tab}")
        End Select
' Normal execution also reaches this label. The handler simply ends there.
ErrorHandler: 
    End Sub
	
	''' <summary>
	''' Caps each octet when its box loses focus. Val reads only the leading number, so "300" gives
	''' 300, which is above 255, and the box is set to "255". Empty or non-numeric text gives 0 and
	''' is left unchanged.
	''' </summary>
	Private Sub IPSet_Text_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IPSet_Text_11.Leave, IPSet_Text_12.Leave, IPSet_Text_13.Leave, IPSet_Text_14.Leave, IPSet_Text_21.Leave, IPSet_Text_22.Leave, IPSet_Text_23.Leave, IPSet_Text_24.Leave, IPSet_Text_31.Leave, IPSet_Text_32.Leave, IPSet_Text_33.Leave, IPSet_Text_34.Leave, IPSet_Text_41.Leave, IPSet_Text_42.Leave, IPSet_Text_43.Leave, IPSet_Text_44.Leave, IPSet_Text_51.Leave, IPSet_Text_52.Leave, IPSet_Text_53.Leave, IPSet_Text_54.Leave, IPSet_Text_61.Leave, IPSet_Text_62.Leave, IPSet_Text_63.Leave, IPSet_Text_64.Leave
        Select Case CType(sender, TextBox).Name
            Case IPSet_Text_11.Name
                ' &HFFs is the Short literal 255, the largest value that fits in one octet.
                If Val(IPSet_Text_11.Text) > &HFFs Then
                    IPSet_Text_11.Text = "255"
                    ' Focus is returned to the corrected box so the user sees that the value was
                    ' capped.
                    IPSet_Text_11.Focus()
                End If
            Case IPSet_Text_12.Name
                If Val(IPSet_Text_12.Text) > &HFFs Then
                    IPSet_Text_12.Text = "255"
                    IPSet_Text_12.Focus()
                End If
            Case IPSet_Text_13.Name
                If Val(IPSet_Text_13.Text) > &HFFs Then
                    IPSet_Text_13.Text = "255"
                    IPSet_Text_13.Focus()
                End If
            Case IPSet_Text_14.Name
                If Val(IPSet_Text_14.Text) > &HFFs Then
                    IPSet_Text_14.Text = "255"
                    IPSet_Text_14.Focus()
                End If
                
            ' The second set of four boxes follows the same rule of capping at 255.
            Case IPSet_Text_21.Name
                If Val(IPSet_Text_21.Text) > &HFFs Then
                    IPSet_Text_21.Text = "255"
                    IPSet_Text_21.Focus()
                End If
            Case IPSet_Text_22.Name
                If Val(IPSet_Text_22.Text) > &HFFs Then
                    IPSet_Text_22.Text = "255"
                    IPSet_Text_22.Focus()
                End If
            Case IPSet_Text_23.Name
                If Val(IPSet_Text_23.Text) > &HFFs Then
                    IPSet_Text_23.Text = "255"
                    IPSet_Text_23.Focus()
                End If
            Case IPSet_Text_24.Name
                If Val(IPSet_Text_24.Text) > &HFFs Then
                    IPSet_Text_24.Text = "255"
                    IPSet_Text_24.Focus()
                End If
                
            Case IPSet_Text_31.Name
                If Val(IPSet_Text_31.Text) > &HFFs Then
                    IPSet_Text_31.Text = "255"
                    IPSet_Text_31.Focus()
                End If
            Case IPSet_Text_32.Name
                If Val(IPSet_Text_32.Text) > &HFFs Then
                    IPSet_Text_32.Text = "255"
                    IPSet_Text_32.Focus()
                End If
            Case IPSet_Text_33.Name
                If Val(IPSet_Text_33.Text) > &HFFs Then
                    IPSet_Text_33.Text = "255"
                    IPSet_Text_33.Focus()
                End If
            Case IPSet_Text_34.Name
                If Val(IPSet_Text_34.Text) > &HFFs Then
                    IPSet_Text_34.Text = "255"
                    IPSet_Text_34.Focus()
                End If
                
            ' The fourth set of four boxes.
            Case IPSet_Text_41.Name
                If Val(IPSet_Text_41.Text) > &HFFs Then
                    IPSet_Text_41.Text = "255"
                    IPSet_Text_41.Focus()
                End If
            Case IPSet_Text_42.Name
                If Val(IPSet_Text_42.Text) > &HFFs Then
                    IPSet_Text_42.Text = "255"
                    IPSet_Text_42.Focus()
                End If
            Case IPSet_Text_43.Name
                If Val(IPSet_Text_43.Text) > &HFFs Then
                    IPSet_Text_43.Text = "255"
                    IPSet_Text_43.Focus()
                End If
            Case IPSet_Text_44.Name
                If Val(IPSet_Text_44.Text) > &HFFs Then
                    IPSet_Text_44.Text = "255"
                    IPSet_Text_44.Focus()
                End If
                
            Case IPSet_Text_51.Name
                If Val(IPSet_Text_51.Text) > &HFFs Then
                    IPSet_Text_51.Text = "255"
                    IPSet_Text_51.Focus()
                End If
            Case IPSet_Text_52.Name
                If Val(IPSet_Text_52.Text) > &HFFs Then
                    IPSet_Text_52.Text = "255"
                    IPSet_Text_52.Focus()
                End If
            Case IPSet_Text_53.Name
                If Val(IPSet_Text_53.Text) > &HFFs Then
                    IPSet_Text_53.Text = "255"
                    IPSet_Text_53.Focus()
                End If
            Case IPSet_Text_54.Name
                If Val(IPSet_Text_54.Text) > &HFFs Then
                    IPSet_Text_54.Text = "255"
                    IPSet_Text_54.Focus()
                End If
                
            ' The sixth set of four boxes. A value of exactly 255 is allowed, because only values
            ' greater than 255 are replaced.
            Case IPSet_Text_61.Name
                If Val(IPSet_Text_61.Text) > &HFFs Then
                    IPSet_Text_61.Text = "255"
                    IPSet_Text_61.Focus()
                End If
            Case IPSet_Text_62.Name
                If Val(IPSet_Text_62.Text) > &HFFs Then
                    IPSet_Text_62.Text = "255"
                    IPSet_Text_62.Focus()
                End If
            Case IPSet_Text_63.Name
                If Val(IPSet_Text_63.Text) > &HFFs Then
                    IPSet_Text_63.Text = "255"
                    IPSet_Text_63.Focus()
                End If
            Case IPSet_Text_64.Name
                If Val(IPSet_Text_64.Text) > &HFFs Then
                    IPSet_Text_64.Text = "255"
                    IPSet_Text_64.Focus()
                End If
        End Select
    End Sub
End Class
