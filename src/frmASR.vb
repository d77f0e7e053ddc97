' Edits one block of settings (an on/off flag, a wait code, a timeout mode, value and unit, and a
' CPU type code), either against a unit reached over serial or Ethernet as chosen by Ser_Ins_F, or
' from the offline values held in OfflineFile. Values flow into the controls from a reply frame
' through R_Disp_Sub, or from OfflineFile through R_Disp_Sub_ASR. They flow back out through
' SendMake_Data, which builds the 12 data bytes that Setting_Command_Click sends and SRDataCK
' compares with the echo. Key_Change sets which buttons and menu items are live, and
' Enabled_Change locks the whole form during I/O. Leaving a connected state runs an unsaved-change
' check built on SRDBak_Sub and SRD_Bak. Closing always copies the fields into OfflineFile via
' Set_Data_Sub_ASR, and Option Compare Text makes every string comparison and Select Case on text
' in this class ignore case.
Option Compare Text
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System.IO
Imports System.IO.Ports
Partial Public Class frmASR
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Stays True from construction until the end of Load, so the combo lists are filled once and
    ''' CPUType_Combo_SelectedIndexChanged ignores index changes made while defaults or file values
    ''' are being applied.
    ''' </summary>
    Private IsInitializing As Boolean = True

    Private Sub FrmASR_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If IsInitializing Then

            'Time out Combo Box Change Setting Info. Set All Device for TimeOut Combo Box
            TimeOut_Combo.Items.Clear()
            ' Index n of this list is wait code n: SendMake_Data sends the text at index n as byte
            ' n, and R_Disp_Sub, R_Disp_Sub_ASR and Set_Data_Sub_ASR map the same way, so "1.5" at
            ' index 3 travels as 3.
            TimeOut_Combo.Items.Insert(0, "0")
            TimeOut_Combo.Items.Insert(1, "0.5")
            TimeOut_Combo.Items.Insert(2, "1.0")
            TimeOut_Combo.Items.Insert(3, "1.5")
            TimeOut_Combo.Items.Insert(4, "2.0")
            TimeOut_Combo.Items.Insert(5, "2.5")
            TimeOut_Combo.Items.Insert(6, "3.0")
            TimeOut_Combo.Items.Insert(7, "3.5")
            TimeOut_Combo.Items.Insert(8, "4.0")


            'CPU Type Combo Box Change Setting Info.
            CPUType_Combo.Items.Clear()
            ' As with the wait list, entry n here is CPU code n in SendMake_Data, R_Disp_Sub,
            ' R_Disp_Sub_ASR, Set_Data_Sub_ASR and the combo handler, so inserting or reordering
            ' entries must be mirrored in all of them.
            CPUType_Combo.Items.Insert(0, "EHV-CPU128")
            CPUType_Combo.Items.Insert(1, "EHV-CPU64")
            CPUType_Combo.Items.Insert(2, "EHV-CPU32")
            CPUType_Combo.Items.Insert(3, "EHV-CPU16")
            CPUType_Combo.Items.Insert(4, "EH-CPU548")
            CPUType_Combo.Items.Insert(5, "EH-CPU516")
            CPUType_Combo.Items.Insert(6, "EH-CPU448,448A")
            CPUType_Combo.Items.Insert(7, "EH-CPU316A")
            CPUType_Combo.Items.Insert(8, "EH-CPU308A")

            ' Key_Change(0) puts the buttons and menus into the unconnected state. Key_Change(3)
            ' takes its Else branch and loads default field values, including list entry 7 with
            ' CPU_Type 7. Any file values then override these defaults.
            Key_Change(0)

            Key_Change(3)

        End If

        ' SetupFileRead(1) acts as a one-shot request. When it is set, the OfflineFile values are
        ' shown, and the flag is cleared afterwards whether or not showing them failed.
        ' IsInitializing is still True here, so combo change events are ignored.
        If SetupFileRead(1) = True Then                                    'Offline file read start request setting check

            'ファイル読み出し時の表示処理
            Try
                ' An exception part way through is shown, and the fields go back to their
                ' defaults.
                R_Disp_Sub_ASR()
            Catch ex As Exception
                ' Key_Change(3) rewrites all six fields that R_Disp_Sub_ASR touches, so the form
                ' never shows a mix of file values and defaults.
                Key_Change(3)
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "EH-ETH2 Configurator")
            End Try
            SetupFileRead(1) = False

        End If

        ' Cleared only after defaults and file values are in place, so from now on a user change
        ' of the CPU combo updates CPU_Type.
        IsInitializing = False
    End Sub

    Private Sub FrmASR_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim Send_Err_F As Boolean
        Dim Send_Data(255) As Byte
        Dim Data_Len As Short
        Dim Message As String
        Message = ""

        ' Conn_Command is disabled only by Key_Change(1), so this tests for the connected state;
        ' only then is the unsaved-change check made before the port is closed.
        If Conn_Command.Enabled = False Then

            If InpBak_Check_Sub() = False Then                              'Input Check
                Send_Err_F = True
            Else

                ' The frame is built from the current fields only to hand it to SRDBak_Sub with
                ' flag 1; nothing is transmitted here.
                Data_Len = SendMake_Data(2, Send_Data)                       'Send Data Make

                SRDBak_Sub(2, Send_Data, 1)
                ' Unequal entries are handled like failed input, both leading to the prompt; flag
                ' 0 is the one passed to SRDBak_Sub after every successful read or write in this
                ' form.
                If SRD_Bak.ASRInf_BData(0) <> SRD_Bak.ASRInf_BData(1) Then
                    Send_Err_F = True
                Else
                    Send_Err_F = False
                End If

            End If

            If Send_Err_F = True Then
                If Speech_F = 0 Then                                     'Japanease Speech Get
                    Message = "変更されています。処理を続行しますか?"
                Else                                                    'English Speech Get
                    Message = "Changed parameter is not updated. Do you proceed?"
                End If
                ' MsgBox style 4 is MsgBoxStyle.YesNo, so the answer is either Yes or No.
                If MsgBoxResult.Yes = MsgBox(Message, 4, "EH-ETH2 Configurator") Then
                    Port_Close()                                        'Port Close
                    Key_Change(0)
                Else
                    ' Cancelling keeps the form open with the port and key state untouched.
                    e.Cancel = True
                End If
            Else
                Port_Close()                                            'Port Close
                Key_Change(0)
            End If

        Else
            ' Even when not connected, the port is closed and keys reset, so every close leaves
            ' the same state.
            Port_Close()
            Key_Change(0)
        End If

        ' Runs on every close attempt, including one cancelled at the prompt, so OfflineFile
        ' always holds what the controls showed at that moment.
        Set_Data_Sub_ASR()



    End Sub

    Private Sub mnu_Command_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuConnection.Click, mnuUnConnection.Click, mnuCheck.Click,
    mnuSet.Click, mnuDef.Click, mnuASR_CON.Click, mnuASR_IO.Click, mnuExit.Click
        ' Menu items are routed to the button handlers by matching the sender's Name, so each menu
        ' item and its button share one code path; Key_Change keeps each pair's Enabled state in
        ' step. CType throws if the sender is not a ToolStripMenuItem.
        Dim Item_Name As String = CType(sender, System.Windows.Forms.ToolStripMenuItem).Name
        Select Case Item_Name
            Case mnuConnection.Name
                Conn_Command_Click(Conn_Command, New System.EventArgs())
            Case mnuUnConnection.Name
                UnConnect_Command_Click(UnConnect_Command, New System.EventArgs())
            Case mnuCheck.Name
                Check_Command_Click(Check_Command, New System.EventArgs())
            Case mnuSet.Name
                Setting_Command_Click(Setting_Command, New System.EventArgs())
            Case mnuDef.Name
                Def_Command_Click(Def_Command, New System.EventArgs())
            Case mnuASR_CON.Name
                ASR_CON_Command_Click(ASR_CON_Command, New System.EventArgs())
            Case mnuASR_IO.Name
                ASR_IO_Command_Click(ASR_IO_Command, New System.EventArgs())
            Case mnuExit.Name
                Exit_Command_Click(Exit_Command, New System.EventArgs())
            Case Else

        End Select
        
    End Sub

	Private Sub Conn_Command_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Conn_Command.Click

        Dim Message_Data(255) As Byte
        Enabled_Change(False)                                               'Control Disable
        ' The form is locked with the wait cursor before the link is opened; if InitComm fails, it
        ' is unlocked and no key state changes.
        If InitComm() = False Then                                          'Port initialize
            Enabled_Change(True)                                            'Control Enable
            Exit Sub
        End If
        ' Switched to the connected state before the first read, so each failed read below must
        ' undo it with Key_Change(0).
        Key_Change(1)

        ' Ser_Ins_F = 0 selects the serial routines and any other value the Ethernet ones. Both
        ' branches show the reply with R_Disp_Sub, then pass it to SRDBak_Sub with flag 0.
        If Ser_Ins_F = 0 Then
            If Receive_ASRMON(Message_Data) = True Then
                R_Disp_Sub(2, Message_Data)
                SRDBak_Sub(2, Message_Data, 0)
            Else
                Key_Change(0)
                Enabled_Change(True)                                            'Control Enable
                Exit Sub
            End If
            ' DoEvents lets queued window messages, such as repaints of the newly shown values,
            ' run before the form is unlocked.
            System.Windows.Forms.Application.DoEvents()
        Else 'ETH
            If Receive_ASRMON_ETH(Message_Data) = True Then
                R_Disp_Sub(2, Message_Data)
                SRDBak_Sub(2, Message_Data, 0)
            Else
                Key_Change(0)
                Enabled_Change(True)                                            'Control Enable
                Exit Sub
            End If
            System.Windows.Forms.Application.DoEvents()
        End If

        Enabled_Change(True)

    End Sub

	Private Sub UnConnect_Command_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UnConnect_Command.Click

        Dim Send_Err_F As Boolean
        Dim Send_Data(255) As Byte
        Dim Data_Len As Short
        Dim Message As String
        Message = ""

        ' This is the same unsaved-change test as in FormClosing, except that answering No simply
        ' returns and leaves the link open in the connected key state.
        If InpBak_Check_Sub() = False Then                              'Input Check
            Send_Err_F = True
        Else

            Data_Len = SendMake_Data(2, Send_Data)                       'Send Data Make

            SRDBak_Sub(2, Send_Data, 1)
            If SRD_Bak.ASRInf_BData(0) <> SRD_Bak.ASRInf_BData(1) Then
                Send_Err_F = True
            Else
                Send_Err_F = False
            End If

        End If

        If Send_Err_F = True Then
            If Speech_F = 0 Then                                     'Japanease Speech Get
                Message = "変更されています。処理を続行しますか?"
            Else                                                    'English Speech Get
                Message = "Changed parameter is not updated. Do you proceed?"
            End If
            If MsgBoxResult.Yes = MsgBox(Message, 4, "EH-ETH2 Configurator") Then
                Port_Close()                                            'Port Close
                Key_Change(0)
            Else
                Exit Sub
            End If
        Else
            Port_Close()                                                'Port Close
            Key_Change(0)
        End If

    End Sub

	Private Sub Check_Command_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check_Command.Click

        ' Validation only, with nothing sent; on failure InpData_Check_Sub has already shown its
        ' own message, so only the unlock remains.
        Enabled_Change(False)                                           'Control Disable

        If InpData_Check_Sub() = False Then
            Enabled_Change(True)                                        'Control Enable
        Else
            Enabled_Change(True)                                        'Control Enable
            Message_Disp(27, "")                                        'Connect Information Message Display
        End If

    End Sub

	Private Sub Setting_Command_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Setting_Command.Click

        Dim Send_Data(255) As Byte
        Dim Data_Len As Short
        Dim R_Data(255) As Byte
        Enabled_Change(False)                                           'Control Disable

        ' Invalid input stops the write before any frame is built.
        If InpData_Check_Sub() = False Then
            Enabled_Change(True)                                        'Control Enable
            Exit Sub
        End If

        If Ser_Ins_F = 0 Then
            ' Data_Len is 12 on both links because it counts only the data bytes, which is exactly
            ' the span SRDataCK compares.
            Data_Len = SendMake_Data(2, Send_Data)                         'Send Data Make

            ' A write succeeds only if all three steps pass in order: the frame goes out, a
            ' monitor reply comes back, and the first Data_Len reply bytes equal the sent data
            ' bytes. Only then is the reply recorded with SRDBak_Sub flag 0.
            If Trans_DATA(Send_Data) = True Then
                If Receive_ASRMON(R_Data) = True Then
                    If SRDataCK(2, Send_Data, R_Data, Data_Len) = True Then
                        SRDBak_Sub(2, R_Data, 0)
                    Else
                        ' An echo mismatch shows message 13, closes the port and returns to the
                        ' unconnected state. Transmit or receive failures only reset the keys.
                        Message_Disp(13, "")
                        Port_Close()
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
        Else 'ETH
            Data_Len = SendMake_Data(2, Send_Data)                         'Send Data Make

            ' On the Ethernet branch the frame has a two-byte header, so SRDataCK starts its
            ' comparison at S_Data(2) instead of S_Data(3).
            If Trans_DATA_ETH(Send_Data) = True Then
                If Receive_ASRMON_ETH(R_Data) = True Then
                    If SRDataCK(2, Send_Data, R_Data, Data_Len) = True Then
                        SRDBak_Sub(2, R_Data, 0)
                    Else
                        Message_Disp(13, "")
                        Port_Close()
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
        End If

        Enabled_Change(True)                                           'Control Enable

        ' Reached only when every step of the chosen branch succeeded.
        Message_Disp(2, "")                                             'Data save Information Message Display

    End Sub

	Private Sub Def_Command_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Def_Command.Click

        Dim R_Data(255) As Byte
        Dim Bct_Num(5) As Integer
        Dim Bct_Num1 As Byte
        Dim Bct_Num2 As Byte
        Dim Message As String
        Dim Read_Data As String

        Message = ""

        If Speech_F = 0 Then                                     'Japanease Speech Get
            Message = "デフォルト値をセットします！"
        Else                                                    'English Speech Get
            Message = "Default value is set!"
        End If

        ' MsgBox returns a MsgBoxResult, stored here in a DialogResult through the implicit
        ' conversion Option Strict Off allows. No has the value 7 in both enums, so the No test
        ' below holds.
        Dim result As DialogResult = MsgBox(Message, 4, "ASR Parameters")

        If result = MsgBoxResult.No Then
            Exit Sub
        End If

        ' The form is locked only after the user agrees to load defaults.
        Enabled_Change(False)                                           'Control Disable
        If Ser_Ins_F = 0 Then
            ' Before the defaults are written, the current ports are read. The diagnosis port
            ' comes from offset 12 of the IP monitor reply, and the four task ports from offsets
            ' 0, 4, 8 and 12 of the task monitor reply, each through HexToDec.
            If Receive_IPMON(R_Data) = True Then

                Read_Data = ChangeRecvData(R_Data, 2, 0, 12)
                P_CK.Diagnosis_Port = HexToDec(Read_Data, Read_Data.Length)         'Diagnosis Port No.
                If Receive_TSKMON(R_Data) = True Then
                    Read_Data = ChangeRecvData(R_Data, 2, 0, 0)
                    P_CK.Task_Port(0) = HexToDec(Read_Data, Read_Data.Length)                 'Connect 1 Task Port No.
                    Read_Data = ChangeRecvData(R_Data, 2, 0, 4)
                    P_CK.Task_Port(1) = HexToDec(Read_Data, Read_Data.Length)                 'Connect 2 Task Port No.
                    Read_Data = ChangeRecvData(R_Data, 2, 0, 8)
                    P_CK.Task_Port(2) = HexToDec(Read_Data, Read_Data.Length)                 'Connect 3 Task Port No.
                    Read_Data = ChangeRecvData(R_Data, 2, 0, 12)
                    P_CK.Task_Port(3) = HexToDec(Read_Data, Read_Data.Length)                 'Connect 4 Task Port No.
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


            ' Bct_Num holds the six numbers 1024 to 1029; index k becomes connection k+1 in the
            ' error text.
            For Bct_Num1 = 0 To 5
                Bct_Num(Bct_Num1) = 1024 + Bct_Num1
            Next

            ' A diagnosis port equal to any of them aborts with error 8456 naming that connection.
            ' For example, a diagnosis port of 1026 matches index 2 and reports "Connection3. Own
            ' Port No.".
            For Bct_Num1 = 0 To 5
                If Val(P_CK.Diagnosis_Port) = Bct_Num(Bct_Num1) Then
                    Read_Data = "Connection" & Format(Bct_Num1 + 1, "0") & ". Own Port No."
                    Error_Disp(224, 8456, Read_Data, Format(Bct_Num1 + 1, "0"), "")
                    Enabled_Change(True)
                    Exit Sub
                End If
            Next Bct_Num1

            ' Each of the four task ports is compared with all six numbers, and the first match
            ' aborts with error 8455, passing both the connection and the task number. For
            ' example, Task_Port(2) = 1027 matches Bct_Num(3), giving Connection4 and task 3. On
            ' any clash nothing is sent and the key state stays as it was.
            For Bct_Num1 = 0 To 3
                For Bct_Num2 = 0 To 5
                    If Val(P_CK.Task_Port(Bct_Num1)) = Bct_Num(Bct_Num2) Then
                        Read_Data = "Connection" & Format(Bct_Num2 + 1, "0") & ". Own Port No."
                        Error_Disp(224, 8455, Read_Data, Format(Bct_Num2 + 1, "0"), Format(Bct_Num1 + 1, "0"))
                        Enabled_Change(True)
                        Exit Sub
                    End If
                Next Bct_Num2
            Next Bct_Num1

            ' Only when no port clashes is Trans_ASR called; its reply is then read, shown and
            ' recorded as on a fresh connection.
            If Trans_ASR() = True Then
                If Receive_ASRMON(R_Data) = True Then
                    R_Disp_Sub(2, R_Data)
                    SRDBak_Sub(2, R_Data, 0)
                Else
                    Key_Change(0)
                    Enabled_Change(True)
                    Exit Sub
                End If
                System.Windows.Forms.Application.DoEvents()
            Else
                Key_Change(0)
                Enabled_Change(True)
                Exit Sub
            End If

        Else
            ' The Ethernet branch repeats the same reads, clash checks and messages through the
            ' _ETH routines, so a change to either branch must be copied to the other.
            If Receive_IPMON_ETH(R_Data) = True Then

                Read_Data = ChangeRecvData(R_Data, 2, 0, 12)
                P_CK.Diagnosis_Port = HexToDec(Read_Data, Read_Data.Length)         'Diagnosis Port No.
                If Receive_TSKMON_ETH(R_Data) = True Then
                    Read_Data = ChangeRecvData(R_Data, 2, 0, 0)
                    P_CK.Task_Port(0) = HexToDec(Read_Data, Read_Data.Length)                 'Connect 1 Task Port No.
                    Read_Data = ChangeRecvData(R_Data, 2, 0, 4)
                    P_CK.Task_Port(1) = HexToDec(Read_Data, Read_Data.Length)                 'Connect 2 Task Port No.
                    Read_Data = ChangeRecvData(R_Data, 2, 0, 8)
                    P_CK.Task_Port(2) = HexToDec(Read_Data, Read_Data.Length)                 'Connect 3 Task Port No.
                    Read_Data = ChangeRecvData(R_Data, 2, 0, 12)
                    P_CK.Task_Port(3) = HexToDec(Read_Data, Read_Data.Length)                 'Connect 4 Task Port No.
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


            For Bct_Num1 = 0 To 5
                Bct_Num(Bct_Num1) = 1024 + Bct_Num1
            Next

            For Bct_Num1 = 0 To 5
                If Val(P_CK.Diagnosis_Port) = Bct_Num(Bct_Num1) Then
                    Read_Data = "Connection" & Format(Bct_Num1 + 1, "0") & ". Own Port No."
                    Error_Disp(224, 8456, Read_Data, Format(Bct_Num1 + 1, "0"), "")
                    Enabled_Change(True)
                    Exit Sub
                End If
            Next Bct_Num1

            For Bct_Num1 = 0 To 3
                For Bct_Num2 = 0 To 5
                    If Val(P_CK.Task_Port(Bct_Num1)) = Bct_Num(Bct_Num2) Then
                        Read_Data = "Connection" & Format(Bct_Num2 + 1, "0") & ". Own Port No."
                        Error_Disp(224, 8455, Read_Data, Format(Bct_Num2 + 1, "0"), Format(Bct_Num1 + 1, "0"))
                        Enabled_Change(True)
                        Exit Sub
                    End If
                Next Bct_Num2
            Next Bct_Num1

            If Trans_ASR_ETH() = True Then
                If Receive_ASRMON_ETH(R_Data) = True Then
                    R_Disp_Sub(2, R_Data)
                    SRDBak_Sub(2, R_Data, 0)
                Else
                    Key_Change(0)
                    Enabled_Change(True)
                    Exit Sub
                End If
                System.Windows.Forms.Application.DoEvents()
            Else
                Key_Change(0)
                Enabled_Change(True)
                Exit Sub
            End If
        End If

        Enabled_Change(True)
        ' The same completion message as a successful Setting write.
        Message_Disp(2, "")

    End Sub

    Private Sub ASR_CON_Command_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ASR_CON_Command.Click

        Dim Send_Err_F As Boolean
        Dim R_Data(255) As Byte
        Dim Send_Data(255) As Byte
        Dim Data_Len As Short
        Dim Message As String
        Message = ""

        ' Leaving for the connection form while connected gets the same unsaved-change prompt;
        ' answering No keeps this form shown and skips the other form.
        If Conn_Command.Enabled = False Then

            If InpBak_Check_Sub() = False Then                              'Input Check
                Send_Err_F = True
            Else

                Data_Len = SendMake_Data(2, Send_Data)                       'Send Data Make

                SRDBak_Sub(2, Send_Data, 1)
                If SRD_Bak.ASRInf_BData(0) <> SRD_Bak.ASRInf_BData(1) Then
                    Send_Err_F = True
                Else
                    Send_Err_F = False
                End If

            End If

            If Send_Err_F = True Then
                If Speech_F = 0 Then                                     'Japanease Speech Get
                    Message = "変更されています。処理を続行しますか?"
                Else                                                    'English Speech Get
                    Message = "Changed parameter is not updated. Do you proceed?"
                End If

                If MsgBoxResult.No = MsgBox(Message, 4, "EH-ETH2 Configurator") Then
                    Exit Sub
                End If
            End If

        End If

        ' This form is hidden and the other is shown modally at the same position, so ShowDialog
        ' blocks until that form closes.
        frmASRConnect.Left = Me.Left
        frmASRConnect.Top = Me.Top
        Me.Visible = False
        frmASRConnect.ShowDialog()

        ' Afterwards the key state follows the other form's Conn_Command. If that button is
        ' disabled and this form is still unconnected, this form switches to connected and reads
        ' the current values. If that button is enabled, this form is set unconnected.
        If frmASRConnect.Conn_Command.Enabled = False Then

            If Conn_Command.Enabled = True Then
                Enabled_Change(False)                                           'Control Disable
                Key_Change(1)
                If Ser_Ins_F = 0 Then
                    If Receive_ASRMON(R_Data) = True Then
                        R_Disp_Sub(2, R_Data)
                        SRDBak_Sub(2, R_Data, 0)
                    Else
                        Key_Change(0)
                        Enabled_Change(True)                                            'Control Enable
                        ' Visibility is restored on every exit, since the form was hidden before
                        ' the dialog opened.
                        Me.Visible = True
                        Exit Sub
                    End If
                    System.Windows.Forms.Application.DoEvents()
                Else 'ETH
                    If Receive_ASRMON_ETH(R_Data) = True Then
                        R_Disp_Sub(2, R_Data)
                        SRDBak_Sub(2, R_Data, 0)
                    Else
                        Key_Change(0)
                        Enabled_Change(True)                                            'Control Enable
                        Me.Visible = True
                        Exit Sub
                    End If
                    System.Windows.Forms.Application.DoEvents()
                End If

                Enabled_Change(True)                                           'Control Enable
            End If

        Else
            Key_Change(0)
        End If
        Me.Visible = True

    End Sub

    Private Sub ASR_IO_Command_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ASR_IO_Command.Click

        Dim Send_Err_F As Boolean
        Dim R_Data(255) As Byte
        Dim Send_Data(255) As Byte
        Dim Data_Len As Short
        Dim Message As String
        Message = ""

        If Conn_Command.Enabled = False Then

            ' The same prompt as in ASR_CON_Command_Click, guarding the switch to the IO form.
            If InpBak_Check_Sub() = False Then                              'Input Check
                Send_Err_F = True
            Else

                Data_Len = SendMake_Data(2, Send_Data)                       'Send Data Make

                SRDBak_Sub(2, Send_Data, 1)
                If SRD_Bak.ASRInf_BData(0) <> SRD_Bak.ASRInf_BData(1) Then
                    Send_Err_F = True
                Else
                    Send_Err_F = False
                End If

            End If

            If Send_Err_F = True Then
                If Speech_F = 0 Then                                     'Japanease Speech Get
                    Message = "変更されています。処理を続行しますか?"
                Else                                                    'English Speech Get
                    Message = "Changed parameter is not updated. Do you proceed?"
                End If

                If MsgBoxResult.No = MsgBox(Message, 4, "EH-ETH2 Configurator") Then
                    Exit Sub
                End If
            End If

        End If
        ' frmASRIO is a default form instance. Disposing it when frmASRIO_CPU_Type differs from
        ' CPU_Type makes the next reference create a fresh instance, so the IO form is rebuilt
        ' whenever those two values disagree.
        If frmASRIO_CPU_Type <> CPU_Type Then frmASRIO.Dispose()
        frmASRIO.Left = Me.Left
        frmASRIO.Top = Me.Top
        Me.Visible = False
        frmASRIO.ShowDialog()

        ' As for the connection form, this form's key state is brought in line with the IO form's
        ' Conn_Command once the dialog returns.
        If frmASRIO.Conn_Command.Enabled = False Then

            If Conn_Command.Enabled = True Then
                Enabled_Change(False)                                           'Control Disable
                Key_Change(1)
                If Ser_Ins_F = 0 Then
                    If Receive_ASRMON(R_Data) = True Then
                        R_Disp_Sub(2, R_Data)
                        SRDBak_Sub(2, R_Data, 0)
                    Else
                        Key_Change(0)
                        Enabled_Change(True)                                            'Control Enable
                        Me.Visible = True
                        Exit Sub
                    End If
                    System.Windows.Forms.Application.DoEvents()
                Else 'ETH
                    If Receive_ASRMON_ETH(R_Data) = True Then
                        R_Disp_Sub(2, R_Data)
                        SRDBak_Sub(2, R_Data, 0)
                    Else
                        Key_Change(0)
                        Enabled_Change(True)                                            'Control Enable
                        Me.Visible = True
                        Exit Sub
                    End If
                    System.Windows.Forms.Application.DoEvents()
                End If

                Enabled_Change(True)                                           'Control Enable
            End If

        Else
            Key_Change(0)
        End If
        Me.Visible = True

    End Sub

    Private Sub Exit_Command_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Exit_Command.Click

        ' Close raises FormClosing, so the unsaved-change prompt and the OfflineFile copy run on
        ' this path as well.
        Me.Close()

    End Sub

    Private Sub mnuOperationManual_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuOperationManual.Click
        PDF_DClass.PDF_Sub()
    End Sub

    Private Sub mnuAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAbout.Click
        ' Shows the version form modally at this form's position.
        frmVerRev.Left = MyBase.Left
        frmVerRev.Top = MyBase.Top
        frmVerRev.ShowDialog()
    End Sub

    Private Sub CPUType_Combo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CPUType_Combo.SelectedIndexChanged

        ' Ignored during initialization, so filling the list and applying defaults or file values
        ' cannot overwrite CPU_Type here.
        If IsInitializing Then
            Exit Sub
        End If

        'CPU Type Combo Box Click Event
        Select Case CPUType_Combo.Text
            Case "EHV-CPU128"
                CPU_Type = 0
            Case "EHV-CPU64"
                CPU_Type = 1
            Case "EHV-CPU32"
                CPU_Type = 2
            Case "EHV-CPU16"
                CPU_Type = 3              'END
            Case "EH-CPU548"
                CPU_Type = 4              '2005.09.29 Add From Here
            Case "EH-CPU516"
                CPU_Type = 5
            Case "EH-CPU448,448A"
                CPU_Type = 6
            Case "EH-CPU316A"
                CPU_Type = 7
            Case "EH-CPU308A"
                CPU_Type = 8
            Case Else
                ' Text outside the list maps to 0, the first entry.
                CPU_Type = 0	'END 2005.09.29 Add To Here
        End Select

    End Sub

    ''' <summary>
    ''' S_Data is ByRef because it is reallocated. ReDim gives a fresh zeroed 256-byte array, so any
    ''' field whose control matches no case goes out as 0. The final ReDim Preserve then trims the
    ''' array to the frame length. The return value counts only the data bytes.
    ''' </summary>
    Private Function SendMake_Data(ByVal S_F As Byte, ByRef S_Data() As Byte) As Short

        Dim Wk_Int As Integer
        Dim Send_Len As Short

        'Send Data Make
        Send_Len = 0                                                'Send Data Length clear
        ReDim S_Data(255)

        Select Case S_F
            Case 2
                If Ser_Ins_F = 0 Then
                    ' The serial frame starts STX, &HE, &H21, so its data begins at index 3.
                    S_Data(Send_Len) = STX
                    Send_Len = Send_Len + 1
                    S_Data(Send_Len) = &HE           'Change E to 0E 2008.12.11

                    Send_Len = Send_Len + 1
                    S_Data(Send_Len) = &H21
                    Send_Len = Send_Len + 1
                Else 'ETH
                    ' The Ethernet frame starts &HD, &H21, so its data begins at index 2.
                    S_Data(Send_Len) = &HD
                    Send_Len = Send_Len + 1
                    S_Data(Send_Len) = &H21
                    Send_Len = Send_Len + 1
                End If

                ' Data bytes in order: 0, ASR flag (0 when ASR_Button_1 is checked, else 1), 0,
                ' wait code, 0, timeout mode, timeout high byte, timeout low byte, 0, unit code,
                ' 0, CPU code. R_Disp_Sub reads the six values back in this same order.
                S_Data(Send_Len) = 0
                Send_Len = Send_Len + 1

                If ASR_Button_1.Checked = True Then
                    S_Data(Send_Len) = &H0
                Else
                    S_Data(Send_Len) = &H1
                End If

                Send_Len = Send_Len + 1
                S_Data(Send_Len) = 0

                Send_Len = Send_Len + 1
                ' For example, wait text "1.5" becomes 3; text not in the list leaves the zeroed
                ' byte, the same as "0".
                Select Case TimeOut_Combo.Text
                    Case "0"
                        S_Data(Send_Len) = 0
                    Case "0.5"
                        S_Data(Send_Len) = 1
                    Case "1.0"
                        S_Data(Send_Len) = 2
                    Case "1.5"
                        S_Data(Send_Len) = 3
                    Case "2.0"
                        S_Data(Send_Len) = 4
                    Case "2.5"
                        S_Data(Send_Len) = 5
                    Case "3.0"
                        S_Data(Send_Len) = 6
                    Case "3.5"
                        S_Data(Send_Len) = 7
                    Case "4.0"
                        S_Data(Send_Len) = 8
                End Select

                Send_Len = Send_Len + 1
                S_Data(Send_Len) = 0

                Send_Len = Send_Len + 1
                If CONTime_Button_1.Checked = True Then
                    S_Data(Send_Len) = 0
                Else
                    S_Data(Send_Len) = 1
                End If

                Send_Len = Send_Len + 1
                ' Val takes the leading number of the text, so "1000" gives &H3E8. The high byte
                ' is then (&H3E8 And &HFF00)/256 = 3, and the low byte &HE8 = 232. The mask keeps
                ' the division exact and drops any bits above 16, and every caller runs an input
                ' check capping the value at 65535 first.
                Wk_Int = Val(TimeOut_Text.Text)
                S_Data(Send_Len) = CByte((Wk_Int And &HFF00) / 256)

                Send_Len = Send_Len + 1
                S_Data(Send_Len) = Wk_Int And &HFF

                Send_Len = Send_Len + 1
                S_Data(Send_Len) = 0

                Send_Len = Send_Len + 1
                ' With no unit button checked, the byte stays 0, the code of the first button.
                If TANTime_Button_1.Checked = True Then
                    S_Data(Send_Len) = 0
                ElseIf TANTime_Button_2.Checked = True Then
                    S_Data(Send_Len) = 1
                ElseIf TANTime_Button_3.Checked = True Then
                    S_Data(Send_Len) = 2
                End If

                Send_Len = Send_Len + 1
                S_Data(Send_Len) = 0
                Send_Len = Send_Len + 1

                'CPU Type Data Make
                Select Case CPUType_Combo.Text
                    Case "EHV-CPU128"
                        S_Data(Send_Len) = &H0
                    Case "EHV-CPU64"
                        S_Data(Send_Len) = &H1
                    Case "EHV-CPU32"
                        S_Data(Send_Len) = &H2
                    Case "EHV-CPU16"
                        S_Data(Send_Len) = &H3              '2005.08.26 Add To Here
                    Case "EH-CPU548"
                        S_Data(Send_Len) = &H4              '2005.09.29 Add From Here
                    Case "EH-CPU516"
                        S_Data(Send_Len) = &H5
                    Case "EH-CPU448,448A"
                        S_Data(Send_Len) = &H6
                    Case "EH-CPU316A"
                        S_Data(Send_Len) = &H7        'END
                    Case "EH-CPU308A"
                        S_Data(Send_Len) = &H8        'END
                End Select
        End Select

        ' On serial, Send_Len moves to 15 and Sum_Check_Sub gets the frame with that length,
        ' returning 15 - 3 = 12. On Ethernet, Send_Len stays at the CPU index 13, returning 13 - 1
        ' = 12.
        If Ser_Ins_F = 0 Then
            Send_Len = Send_Len + 1
            Sum_Check_Sub(S_Data, Send_Len)                         'Sum Cehck Make
            SendMake_Data = Send_Len - 3
        Else
            SendMake_Data = Send_Len - 1
        End If

        ' Keeps elements 0 to Send_Len: 16 bytes for serial and 14 for Ethernet.
        ReDim Preserve S_Data(Send_Len)

    End Function
    ''' <summary>
    ''' Fills the controls from a reply only for Command 2; other values change nothing. The six
    ''' fields are read through one DLen variable, in the order SendMake_Data writes them.
    ''' </summary>
    Private Sub R_Disp_Sub(ByVal Command As Byte, ByVal R_Data() As Byte)

        Dim ReadData As String
        Dim DLen As Short
        ReadData = ""
        DLen = 0

        Select Case Command
            Case 2
                ReadData = ChangeRecvData(R_Data, 2, 0, DLen)
                ' Any nonzero flag selects the second button; the mode field below follows the
                ' same rule.
                If HexToLong(ReadData, ReadData.Length) = 0 Then
                    ASR_Button_1.Checked = True
                Else
                    ASR_Button_2.Checked = True
                End If
                ReadData = ChangeRecvData(R_Data, 2, 0, DLen)

                ' Wait codes above 8 show "4.0", the same as 8.
                Select Case HexToLong(ReadData, ReadData.Length)
                    Case 0
                        TimeOut_Combo.Text = "0"
                    Case 1
                        TimeOut_Combo.Text = "0.5"
                    Case 2
                        TimeOut_Combo.Text = "1.0"
                    Case 3
                        TimeOut_Combo.Text = "1.5"
                    Case 4
                        TimeOut_Combo.Text = "2.0"
                    Case 5
                        TimeOut_Combo.Text = "2.5"
                    Case 6
                        TimeOut_Combo.Text = "3.0"
                    Case 7
                        TimeOut_Combo.Text = "3.5"
                    Case 8
                        TimeOut_Combo.Text = "4.0"
                    Case Else
                        TimeOut_Combo.Text = "4.0"
                End Select

                ReadData = ChangeRecvData(R_Data, 2, 0, DLen)
                If HexToLong(ReadData, ReadData.Length) = 0 Then
                    CONTime_Button_1.Checked = True
                Else
                    CONTime_Button_2.Checked = True
                End If

                ReadData = ChangeRecvData(R_Data, 2, 0, DLen)
                TimeOut_Text.Text = HexToDec(ReadData, ReadData.Length)

                ReadData = ChangeRecvData(R_Data, 2, 0, DLen)
                ' Unit codes other than 0 to 2 select the first unit button.
                Select Case HexToLong(ReadData, ReadData.Length)
                    Case 0
                        TANTime_Button_1.Checked = True
                    Case 1
                        TANTime_Button_2.Checked = True
                    Case 2
                        TANTime_Button_3.Checked = True
                    Case Else
                        TANTime_Button_1.Checked = True
                End Select

                'CPU Type
                ReadData = ChangeRecvData(R_Data, 2, 0, DLen)
                ' Codes above 8 show the first CPU entry.
                Select Case HexToLong(ReadData, ReadData.Length)
                    Case 0
                        CPUType_Combo.Text = "EHV-CPU128"
                    Case 1
                        CPUType_Combo.Text = "EHV-CPU64"
                    Case 2
                        CPUType_Combo.Text = "EHV-CPU32"
                    Case 3
                        CPUType_Combo.Text = "EHV-CPU16"
                    Case 4
                        CPUType_Combo.Text = "EH-CPU548"
                    Case 5
                        CPUType_Combo.Text = "EH-CPU516"
                    Case 6
                        CPUType_Combo.Text = "EH-CPU448,448A"
                    Case 7
                        CPUType_Combo.Text = "EH-CPU316A"
                    Case 8
                        CPUType_Combo.Text = "EH-CPU308A"
                    Case Else
                        CPUType_Combo.Text = "EHV-CPU128"

                End Select
                ' CPU_Type is assigned from the decoded code itself, so it does not rely on the
                ' combo's change event.
                CPU_Type = HexToLong(ReadData, ReadData.Length)
        End Select

    End Sub
    Private Function InpData_Check_Sub() As Boolean

        Dim Err_Code As Byte
        Dim mess As String
        InpData_Check_Sub = True

        ' The allowed timeout range depends on the mode and unit buttons. The minimum is 0 with
        ' CONTime_Button_1 and 1 otherwise. The maximum is 65535, 1092 or 18 for the first, second
        ' or third unit button. With no unit button checked, Err_Code stays 0 and the check
        ' passes.
        If CONTime_Button_1.Checked = True Then

            If TANTime_Button_1.Checked = True Then
                Err_Code = Numeric_Check_Sub(TimeOut_Text.Text, True, 0, 65535)
            ElseIf TANTime_Button_2.Checked = True Then
                Err_Code = Numeric_Check_Sub(TimeOut_Text.Text, True, 0, 1092)
            ElseIf TANTime_Button_3.Checked = True Then
                Err_Code = Numeric_Check_Sub(TimeOut_Text.Text, True, 0, 18)
            End If

        Else

            If TANTime_Button_1.Checked = True Then
                Err_Code = Numeric_Check_Sub(TimeOut_Text.Text, True, 1, 65535)
            ElseIf TANTime_Button_2.Checked = True Then
                Err_Code = Numeric_Check_Sub(TimeOut_Text.Text, True, 1, 1092)
            ElseIf TANTime_Button_3.Checked = True Then
                Err_Code = Numeric_Check_Sub(TimeOut_Text.Text, True, 1, 18)
            End If

        End If

        ' Code 1 shows message 5, codes 2 and 3 show error 8453, and any other nonzero code fails
        ' without a message from this function.
        Select Case Err_Code
            Case 1
                Message_Disp(5, "Timeout value.")
                GoTo Check_End_Flg_False
            Case 2
                mess = "Timeout value."
                Error_Disp(224, 8453, mess, "", "")
                GoTo Check_End_Flg_False
            Case 3
                mess = "Timeout value."
                Error_Disp(224, 8453, mess, "", "")
                GoTo Check_End_Flg_False
            Case 0
                GoTo Check_End_Flg_True
            Case Else
                GoTo Check_End_Flg_False
        End Select

