' Runs the setup form that moves one module configuration between the device, setup files and
' memory. Download reads each table from the device, decodes it into the shared SetupFile record
' with R_TSet_Sub and writes an .et2 file. Upload reads a file into SetupFile, encodes each table
' with SendMake_Data and sends it. Convert range-checks a file's I/O entries and writes a .dat
' copy, while Open and Save go through the separate OfflineFile record. Ser_Ins_F picks the plain
' or _ETH transfer routines and the frame header, and each operation brackets its work with
' Enabled_Change(False) and Enabled_Change(True), which also closes the port.
Option Compare Text

Imports System.IO

Public Class frmSetup
    Dim IsInitializing As Boolean = True
    Private Sub frmSetup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' AllowDrop must be set on the three path boxes, or their DragEnter and DragDrop handlers
        ' below never fire.
        UpLoad_Text.AllowDrop = True
        Convert_Text.AllowDrop = True
        Open_Text.AllowDrop = True


    End Sub
    Private Sub frmSetup_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Port_Close also runs inside Enabled_Change(True); this call covers closing the form
        ' itself.
        Port_Close()
    End Sub
    ''' <summary>
    ''' One handler serves six menu items. It matches the clicked item's Name and forwards to the
    ''' button handler that does the work, passing the button as sender, so a menu item and its
    ''' button behave the same.
    ''' </summary>
    Private Sub mnu_Command_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExit.Click, mnuUpLoad.Click, mnuFileConvert.Click, mnuFileSave.Click, mnuFileOpen.Click, mnuDownLoad.Click
        Dim Index As String = DirectCast(sender, ToolStripMenuItem).Name

        ' Select Case True runs the first Case whose comparison is true. Option Compare Text makes
        ' this and every other string comparison in the file case-insensitive.
        Select Case True
            Case Index = mnuDownLoad.Name
                Call DownLoad_Command_Click(DownLoad_Command, New System.EventArgs())
            Case Index = mnuUpLoad.Name
                Call UpLoad_Command_Click(UpLoad_Command, New System.EventArgs())
            Case Index = mnuFileConvert.Name
                Call FileConvert_Command_Click(FileConvert_Command, New System.EventArgs())
            Case Index = mnuFileOpen.Name
                Call FileOpen_Command_Click(FileOpen_Command, New System.EventArgs())
            Case Index = mnuFileSave.Name
                Call FileSave_Command_Click(FileSave_Command, New System.EventArgs())
            Case Index = mnuExit.Name
                Call Exit_Command_Click(Exit_Command, New System.EventArgs())
        End Select
    End Sub


    ''' <summary>
    ''' Reads the whole configuration from the device into SetupFile and saves it to an .et2 file.
    ''' The target path is asked for first, so a cancelled dialog touches neither the port nor
    ''' SetupFile. Reads run in a fixed order: network table, task table, ASR table, six
    ''' connections, six I/O areas. The first failed read re-enables the form and returns without
    ''' writing, which leaves SetupFile partly filled.
    ''' </summary>
    Private Sub DownLoad_Command_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles DownLoad_Command.Click
        Dim STNO As Byte
        ' One 256-byte buffer is reused for every read, and each R_TSet_Sub call decodes it before
        ' the next read overwrites it.
        Dim Rec_DAT(255) As Byte
        Dim IND As Byte
        Dim SET_FILE As String = ""
        ' Station number for the single-table commands 0 to 2; the connection and I/O tables pass
        ' their own index instead.
        STNO = 0

        ' Nonzero means the dialog was cancelled (1) or raised an error that ReferenceDOWN_Sub has
        ' already reported (2), so the handler exits quietly.
        If ReferenceDOWN_Sub(SET_FILE) <> 0 Then
            Exit Sub
        End If
        ' Reached when the dialog returned OK with no name. Code 5 is the same message every
        ' handler shows for a missing path.
        If SET_FILE = "" Then
            Message_Disp(5, "Setup file.")
            Exit Sub
        End If

        Enabled_Change(False)

        ' Resets SetupFile before filling it. Fields that R_TSet_Sub leaves alone, such as a
        ' connection Unit when the received code is above 3, keep what Initialize gives them.
        Call SetupFile.Initialize()
        '---------------------<< PortSet >>-------------------------------
        If Not InitComm() Then

            ' Re-enabling also runs Port_Close.
            Enabled_Change(True)
            Exit Sub
        End If

        ' Ser_Ins_F = 0 selects the Receive_ routines without the _ETH suffix, and any other value
        ' selects the _ETH set. Both branches decode with the same R_TSet_Sub commands in the same
        ' order.
        If Ser_Ins_F = 0 Then
            If (Receive_IPMON(Rec_DAT)) Then
                Call R_TSet_Sub(0, STNO, Rec_DAT)                           'IPアドレスの変換 & 設定
                If (Receive_TSKMON(Rec_DAT)) Then
                    Call R_TSet_Sub(1, STNO, Rec_DAT)                       'TASKステータス設定
                    If (Receive_ASRMON(Rec_DAT)) Then
                        Call R_TSet_Sub(2, STNO, Rec_DAT)                   'ASRの設定
                        ' The receive calls take the 1-based area number 1 to 6, while R_TSet_Sub
                        ' stores into 0-based slots 0 to 5, hence IND - 1.
                        For IND = 1 To 6                                    'コネクション設定
                            If (Receive_ConnectMON(IND, Rec_DAT)) Then
                                Call R_TSet_Sub(3, CByte((IND - 1)), Rec_DAT)
                            Else
                                Enabled_Change(True)
                                Return
                            End If
                        Next IND
                        ' Same numbering for the six I/O areas, which command 4 decodes into
                        ' IO_Recv and IO_Send at slot IND - 1.
                        For IND = 1 To 6                                    'ASR I/Oエリア設定
                            If (Receive_ASRMON_IO(IND, Rec_DAT)) Then
                                Call R_TSet_Sub(4, CByte((IND - 1)), Rec_DAT)
                            Else
                                Enabled_Change(True)
                                Return
                            End If
                        Next IND
                    Else
                        Enabled_Change(True)
                        Return
                    End If
                Else
                    Enabled_Change(True)
                    Return
                End If
            Else
                Enabled_Change(True)
                Return
            End If
        Else
            ' Same sequence as above through the _ETH routines. Any change to the order or count
            ' of reads has to be made in both branches.
            If (Receive_IPMON_ETH(Rec_DAT)) Then
                Call R_TSet_Sub(0, STNO, Rec_DAT)
                If (Receive_TSKMON_ETH(Rec_DAT)) Then
                    Call R_TSet_Sub(1, STNO, Rec_DAT)
                    If (Receive_ASRMON_ETH(Rec_DAT)) Then
                        Call R_TSet_Sub(2, STNO, Rec_DAT)
                        For IND = 1 To 6
                            If (Receive_ConnectMON_ETH(IND, Rec_DAT)) Then
                                Call R_TSet_Sub(3, CByte((IND - 1)), Rec_DAT)
                            Else
                                Enabled_Change(True)
                                Return
                            End If
                        Next IND
                        For IND = 1 To 6
                            If (Receive_ASRMON_IO_ETH(IND, Rec_DAT)) Then
                                Call R_TSet_Sub(4, CByte((IND - 1)), Rec_DAT)
                            Else
                                Enabled_Change(True)
                                Return
                            End If
                        Next IND
                    Else
                        Enabled_Change(True)
                        Return
                    End If
                Else
                    Enabled_Change(True)
                    Return
                End If
            Else
                Enabled_Change(True)
                Return
            End If
        End If

        ' Only reached when all fifteen reads succeeded. False is the flag used for .et2 targets;
        ' Convert passes True for its .dat output.
        If SetupFile_WRSub(SET_FILE, SetupFile, False) Then
            Message_Disp(18, "Setup file.")

        Else
            Message_Disp(19, "Setup file.")
        End If

        Enabled_Change(True)

    End Sub

    ''' <summary>
    ''' Loads the chosen setup file into SetupFile and sends it to the device table by table in a
    ''' fixed order: network tables 1 and 2, then Trans_ASR, then network table 3, six connection
    ''' tables and six I/O tables. SendMake_Data builds each frame into SendDAT. The first failed
    ''' send re-enables the form and stops, and tables already sent stay sent.
    ''' </summary>
    Private Sub UpLoad_Command_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles UpLoad_Command.Click
        Dim STNO As Byte
        Dim I As Byte
        Dim Sendlen As Short
        ' SendMake_Data reallocates this array on every call, so its declared size only matters
        ' until the first call.
        Dim SendDAT(255) As Byte

        ' Station 0 is used for the three single-instance tables; the loops pass the connection
        ' index 0 to 5 instead.
        STNO = 0

        If UpLoad_Text.Text = "" Then
            Message_Disp(5, "Setup file.")
            Exit Sub
        End If
        Enabled_Change(False)
        '----------------------- プロジェクトファイルの読込み -------------------------------------
        Call SetupFile.Initialize()
        ' SetupFile is reset just above, so fields this read does not set keep their initialized
        ' values rather than leftovers from an earlier download or convert.
        If Not SetupFile_RESub(UpLoad_Text.Text, SetupFile) Then
            Message_Disp(21, "Setup file.")
            Enabled_Change(True)
            Exit Sub
        End If

        '---------------------<< PortSet >>-------------------------------
        If Not InitComm() Then
            Enabled_Change(True)

            Exit Sub
        End If

        ' Ser_Ins_F = 0 sends through Trans_DATA and Trans_ASR, and any other value through the
        ' _ETH versions. SendMake_Data reads Ser_Ins_F too when choosing the header and trailer,
        ' so the frame always matches the routine that sends it.
        If Ser_Ins_F = 0 Then

            Sendlen = SendMake_Data(0, STNO, SendDAT) 'ネットワークテーブル1
            If (Trans_DATA(SendDAT)) Then

                Sendlen = SendMake_Data(1, STNO, SendDAT) 'ネットワークテーブル2
                If (Trans_DATA(SendDAT)) Then

                    ' Trans_ASR takes no frame argument and runs between network tables 2 and 3.
                    ' The _ETH branch keeps it in the same place.
                    If (Trans_ASR()) Then

                        Sendlen = SendMake_Data(2, STNO, SendDAT) 'ネットワークテーブル3
                        If (Trans_DATA(SendDAT)) Then

                            ' Connection tables go in slot order 0 to 5, and SendMake_Data puts I
                            ' + 1 into the frame as the 1-based connection number.
                            For I = 0 To 5
                                Sendlen = SendMake_Data(3, I, SendDAT) 'コネクションの設定するテーブル
                                If (Trans_DATA(SendDAT)) Then

                                Else
                                    Enabled_Change(True)

                                    Exit Sub
                                End If
                            Next I

                            ' The I/O tables follow only after all six connection tables have been
                            ' sent.
                            For I = 0 To 5
                                Sendlen = SendMake_Data(4, I, SendDAT) 'ASRの設定するテーブル
                                If (Trans_DATA(SendDAT)) Then

                                Else
                                    Enabled_Change(True)

                                    Exit Sub
                                End If
                            Next I

                        Else
                            Enabled_Change(True)

                            Exit Sub
                        End If

                    Else
                        Enabled_Change(True)

                        Exit Sub
                    End If
                Else

                    Enabled_Change(True)

                    Exit Sub
                End If

            Else
                Enabled_Change(True)

                Exit Sub
            End If
        Else
            ' Mirror of the serial sequence with the _ETH senders; keep both branches in step when
            ' changing the order.
            Sendlen = SendMake_Data(0, STNO, SendDAT) 'ネットワークテーブル1
            If (Trans_DATA_ETH(SendDAT)) Then

                Sendlen = SendMake_Data(1, STNO, SendDAT) 'ネットワークテーブル2
                If (Trans_DATA_ETH(SendDAT)) Then

                    If (Trans_ASR_ETH()) Then

                        Sendlen = SendMake_Data(2, STNO, SendDAT) 'ネットワークテーブル3
                        If (Trans_DATA_ETH(SendDAT)) Then

                            For I = 0 To 5
                                Sendlen = SendMake_Data(3, I, SendDAT) 'コネクションの設定するテーブル
                                If (Trans_DATA_ETH(SendDAT)) Then

                                Else
                                    Enabled_Change(True)

                                    Exit Sub
                                End If
                            Next I

                            For I = 0 To 5
                                Sendlen = SendMake_Data(4, I, SendDAT) 'ASRの設定するテーブル
                                If (Trans_DATA_ETH(SendDAT)) Then

                                Else
                                    Enabled_Change(True)

                                    Exit Sub
                                End If
                            Next I

                        Else
                            Enabled_Change(True)

                            Exit Sub
                        End If

                    Else
                        Enabled_Change(True)

                        Exit Sub
                    End If
                Else

                    Enabled_Change(True)

                    Exit Sub
                End If

            Else
                Enabled_Change(True)

                Exit Sub
            End If

        End If

        ' Success is reported only after all fifteen frames and the Trans_ASR step went through.
        Message_Disp(20, "Setup file.")

        Enabled_Change(True)

    End Sub

    ''' <summary>
    ''' Reads a setup file into SetupFile, may rewrite its I/O entries through Convert_RangeCK, and
    ''' writes the result beside the source with the extension replaced by "dat". I/O entries are
    ''' converted only when the numeric value of CPU_Type is below 4; otherwise the file is
    ''' rewritten as read. Out-of-range entries prompt once: No aborts without writing anything, and
    ''' Yes accepts this entry and every later one without asking again.
    ''' </summary>
    Private Sub FileConvert_Command_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles FileConvert_Command.Click
        Dim IND As Byte
        Dim soukan As String
        Dim Pos As Short
        Dim IND2 As Short
        Dim DEST_FILE As String
        Dim Wstart As Byte
        Dim HIKISU1, HIKISU2, HIKISU3 As String
        Dim HIKISU4 As Long
        ' True until the user has answered Yes once; after that, further out-of-range results are
        ' accepted silently.
        Dim YesNoRet As Boolean
        Dim Ret As Byte
        Dim WARNING_RVAL As String
        HIKISU2 = ""
        HIKISU1 = ""
        HIKISU3 = ""
        WARNING_RVAL = ""

        If Convert_Text.Text = "" Then
            Message_Disp(5, "Setup file.")
            Exit Sub
        End If

        Enabled_Change(False)

        Call SetupFile.Initialize()
        ' A read failure reuses message 17, the same code shown when the final write fails.
        If Not SetupFile_RESub(Convert_Text.Text, SetupFile) Then
            Message_Disp(17, "Setup file.")

            Enabled_Change(True)

            Exit Sub
        End If

        YesNoRet = True

        ' Speech_F = 0 picks the Japanese prompt text and any other value the English one. The
        ' same switch sets the dialog titles further down.
        If Speech_F = 0 Then
            WARNING_RVAL = "ETH範囲外のI/ONo.が含まれています。変換しますか?"
        Else
            WARNING_RVAL = "I/ONo is included beyond the limits of ETH. Do you convert it?"
        End If

        ' CPU_Type is the decimal string R_TSet_Sub stores from the last field of table 2, and Val
        ' reads its leading number.
        If Val(SetupFile.CPU_Type) < 4 Then
            ' Six areas, each with one receive entry and ten send entries, the same slots command
            ' 4 fills on download.
            For IND = 0 To 5
                If SetupFile.IO_Recv.IO_Type(IND) <> "" Then
                    ' IOCK_Sub turns the type name into the numeric code Convert_RangeCK works on.
                    ' Empty types are skipped, so blank slots stay blank.
                    HIKISU4 = IOCK_Sub(SetupFile.IO_Recv.IO_Type(IND))
                    ' Convert_RangeCK hands back the new type, number and size through HIKISU1,
                    ' HIKISU2 and HIKISU3. Its last argument is 0 for the receive entry and 1 for
                    ' send entries, and a nonzero result is treated as an I/O number outside the
                    ' ETH range.
                    Ret = Convert_RangeCK(HIKISU4, SetupFile.IO_Recv.IO_No(IND), SetupFile.IO_Recv.IO_Size(IND), HIKISU2, HIKISU3, HIKISU1, 0)
                    ' The And with YesNoRet limits the prompt to at most one per conversion.
                    If Ret <> 0 And YesNoRet = True Then
                        soukan = "ASR I/O Area" & Format(IND + 1, "0") & ". Receive Area."
                        ' The caption shows the area 1-based, so area index 2 appears as "ASR I/O
                        ' Area3. Receive Area.".
                        If MsgBoxResult.No = MsgBox(WARNING_RVAL, MsgBoxStyle.YesNo, soukan) Then

                            ' Aborting here can leave SetupFile partly converted in memory, but no
                            ' file is written, and Download, Upload and Convert each re-initialize
                            ' SetupFile before use.
                            Enabled_Change(True)

                            Exit Sub
                        Else
                            YesNoRet = False
                        End If
                    End If
                    ' The outputs are stored even when Ret was nonzero and the user agreed, so an
                    ' accepted entry is saved in converted form.
                    SetupFile.IO_Recv.IO_Type(IND) = HIKISU1
                    SetupFile.IO_Recv.IO_No(IND) = HIKISU2
                    SetupFile.IO_Recv.IO_Size(IND) = HIKISU3
                End If
                For Wstart = 0 To 9
                    ' A send entry named TD is renamed TD/CU before the check, the same rename
                    ' R_TSet_Sub applies on download. Under Option Compare Text a lowercase td
                    ' matches as well.
                    If SetupFile.IO_Send(IND).IO_Type(Wstart) = "TD" Then
                        SetupFile.IO_Send(IND).IO_Type(Wstart) = "TD/CU"
                    End If
                    If SetupFile.IO_Send(IND).IO_Type(Wstart) <> "" Then
                        HIKISU4 = IOCK_Sub(SetupFile.IO_Send(IND).IO_Type(Wstart))
                        Ret = Convert_RangeCK(HIKISU4, SetupFile.IO_Send(IND).IO_No(Wstart), SetupFile.IO_Send(IND).IO_Size(Wstart), HIKISU2, HIKISU3, HIKISU1, 1)
                        If Ret <> 0 And YesNoRet = True Then
                            ' The caption gives both numbers 1-based; area index 0, slot 4 shows
                            ' "ASR I/O Area1. Send Area No.5".
                            soukan = "ASR I/O Area" & Format(IND + 1, "0") & ". Send Area No." & Format(Wstart + 1, "0")
                            If MsgBoxResult.No = MsgBox(WARNING_RVAL, MsgBoxStyle.YesNo, soukan) Then

                                Enabled_Change(True)

                                Exit Sub
                            Else
                                YesNoRet = False
                            End If
                        End If
                        SetupFile.IO_Send(IND).IO_Type(Wstart) = HIKISU1
                        SetupFile.IO_Send(IND).IO_No(Wstart) = HIKISU2
                        SetupFile.IO_Send(IND).IO_Size(Wstart) = HIKISU3
                    End If
                Next Wstart
            Next IND
        End If

        DEST_FILE = ""
        Pos = 0
        ' Scans the path backwards for the extension dot and stops at the first backslash, so a
        ' dot in a folder name is never taken. "C:\cfg\a.et2" gives Pos 9 and the output
        ' "C:\cfg\a.dat". "C:\my.cfg\a" has no dot after its last backslash, so Pos stays 0 and
        ' ".dat" is appended.
        For IND2 = Len(Convert_Text.Text) To 1 Step -1
            soukan = Mid(Convert_Text.Text, IND2, 1)
            If soukan = "." Then
                Pos = IND2
                Exit For
            ElseIf soukan = "\" Then
                Exit For
            End If
        Next IND2
        If Pos = 0 Then
            DEST_FILE = Convert_Text.Text + ".dat"
        Else
            ' Keeps everything up to and including the dot, so a source that already ends in .dat
            ' maps to its own path.
            DEST_FILE = Mid(Convert_Text.Text, 1, Pos) + "dat"
        End If

        ' True selects the write mode used only for this .dat output; Download and Save pass
        ' False.
        If SetupFile_WRSub(DEST_FILE, SetupFile, True) Then
            Message_Disp(16, "Setup file.")
        Else
            Message_Disp(17, "Setup file.")
        End If

        Enabled_Change(True)

    End Sub

    ''' <summary>
    ''' Loads a setup file into OfflineFile, the record FileSave writes back out, without touching
    ''' SetupFile or the port. On success it sets the four SetupFileRead flags; on failure it leaves
    ''' them as they were.
    ''' </summary>
    Private Sub FileOpen_Command_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles FileOpen_Command.Click

        If Open_Text.Text = "" Then
            Message_Disp(5, "Setup file.")
            Exit Sub
        End If

        Enabled_Change(False)

        Call OfflineFile.Initialize()
        If Not (SetupFile_RESub(Open_Text.Text, OfflineFile)) Then
            Message_Disp(24, "Setup file.")

            Enabled_Change(True)

            Exit Sub
        End If

        ' All four flags, indices 0 to 3, are set together, and within this form FileOpen is the
        ' only place that sets them.
        SetupFileRead(0) = True
        SetupFileRead(1) = True
        SetupFileRead(2) = True
        SetupFileRead(3) = True

        Message_Disp(23, "Setup file.")

        Enabled_Change(True)
    End Sub

    ''' <summary>
    ''' Writes OfflineFile, not SetupFile, to an .et2 path chosen in the save dialog. The saved
    ''' content is the record FileOpen fills, not the one Download and Upload use.
    ''' </summary>
    Private Sub FileSave_Command_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles FileSave_Command.Click
        Dim SET_FILE As String = ""

        ' Same return codes as in DownLoad: nonzero means cancelled, or an error that has already
        ' been shown.
        If ReferenceDOWN_Sub(SET_FILE) <> 0 Then
            Exit Sub
        End If

        If SET_FILE = "" Then
            Message_Disp(5, "Setup file.")
            Exit Sub
        End If

        ' No port is opened here, but Enabled_Change(True) still calls Port_Close when it
        ' re-enables the form.
        Enabled_Change(False)


        If SetupFile_WRSub(SET_FILE, OfflineFile, False) Then
            Message_Disp(25, "Setup file.")
        Else
            Message_Disp(26, "Setup file.")
        End If

        Enabled_Change(True)

    End Sub

    ''' <summary>
    ''' Shows a save dialog for an .et2 file and returns the chosen path through FName. Returns 0
    ''' when the dialog closed with OK, in which case FName can still be empty, 1 when cancelled,
    ''' and 2 after reporting a runtime error raised while preparing or showing the dialog. FName is
    ''' cleared before the dialog opens, so cancel leaves it empty.
    ''' </summary>
    Private Function ReferenceDOWN_Sub(ByRef FName As String) As Byte
        Dim SaveFileDialog1 As System.Windows.Forms.SaveFileDialog = New System.Windows.Forms.SaveFileDialog
        ReferenceDOWN_Sub = 0
        On Error GoTo ERR_PROC
        SaveFileDialog1.FileName = ""
        FName = ""
        SaveFileDialog1.Filter = "ETH2 Files (*.et2)|*.et2"
        SaveFileDialog1.FilterIndex = 1
        If Speech_F = 0 Then
            SaveFileDialog1.Title = "保存先のファイルを選択してください"
        Else
            SaveFileDialog1.Title = "Please select the file."
        End If
        SaveFileDialog1.RestoreDirectory = True
        ' OverwritePrompt makes the dialog ask before an existing file is picked, so the later
        ' write replaces it only after the user confirms.
        SaveFileDialog1.OverwritePrompt = True
        SaveFileDialog1.CheckPathExists = True
        If SaveFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            ' Writes the chosen path to standard output; nothing in this form reads it back.
            Console.WriteLine((SaveFileDialog1.FileName))
            If SaveFileDialog1.FileName <> "" Then
                FName = SaveFileDialog1.FileName
            End If
        Else
            Return 1
        End If

        Exit Function

' Any runtime error after On Error lands here. The box shows its description and number, and the
' return value 2 tells the caller to stop.
ERR_PROC:
        MsgBox((Err.Description & " " & "(Error No:" & Str(Err.Number) & ")"), MsgBoxStyle.Critical, "EH-ETH2 Configurator")
        Return 2
    End Function

    ''' <summary>
    ''' Fills the upload path box from an open dialog; Cancel leaves the box unchanged. The filter
    ''' offers .et2, .dat and all files, with .et2 preselected.
    ''' </summary>
    Private Sub ReferenceUP_Command_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ReferenceUP_Command.Click
        Dim OpenFileDialog1 As System.Windows.Forms.OpenFileDialog = New System.Windows.Forms.OpenFileDialog

        On Error GoTo ERR_PROC
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "ETH2 Files (*.et2)|*.et2|ETH Files (*.dat)|*.dat|All Files (*.*)|*.*"
        OpenFileDialog1.FilterIndex = 1
        If Speech_F = 0 Then
            OpenFileDialog1.Title = "開くファイルを選択してください"
        Else
            OpenFileDialog1.Title = "Please select the file."
        End If
        OpenFileDialog1.RestoreDirectory = True
        ' CheckFileExists makes the dialog refuse names that do not exist, so only existing files
        ' reach the text box.
        OpenFileDialog1.CheckFileExists = True
        OpenFileDialog1.CheckPathExists = True
        If OpenFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            Console.WriteLine((OpenFileDialog1.FileName))
            If OpenFileDialog1.FileName <> "" Then
                UpLoad_Text.Text = OpenFileDialog1.FileName
            End If
        End If

        Exit Sub