' Success jumps past this label; every failure falls through it to the end label with the result
' False.
Check_End_Flg_False:
        InpData_Check_Sub = False
Check_End_Flg_True:

    End Function
    ''' <summary>
    ''' A silent variant used before leaving a connected state. It keeps the same maximums per unit
    ''' but always uses a minimum of 0, so a 0 rejected by the full check in the second mode passes
    ''' here. It displays nothing itself.
    ''' </summary>
    Private Function InpBak_Check_Sub() As Boolean

        Dim Err_Code As Byte
        InpBak_Check_Sub = True

        If TANTime_Button_1.Checked = True Then
            Err_Code = Numeric_Check_Sub(TimeOut_Text.Text, True, 0, 65535)
        ElseIf TANTime_Button_2.Checked = True Then
            Err_Code = Numeric_Check_Sub(TimeOut_Text.Text, True, 0, 1092)
        ElseIf TANTime_Button_3.Checked = True Then
            Err_Code = Numeric_Check_Sub(TimeOut_Text.Text, True, 0, 18)
        End If


        ' Any nonzero code from Numeric_Check_Sub counts as a failure.
        If Err_Code <> 0 Then
            GoTo Check_End_Bak_Flg_False
        End If

        GoTo Check_End_Bak_Flg_True
        '---<<Error Check End

Check_End_Bak_Flg_False:
        InpBak_Check_Sub = False
Check_End_Bak_Flg_True:

    End Function
    ''' <summary>
    ''' Compares DLen bytes of the sent frame after its header (3 bytes serial, 2 Ethernet) with
    ''' R_Data from index 0. For serial and DLen 12, S_Data(3) to S_Data(14) are matched against
    ''' R_Data(0) to R_Data(11). It stops at the first difference, and commands other than 2 return
    ''' True unchecked.
    ''' </summary>
    Private Function SRDataCK(ByVal Command As Byte, ByVal S_Data() As Byte, ByVal R_Data() As Byte, ByVal DLen As Short) As Boolean

        Dim i As Short
        Dim j As Short
        SRDataCK = True

        If Ser_Ins_F = 0 Then
            j = 3
        Else
            j = 2
        End If

        Select Case Command
            Case 2
                For i = 0 To DLen - 1
                    If S_Data(j) <> R_Data(i) Then
                        SRDataCK = False
                        Exit Function
                    End If
                    j = j + 1
                Next
        End Select

    End Function

    ''' <summary>
    ''' Disabling the form blocks input to every control during I/O, and the wait cursor shows it.
    ''' Every handler that calls this with False calls it with True again on each way out.
    ''' </summary>
    Private Sub Enabled_Change(ByRef Enab As Boolean)

        Me.Enabled = Enab                    'Control Enable
        If Enab = False Then
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
        Else
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        End If

    End Sub
    Private Sub Key_Change(ByRef K_F As Byte)

        ' State 0 is unconnected: only connect and the two sub-form buttons are live. State 1 is
        ' connected: set, default and disconnect are live and connect is off. Other handlers read
        ' Conn_Command.Enabled to tell the two states apart.
        If K_F = 0 Then 'N.G.
            Setting_Command.Enabled = False
            mnuSet.Enabled = False
            Def_Command.Enabled = False
            mnuDef.Enabled = False
            UnConnect_Command.Enabled = False 'Key Unable
            mnuUnConnection.Enabled = False
            Conn_Command.Enabled = True
            mnuConnection.Enabled = True 'Key Enable
            ASR_CON_Command.Enabled = True
            mnuASR_CON.Enabled = True
            ASR_IO_Command.Enabled = True
            mnuASR_IO.Enabled = True
        ElseIf K_F = 1 Then 'Connection 
            Setting_Command.Enabled = True
            mnuSet.Enabled = True
            Def_Command.Enabled = True
            mnuDef.Enabled = True
            UnConnect_Command.Enabled = True
            mnuUnConnection.Enabled = True
            Conn_Command.Enabled = False
            mnuConnection.Enabled = False
            ASR_CON_Command.Enabled = True
            mnuASR_CON.Enabled = True
            ASR_IO_Command.Enabled = True
            mnuASR_IO.Enabled = True
        Else
            ' Any other value leaves Enabled states alone and resets all six fields to defaults,
            ' with CPU_Type 7 matching the CPU list entry at index 7.
            ASR_Button_2.Checked = True
            CONTime_Button_1.Checked = True
            TANTime_Button_1.Checked = True
            TimeOut_Combo.Text = "4.0"
            TimeOut_Text.Text = "0"
            CPUType_Combo.Text = "EH-CPU316A"
            CPU_Type = 7
        End If

    End Sub

    Private Sub R_Disp_Sub_ASR()

        Dim ReadData As String

        ReadData = ""

        ' The offline counterpart of R_Disp_Sub: each OfflineFile field is a hex string decoded
        ' with HexToLong, using the same fallbacks for unknown codes.
        If HexToLong(OfflineFile.ASR_Flg, OfflineFile.ASR_Flg.Length) = 0 Then
            ASR_Button_1.Checked = True
        Else
            ASR_Button_2.Checked = True
        End If

        Select Case HexToLong(OfflineFile.TimeWait, OfflineFile.TimeWait.Length)
            Case 0
                TimeOut_Combo.Text = "0"
            Case 1
                TimeOut_Combo.Text = "0.5"
            Case 2
                TimeOut_Combo.Text = "1.0"
            Case 3
                TimeOut_Combo.Text = "1.5"
            Case 4
                TimeOut_Combo.Text = "2.0"
            Case 5
                TimeOut_Combo.Text = "2.5"
            Case 6
                TimeOut_Combo.Text = "3.0"
            Case 7
                TimeOut_Combo.Text = "3.5"
            Case 8
                TimeOut_Combo.Text = "4.0"
            Case Else
                TimeOut_Combo.Text = "4.0"
        End Select

        If HexToLong(OfflineFile.ASR_Timeout(0), OfflineFile.ASR_Timeout(0).Length) = 0 Then
            CONTime_Button_1.Checked = True
        Else
            CONTime_Button_2.Checked = True
        End If

        ' Set_Data_Sub_ASR stores this value behind a one-letter prefix, so "H03E8" becomes "03E8"
        ' here before HexToDec.
        ReadData = Mid(OfflineFile.ASR_Timeout(1), 2)
        TimeOut_Text.Text = HexToDec(ReadData, ReadData.Length)

        ' Units are stored as "s", "m" and "h". Under Option Compare Text, "S", "M" and "H" match
        ' too, and anything else selects the first button.
        Select Case OfflineFile.ASR_Timeout(2)
            Case "s"
                TANTime_Button_1.Checked = True
            Case "m"
                TANTime_Button_2.Checked = True
            Case "h"
                TANTime_Button_3.Checked = True
            Case Else
                TANTime_Button_1.Checked = True
        End Select

        'CPU Type
        Select Case HexToLong(OfflineFile.CPU_Type, OfflineFile.CPU_Type.Length)
            Case 0
                CPUType_Combo.Text = "EHV-CPU128"
            Case 1
                CPUType_Combo.Text = "EHV-CPU64"
            Case 2
                CPUType_Combo.Text = "EHV-CPU32"
            Case 3
                CPUType_Combo.Text = "EHV-CPU16"
            Case 4
                CPUType_Combo.Text = "EH-CPU548"
            Case 5
                CPUType_Combo.Text = "EH-CPU516"
            Case 6
                CPUType_Combo.Text = "EH-CPU448,448A"
            Case 7
                CPUType_Combo.Text = "EH-CPU316A"
            Case 8
                CPUType_Combo.Text = "EH-CPU308A"
            Case Else
                CPUType_Combo.Text = "EHV-CPU128"
        End Select
        ' During Load the combo's change handler is ignored, so CPU_Type is set here directly from
        ' the file code.
        CPU_Type = HexToLong(OfflineFile.CPU_Type, OfflineFile.CPU_Type.Length)

    End Sub
    Private Sub Set_Data_Sub_ASR()

        ' The inverse of R_Disp_Sub_ASR: the controls are written back into OfflineFile as code
        ' strings.
        If ASR_Button_1.Checked = True Then
            OfflineFile.ASR_Flg = "0"
        Else
            OfflineFile.ASR_Flg = "1"
        End If

        ' Wait text is stored as its list index, and text not in the list is stored as "8".
        Select Case TimeOut_Combo.Text
            Case "0"
                OfflineFile.TimeWait = "0"
            Case "0.5"
                OfflineFile.TimeWait = "1"
            Case "1.0"
                OfflineFile.TimeWait = "2"
            Case "1.5"
                OfflineFile.TimeWait = "3"
            Case "2.0"
                OfflineFile.TimeWait = "4"
            Case "2.5"
                OfflineFile.TimeWait = "5"
            Case "3.0"
                OfflineFile.TimeWait = "6"
            Case "3.5"
                OfflineFile.TimeWait = "7"
            Case "4.0"
                OfflineFile.TimeWait = "8"
            Case Else
                OfflineFile.TimeWait = "8"
        End Select

        If CONTime_Button_1.Checked = True Then
            OfflineFile.ASR_Timeout(0) = "0"
        Else
            OfflineFile.ASR_Timeout(0) = "1"
        End If

        ' The timeout is stored in hex, padded to four digits behind "H". For example, 1000 gives
        ' Hex "3E8", then "0003E8", then Right 4 "03E8", stored as "H03E8". An empty box gives
        ' "H0000". Right keeps only the low four hex digits.
        OfflineFile.ASR_Timeout(1) = "H" & VB.Right("000" & VB.Hex(Val(TimeOut_Text.Text)), 4)

        ' With no unit button checked, "s" is written, matching the first button.
        If TANTime_Button_1.Checked = True Then
            OfflineFile.ASR_Timeout(2) = "s"
        ElseIf TANTime_Button_2.Checked = True Then
            OfflineFile.ASR_Timeout(2) = "m"
        ElseIf TANTime_Button_3.Checked = True Then
            OfflineFile.ASR_Timeout(2) = "h"
        Else
            OfflineFile.ASR_Timeout(2) = "s"
        End If
        HexToLong(OfflineFile.CPU_Type, OfflineFile.CPU_Type.Length)

        'CPU Type Data Make
        Select Case CPUType_Combo.Text
            ' CPU text is stored as its list index, and text outside the list is stored as "0".
            Case "EHV-CPU128"
                OfflineFile.CPU_Type = "0"
            Case "EHV-CPU64"
                OfflineFile.CPU_Type = "1"
            Case "EHV-CPU32"
                OfflineFile.CPU_Type = "2"
            Case "EHV-CPU16"
                OfflineFile.CPU_Type = "3"
            Case "EH-CPU548"
                OfflineFile.CPU_Type = "4"
            Case "EH-CPU516"
                OfflineFile.CPU_Type = "5"
            Case "EH-CPU448,448A"
                OfflineFile.CPU_Type = "6"
            Case "EH-CPU316A"
                OfflineFile.CPU_Type = "7"
            Case "EH-CPU308A"
                OfflineFile.CPU_Type = "8"
            Case Else
                OfflineFile.CPU_Type = "0"
        End Select

    End Sub

End Class