' Only reports the error; the text box keeps its previous content.
ERR_PROC:
        MsgBox((Err.Description & " " & "(Error No:" & Str(Err.Number) & ")"), MsgBoxStyle.Critical, "EH-ETH2 Configurator")
    End Sub

    ''' <summary>
    ''' Same dialog as ReferenceUP_Command_Click, but the chosen path goes into Convert_Text for
    ''' FileConvert_Command_Click.
    ''' </summary>
    Private Sub ReferenceCO_Command_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ReferenceCO_Command.Click
        Dim OpenFileDialog1 As System.Windows.Forms.OpenFileDialog = New System.Windows.Forms.OpenFileDialog

        On Error GoTo ERR_PROC
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "ETH2 Files (*.et2)|*.et2|ETH Files (*.dat)|*.dat|All Files (*.*)|*.*"
        OpenFileDialog1.FilterIndex = 1
        If Speech_F = 0 Then
            OpenFileDialog1.Title = "開くファイルを選択してください"
        Else
            OpenFileDialog1.Title = "Please select the file."
        End If
        OpenFileDialog1.RestoreDirectory = True
        OpenFileDialog1.CheckFileExists = True
        OpenFileDialog1.CheckPathExists = True
        If OpenFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            Console.WriteLine((OpenFileDialog1.FileName))
            If OpenFileDialog1.FileName <> "" Then
                Convert_Text.Text = OpenFileDialog1.FileName
            End If
        End If

        Exit Sub

ERR_PROC:
        MsgBox((Err.Description & " " & "(Error No:" & Str(Err.Number) & ")"), MsgBoxStyle.Critical, "EH-ETH2 Configurator")
    End Sub

    ''' <summary>
    ''' Same dialog again, filling Open_Text for FileOpen_Command_Click.
    ''' </summary>
    Private Sub ReferenceFO_Command_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ReferenceFO_Command.Click
        Dim OpenFileDialog1 As System.Windows.Forms.OpenFileDialog = New System.Windows.Forms.OpenFileDialog

        On Error GoTo ERR_PROC
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "ETH2 Files (*.et2)|*.et2|ETH Files (*.dat)|*.dat|All Files (*.*)|*.*"
        OpenFileDialog1.FilterIndex = 1
        If Speech_F = 0 Then
            OpenFileDialog1.Title = "開くファイルを選択してください"
        Else
            OpenFileDialog1.Title = "Please select the file."
        End If
        OpenFileDialog1.RestoreDirectory = True
        OpenFileDialog1.CheckFileExists = True
        OpenFileDialog1.CheckPathExists = True
        If OpenFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            Console.WriteLine((OpenFileDialog1.FileName))
            If OpenFileDialog1.FileName <> "" Then
                Open_Text.Text = OpenFileDialog1.FileName
            End If
        End If

        Exit Sub

ERR_PROC:
        MsgBox((Err.Description & " " & "(Error No:" & Str(Err.Number) & ")"), MsgBoxStyle.Critical, "EH-ETH2 Configurator")
    End Sub


    Private Sub mnuOperationManual_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuOperationManual.Click
        PDF_DClass.PDF_Sub()
    End Sub


    ''' <summary>
    ''' Places the version dialog at this form's top-left corner and shows it modally, so this form
    ''' stays blocked until the dialog closes.
    ''' </summary>
    Private Sub mnuAbout_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuAbout.Click
        frmVerRev.Left = Me.Left
        frmVerRev.Top = Me.Top
        frmVerRev.ShowDialog()
    End Sub

    ''' <summary>
    ''' Closing raises FormClosed, which calls Port_Close.
    ''' </summary>
    Private Sub Exit_Command_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Exit_Command.Click
        Me.Close()
    End Sub


    ''' <summary>
    ''' Offers a copy effect only when the drag carries files, and None otherwise, which also makes
    ''' the drop handler ignore it. The box turns blue (QBColor 1) while anything hovers over it,
    ''' whatever its type.
    ''' </summary>
    Private Sub UpLoad_Text_DragEnter(ByVal sender As Object, ByVal e As DragEventArgs) Handles UpLoad_Text.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
        UpLoad_Text.BackColor = ColorTranslator.FromOle(QBColor(1))
    End Sub

    Private Sub UpLoad_Text_DragLeave(ByVal sender As Object, ByVal e As EventArgs) Handles UpLoad_Text.DragLeave
        ' Restores bright white (QBColor 15) when the drag leaves without dropping.
        UpLoad_Text.BackColor = ColorTranslator.FromOle(QBColor(15))
    End Sub

    Private Sub UpLoad_Text_DragDrop(ByVal sender As Object, ByVal e As DragEventArgs) Handles UpLoad_Text.DragDrop
        Dim files As String()
        ' Relies on the effect chosen in DragEnter, and uses only the first of several dropped
        ' files.
        If e.Effect = DragDropEffects.Copy Then
            files = CType(e.Data.GetData(DataFormats.FileDrop, False), String())
            UpLoad_Text.Text = files(0)
        End If
        ' The colour is reset after every drop, accepted or not.
        UpLoad_Text.BackColor = ColorTranslator.FromOle(QBColor(15))
    End Sub

    ''' <summary>
    ''' Same drag-and-drop handling as the upload box, for the convert path.
    ''' </summary>
    Private Sub Convert_Text_DragEnter(ByVal sender As Object, ByVal e As DragEventArgs) Handles Convert_Text.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
        Convert_Text.BackColor = ColorTranslator.FromOle(QBColor(1))
    End Sub

    Private Sub Convert_Text_DragLeave(ByVal sender As Object, ByVal e As EventArgs) Handles Convert_Text.DragLeave
        Convert_Text.BackColor = ColorTranslator.FromOle(QBColor(15))
    End Sub

    Private Sub Convert_Text_DragDrop(ByVal sender As Object, ByVal e As DragEventArgs) Handles Convert_Text.DragDrop
        Dim files As String()
        If e.Effect = DragDropEffects.Copy Then
            files = CType(e.Data.GetData(DataFormats.FileDrop, False), String())
            Convert_Text.Text = files(0)
        End If
        Convert_Text.BackColor = ColorTranslator.FromOle(QBColor(15))
    End Sub

    ''' <summary>
    ''' Same handling again, for the open path.
    ''' </summary>
    Private Sub Open_Text_DragEnter(ByVal sender As Object, ByVal e As DragEventArgs) Handles Open_Text.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
        Open_Text.BackColor = ColorTranslator.FromOle(QBColor(1))
    End Sub

    Private Sub Open_Text_DragLeave(ByVal sender As Object, ByVal e As EventArgs) Handles Open_Text.DragLeave
        Open_Text.BackColor = ColorTranslator.FromOle(QBColor(15))
    End Sub

    Private Sub Open_Text_DragDrop(ByVal sender As Object, ByVal e As DragEventArgs) Handles Open_Text.DragDrop
        Dim files As String()
        If e.Effect = DragDropEffects.Copy Then
            files = CType(e.Data.GetData(DataFormats.FileDrop, False), String())
            Open_Text.Text = files(0)
        End If
        Open_Text.BackColor = ColorTranslator.FromOle(QBColor(15))
    End Sub


    ''' <summary>
    ''' Decodes one received table in R_Data into SetupFile. Command selects the table: 0 network
    ''' addresses, 1 task ports and timeout, 2 ASR settings, 3 one connection and 4 one I/O area,
    ''' the last two stored at slot ConnNo. Fields are read in the order and widths SendMake_Data
    ''' writes for the same table, with Recv_Pos passed to every ChangeRecvData call as the running
    ''' offset. Most values are stored as "H" plus hex text; flags and codes go through HexToLong
    ''' and are stored as decimal text or unit letters.
    ''' </summary>
    Private Sub R_TSet_Sub(ByVal Command As Byte, ByVal ConnNo As Byte, ByVal R_Data() As Byte)
        Dim HIKISU As String = ""
        Dim Recv_Pos As Short
        Dim RET_HIKISU4 As Long
        Dim IND As Short
        Dim Port As Short
        Dim Param(4) As Short

        ' Every table is decoded from offset 0 of its buffer.
        Recv_Pos = 0

        Select Case Command
            Case 0  'Commandが0の場合
                'IPアドレスの変換 & 設定
                HIKISU = ChangeRecvData(R_Data, 4, 0, Recv_Pos)
                ' The leading "H" lets SendMake_Data read the hex pairs from the second character
                ' on, e.g. "HC0A80001".
                SetupFile.IPAddr = "H" & HIKISU

                'サブネットマスクの変換 & 設定
                HIKISU = ChangeRecvData(R_Data, 4, 0, Recv_Pos)
                SetupFile.SubMsk = "H" & HIKISU

                'テストポート1の変換 & 設定
                HIKISU = ChangeRecvData(R_Data, 4, 0, Recv_Pos)
                SetupFile.Test_inf(0) = "H" & HIKISU

                'テストポート2の変換 & 設定
                HIKISU = ChangeRecvData(R_Data, 2, 0, Recv_Pos)
                SetupFile.Test_inf(1) = "H" & HIKISU

                'ゲートウェイアドレスの変換 & 設定
                HIKISU = ChangeRecvData(R_Data, 4, 0, Recv_Pos)
                SetupFile.Gateway = "H" & HIKISU

                'RS-232cの伝送レートの変換
                HIKISU = ChangeRecvData(R_Data, 2, 0, Recv_Pos)
                ' Kept as a decimal string rather than hex: "0A" becomes Port 10 and Tran_Type
                ' "10", which SendMake_Data sends back through Val.
                Port = CShort(HexToLong(HIKISU, CInt(HIKISU.Length)))

                'RS-232cの伝送レートの設定
                SetupFile.Tran_Type = Format(Port, "0")

            Case 1 'Commandが1の場合
                'TCPポートNo.の変換 & 設定
                For IND = 0 To 3
                    HIKISU = ChangeRecvData(R_Data, 2, 0, Recv_Pos)
                    SetupFile.Task_inf.PortNo(IND) = "H" & HIKISU

                    'プロトコルの変換 & 設定
                    HIKISU = ChangeRecvData(R_Data, 2, 0, Recv_Pos)
                    ' Protocol is reduced to "H0" or "H1", so any nonzero value becomes 1.
                    ' SendMake_Data prefixes "&" to form a hex literal when sending it.
                    If HexToLong(HIKISU, HIKISU.Length) = 0 Then
                        SetupFile.Task_inf.Protocol(IND) = "H0"
                    Else
                        SetupFile.Task_inf.Protocol(IND) = "H1"
                    End If
                Next IND

                'タイムアウト時間(有無)の変換 & 設定
                HIKISU = ChangeRecvData(R_Data, 2, 0, Recv_Pos)
                ' Flag fields keep only zero or nonzero, as "0" or "1".
                If HexToLong(HIKISU, HIKISU.Length) = 0 Then
                    SetupFile.Task_Timeout(0) = "0"
                Else
                    SetupFile.Task_Timeout(0) = "1"
                End If

                'タイムアウト時間(時間)の変換 & 設定
                HIKISU = ChangeRecvData(R_Data, 2, 0, Recv_Pos)
                SetupFile.Task_Timeout(1) = "H" & HIKISU

            Case 2 'Commandが2の場合
                'ASR使用の有無の変換 & 設定
                HIKISU = ChangeRecvData(R_Data, 2, 0, Recv_Pos)
                If HexToLong(HIKISU, HIKISU.Length) = 0 Then
                    SetupFile.ASR_Flg = "0"
                Else
                    SetupFile.ASR_Flg = "1"
                End If

                'リセット復帰後ASR通信開始時間の変換 & 設定
                HIKISU = ChangeRecvData(R_Data, 2, 0, Recv_Pos)
                Port = CShort(HexToLong(HIKISU, CInt(HIKISU.Length)))
                SetupFile.TimeWait = Format(Port, "0")

                'タイムアウト時間(有無)の変換 & 設定
                HIKISU = ChangeRecvData(R_Data, 2, 0, Recv_Pos)
                If HexToLong(HIKISU, HIKISU.Length) = 0 Then
                    SetupFile.ASR_Timeout(0) = "0"
                Else
                    SetupFile.ASR_Timeout(0) = "1"
                End If

                'タイムアウト時間(時間)の変換 & 設定
                HIKISU = ChangeRecvData(R_Data, 2, 0, Recv_Pos)
                SetupFile.ASR_Timeout(1) = "H" & HIKISU

                'タイムアウト時間(単位)の変換 & 設定
                HIKISU = ChangeRecvData(R_Data, 2, 0, Recv_Pos)
                RET_HIKISU4 = HexToLong(HIKISU, HIKISU.Length)

                ' Unit codes 0, 1 and 2 map to s, m and h, and any other value falls back to s.
                ' The send side writes 0 for anything that is not m or h, so the round trip stays
                ' consistent.
                If RET_HIKISU4 <= 2 And RET_HIKISU4 >= 0 Then
                    Select Case (RET_HIKISU4)
                        Case 0
                            SetupFile.ASR_Timeout(2) = "s"
                        Case 1
                            SetupFile.ASR_Timeout(2) = "m"
                        Case 2
                            SetupFile.ASR_Timeout(2) = "h"
                        Case Else
                    End Select
                Else
                    SetupFile.ASR_Timeout(2) = "s"
                End If

                'ASRモード(AutoTCP/UDP)の変換 & 設定
                HIKISU = ChangeRecvData(R_Data, 2, 0, Recv_Pos)
                Port = CShort(HexToLong(HIKISU, CInt(HIKISU.Length)))
                ' CPU_Type is taken from the last field of table 2 as a decimal string;
                ' FileConvert_Command_Click compares its value with 4.
                SetupFile.CPU_Type = Format(Port, "0")

            Case 3 'Commandが3の場合
                '動作モードの変換
                HIKISU = ChangeRecvData(R_Data, 2, 0, Recv_Pos)
                ' Fields one to three and fields seven and eight of this table are not stored one
                ' by one; they are packed into Service_Type at the end of this case.
                Param(0) = CShort(HexToLong(HIKISU, CInt(HIKISU.Length)))

                'データ操作モードの変換
                HIKISU = ChangeRecvData(R_Data, 2, 0, Recv_Pos)
                Param(1) = CShort(HexToLong(HIKISU, CInt(HIKISU.Length)))

                '通信プロトコルの変換
                HIKISU = ChangeRecvData(R_Data, 2, 0, Recv_Pos)
                Param(2) = CShort(HexToLong(HIKISU, CInt(HIKISU.Length)))

                '使用ポートの変換
                HIKISU = ChangeRecvData(R_Data, 2, 0, Recv_Pos)
                SetupFile.ASR_Con.PortNo_Own(ConnNo) = "H" & HIKISU

                '相手先IPアドレスの変換
                HIKISU = ChangeRecvData(R_Data, 4, 0, Recv_Pos)
                SetupFile.ASR_Con.IPAddr_Oth(ConnNo) = "H" & HIKISU

                '相手先ポートNoの変換
                HIKISU = ChangeRecvData(R_Data, 2, 0, Recv_Pos)
                SetupFile.ASR_Con.PortNo_Oth(ConnNo) = "H" & HIKISU

                'SEND(BUSY/IDLE)応答区分の変換
                HIKISU = ChangeRecvData(R_Data, 2, 0, Recv_Pos)
                Param(3) = CShort(HexToLong(HIKISU, CInt(HIKISU.Length)))

                'リトライの有無の変換
                HIKISU = ChangeRecvData(R_Data, 2, 0, Recv_Pos)
                Param(4) = CShort(HexToLong(HIKISU, CInt(HIKISU.Length)))

                'TCP仮想通信の変換
                HIKISU = ChangeRecvData(R_Data, 2, 0, Recv_Pos)
                ' Codes 0 to 3 set Unit to s, m, h or d; any other code leaves Unit as it was.
                Select Case (CShort(HexToLong(HIKISU, CInt(HIKISU.Length))))
                    Case 0
                        SetupFile.ASR_Con.Unit(ConnNo) = "s"
                    Case 1
                        SetupFile.ASR_Con.Unit(ConnNo) = "m"
                    Case 2
                        SetupFile.ASR_Con.Unit(ConnNo) = "h"
                    Case 3
                        SetupFile.ASR_Con.Unit(ConnNo) = "d"
                End Select

                'データ投入時間の変換
                HIKISU = ChangeRecvData(R_Data, 4, 0, Recv_Pos)
                SetupFile.ASR_Con.Cycle_Time(ConnNo) = "H" & HIKISU

                'オープン種別の変換
                HIKISU = ChangeRecvData(R_Data, 2, 0, Recv_Pos)
                SetupFile.ASR_Con.Open_Type(ConnNo) = "H" & HIKISU

                'リトライ回数の変換
                HIKISU = ChangeRecvData(R_Data, 2, 0, Recv_Pos)
                SetupFile.ASR_Con.RetryTime(ConnNo) = "H" & HIKISU

                'リトライ間隔の変換
                HIKISU = ChangeRecvData(R_Data, 2, 0, Recv_Pos)
                SetupFile.ASR_Con.RetryInterval(ConnNo) = "H" & HIKISU

                '動作モード、データ操作モード、
                '通信プロトコル、SEND(BUSY/IDLE)応答区分、リトライの有無の変換
                If Param(2) = 0 Then
                    ' Service_Type bits: 1 from the third field, 2 from the seventh, 4 from the
                    ' second, 8 and 16 from the first (1 sets 8, 2 sets 16, 3 sets both, other
                    ' values neither), and 32 only when the eighth equals exactly 1. Fields 3, 0,
                    ' 1 with seventh 1 and eighth 1 give 1+2+24+32 = 59, Hex "3B". SendMake_Data
                    ' unpacks the same bits into the same positions.
                    Port = 0
                Else
                    Port = 1
                End If

                If Param(3) = 0 Then
                    Port = Port + 0
                Else
                    Port = Port + 2
                End If

                If Param(1) = 0 Then
                    Port = Port + 0
                Else
                    Port = Port + 4
                End If

                Select Case (Param(0))
                    Case 0
                        'Do nothing
                    Case 1
                        Port = Port + 8
                    Case 2
                        Port = Port + 16
                    Case 3
                        Port = Port + 8
                        Port = Port + 16
                    Case Else
                End Select

                If Param(4) = 1 Then
                    Port = Port + 32
                Else
                    Port = Port + 0
                End If

                ' ZeroMsk receives Hex(Port) and width 4. The "H" prefix matches the other stored
                ' hex fields, so SendMake_Data can read the value back with Val("&" & ...).
                SetupFile.ASR_Con.Service_Type(ConnNo) = "H" + ZeroMsk(Hex(Port), 4)

            Case 4 'Commandが4の場合
                'I/O種別(受信エリア)の変換
                HIKISU = ChangeRecvData(R_Data, 2, 0, Recv_Pos)
                RET_HIKISU4 = HexToLong(HIKISU, CInt(HIKISU.Length))
                ' IORD_Sub turns the type code into a type name, and an empty name marks an unused
                ' area.
                SetupFile.IO_Recv.IO_Type(ConnNo) = IORD_Sub(RET_HIKISU4)
                ' Size and number are still read for an unused area so Recv_Pos stays aligned with
                ' the fixed layout; only their stored values are blanked.
                If SetupFile.IO_Recv.IO_Type(ConnNo) = "" Then
                    'サイズ(単位)の変換 & 設定
                    HIKISU = ChangeRecvData(R_Data, 2, 0, Recv_Pos)
                    SetupFile.IO_Recv.IO_Size(ConnNo) = ""

                    'I/O番号の変換 & 設定
                    HIKISU = ChangeRecvData(R_Data, 4, 0, Recv_Pos)
                    SetupFile.IO_Recv.IO_No(ConnNo) = ""
                Else
                    'サイズ(単位)の変換 & 設定
                    HIKISU = ChangeRecvData(R_Data, 2, 0, Recv_Pos)
                    SetupFile.IO_Recv.IO_Size(ConnNo) = "H" & HIKISU

                    'I/O番号の変換 & 設定
                    HIKISU = ChangeRecvData(R_Data, 4, 0, Recv_Pos)
                    SetupFile.IO_Recv.IO_No(ConnNo) = "H" & HIKISU
                End If

                '==============有効No数分繰り返し==============
                For IND = 0 To 9
                    ' Each of the ten send slots is eight bytes: a slot number skipped here, a
                    ' one-byte type, two bytes of size and four of number. This is the layout
                    ' SendMake_Data writes in case 4.
                    Recv_Pos = Recv_Pos + 1  'No.の飛ばし

                    'I/O種別(送信エリア)の変換    
                    HIKISU = ChangeRecvData(R_Data, 1, 0, Recv_Pos)
                    RET_HIKISU4 = HexToLong(HIKISU, CInt(HIKISU.Length))
                    SetupFile.IO_Send(ConnNo).IO_Type(IND) = IORD_Sub(RET_HIKISU4)
                    ' TD is stored as TD/CU, the same rename FileConvert_Command_Click applies.
                    If SetupFile.IO_Send(ConnNo).IO_Type(IND) = "TD" Then
                        SetupFile.IO_Send(ConnNo).IO_Type(IND) = "TD/CU"
                    End If
                    If SetupFile.IO_Send(ConnNo).IO_Type(IND) = "" Then
                        'サイズ(単位)の変換 & 設定
                        HIKISU = ChangeRecvData(R_Data, 2, 0, Recv_Pos)
                        SetupFile.IO_Send(ConnNo).IO_Size(IND) = ""

                        'I/O番号の変換 & 設定
                        HIKISU = ChangeRecvData(R_Data, 4, 0, Recv_Pos)
                        SetupFile.IO_Send(ConnNo).IO_No(IND) = ""
                    Else
                        'サイズ(単位)の変換 & 設定
                        HIKISU = ChangeRecvData(R_Data, 2, 0, Recv_Pos)
                        SetupFile.IO_Send(ConnNo).IO_Size(IND) = "H" & HIKISU

                        'I/O番号の変換 & 設定
                        HIKISU = ChangeRecvData(R_Data, 4, 0, Recv_Pos)
                        SetupFile.IO_Send(ConnNo).IO_No(IND) = "H" & HIKISU
                    End If
                Next
        End Select
    End Sub


    ''' <summary>
    ''' Builds the frame for table S_F, numbered 0 to 4 as in R_TSet_Sub, into S_Data and returns a
    ''' count derived from the last written index. S_Data is reallocated to 256 bytes, filled from
    ''' SetupFile, then trimmed so its last index is the last frame byte. With Ser_Ins_F = 0 the
    ''' header is one byte longer and Sum_Check_Sub is called on the position after the data; other
    ''' values use the shorter header and skip that call.
    ''' </summary>
    Private Function SendMake_Data(ByVal S_F As Byte, ByVal ConnNo As Byte, ByRef S_Data() As Byte) As Short
        Dim IND As Short
        Dim Port As Integer
        Dim IND2 As Short
        Dim Send_Pos As Short
        Dim ReSend_Pos As Short

        Send_Pos = 0
        ' ReDim without Preserve gives a fresh zero-filled array, so any byte a case does not
        ' write is zero.
        ReDim S_Data(255)

        Select Case S_F
            Case 0
                ' The header bytes differ per table and per Ser_Ins_F; each case writes its own.
                If Ser_Ins_F = 0 Then
                    S_Data(Send_Pos) = &H2
                    Send_Pos = Send_Pos + 1
                    S_Data(Send_Pos) = &H16
                    Send_Pos = Send_Pos + 1
                    S_Data(Send_Pos) = &H11
                    Send_Pos = Send_Pos + 1
                Else
                    S_Data(Send_Pos) = &H15
                    Send_Pos = Send_Pos + 1
                    S_Data(Send_Pos) = &H11
                    Send_Pos = Send_Pos + 1
                End If

                'IPアドレス設定
                For IND = 0 To 3
                    ' Mid from character IND * 2 + 2 skips the leading "H" and takes one hex pair
                    ' per byte: "HC0A80001" yields C0, A8, 00, 01.
                    S_Data(Send_Pos) = CByte(Val("&H" & Mid(SetupFile.IPAddr, IND * 2 + 2, 2)))
                    Send_Pos = Send_Pos + 1
                Next

                'サブネットマスク設定
                For IND = 0 To 3
                    S_Data(Send_Pos) = CByte(Val("&H" & Mid(SetupFile.SubMsk, IND * 2 + 2, 2)))
                    Send_Pos = Send_Pos + 1
                Next

                'テストポート1設定
                For IND = 0 To 3
                    S_Data(Send_Pos) = CByte(Val("&H" & Mid(SetupFile.Test_inf(0), IND * 2 + 2, 2)))
                    Send_Pos = Send_Pos + 1
                Next

                'テストポート2設定
                For IND = 0 To 1
                    S_Data(Send_Pos) = CByte(Val("&H" & Mid(SetupFile.Test_inf(1), IND * 2 + 2, 2)))
                    Send_Pos = Send_Pos + 1
                Next

                'ゲートウェイアドレス設定
                For IND = 0 To 3
                    S_Data(Send_Pos) = CByte(Val("&H" & Mid(SetupFile.Gateway, IND * 2 + 2, 2)))
                    Send_Pos = Send_Pos + 1
                Next

                'ネットワークテーブル1設定
                S_Data(Send_Pos) = 0
                ' The final byte below is written without advancing, so Send_Pos is left on the
                ' last index as the trimming code requires. For Ser_Ins_F = 0: 3 header bytes plus
                ' 18 address bytes plus 2 give last index 22.
                Send_Pos = Send_Pos + 1

                'R5232Cの転送速度設定
                S_Data(Send_Pos) = CByte(Val(SetupFile.Tran_Type))

            Case 1
                If Ser_Ins_F = 0 Then
                    S_Data(Send_Pos) = &H2
                    Send_Pos = Send_Pos + 1
                    S_Data(Send_Pos) = &H16
                    Send_Pos = Send_Pos + 1
                    S_Data(Send_Pos) = &H13
                    Send_Pos = Send_Pos + 1
                Else
                    S_Data(Send_Pos) = &H15
                    Send_Pos = Send_Pos + 1
                    S_Data(Send_Pos) = &H13
                    Send_Pos = Send_Pos + 1
                End If

                'TCP/IPポートNo.設定
                For IND = 0 To 3
                    For IND2 = 0 To 1
                        ' Each task entry is four bytes: the two-byte port, a zero, then 0 or 1
                        ' for the protocol.
                        S_Data(Send_Pos) = CByte(Val("&H" & Mid(SetupFile.Task_inf.PortNo(IND), IND2 * 2 + 2, 2)))
                        Send_Pos = Send_Pos + 1
                    Next
                    S_Data(Send_Pos) = 0
                    Send_Pos = Send_Pos + 1

                    'プロトコル設定
                    If Val("&" & SetupFile.Task_inf.Protocol(IND)) = 0 Then
                        ' "&" plus the stored "H0" or "H1" forms a hex literal, so Val gives 0 or
                        ' 1.
                        S_Data(Send_Pos) = 0
                    Else
                        S_Data(Send_Pos) = 1
                    End If
                    Send_Pos = Send_Pos + 1
                Next IND

                'タイムアウト時間(有無, 時間)設定
                S_Data(Send_Pos) = 0
                Send_Pos = Send_Pos + 1
                S_Data(Send_Pos) = CByte(Val(SetupFile.Task_Timeout(0)))
                Send_Pos = Send_Pos + 1
                For IND = 0 To 1
                    S_Data(Send_Pos) = CByte(Val("&H" & Mid(SetupFile.Task_Timeout(1), IND * 2 + 2, 2)))
                    Send_Pos = Send_Pos + 1
                Next
                ' Steps back from one past the last byte to its index, the state every case must
                ' end in.
                Send_Pos = Send_Pos - 1

            Case 2
                If Ser_Ins_F = 0 Then
                    S_Data(Send_Pos) = &H2
                    Send_Pos = Send_Pos + 1
                    S_Data(Send_Pos) = &HE
                    Send_Pos = Send_Pos + 1
                    S_Data(Send_Pos) = &H21
                    Send_Pos = Send_Pos + 1
                Else
                    S_Data(Send_Pos) = &HD
                    Send_Pos = Send_Pos + 1
                    S_Data(Send_Pos) = &H21
                    Send_Pos = Send_Pos + 1
                End If

                'ASR使用の有無設定
                S_Data(Send_Pos) = 0
                Send_Pos = Send_Pos + 1
                ' Flags and the wait time each go out as a zero byte followed by the value, the
                ' two-byte fields R_TSet_Sub reads. CByte raises an overflow error for values
                ' outside 0 to 255.
                S_Data(Send_Pos) = CByte(Val(SetupFile.ASR_Flg))
                Send_Pos = Send_Pos + 1

                '待ち時間設定
                S_Data(Send_Pos) = 0
                Send_Pos = Send_Pos + 1
                S_Data(Send_Pos) = CByte(Val(SetupFile.TimeWait))
                Send_Pos = Send_Pos + 1

                'タイムアウト時間(有無, 時間)設定
                S_Data(Send_Pos) = 0
                Send_Pos = Send_Pos + 1
                S_Data(Send_Pos) = CByte(Val(SetupFile.ASR_Timeout(0)))
                Send_Pos = Send_Pos + 1
                For IND = 0 To 1
                    S_Data(Send_Pos) = CByte(Val("&H" & Mid(SetupFile.ASR_Timeout(1), IND * 2 + 2, 2)))
                    Send_Pos = Send_Pos + 1
                Next

                'タイムアウト時間(単位)設定
                S_Data(Send_Pos) = 0
                Send_Pos = Send_Pos + 1
                ' Any unit other than s, m or h is sent as 0, which R_TSet_Sub reads back as s;
                ' under Option Compare Text, uppercase letters match as well.
                Select Case (SetupFile.ASR_Timeout(2))
                    Case "s"
                        S_Data(Send_Pos) = 0
                    Case "m"
                        S_Data(Send_Pos) = 1
                    Case "h"
                        S_Data(Send_Pos) = 2
                    Case Else
                        S_Data(Send_Pos) = 0
                End Select
                Send_Pos = Send_Pos + 1

                'ASRモード設定
                S_Data(Send_Pos) = 0
                Send_Pos = Send_Pos + 1
                ' Written without advancing; for Ser_Ins_F = 0 the last data index of this table
                ' is 14.
                S_Data(Send_Pos) = CByte(Val(SetupFile.CPU_Type))

            Case 3
                If Ser_Ins_F = 0 Then
                    S_Data(Send_Pos) = &H2
                    Send_Pos = Send_Pos + 1
                    S_Data(Send_Pos) = &H21
                    Send_Pos = Send_Pos + 1
                    S_Data(Send_Pos) = &H23
                    Send_Pos = Send_Pos + 1
                    ' The connection number is sent 1-based, so slot 0 goes out as 1.
                    S_Data(Send_Pos) = ConnNo + 1
                    Send_Pos = Send_Pos + 1
                Else
                    S_Data(Send_Pos) = &H20
                    Send_Pos = Send_Pos + 1
                    S_Data(Send_Pos) = &H23
                    Send_Pos = Send_Pos + 1
                    S_Data(Send_Pos) = ConnNo + 1
                    Send_Pos = Send_Pos + 1
                End If

                'サービス種別設定
                Port = CInt(Val("&" & SetupFile.ASR_Con.Service_Type(ConnNo)))
                S_Data(Send_Pos) = 0
                Send_Pos = Send_Pos + 1
                ' Bits 8 and 16 give the first field a value of 0 to 3; 59 has both bits set and
                ' sends 3.
                If ((Port And 8) = 0) And (Port And &H10) = 0 Then
                    S_Data(Send_Pos) = 0
                ElseIf ((Port And 8) = 8) And (Port And &H10) = 0 Then
                    S_Data(Send_Pos) = 1
                ElseIf ((Port And 8) = 0) And (Port And &H10) = &H10 Then
                    S_Data(Send_Pos) = 2
                ElseIf ((Port And 8) = 8 And (Port And &H10) = &H10) Then
                    S_Data(Send_Pos) = 3
                End If
                Send_Pos = Send_Pos + 1

                'リトライ設定
                S_Data(Send_Pos) = 0
                Send_Pos = Send_Pos + 1
                ' The second field comes from bit 4, the third from bit 1, and further on the
                ' seventh from bit 2 and the eighth from bit 32: the positions R_TSet_Sub packed
                ' them from.
                If (Port And 4) = 4 Then
                    S_Data(Send_Pos) = 1
                Else
                    S_Data(Send_Pos) = 0
                End If
                Send_Pos = Send_Pos + 1

                'SEND(BUSY/IDLE)応答設定
                S_Data(Send_Pos) = 0
                Send_Pos = Send_Pos + 1
                If (Port And &H1) = 1 Then
                    S_Data(Send_Pos) = 1
                Else
                    S_Data(Send_Pos) = 0
                End If
                Send_Pos = Send_Pos + 1

                '使用ポート設定
                For IND = 0 To 1
                    S_Data(Send_Pos) = CByte(Val("&H" & Mid(SetupFile.ASR_Con.PortNo_Own(ConnNo), IND * 2 + 2, 2)))
                    Send_Pos = Send_Pos + 1
                Next

                '相手先IPアドレス設定
                For IND = 0 To 3
                    S_Data(Send_Pos) = CByte(Val("&H" & Mid(SetupFile.ASR_Con.IPAddr_Oth(ConnNo), IND * 2 + 2, 2)))
                    Send_Pos = Send_Pos + 1
                Next

                '相手先ポート設定
                For IND = 0 To 1
                    S_Data(Send_Pos) = CByte(Val("&H" & Mid(SetupFile.ASR_Con.PortNo_Oth(ConnNo), IND * 2 + 2, 2)))
                    Send_Pos = Send_Pos + 1
                Next

                'TCP仮想通信設定
                S_Data(Send_Pos) = 0
                Send_Pos = Send_Pos + 1
                If (Port And 2) = 2 Then
                    S_Data(Send_Pos) = 1
                Else
                    S_Data(Send_Pos) = 0
                End If
                Send_Pos = Send_Pos + 1

                'データチェック設定
                S_Data(Send_Pos) = 0
                Send_Pos = Send_Pos + 1
                If (Port And &H20) = &H20 Then
                    S_Data(Send_Pos) = 1
                Else
                    S_Data(Send_Pos) = 0
                End If
                Send_Pos = Send_Pos + 1

                'データ投入時間の単位設定
                S_Data(Send_Pos) = 0
                Send_Pos = Send_Pos + 1
                ' Unit letters s, m, h and d become 0 to 3, and anything else is sent as 0.
                Select Case (SetupFile.ASR_Con.Unit(ConnNo))
                    Case "s"
                        S_Data(Send_Pos) = 0
                    Case "m"
                        S_Data(Send_Pos) = 1
                    Case "h"
                        S_Data(Send_Pos) = 2
                    Case "d"
                        S_Data(Send_Pos) = 3
                    Case Else
                        S_Data(Send_Pos) = 0
                End Select
                Send_Pos = Send_Pos + 1

                'データ投入時間設定
                For IND = 0 To 3
                    S_Data(Send_Pos) = CByte(Val("&H" & Mid(SetupFile.ASR_Con.Cycle_Time(ConnNo), IND * 2 + 2, 2)))
                    Send_Pos = Send_Pos + 1
                Next

                'オープン種別設定
                For IND = 0 To 1
                    S_Data(Send_Pos) = CByte(Val("&H" & Mid(SetupFile.ASR_Con.Open_Type(ConnNo), IND * 2 + 2, 2)))
                    Send_Pos = Send_Pos + 1
                Next

                'リトライ回数設定
                For IND = 0 To 1
                    S_Data(Send_Pos) = CByte(Val("&H" & Mid(SetupFile.ASR_Con.RetryTime(ConnNo), IND * 2 + 2, 2)))
                    Send_Pos = Send_Pos + 1
                Next

                'リトライ間隔設定
                For IND = 0 To 1
                    S_Data(Send_Pos) = CByte(Val("&H" & Mid(SetupFile.ASR_Con.RetryInterval(ConnNo), IND * 2 + 2, 2)))
                    Send_Pos = Send_Pos + 1
                Next

                ' Back to the index of the last byte written.
                Send_Pos = Send_Pos - 1

            Case 4
                If Ser_Ins_F = 0 Then
                    S_Data(Send_Pos) = 2
                    Send_Pos = Send_Pos + 1
                    S_Data(Send_Pos) = &H5B
                    Send_Pos = Send_Pos + 1
                    S_Data(Send_Pos) = &H25
                    Send_Pos = Send_Pos + 1
                Else
                    S_Data(Send_Pos) = &H5A
                    Send_Pos = Send_Pos + 1
                    S_Data(Send_Pos) = &H25
                    Send_Pos = Send_Pos + 1
                End If

                ' 1-based area number, as for the connection tables.
                S_Data(Send_Pos) = ConnNo + 1
                Send_Pos = Send_Pos + 1

                'I/O種別設定(受信)
                S_Data(Send_Pos) = 0
                Send_Pos = Send_Pos + 1
                S_Data(Send_Pos) = CByte(IOCK_Sub(SetupFile.IO_Recv.IO_Type(ConnNo)))
                Send_Pos = Send_Pos + 1

                ' An unused receive area still takes six zero bytes, so the send slots that follow
                ' stay at fixed offsets. The last zero is written without advancing, matching the
                ' Send_Pos - 1 in the other branch.
                If SetupFile.IO_Recv.IO_Type(ConnNo) = "" Then
                    S_Data(Send_Pos) = 0
                    Send_Pos = Send_Pos + 1
                    S_Data(Send_Pos) = 0
                    Send_Pos = Send_Pos + 1
                    S_Data(Send_Pos) = 0
                    Send_Pos = Send_Pos + 1
                    S_Data(Send_Pos) = 0
                    Send_Pos = Send_Pos + 1
                    S_Data(Send_Pos) = 0
                    Send_Pos = Send_Pos + 1
                    S_Data(Send_Pos) = 0
                Else
                    'I/Oサイズ設定(受信)
                    For IND = 0 To 1
                        S_Data(Send_Pos) = CByte(Val("&H" & Mid(SetupFile.IO_Recv.IO_Size(ConnNo), IND * 2 + 2, 2)))
                        Send_Pos = Send_Pos + 1
                    Next

                    'I/O番号設定(受信)
                    For IND = 0 To 3
                        S_Data(Send_Pos) = CByte(Val("&H" & Mid(SetupFile.IO_Recv.IO_No(ConnNo), IND * 2 + 2, 2)))
                        Send_Pos = Send_Pos + 1
                    Next
                    Send_Pos = Send_Pos - 1
                End If

                ' Each slot starts by advancing past the previous last byte. With Ser_Ins_F = 0
                ' the slots begin at index 12 and take eight bytes each, so slot 9 ends at index
                ' 91.
                For IND = 0 To 9
                    Send_Pos = Send_Pos + 1
                    S_Data(Send_Pos) = CByte((IND + 1)) ' n° 

                    'I/O種別設定(送信)    
                    Send_Pos = Send_Pos + 1
                    ' The send type is a single byte with no zero before it, unlike the receive
                    ' type, matching R_TSet_Sub's one-byte read.
                    S_Data(Send_Pos) = CByte(IOCK_Sub(SetupFile.IO_Send(ConnNo).IO_Type(IND)))
                    Send_Pos = Send_Pos + 1

                    If SetupFile.IO_Send(ConnNo).IO_Type(IND) = "" Then
                        S_Data(Send_Pos) = 0
                        Send_Pos = Send_Pos + 1
                        S_Data(Send_Pos) = 0
                        Send_Pos = Send_Pos + 1
                        S_Data(Send_Pos) = 0
                        Send_Pos = Send_Pos + 1
                        S_Data(Send_Pos) = 0
                        Send_Pos = Send_Pos + 1
                        S_Data(Send_Pos) = 0
                        Send_Pos = Send_Pos + 1
                        S_Data(Send_Pos) = 0
                    Else
                        'I/Oサイズ設定(送信)
                        For IND2 = 0 To 1
                            S_Data(Send_Pos) = CByte(Val("&H" & Mid(SetupFile.IO_Send(ConnNo).IO_Size(IND), IND2 * 2 + 2, 2)))
                            Send_Pos = Send_Pos + 1
                        Next

                        'I/O番号設定(送信)
                        For IND2 = 0 To 3
                            S_Data(Send_Pos) = CByte(Val("&H" & Mid(SetupFile.IO_Send(ConnNo).IO_No(IND), IND2 * 2 + 2, 2)))
                            Send_Pos = Send_Pos + 1
                        Next

                        Send_Pos = Send_Pos - 1
                    End If

                Next IND
        End Select

        ' Every case arrives here with Send_Pos on the last data byte. For Ser_Ins_F = 0 the next
        ' position goes to Sum_Check_Sub and stays in the frame, and Send_Pos - 3 is returned;
        ' otherwise Send_Pos - 1 is returned. For table 0: index 22 becomes 23, the array is
        ' trimmed to 24 bytes and 20 is returned. With the shorter header the last index is 21,
        ' giving 22 bytes and again 20.
        If Ser_Ins_F = 0 Then
            Send_Pos = Send_Pos + 1
            Sum_Check_Sub(S_Data, Send_Pos)

            ReSend_Pos = CShort(Send_Pos - 3)
        Else
            ReSend_Pos = CShort(Send_Pos - 1)
        End If
        ' Preserve keeps the written bytes and drops the unused tail of the 256-byte buffer, so
        ' the caller's array length equals the frame length.
        ReDim Preserve S_Data(Send_Pos)

        SendMake_Data = ReSend_Pos

    End Function


    ''' <summary>
    ''' Disables the whole form and shows a wait cursor while an operation runs. Re-enabling
    ''' restores the default cursor and calls Port_Close, so every exit path after
    ''' Enabled_Change(False) has to pass True here to free both the form and the port.
    ''' </summary>
    Private Sub Enabled_Change(ByRef Enab As Boolean)
        Enabled = Enab
        If Enab = False Then
            Cursor.Current = Cursors.WaitCursor
        Else
            Cursor.Current = Cursors.Default
            Port_Close()
        End If
    End Sub

End Class
