' Exchanges commands with a device over a serial port or a UDP socket, chosen by Ser_Ins_F, and
' shows the results. Each Trans_, Receive_ and Log_ function builds a short command frame and
' passes it through Communication_232C or Communication_ETH. It then validates the reply and
' either copies payload bytes to the caller or passes the reply's error fields to Error_Disp,
' closing the port on every failure. Setting_F_Read and Setting_F_Write keep the connection
' settings in CommSet.ini, and SetupFile_RESub and SetupFile_WRSub convert a SETUP_DATA record to
' and from a text file of bracket-titled sections. Option Compare Text makes every string
' comparison here case-insensitive, including Select Case on hex digits, I/O names, ini keys and
' section titles.
Option Compare Text

Imports System
Imports System.Threading
Imports System.IO
Imports System.IO.Ports
Imports System.Text
Imports System.Net.Sockets
Imports Microsoft.VisualBasic.Compatibility.VB6
Imports System.Drawing.Image
Imports VB = Microsoft.VisualBasic


Module Public_Renamed

#Region "Const Definition"
    '**** Comiss error code ****
    '1byte
    Public Const STX As Byte = &H2
    ''' <summary>
    ''' ACK, NAK, CR and LF are the standard ASCII control codes, declared next to STX. Of this
    ''' group, the exchange code tests only STX, against byte 0 of each serial reply.
    ''' </summary>
    Public Const ACK As Byte = &H6
    Public Const NAK As Byte = &H15
    Public Const CR As Byte = &HD
    Public Const LF As Byte = &HA

    '**** Function error code ****
    Public Const RCVOK As Byte = 1
    ''' <summary>
    ''' Values 1 through 27 in these blocks are exactly the cases Message_Disp handles in both
    ''' languages. A new code needs a case in both branches there, or it falls through to the
    ''' undefined-code message.
    ''' </summary>
    Public Const SNDOK As Byte = 2
    Public Const NODATA As Byte = 3
    Public Const INDNG As Byte = 4
    Public Const NONDATA As Byte = 5
    Public Const NUMERR As Byte = 6
    Public Const OVERDATA As Byte = 7
    Public Const PORTERR As Byte = 8

    ''' <summary>
    ''' PORTERR (8) and PORT_ERR (9) are different codes: Message_Disp shows a duplicate-port
    ''' message for 8 and a port-open failure for 9. InitComm reports 9.
    ''' </summary>
    Public Const PORT_ERR As Byte = 9
    ''' <summary>
    ''' Raised by Communication_232C when CTRLCHK fails or when TimeOutCount reaches zero during a
    ''' serial read.
    ''' </summary>
    Public Const TIMEOUT_ERR As Byte = 10
    ''' <summary>
    ''' Raised when a reply would not fit the 256-byte receive buffer: by Communication_232C from
    ''' the length byte, and by Communication_ETH from the returned count.
    ''' </summary>
    Public Const RCV_OVER As Byte = 11
    ''' <summary>
    ''' Shown when RDSum_Check_Sub rejects the checksum of a serial reply; the calling function then
    ''' closes the port and returns False.
    ''' </summary>
    Public Const SUM_ERR As Byte = 12
    Public Const CMP_ERR As Byte = 13
    Public Const OVER_IO As Byte = 14
    Public Const OVERLAP_NO As Byte = 15


    Public Const CONVERT_OK As Byte = 16
    Public Const CONVERT_ERR As Byte = 17
    Public Const DWNLOAD_OK As Byte = 18
    Public Const DWNLOAD_ERR As Byte = 19
    Public Const UPLOAD_OK As Byte = 20
    Public Const UPLOAD_ERR As Byte = 21
    Public Const INIT_OK As Byte = 22
    Public Const FILEOPEN_OK As Byte = 23
    Public Const FILEOPEN_ERR As Byte = 24

    Public Const FILESAVE_OK As Byte = 25
    Public Const FILESAVE_ERR As Byte = 26

    Public Const CHKOK As Byte = 27
    ''' <summary>
    ''' Equals the &amp;HE0 reply code that Error_Disp treats as a parameter error, which it decodes
    ''' from the second argument. Trans_IPDEF and Trans_DATA pass it with 4097 when the device
    ''' answers &amp;H82.
    ''' </summary>
    Public Const PARM_E As Byte = &HE0

    ''' <summary>
    ''' Consecutive selector values 0 through 8, one per name; each name has a distinct value, so
    ''' they can serve as Select Case labels.
    ''' </summary>
    Public Const IPMON As Byte = 0
    Public Const TSKMON As Byte = 1
    Public Const ASRMON As Byte = 2
    Public Const ConnectMON As Byte = 3
    Public Const ASRMON_IO As Byte = 4
    Public Const CONREG As Byte = 5
    Public Const STREG As Byte = 6
    Public Const BUFFSET As Byte = 7
    Public Const LOGREAD As Byte = 8

    ''' <summary>
    ''' Single-member enumeration whose only value is 3.
    ''' </summary>
    Public Enum Display_Number As Byte
        DSP_A_Monitor = 3
    End Enum

    ''' <summary>
    ''' Single-member enumeration whose only value is 2.
    ''' </summary>
    Public Enum Ini_Number As Byte
        ASR_INI = 2
    End Enum

    ''' <summary>
    ''' Device-area type codes. IOCK_Sub and IORD_Sub map the same numbers to and from text names,
    ''' and Convert_RangeCK switches on these constants, so all three must change together.
    ''' </summary>
    Public Const IO_X As Long = &H0
    Public Const IO_Y As Long = &H1
    Public Const IO_R As Long = &H2
    Public Const IO_L As Long = &H3
    Public Const IO_M As Long = &H4
    Public Const IO_TD As Long = &H5
    Public Const IO_CL As Long = &H6
    ''' <summary>
    ''' DIF and DFN codes: Convert_RangeCK copies their top and size text through without any range
    ''' check.
    ''' </summary>
    Public Const IO_DIF As Long = &HE
    Public Const IO_DFN As Long = &HF
    ''' <summary>
    ''' EX and EY, like WN, WEX and WEY below, make Convert_RangeCK return 4 and substitute the
    ''' defaults of another area type.
    ''' </summary>
    Public Const IO_EX As Long = &H30
    Public Const IO_EY As Long = &H31
    Public Const IO_TM As Long = &H22
    Public Const IO_WX As Long = &H8
    Public Const IO_WY As Long = &H9
    Public Const IO_WR As Long = &HA
    Public Const IO_WL As Long = &HB
    Public Const IO_WM As Long = &HC
    Public Const IO_TC As Long = &HD
    Public Const IO_WN As Long = &H20
    Public Const IO_WEX As Long = &H38
    Public Const IO_WEY As Long = &H39
    Public Const IO_TV As Long = &H23

    ''' <summary>
    ''' COM port number 1 to 16, set from the R_PORT_NO= ini line. InitComm turns it into the port
    ''' name, for example 3 becomes "COM3".
    ''' </summary>
    Public CommPort As Short
    ''' <summary>
    ''' Baud-rate index, not a rate: InitComm maps 0 to 9600, 1 to 19200, 2 to 38400 and 3 to 57600.
    ''' Any other value leaves the port's current rate unchanged.
    ''' </summary>
    Public CommBPS As Short

    ''' <summary>
    ''' Full dotted address text from the L_IPAD_NO= ini line. InitComm passes it to
    ''' SocketClass.ConnectSocket and Setting_F_Write writes it back unchanged.
    ''' </summary>
    Public IPADDR As String

    ''' <summary>
    ''' Setting_F_Read derives IP0 to IP6. IP0 and IP1 hold the four octets as two-digit hex pairs,
    ''' IP2 the port as four hex digits, and IP3 to IP6 the decimal octet texts.
    ''' </summary>
    Public IP0 As String
    Public IP1 As String
    Public IP2 As String
    Public IP3 As String
    Public IP4 As String
    Public IP5 As String
    Public IP6 As String
    ''' <summary>
    ''' Port number text from L_PORT_NO=. InitComm converts it with CInt, so non-numeric text raises
    ''' an error that InitComm reports as a port-open failure.
    ''' </summary>
    Public IP7 As String
    ''' <summary>
    ''' Transport selector: 0 routes InitComm and Port_Close to frmMain.SerialPort1 and 1 routes
    ''' them to SocketClass. SRDBak_Sub also reads it to choose header offsets.
    ''' </summary>
    Public Ser_Ins_F As Byte
    ''' <summary>
    ''' Timeout reload value from S_TIMEOUT=. CTRLCHK copies it into TimeOutCount before every
    ''' serial exchange.
    ''' </summary>
    Public TimeOutMstD As Integer
    ''' <summary>
    ''' Byte-valued CPU type for the whole module, separate from the string field of the same name
    ''' inside SETUP_DATA.
    ''' </summary>
    Public CPU_Type As Byte


    ''' <summary>
    ''' Message language: 0 selects the Japanese tables in Error_Disp and Message_Disp, and any
    ''' other value selects English. It is read from and written to S_SPEECH = in the ini file.
    ''' </summary>
    Public Speech_F As Byte
    ''' <summary>
    ''' Module-level loop counters used by SETUP_DATA.Initialize. Because they are shared, calling
    ''' Initialize inside another loop that uses them would overwrite that loop's counter.
    ''' </summary>
    Public Setup_DCnt As Integer
    Public Setup_ECnt As Integer

    ''' <summary>
    ''' Fixed tables of 35 and 1024 entries; VB array bounds are inclusive, so (34) and (1023) are
    ''' the highest indexes.
    ''' </summary>
    Public ComReg_Name(34) As String
    Public StReg_Value(1023) As String
    ''' <summary>
    ''' Five flags, indexes 0 to 4.
    ''' </summary>
    Public SetupFileRead(4) As Boolean

    ''' <summary>
    ''' Set by Setting_F_Read from S_DEBUG_F=. Besides showing frmMain.mnuDebug, it is the only way
    ''' serial transport survives loading, because Setting_F_Read switches to Ethernet when it is
    ''' False.
    ''' </summary>
    Public Debug_F As Boolean
    ''' <summary>
    ''' Countdown tested by the Communication_232C read loop, which gives up when it is zero or
    ''' less. CTRLCHK reloads it from TimeOutMstD for each exchange.
    ''' </summary>
    Public TimeOutCount As Integer
    Public Log_File As String

    ''' <summary>
    ''' Default message box caption, used by Error_Disp and Message_Disp whenever the caller passes
    ''' an empty title.
    ''' </summary>
    Public Const PSTEXT As String = "EH-ETH2 Configurator"

    ' Structure Definition
    Public Structure SRDATA
        ''' <summary>
        ''' Holds up to 11 type/size/top entries. VBFixedArray only records the bound for
        ''' compatibility marshalling; the arrays stay Nothing until Initialize runs, so call it
        ''' before indexing.
        ''' </summary>
        Dim Connect_No As Long
        <VBFixedArray(10)> Public IO_Type() As Long
        <VBFixedArray(10)> Public IO_Size() As Long
        <VBFixedArray(10)> Public IO_TopNo() As Long
        ''' <summary>
        ''' ReDim to an upper bound of 10 gives 11 elements, indexes 0 to 10, matching the
        ''' VBFixedArray(10) attributes.
        ''' </summary>
        Public Sub Initialize()
            ReDim IO_Type(10)
            ReDim IO_Size(10)
            ReDim IO_TopNo(10)
        End Sub
    End Structure

    ''' <summary>
    ''' In-memory image of one setup file. Title holds the exact section header lines that
    ''' SetupFile_RESub matches and SetupFile_WRSub writes; the other fields hold the section values
    ''' as text, usually "H"-prefixed hex.
    ''' </summary>
    Public Structure SETUP_DATA
        ''' <summary>
        ''' Index order is fixed: SetupFile_RESub and SetupFile_WRSub address sections by these
        ''' indexes. Editing a title's text stops previously saved files from matching that section
        ''' on reading.
        ''' </summary>
        <VBFixedArray(20)> Public Title() As String

        ''' <summary>
        ''' Address fields are kept as the exact text read from the file. SetupFile_RESub
        ''' substitutes a default hex string when the line is empty.
        ''' </summary>
        Public IPAddr As String         'IP address
        Public SubMsk As String         'Sub netmask
        Public Gateway As String        'Gateway address
        '-- Routing inf ----
        Public Routing_inf As ROUTING
        '-- Test inf   ----
        <VBFixedArray(1)> Public Test_inf() As String
        '-- Task inf ----
        Public Task_inf As TASKDATA
        ''' <summary>
        ''' Two values, timeout flag text and timeout value, stored from the two comma-separated
        ''' fields of section 6.
        ''' </summary>
        <VBFixedArray(1)> Public Task_Timeout() As String
        '-- TUSAN ----
        Public ASR_Flg As String
        ''' <summary>
        ''' Taken from the line after title 8; an empty line reads as "8".
        ''' </summary>
        Public TimeWait As String
        '-- ASR ----
        Public ASR_Con As ASRCON
        ''' <summary>
        ''' Three fields from section 10. Empty fields default to "0", "H0000" and "s" on reading.
        ''' </summary>
        <VBFixedArray(2)> Public ASR_Timeout() As String
        '-- I/O Table ----
        Public IO_Recv As IORECV
        '-- I/O Send ----
        <VBFixedArray(5)> Public IO_Send() As IOSEND
        '-- Option --
        Public Tran_Type As String
        ''' <summary>
        ''' Text form of the CPU type. SetupFile_RESub presets "7" but changes it to "4" when the
        ''' file has none of the optional sections 18 to 20.
        ''' </summary>
        Public CPU_Type As String

        ''' <summary>
        ''' Must run before SetupFile_RESub or SetupFile_WRSub touch the record. It loads the
        ''' section titles those functions rely on, allocates every array, and numbers the
        ''' connection and entry rows.
        ''' </summary>
        Public Sub Initialize()
            ReDim Title(20)
            Title(0) = "[User IP address]"
            Title(1) = "[Subnet Mask]"
            Title(2) = "[Gateway address]"
            Title(3) = "[Routing information]"
            Title(4) = "[Test Information]"
            Title(5) = "[Task code communication Information]"
            Title(6) = "[Task code connection timeout]"
            Title(7) = "[Enable AEN flag]"
            Title(8) = "[TIME_WAIT value]"
            Title(9) = "[ASR connection Information]"
            Title(10) = "[ASR connection timeout]"
            Title(11) = "[Connection receive information]"
            Title(12) = "[Connection 1, Send information]"
            Title(13) = "[Connection 2, Send information]"
            Title(14) = "[Connection 3, Send information]"
            Title(15) = "[Connection 4, Send information]"
            Title(16) = "[Connection 5, Send information]"
            Title(17) = "[Connection 6, Send information]"
            Title(18) = "[Transfer speed/Type]"
            Title(19) = "[CPU Type]"
            Title(20) = "[Open Type, Open Retry]"

            IPAddr = ""
            SubMsk = ""
            Gateway = ""
            ' Routing information has six rows, indexes 0 to 5, each with connection number,
            ' address, mask and gateway text.
            ReDim Routing_inf.Connect_No(5)
            ReDim Routing_inf.IPAddr(5)
            ReDim Routing_inf.SubMsk(5)
            ReDim Routing_inf.Gateway(5)

            ' Format(n, "0") gives plain digits, so the rows are numbered "1" to "6";
            ' SetupFile_RESub later overwrites them with the file's first column.
            For Setup_DCnt = 0 To 5
                Routing_inf.Connect_No(Setup_DCnt) = Format((Setup_DCnt + 1), "0")
            Next Setup_DCnt

            ' Two slots: diagnosis partner address and port text.
            ReDim Test_inf(1)

            ' Four task-code rows, numbered "1" to "4" by the loop below.
            ReDim Task_inf.No(3)
            ReDim Task_inf.PortNo(3)
            ReDim Task_inf.Protocol(3)
            For Setup_DCnt = 0 To 3
                Task_inf.No(Setup_DCnt) = Format((Setup_DCnt + 1), "0")
            Next Setup_DCnt
            ReDim Task_Timeout(1)

            ASR_Flg = ""
            TimeWait = ""

            ReDim ASR_Con.Connect_No(5)
            ReDim ASR_Con.PortNo_Own(5)
            ReDim ASR_Con.IPAddr_Oth(5)
            ReDim ASR_Con.PortNo_Oth(5)
            ReDim ASR_Con.Service_Type(5)
            ReDim ASR_Con.Cycle_Time(5)
            ReDim ASR_Con.Unit(5)
            ReDim ASR_Con.Open_Type(5)
            ReDim ASR_Con.RetryTime(5)
            ReDim ASR_Con.RetryInterval(5)

            For Setup_DCnt = 0 To 5
                ASR_Con.Connect_No(Setup_DCnt) = Format((Setup_DCnt + 1), "0")
            Next Setup_DCnt

            ReDim ASR_Timeout(2)


            ' Receive table has one row per connection, numbered "1" to "6" like the other
            ' connection tables.
            ReDim IO_Recv.Connect_No(5)
            ReDim IO_Recv.IO_Type(5)
            ReDim IO_Recv.IO_No(5)
            ReDim IO_Recv.IO_Size(5)
            For Setup_DCnt = 0 To 5
                IO_Recv.Connect_No(Setup_DCnt) = Format((Setup_DCnt + 1), "0")
            Next Setup_DCnt
            ' Six send tables, one per connection, each with ten entries numbered "1" to "10".
            ' SetupFile_RESub reads exactly ten lines per table into them.
            ReDim IO_Send(5)
            For Setup_DCnt = 0 To 5
                ReDim IO_Send(Setup_DCnt).Entry_No(9)
                ReDim IO_Send(Setup_DCnt).IO_Type(9)
                ReDim IO_Send(Setup_DCnt).IO_No(9)
                ReDim IO_Send(Setup_DCnt).IO_Size(9)
                For Setup_ECnt = 0 To 9
                    IO_Send(Setup_DCnt).Entry_No(Setup_ECnt) = Format((Setup_ECnt + 1), "0")
                Next Setup_ECnt
            Next Setup_DCnt

            Tran_Type = ""
            CPU_Type = ""
        End Sub
    End Structure

    ''' <summary>
    ''' Hex-string copies of raw reply bytes, filled by SRDBak_Sub. Each *_Len field is the number
    ''' of bytes copied for that table, so a stored string is twice that length.
    ''' </summary>
    Public Structure SRDATA_BAK
        <VBFixedArray(1)> Public EthIP_BData() As String
        <VBFixedArray(1)> Public EthTsk_BData() As String
        <VBFixedArray(1)> Public ASRInf_BData() As String
        <VBFixedArray(6)> Public ASRCon_BData() As String
        <VBFixedArray(6)> Public ASRIO_BData() As String

        Public ASRInf_Len As Integer
        Public EthIP_Len As Integer
        Public EthTsk_Len As Integer
        Public ASRCon_Len As Integer
        Public ASRIO_Len As Integer

        Public Sub Initialize()
            ReDim EthIP_BData(1)
            ReDim EthTsk_BData(1)
            ReDim ASRInf_BData(1)
            ReDim ASRCon_BData(6)
            ReDim ASRIO_BData(6)

            ' Byte counts per table. For example, EthIP_Len of 20 yields a 40-character hex string
            ' in each EthIP_BData slot.
            ASRInf_Len = 12
            EthIP_Len = 20
            EthTsk_Len = 20
            ASRCon_Len = 30
            ASRIO_Len = 88
        End Sub
    End Structure

    ''' <summary>
    ''' Port-number texts: seven own-port slots and five task slots, plus one diagnosis port.
    ''' Initialize allocates them.
    ''' </summary>
    Public Structure PORT_CK
        <VBFixedArray(6)> Public ASROwn_Port() As String
        <VBFixedArray(4)> Public Task_Port() As String
        Public Diagnosis_Port As String
        Public Sub Initialize()
            ReDim ASROwn_Port(6)
            ReDim Task_Port(4)
            Diagnosis_Port = ""
        End Sub
    End Structure

    '* ASR Connection *
    Public Structure ASRCON
        ''' <summary>
        ''' One slot per ASR connection, indexes 0 to 5. SETUP_DATA.Initialize allocates the arrays,
        ''' since the attributes alone do not.
        ''' </summary>
        <VBFixedArray(5)> Public Connect_No() As String
        <VBFixedArray(5)> Public PortNo_Own() As String
        <VBFixedArray(5)> Public IPAddr_Oth() As String
        <VBFixedArray(5)> Public PortNo_Oth() As String
        <VBFixedArray(5)> Public Service_Type() As String
        <VBFixedArray(5)> Public Cycle_Time() As String
        <VBFixedArray(5)> Public Unit() As String
        <VBFixedArray(5)> Public Open_Type() As String
        <VBFixedArray(5)> Public RetryTime() As String
        <VBFixedArray(5)> Public RetryInterval() As String
    End Structure

    '* I/O Receive *
    Public Structure IORECV
        ''' <summary>
        ''' Receive-area row per connection: number, area type text, top address and size, written
        ''' back as one comma-separated line.
        ''' </summary>
        <VBFixedArray(5)> Public Connect_No() As String
        <VBFixedArray(5)> Public IO_Type() As String
        <VBFixedArray(5)> Public IO_No() As String
        <VBFixedArray(5)> Public IO_Size() As String
    End Structure

    Public Structure IOSEND
        ''' <summary>
        ''' Ten send entries per connection, indexes 0 to 9, each written as one comma-separated
        ''' line.
        ''' </summary>
        <VBFixedArray(9)> Public Entry_No() As String
        <VBFixedArray(9)> Public IO_Type() As String
        <VBFixedArray(9)> Public IO_No() As String
        <VBFixedArray(9)> Public IO_Size() As String
    End Structure

    Public Structure LOGDATA
        ''' <summary>
        ''' Plain value fields, so this structure needs no Initialize.
        ''' </summary>
        Dim Task_No As Byte
        Dim Log_No As Integer
        Dim Record_Cnt As Byte
    End Structure

    Public Structure ROUTING
        ''' <summary>
        ''' Six routing rows, indexes 0 to 5.
        ''' </summary>
        <VBFixedArray(5)> Public Connect_No() As String
        <VBFixedArray(5)> Public IPAddr() As String
        <VBFixedArray(5)> Public SubMsk() As String
        <VBFixedArray(5)> Public Gateway() As String
    End Structure

    Public Structure TASKDATA
        ''' <summary>
        ''' Four task rows, indexes 0 to 3, holding number, port and protocol text.
        ''' </summary>
        <VBFixedArray(3)> Public No() As String
        <VBFixedArray(3)> Public PortNo() As String
        <VBFixedArray(3)> Public Protocol() As String
    End Structure


    '-------------------------------------------------
    '--   External               ----
    '-------------------------------------------------
    Public frmASRIO_CPU_Type As Byte = &H7

    ''' <summary>
    ''' Two independent setup images of the same layout; each needs its own Initialize call before
    ''' use.
    ''' </summary>
    Public SetupFile, OfflineFile As SETUP_DATA
    ''' <summary>
    ''' Shared module-level state, not reset anywhere in this module.
    ''' </summary>
    Public Log_Send As LOGDATA
    ''' <summary>
    ''' Target of SRDBak_Sub; Initialize must run first to allocate the arrays and set the byte
    ''' counts.
    ''' </summary>
    Public SRD_Bak As SRDATA_BAK
    Public P_CK As PORT_CK
    ''' <summary>
    ''' Six SRDATA records, indexes 0 to 5. This array is separate from the IO_Send member of
    ''' SETUP_DATA, and each element still needs Initialize.
    ''' </summary>
    Public IO_Send(5) As SRDATA

#End Region

#Region "Private Definition"
    ''' <summary>
    ''' UDP socket created when the module is first used. It is handed to GetSocket, and the
    ''' resulting SocketClass serves every Ethernet open, close and exchange in this module.
    ''' </summary>
    Private tempSocket As New Socket(AddressFamily.InterNetwork, SocketType.Dgram, ProtocolType.Udp)
    Private SocketClass As GetSocket = New GetSocket(tempSocket)

#End Region

#Region "Communication Module with Native Language"

    ''' <summary>
    ''' Prepares the transport chosen by Ser_Ins_F: it configures and opens SerialPort1 as 8-N-1
    ''' without handshaking, or connects SocketClass to IPADDR and IP7. Any runtime error goes to
    ''' ErrEND, which reports a port-open failure, returns False and closes the port.
    ''' </summary>
    Public Function InitComm() As Boolean
        On Error GoTo ErrEND

        InitComm = True

        If Ser_Ins_F = 0 Then
            ' CommPort is formatted without padding, so port 10 becomes "COM10".
            frmMain.SerialPort1.PortName = "COM" & Format(CommPort, "0")

            ' Only indexes 0 to 3 are mapped; any other CommBPS leaves BaudRate at its previous
            ' value.
            Select Case CommBPS
                Case 0
                    frmMain.SerialPort1.BaudRate = "9600"
                Case 1
                    frmMain.SerialPort1.BaudRate = "19200"
                Case 2
                    frmMain.SerialPort1.BaudRate = "38400"
                Case 3
                    frmMain.SerialPort1.BaudRate = "57600"
            End Select

            frmMain.SerialPort1.Parity = Parity.None
            frmMain.SerialPort1.DataBits = 8
            frmMain.SerialPort1.StopBits = StopBits.One
            frmMain.SerialPort1.Handshake = Handshake.None
            frmMain.SerialPort1.DiscardNull = False
            ' DTR is asserted on open.
            frmMain.SerialPort1.DtrEnable = True
            ' Opening an already open SerialPort throws an exception, so InitComm can be called
            ' again while connected.
            If Not frmMain.SerialPort1.IsOpen Then
                frmMain.SerialPort1.Open()
            End If

            ' One-second pause after opening, pumping messages so the UI stays responsive. Event
            ' handlers can run during this wait, so they must not start another exchange.
            Dim INTERVAL As Double = 1
            Dim TARGET_TIME As Double = VB.Timer + INTERVAL
            Do While VB.Timer < TARGET_TIME
                Application.DoEvents()
            Loop

        ElseIf Ser_Ins_F = 1 Then

            ' The result comes straight from SocketClass.ConnectSocket. CInt(IP7) raises an error
            ' for non-numeric port text, which ends at ErrEND.
            InitComm = SocketClass.ConnectSocket(IPADDR, CInt(IP7))

        End If

        Exit Function
' Reached on any runtime error above. The port is closed after the message, so a half-open serial
' port is released.
ErrEND:
        Message_Disp(PORT_ERR, "")
        InitComm = False
        Call Port_Close()
    End Function

    ''' <summary>
    ''' Closes whichever transport Ser_Ins_F selects. The serial branch checks IsOpen first, so
    ''' calling this twice is harmless. Every failure path in the exchange functions calls it.
    ''' </summary>
    Public Sub Port_Close()
        If Ser_Ins_F = 0 Then
            If frmMain.SerialPort1.IsOpen Then
                frmMain.SerialPort1.Close()
            End If
        ElseIf Ser_Ins_F = 1 Then
            SocketClass.CloseSocket()
        End If
    End Sub

    ''' <summary>
    ''' Requests a version value over serial and returns it in Ver_RData as hex text. False means
    ''' timeout, checksum failure, a non-STX reply or a device error code, and the port has already
    ''' been closed and a message shown.
    ''' </summary>
    Public Function Trans_VER(ByRef Ver_RData As String) As Boolean
        Dim Sal(3), RData() As Byte
        Dim CoNo(2) As String
        Dim P_Cnt, Set_Error As Integer
        Dim Ret_Len As Short

        Trans_VER = True

        ReDim RData(255)

        '-------------[RCU]---------------
        Sal(0) = &H2
        ' Serial request layout: STX, length, command, checksum. The length counts the bytes after
        ' it (command and checksum), so total size is length + 2 = 4. The checksum is 256 - (2 +
        ' &H01) = 253 = &HFD, as Sum_Check_Sub would compute.
        Sal(1) = &H2
        Sal(2) = &H1
        Sal(3) = &HFD

        ' Returns the number of reply bytes stored in RData, or 0 on timeout, oversize length or a
        ' failed CTRLCHK. Communication_232C has already shown a message in those cases.
        P_Cnt = Communication_232C(Sal, RData)

        If P_Cnt = 0 Then
            Trans_VER = False
            Call Port_Close()
            Exit Function
        End If

        ' A serial reply must start with STX; anything else is reported as undefined data.
        Select Case RData(0)
            Case STX

                ' The checksum covers bytes 1 to P_Cnt-2 and is compared with the last byte, so a
                ' reply is rejected before any field is trusted.
                If RDSum_Check_Sub(RData, P_Cnt) = False Then
                    Call Message_Disp(SUM_ERR, "")
                    Trans_VER = False
                    Call Port_Close()
                    Exit Function
                End If
                ' A successful reply echoes the command byte at index 2. Any other value there is
                ' an error code: bytes 3 and 4 form a big-endian parameter code and bytes 5 and 6
                ' are connection numbers, formatted as plain decimal for Error_Disp.
                If RData(2) <> Sal(2) Then
                    Set_Error = RData(3) * 256 + RData(4)
                    CoNo(0) = Format(RData(5), "0")
                    CoNo(1) = Format(RData(6), "0")
                    Call Error_Disp(RData(2), Set_Error, "", CoNo(0), CoNo(1))
                    Trans_VER = False
                    Call Port_Close()
                    Exit Function
                End If
                ' Payload starts at index 3, after STX, length and command. ChangeRecvData
                ' converts two bytes to four hex digits, so bytes &H01, &H0A give "010A".
                Ret_Len = 3
                Ver_RData = ChangeRecvData(RData, 2, 0, Ret_Len)

            Case Else
                Call Message_Disp(NODATA, "")
                Trans_VER = False
                Call Port_Close()
                Exit Function
        End Select

    End Function

    ''' <summary>
    ''' Sends command &amp;H60 over serial and waits half a second. Communication_232C returns 1 for
    ''' this command without reading any reply, so this function fails only if CTRLCHK fails.
    ''' </summary>
    Public Function Trans_RESET() As Boolean
        Dim Sal(3), RData() As Byte
        Dim P_Cnt As Integer

        Dim INTERVAL As Double
        Dim START_TIME As Double

        Trans_RESET = True

        ReDim RData(255)

        '-------------[RCU]---------------
        Sal(0) = &H2
        Sal(1) = &H2
        ' &H60 is the one command byte Communication_232C treats as expecting no reply. Changing
        ' it here also changes that behaviour.
        Sal(2) = &H60
        Sal(3) = &H9E

        P_Cnt = Communication_232C(Sal, RData)

        If P_Cnt = 0 Then
            Trans_RESET = False
            Call Port_Close()
            Exit Function
        Else
            ' Half-second pause with DoEvents after the reset request, so the UI stays responsive
            ' while the device restarts.
            INTERVAL = 0.5
            START_TIME = VB.Timer '経過時間計測開始

            Do While VB.Timer < INTERVAL + START_TIME     '経過時間チェック
                System.Windows.Forms.Application.DoEvents()      '他アプリへ処理を委譲
            Loop
        End If
    End Function

    ''' <summary>
    ''' Reads six bytes from the serial reply and returns them as 12 hex characters in Mac_RData,
    ''' without separators; Mac_Disp_Set can add dashes. Failure handling matches Trans_VER.
    ''' </summary>
    Public Function Receive_RPMA(ByRef Mac_RData As String) As Boolean
        Dim Sal(3), RData() As Byte
        Dim CoNo(2) As String
        Dim P_Cnt, Set_Error As Integer
        Dim Ret_Len As Short

        Receive_RPMA = True

        ReDim RData(255)

        '-------------[RCU]---------------
        Sal(0) = &H2
        Sal(1) = &H2
        Sal(2) = &H30
        ' Checksum for this request: 256 - (2 + &H30) = 206 = &HCE.
        Sal(3) = &HCE

        P_Cnt = Communication_232C(Sal, RData)

        If P_Cnt = 0 Then
            Receive_RPMA = False
            Call Port_Close()
            Exit Function
        End If

        Select Case RData(0)
            Case STX

                If RDSum_Check_Sub(RData, P_Cnt) = False Then
                    Call Message_Disp(SUM_ERR, "")
                    Receive_RPMA = False
                    Call Port_Close()
                    Exit Function
                End If
                If RData(2) <> Sal(2) Then
                    Set_Error = RData(3) * 256 + RData(4)
                    CoNo(0) = Format(RData(5), "0")
                    CoNo(1) = Format(RData(6), "0")
                    Call Error_Disp(RData(2), Set_Error, "", CoNo(0), CoNo(1))
                    Receive_RPMA = False
                    Call Port_Close()
                    Exit Function
                End If
                Ret_Len = 3
                ' Six bytes from index 3 in model 0 give 12 uppercase hex digits, two per byte.
                Mac_RData = ChangeRecvData(RData, 6, 0, Ret_Len)

            Case Else
                Call Message_Disp(NODATA, "")
                Receive_RPMA = False
                Call Port_Close()
                Exit Function
        End Select

    End Function

    ''' <summary>
    ''' Copies the serial reply payload for command &amp;H10 into R_Data. The caller must size
    ''' R_Data to at least P_Cnt - 4 bytes, because the loop writes without checking bounds.
    ''' </summary>
    Public Function Receive_IPMON(ByRef R_Data() As Byte) As Boolean
        Dim Sal(3), RData() As Byte
        Dim CoNo(2) As String
        Dim P_Cnt, R_Cnt, R_Cnt2, Set_Error As Integer

        Receive_IPMON = True

        ReDim RData(255)

        '-------------[RCU]---------------
        Sal(0) = &H2
        Sal(1) = &H2
        Sal(2) = &H10
        ' Checksum: 256 - (2 + &H10) = 238 = &HEE.
        Sal(3) = &HEE

        P_Cnt = Communication_232C(Sal, RData)

        If P_Cnt = 0 Then
            Receive_IPMON = False
            Call Port_Close()
            Exit Function
        End If

        Select Case RData(0)
            Case STX

                If RDSum_Check_Sub(RData, P_Cnt) = False Then
                    Call Message_Disp(SUM_ERR, "")
                    Receive_IPMON = False
                    Call Port_Close()
                    Exit Function
                End If
                If RData(2) <> Sal(2) Then
                    Set_Error = RData(3) * 256 + RData(4)
                    CoNo(0) = Format(RData(5), "0")
                    CoNo(1) = Format(RData(6), "0")
                    Call Error_Disp(RData(2), Set_Error, "", CoNo(0), CoNo(1))
                    Receive_IPMON = False
                    Call Port_Close()
                    Exit Function
                End If
                ' Copies indexes 3 to P_Cnt-2, which drops STX, length, command and the trailing
                ' checksum. For a 24-byte reply, R_Data(0..19) receives 20 bytes.
                R_Cnt2 = 0
                For R_Cnt = 3 To P_Cnt - 2
                    R_Data(R_Cnt2) = RData(R_Cnt)
                    R_Cnt2 = R_Cnt2 + 1
                Next R_Cnt
            Case Else
                Call Message_Disp(NODATA, "")
                Receive_IPMON = False
                Call Port_Close()
                Exit Function
        End Select
    End Function

    ''' <summary>
    ''' Same exchange and payload copy as Receive_IPMON, for command &amp;H12; checksum 256 - (2 +
    ''' &amp;H12) = &amp;HEC.
    ''' </summary>
    Public Function Receive_TSKMON(ByRef R_Data() As Byte) As Boolean
        Dim Sal(3), RData() As Byte
        Dim CoNo(2) As String
        Dim P_Cnt, R_Cnt, R_Cnt2, Set_Error As Integer

        Receive_TSKMON = True

        ReDim RData(255)

        '-------------[RCU]---------------
        Sal(0) = &H2
        Sal(1) = &H2
        Sal(2) = &H12
        Sal(3) = &HEC

        P_Cnt = Communication_232C(Sal, RData)

        If P_Cnt = 0 Then
            Receive_TSKMON = False
            Call Port_Close()
            Exit Function
        End If

        Select Case RData(0)
            Case STX
                If RDSum_Check_Sub(RData, P_Cnt) = False Then
                    Call Message_Disp(SUM_ERR, "")
                    Receive_TSKMON = False
                    Call Port_Close()
                    Exit Function
                End If
                If RData(2) <> Sal(2) Then
                    Set_Error = RData(3) * 256 + RData(4)
                    CoNo(0) = Format(RData(5), "0")
                    CoNo(1) = Format(RData(6), "0")
                    Call Error_Disp(RData(2), Set_Error, "", CoNo(0), CoNo(1))
                    Receive_TSKMON = False
                    Call Port_Close()
                    Exit Function
                End If
                R_Cnt2 = 0
                ' Payload size is P_Cnt - 4 bytes, written from R_Data(0); the caller's array must
                ' be at least that large.
                For R_Cnt = 3 To P_Cnt - 2
                    R_Data(R_Cnt2) = RData(R_Cnt)
                    R_Cnt2 = R_Cnt2 + 1
                Next R_Cnt
            Case Else
                Call Message_Disp(NODATA, "")
                Receive_TSKMON = False
                Call Port_Close()
                Exit Function
        End Select

    End Function

    ''' <summary>
    ''' Same exchange and payload copy as Receive_IPMON, for command &amp;H20; checksum 256 - (2 +
    ''' &amp;H20) = &amp;HDE.
    ''' </summary>
    Public Function Receive_ASRMON(ByRef R_Data() As Byte) As Boolean
        Dim Sal(3), RData() As Byte
        Dim CoNo(2) As String
        Dim P_Cnt, R_Cnt, R_Cnt2, Set_Error As Integer

        Receive_ASRMON = True

        ReDim RData(255)

        '-------------[RCU]---------------
        Sal(0) = &H2
        Sal(1) = &H2
        Sal(2) = &H20
        Sal(3) = &HDE

        P_Cnt = Communication_232C(Sal, RData)

        If P_Cnt = 0 Then
            Receive_ASRMON = False
            Call Port_Close()
            Exit Function
        End If

        Select Case RData(0)
            Case STX
                If RDSum_Check_Sub(RData, P_Cnt) = False Then
                    Call Message_Disp(SUM_ERR, "")
                    Receive_ASRMON = False
                    Call Port_Close()
                    Exit Function
                End If
                If RData(2) <> Sal(2) Then
                    Set_Error = RData(3) * 256 + RData(4)
                    CoNo(0) = Format(RData(5), "0")
                    CoNo(1) = Format(RData(6), "0")
                    Call Error_Disp(RData(2), Set_Error, "", CoNo(0), CoNo(1))
                    Receive_ASRMON = False
                    Call Port_Close()
                    Exit Function
                End If
                R_Cnt2 = 0
                ' The last received byte is the checksum, so the copy stops one byte before it.
                For R_Cnt = 3 To P_Cnt - 2
                    R_Data(R_Cnt2) = RData(R_Cnt)
                    R_Cnt2 = R_Cnt2 + 1
                Next R_Cnt
            Case Else
                Call Message_Disp(NODATA, "")
                Receive_ASRMON = False
                Call Port_Close()
                Exit Function
        End Select

    End Function

    ''' <summary>
    ''' Five-byte serial request carrying a connection number, so the checksum is computed at run
    ''' time rather than fixed. For Connect_No 1 it is 256 - (3 + &amp;H22 + 1) = &amp;HDA.
    ''' </summary>
    Public Function Receive_ConnectMON(ByVal Connect_No As Byte, ByRef R_Data() As Byte) As Boolean
        Dim Sal(4), RData() As Byte
        Dim CoNo(2) As String
        Dim P_Cnt, R_Cnt, R_Cnt2, Set_Error As Integer

        Receive_ConnectMON = True

        ReDim RData(255)

        '-------------[RCU]---------------
        Sal(0) = &H2
        ' Length 3 counts command, parameter and checksum, giving a total frame of 5 bytes.
        Sal(1) = &H3
        Sal(2) = &H22
        Sal(3) = Connect_No
        ' Sal is passed ByVal, but an array is a reference type, so Sum_Check_Sub's write to
        ' Sal(4) lands in this array before it is sent.
        Sum_Check_Sub(Sal, 4)

        P_Cnt = Communication_232C(Sal, RData)

        If P_Cnt = 0 Then
            Receive_ConnectMON = False
            Call Port_Close()
            Exit Function
        End If

        Select Case RData(0)
            Case STX
                If RDSum_Check_Sub(RData, P_Cnt) = False Then
                    Call Message_Disp(SUM_ERR, "")
                    Receive_ConnectMON = False
                    Call Port_Close()
                    Exit Function
                End If
                If RData(2) <> Sal(2) Then
                    Set_Error = RData(3) * 256 + RData(4)
                    CoNo(0) = Format(RData(5), "0")
                    CoNo(1) = Format(RData(6), "0")
                    Call Error_Disp(RData(2), Set_Error, "", CoNo(0), CoNo(1))
                    Receive_ConnectMON = False
                    Call Port_Close()
                    Exit Function
                End If
                R_Cnt2 = 0
                ' Copying starts at index 4, one byte later than the one-byte commands, so the
                ' byte after the command echo is skipped. The payload is P_Cnt - 5 bytes.
                For R_Cnt = 4 To P_Cnt - 2
                    R_Data(R_Cnt2) = RData(R_Cnt)
                    R_Cnt2 = R_Cnt2 + 1
                Next R_Cnt
            Case Else
                Call Message_Disp(NODATA, "")
                Receive_ConnectMON = False
                Call Port_Close()
                Exit Function
        End Select
    End Function

    ''' <summary>
    ''' Same five-byte request and payload handling as Receive_ConnectMON, for command &amp;H24 with
    ''' a connection number.
    ''' </summary>
    Public Function Receive_ASRMON_IO(ByVal Connect_No As Byte, ByRef R_Data() As Byte) As Boolean
        Dim Sal(4), RData() As Byte
        Dim CoNo(2) As String
        Dim P_Cnt, R_Cnt, R_Cnt2, Set_Error As Integer

        Receive_ASRMON_IO = True

        ReDim RData(255)

        '-------------[RCU]---------------
        Sal(0) = &H2
        Sal(1) = &H3
        Sal(2) = &H24
        Sal(3) = Connect_No
        Sum_Check_Sub(Sal, 4)

        P_Cnt = Communication_232C(Sal, RData)

        If P_Cnt = 0 Then
            Receive_ASRMON_IO = False
            Call Port_Close()
            Exit Function
        End If

        Select Case RData(0)
            Case STX
                If RDSum_Check_Sub(RData, P_Cnt) = False Then
                    Call Message_Disp(SUM_ERR, "")
                    Receive_ASRMON_IO = False
                    Call Port_Close()
                    Exit Function
                End If
                If RData(2) <> Sal(2) Then
                    Set_Error = RData(3) * 256 + RData(4)
                    CoNo(0) = Format(RData(5), "0")
                    CoNo(1) = Format(RData(6), "0")
                    Call Error_Disp(RData(2), Set_Error, "", CoNo(0), CoNo(1))
                    Receive_ASRMON_IO = False
                    Call Port_Close()
                    Exit Function
                End If
                R_Cnt2 = 0
                ' Copies from index 4 to P_Cnt-2, giving P_Cnt - 5 payload bytes.
                For R_Cnt = 4 To P_Cnt - 2
                    R_Data(R_Cnt2) = RData(R_Cnt)
                    R_Cnt2 = R_Cnt2 + 1
                Next R_Cnt
            Case Else
                Call Message_Disp(NODATA, "")
                Receive_ASRMON_IO = False
                Call Port_Close()
                Exit Function
        End Select

    End Function

    ''' <summary>
    ''' Same exchange and copy as Receive_IPMON, for command &amp;H61; checksum 256 - (2 + &amp;H61)
    ''' = 157 = &amp;H9D.
    ''' </summary>
    Public Function Receive_CONREG(ByRef R_Data() As Byte) As Boolean
        Dim Sal(3), RData() As Byte
        Dim CoNo(2) As String
        Dim P_Cnt, R_Cnt, R_Cnt2, Set_Error As Integer

        Receive_CONREG = True

        ReDim RData(255)

        '-------------[RCU]---------------
        Sal(0) = &H2
        Sal(1) = &H2
        Sal(2) = &H61
        Sal(3) = &H9D

        P_Cnt = Communication_232C(Sal, RData)

        If P_Cnt = 0 Then
            Receive_CONREG = False
            Call Port_Close()
            Exit Function
        End If

        Select Case RData(0)
            Case STX
                If RDSum_Check_Sub(RData, P_Cnt) = False Then
                    Call Message_Disp(SUM_ERR, "")
                    Receive_CONREG = False
                    Call Port_Close()
                    Exit Function
                End If
                If RData(2) <> Sal(2) Then
                    Set_Error = RData(3) * 256 + RData(4)
                    CoNo(0) = Format(RData(5), "0")
                    CoNo(1) = Format(RData(6), "0")
                    Call Error_Disp(RData(2), Set_Error, "", CoNo(0), CoNo(1))
                    Receive_CONREG = False
                    Call Port_Close()
                    Exit Function
                End If
                R_Cnt2 = 0
                For R_Cnt = 3 To P_Cnt - 2
                    R_Data(R_Cnt2) = RData(R_Cnt)
                    R_Cnt2 = R_Cnt2 + 1
                Next R_Cnt
            Case Else
                Call Message_Disp(NODATA, "")
                Receive_CONREG = False
                Call Port_Close()
                Exit Function
        End Select
    End Function

    ''' <summary>
    ''' Five-byte request carrying Log_No, checksum filled in by Sum_Check_Sub. Unlike
    ''' Receive_ConnectMON, payload copying starts at index 3, so the byte after the command is
    ''' kept.
    ''' </summary>
    Public Function Receive_STREG(ByVal Log_No As Byte, ByRef R_Data() As Byte) As Boolean
        Dim Sal(4), RData() As Byte
        Dim CoNo(2) As String
        Dim P_Cnt, R_Cnt, R_Cnt2, Set_Error As Integer

        Receive_STREG = True

        ReDim RData(255)

        '-------------[RCU]---------------
        Sal(0) = &H2
        Sal(1) = &H3
        Sal(2) = &H62
        Sal(3) = Log_No
        Sum_Check_Sub(Sal, 4)

        P_Cnt = Communication_232C(Sal, RData)

        If P_Cnt = 0 Then
            Receive_STREG = False
            Call Port_Close()
            Exit Function
        End If

        Select Case RData(0)
            Case STX
                If RDSum_Check_Sub(RData, P_Cnt) = False Then
                    Call Message_Disp(SUM_ERR, "")
                    Receive_STREG = False
                    Call Port_Close()
                    Exit Function
                End If
                If RData(2) <> Sal(2) Then
                    Set_Error = RData(3) * 256 + RData(4)
                    CoNo(0) = Format(RData(5), "0")
                    CoNo(1) = Format(RData(6), "0")
                    Call Error_Disp(RData(2), Set_Error, "", CoNo(0), CoNo(1))
                    Receive_STREG = False
                    Call Port_Close()
                    Exit Function
                End If
                R_Cnt2 = 0
                ' Payload is P_Cnt - 4 bytes, starting with the byte right after the command echo.
                For R_Cnt = 3 To P_Cnt - 2
                    R_Data(R_Cnt2) = RData(R_Cnt)
                    R_Cnt2 = R_Cnt2 + 1
                Next R_Cnt
            Case Else
                Call Message_Disp(NODATA, "")
                Receive_STREG = False
                Call Port_Close()
                Exit Function
        End Select
    End Function

    ''' <summary>
    ''' Sends command &amp;H14 over serial and expects only an echo with no payload. True means the
    ''' device accepted the command.
    ''' </summary>
    Public Function Trans_IPDEF() As Boolean
        Dim Sal(3), RData() As Byte
        Dim CoNo(2) As String
        Dim P_Cnt, Set_Error As Integer

        Trans_IPDEF = True

        ReDim RData(255)

        '-------------[RCU]---------------
        Sal(0) = &H2
        Sal(1) = &H2
        Sal(2) = &H14
        ' Checksum: 256 - (2 + &H14) = 234 = &HEA.
        Sal(3) = &HEA

        P_Cnt = Communication_232C(Sal, RData)

        If P_Cnt = 0 Then
            Trans_IPDEF = False
            Call Port_Close()
            Exit Function
        End If

        Select Case RData(0)
            Case STX

                If RDSum_Check_Sub(RData, P_Cnt) = False Then
                    Call Message_Disp(SUM_ERR, "")
                    Trans_IPDEF = False
                    Call Port_Close()
                    Exit Function
                End If
                If RData(2) <> Sal(2) Then
                    Set_Error = RData(3) * 256 + RData(4)
                    CoNo(0) = Format(RData(5), "0")
                    CoNo(1) = Format(RData(6), "0")
                    ' Reply &H82 is not shown as its own code. It is replaced by parameter error
                    ' 4097 under PARM_E, which Error_Disp shows as message 1001.
                    If RData(2) = &H82 Then
                        Call Error_Disp(PARM_E, 4097, "", "", "")
                    Else
                        Call Error_Disp(RData(2), Set_Error, "", CoNo(0), CoNo(1))
                    End If
                    Trans_IPDEF = False
                    Call Port_Close()
                    Exit Function
                End If
            Case Else
                Call Message_Disp(NODATA, "")
                Trans_IPDEF = False
                Call Port_Close()
                Exit Function
        End Select
    End Function

    ''' <summary>
    ''' Sends command &amp;H26 over serial and expects only the command echo; checksum 256 - (2 +
    ''' &amp;H26) = &amp;HD8.
    ''' </summary>
    Public Function Trans_ASR() As Boolean
        Dim Sal(3), RData() As Byte
        Dim CoNo(2) As String
        Dim P_Cnt, Set_Error As Integer

        Trans_ASR = True

        ReDim RData(255)

        '-------------[RCU]---------------
        Sal(0) = &H2
        Sal(1) = &H2
        Sal(2) = &H26
        Sal(3) = &HD8

        P_Cnt = Communication_232C(Sal, RData)

        If P_Cnt = 0 Then
            Trans_ASR = False
            Call Port_Close()
            Exit Function
        End If

        Select Case RData(0)
            Case STX

                If RDSum_Check_Sub(RData, P_Cnt) = False Then
                    Call Message_Disp(SUM_ERR, "")
                    Trans_ASR = False
                    Call Port_Close()
                    Exit Function
                End If
                If RData(2) <> Sal(2) Then
                    Set_Error = RData(3) * 256 + RData(4)
                    CoNo(0) = Format(RData(5), "0")
                    CoNo(1) = Format(RData(6), "0")
                    Call Error_Disp(RData(2), Set_Error, "", CoNo(0), CoNo(1))
                    Trans_ASR = False
                    Call Port_Close()
                    Exit Function
                End If
            Case Else
                Call Message_Disp(NODATA, "")
                Trans_ASR = False
                Call Port_Close()
                Exit Function
        End Select
    End Function

    ''' <summary>
    ''' Sends a caller-built serial frame unchanged. S_Data must already hold STX, a length byte
    ''' equal to its size minus 2, the command at index 2 and a valid checksum. The reply echo is
    ''' compared with S_Data(2).
    ''' </summary>
    Public Function Trans_DATA(ByVal S_Data() As Byte) As Boolean
        Dim RData() As Byte
        Dim CoNo(2) As String
        Dim P_Cnt, Set_Error As Integer

        Trans_DATA = True

        ReDim RData(255)

        P_Cnt = Communication_232C(S_Data, RData)

        If P_Cnt = 0 Then
            Trans_DATA = False
            Call Port_Close()
            Exit Function
        End If

        Select Case RData(0)
            Case STX

                If RDSum_Check_Sub(RData, P_Cnt) = False Then
                    Call Message_Disp(SUM_ERR, "")
                    Trans_DATA = False
                    Call Port_Close()
                    Exit Function
                End If
                If RData(2) <> S_Data(2) Then
                    Set_Error = RData(3) * 256 + RData(4)
                    CoNo(0) = Format(RData(5), "0")
                    CoNo(1) = Format(RData(6), "0")
                    ' Same substitution as Trans_IPDEF: reply &H82 becomes PARM_E with 4097.
                    If RData(2) = &H82 Then
                        Call Error_Disp(PARM_E, 4097, "", "", "")
                    Else
                        Call Error_Disp(RData(2), Set_Error, "", CoNo(0), CoNo(1))
                    End If
                    Trans_DATA = False
                    Call Port_Close()
                    Exit Function
                End If
            Case Else
                Call Message_Disp(NODATA, "")
                Trans_DATA = False
                Call Port_Close()
                Exit Function
        End Select
    End Function

    ''' <summary>
    ''' Sends command &amp;H42 over serial and expects only the echo; checksum 256 - (2 + &amp;H42)
    ''' = 188 = &amp;HBC.
    ''' </summary>
    Public Function Log_BUFSET() As Boolean
        Dim Sal(3), RData() As Byte
        Dim CoNo(2) As String
        Dim P_Cnt, Set_Error As Integer

        Log_BUFSET = True

        ReDim RData(255)

        Sal(0) = &H2
        Sal(1) = &H2
        Sal(2) = &H42
        Sal(3) = &HBC

        P_Cnt = Communication_232C(Sal, RData)

        If P_Cnt = 0 Then
            Log_BUFSET = False
            Call Port_Close()
            Exit Function
        End If

        Select Case RData(0)
            Case STX

                If RDSum_Check_Sub(RData, P_Cnt) = False Then
                    Call Message_Disp(SUM_ERR, "")
                    Log_BUFSET = False
                    Call Port_Close()
                    Exit Function
                End If
                If RData(2) <> Sal(2) Then
                    Set_Error = RData(3) * 256 + RData(4)
                    CoNo(0) = Format(RData(5), "0")
                    CoNo(1) = Format(RData(6), "0")
                    Call Error_Disp(RData(2), Set_Error, "", CoNo(0), CoNo(1))
                    Log_BUFSET = False
                    Call Port_Close()
                    Exit Function
                End If
            Case Else
                Call Message_Disp(NODATA, "")
                Log_BUFSET = False
                Call Port_Close()
                Exit Function
        End Select
    End Function

    ''' <summary>
    ''' Sends a caller-built serial frame and copies the reply payload from index 6 into R_Data,
    ''' setting D_Len to the number of bytes copied. Index 6 is three bytes later than the other
    ''' receive functions, so three header bytes after the command are skipped.
    ''' </summary>
    Public Function Log_TAKEDATA(ByVal S_Data() As Byte, ByRef R_Data() As Byte, ByRef D_Len As Integer) As Boolean
        Dim CoNo(2) As String
        Dim RData() As Byte
        Dim R_Cnt, P_Cnt, Set_Error As Integer

        Log_TAKEDATA = True

        ReDim RData(255)

        P_Cnt = Communication_232C(S_Data, RData)

        If P_Cnt = 0 Then
            Log_TAKEDATA = False
            Call Port_Close()
            Exit Function
        End If

        Select Case RData(0)
            Case STX

                If RDSum_Check_Sub(RData, P_Cnt) = False Then
                    Call Message_Disp(SUM_ERR, "")
                    Log_TAKEDATA = False
                    Call Port_Close()
                    Exit Function
                End If
                If RData(2) <> S_Data(2) Then
                    Set_Error = RData(3) * 256 + RData(4)
                    CoNo(0) = Format(RData(5), "0")
                    CoNo(1) = Format(RData(6), "0")
                    Call Error_Disp(RData(2), Set_Error, "", CoNo(0), CoNo(1))
                    Log_TAKEDATA = False
                    Call Port_Close()
                    Exit Function
                End If
                ' Copies indexes 6 to P_Cnt-2, excluding the checksum; R_Data must hold at least
                ' P_Cnt - 7 bytes.
                For R_Cnt = 6 To P_Cnt - 2
                    R_Data(R_Cnt - 6) = RData(R_Cnt)
                Next R_Cnt
                ' After the For loop, R_Cnt is one past its final value, P_Cnt - 1, so D_Len
                ' becomes P_Cnt - 7. A 20-byte reply gives 13 bytes; a reply of exactly 7 bytes
                ' gives 0.
                D_Len = R_Cnt - 6
            Case Else
                Call Message_Disp(NODATA, "")
                Log_TAKEDATA = False
                Call Port_Close()
                Exit Function
        End Select

    End Function

    ''' <summary>
    ''' Sends command &amp;H44 over serial and expects only the echo; checksum 256 - (2 + &amp;H44)
    ''' = 186 = &amp;HBA.
    ''' </summary>
    Public Function Log_INIT() As Boolean
        Dim Sal(3), RData() As Byte
        Dim CoNo(2) As String
        Dim P_Cnt, Set_Error As Integer

        Log_INIT = True

        ReDim RData(255)

        Sal(0) = &H2
        Sal(1) = &H2
        Sal(2) = &H44
        Sal(3) = &HBA

        P_Cnt = Communication_232C(Sal, RData)

        If P_Cnt = 0 Then
            Log_INIT = False
            Call Port_Close()
            Exit Function
        End If

        Select Case RData(0)
            Case STX

                If RDSum_Check_Sub(RData, P_Cnt) = False Then
                    Call Message_Disp(SUM_ERR, "")
                    Log_INIT = False
                    Call Port_Close()
                    Exit Function
                End If
                If RData(2) <> Sal(2) Then
                    Set_Error = RData(3) * 256 + RData(4)
                    CoNo(0) = Format(RData(5), "0")
                    CoNo(1) = Format(RData(6), "0")
                    Call Error_Disp(RData(2), Set_Error, "", CoNo(0), CoNo(1))
                    Log_INIT = False
                    Call Port_Close()
                    Exit Function
                End If
            Case Else
                Call Message_Disp(NODATA, "")
                Log_INIT = False
                Call Port_Close()
                Exit Function
        End Select
    End Function

    ''' <summary>
    ''' Sends command &amp;H45 over serial and expects only the echo; checksum 256 - (2 + &amp;H45)
    ''' = 185 = &amp;HB9.
    ''' </summary>
    Public Function Log_BUFINIT() As Boolean
        Dim Sal(3), RData() As Byte
        Dim CoNo(2) As String
        Dim P_Cnt, Set_Error As Integer

        Log_BUFINIT = True

        ReDim RData(255)

        Sal(0) = &H2
        Sal(1) = &H2
        Sal(2) = &H45
        Sal(3) = &HB9

        P_Cnt = Communication_232C(Sal, RData)

        If P_Cnt = 0 Then
            Log_BUFINIT = False
            Call Port_Close()
            Exit Function
        End If

        Select Case RData(0)
            Case STX

                If RDSum_Check_Sub(RData, P_Cnt) = False Then
                    Call Message_Disp(SUM_ERR, "")
                    Log_BUFINIT = False
                    Call Port_Close()
                    Exit Function
                End If
                If RData(2) <> Sal(2) Then
                    Set_Error = RData(3) * 256 + RData(4)
                    CoNo(0) = Format(RData(5), "0")
                    CoNo(1) = Format(RData(6), "0")
                    Call Error_Disp(RData(2), Set_Error, "", CoNo(0), CoNo(1))
                    Log_BUFINIT = False
                    Call Port_Close()
                    Exit Function
                End If
            Case Else
                Call Message_Disp(NODATA, "")
                Log_BUFINIT = False
                Call Port_Close()
                Exit Function
        End Select
    End Function

    '
    '以降　ETH
    '
    Public Function Trans_VER_ETH(ByRef Ver_RData As String) As Boolean
        ' Ethernet counterpart of Trans_VER. Requests carry only a count byte and the command,
        ' with no STX or checksum. The reply's command echo sits at index 1, so every error field
        ' is one index lower than in the serial form.
        Dim Sal(1), RData() As Byte
        Dim CoNo(2) As String
        Dim P_Cnt, Set_Error As Integer
        Dim Ret_Len As Short

        Trans_VER_ETH = True

        ReDim RData(255)

        '-------------[RCU]---------------
        Sal(0) = &H1
        ' Sal(0) equals the number of bytes after it: one here, and two in the requests that carry
        ' a parameter.
        Sal(1) = &H1


        P_Cnt = Communication_ETH(Sal, RData)

        If P_Cnt = 0 Then
            Trans_VER_ETH = False
            Call Port_Close()
            Exit Function
        End If

        ' There is no STX or checksum test on Ethernet: a reply is accepted whenever index 1
        ' echoes the command. Otherwise bytes 2 and 3 form the parameter code and bytes 4 and 5
        ' are connection numbers.
        If RData(1) <> Sal(1) Then
            Set_Error = RData(2) * 256 + RData(3)
            CoNo(0) = Format(RData(4), "0")
            CoNo(1) = Format(RData(5), "0")
            Call Error_Disp(RData(1), Set_Error, "", CoNo(0), CoNo(1))
            Trans_VER_ETH = False
            Call Port_Close()
            Exit Function
        End If
        ' Payload starts at index 2, after the count byte and the command echo. Two bytes in model
        ' 0 give four hex digits.
        Ret_Len = 2
        Ver_RData = ChangeRecvData(RData, 2, 0, Ret_Len)

    End Function

    ''' <summary>
    ''' Ethernet reset. Communication_ETH has no exception for &amp;H60, so this function fails when
    ''' the socket returns no bytes, unlike the serial version.
    ''' </summary>
    Public Function Trans_RESET_ETH() As Boolean
        Dim Sal(1), RData() As Byte
        Dim P_Cnt As Integer

        Dim INTERVAL As Double
        Dim START_TIME As Double

        Trans_RESET_ETH = True

        ReDim RData(255)

        '-------------[RCU]---------------
        Sal(0) = &H1
        Sal(1) = &H60

        P_Cnt = Communication_ETH(Sal, RData)

        If P_Cnt = 0 Then
            Trans_RESET_ETH = False
            Call Port_Close()
            Exit Function
        Else
            ' Same half-second pause as Trans_RESET; it runs only after a nonzero reply count.
            INTERVAL = 0.5
            START_TIME = VB.Timer '経過時間計測開始

            Do While VB.Timer < INTERVAL + START_TIME     '経過時間チェック
                System.Windows.Forms.Application.DoEvents()      '他アプリへ処理を委譲
            Loop
        End If
    End Function

    ''' <summary>
    ''' Ethernet form of Receive_RPMA: six bytes from index 2 become 12 hex characters in Mac_RData.
    ''' </summary>
    Public Function Receive_RPMA_ETH(ByRef Mac_RData As String) As Boolean
        Dim Sal(1), RData() As Byte
        Dim CoNo(2) As String
        Dim P_Cnt, Set_Error As Integer
        Dim Ret_Len As Short

        Receive_RPMA_ETH = True

        ReDim RData(255)

        '-------------[RCU]---------------
        Sal(0) = &H1
        Sal(1) = &H30


        P_Cnt = Communication_ETH(Sal, RData)

        If P_Cnt = 0 Then
            Receive_RPMA_ETH = False
            Call Port_Close()
            Exit Function
        End If

        If RData(1) <> Sal(1) Then
            Set_Error = RData(2) * 256 + RData(3)
            CoNo(0) = Format(RData(4), "0")
            CoNo(1) = Format(RData(5), "0")
            Call Error_Disp(RData(1), Set_Error, "", CoNo(0), CoNo(1))
            Receive_RPMA_ETH = False
            Call Port_Close()
            Exit Function
        End If
        Ret_Len = 2
        Mac_RData = ChangeRecvData(RData, 6, 0, Ret_Len)

    End Function

    ''' <summary>
    ''' Ethernet form of Receive_IPMON. R_Data must hold at least P_Cnt - 2 bytes, because there is
    ''' no trailing checksum to drop.
    ''' </summary>
    Public Function Receive_IPMON_ETH(ByRef R_Data() As Byte) As Boolean
        Dim Sal(1), RData() As Byte
        Dim CoNo(2) As String
        Dim P_Cnt, R_Cnt, R_Cnt2, Set_Error As Integer

        Receive_IPMON_ETH = True

        ReDim RData(255)

        '-------------[RCU]---------------
        Sal(0) = &H1
        Sal(1) = &H10


        P_Cnt = Communication_ETH(Sal, RData)

        If P_Cnt = 0 Then
            Receive_IPMON_ETH = False
            Call Port_Close()
            Exit Function
        End If

        If RData(1) <> Sal(1) Then
            Set_Error = RData(2) * 256 + RData(3)
            CoNo(0) = Format(RData(4), "0")
            CoNo(1) = Format(RData(5), "0")
            Call Error_Disp(RData(1), Set_Error, "", CoNo(0), CoNo(1))
            Receive_IPMON_ETH = False
            Call Port_Close()
            Exit Function
        End If
        R_Cnt2 = 0
        ' Copies indexes 2 to P_Cnt-1, up to and including the last byte. For an 18-byte reply,
        ' R_Data(0..15) receives 16 bytes.
        For R_Cnt = 2 To P_Cnt - 1
            R_Data(R_Cnt2) = RData(R_Cnt)
            R_Cnt2 = R_Cnt2 + 1
        Next R_Cnt
    End Function

    ''' <summary>
    ''' Ethernet form of Receive_TSKMON, command &amp;H12, copying P_Cnt - 2 payload bytes from
    ''' index 2.
    ''' </summary>
    Public Function Receive_TSKMON_ETH(ByRef R_Data() As Byte) As Boolean
        Dim Sal(1), RData() As Byte
        Dim CoNo(2) As String
        Dim P_Cnt, R_Cnt, R_Cnt2, Set_Error As Integer

        Receive_TSKMON_ETH = True

        ReDim RData(255)

        '-------------[RCU]---------------
        Sal(0) = &H1
        Sal(1) = &H12


        P_Cnt = Communication_ETH(Sal, RData)

        If P_Cnt = 0 Then
            Receive_TSKMON_ETH = False
            Call Port_Close()
            Exit Function
        End If

        If RData(1) <> Sal(1) Then
            Set_Error = RData(2) * 256 + RData(3)
            CoNo(0) = Format(RData(4), "0")
            CoNo(1) = Format(RData(5), "0")
            Call Error_Disp(RData(1), Set_Error, "", CoNo(0), CoNo(1))
            Receive_TSKMON_ETH = False
            Call Port_Close()
            Exit Function
        End If

        R_Cnt2 = 0
        For R_Cnt = 2 To P_Cnt - 1
            R_Data(R_Cnt2) = RData(R_Cnt)
            R_Cnt2 = R_Cnt2 + 1
        Next R_Cnt
    End Function

    ''' <summary>
    ''' Ethernet form of Receive_ASRMON, command &amp;H20, with the same payload layout as
    ''' Receive_IPMON_ETH.
    ''' </summary>
    Public Function Receive_ASRMON_ETH(ByRef R_Data() As Byte) As Boolean
        Dim Sal(1), RData() As Byte
        Dim CoNo(2) As String
        Dim P_Cnt, R_Cnt, R_Cnt2, Set_Error As Integer

        Receive_ASRMON_ETH = True

        ReDim RData(255)

        '-------------[RCU]---------------
        Sal(0) = &H1
        Sal(1) = &H20

        P_Cnt = Communication_ETH(Sal, RData)

        If P_Cnt = 0 Then
            Receive_ASRMON_ETH = False
            Call Port_Close()
            Exit Function
        End If

        If RData(1) <> Sal(1) Then
            Set_Error = RData(2) * 256 + RData(3)
            CoNo(0) = Format(RData(4), "0")
            CoNo(1) = Format(RData(5), "0")
            Call Error_Disp(RData(1), Set_Error, "", CoNo(0), CoNo(1))
            Receive_ASRMON_ETH = False
            Call Port_Close()
            Exit Function
        End If

        R_Cnt2 = 0
        For R_Cnt = 2 To P_Cnt - 1
            R_Data(R_Cnt2) = RData(R_Cnt)
            R_Cnt2 = R_Cnt2 + 1
        Next R_Cnt

    End Function

    ''' <summary>
    ''' Two-byte Ethernet request, so the count byte is &amp;H2, followed by command &amp;H22 and
    ''' the connection number. No checksum is added.
    ''' </summary>
    Public Function Receive_ConnectMON_ETH(ByVal Connect_No As Byte, ByRef R_Data() As Byte) As Boolean
        Dim Sal(2), RData() As Byte
        Dim CoNo(2) As String
        Dim P_Cnt, R_Cnt, R_Cnt2, Set_Error As Integer

        Receive_ConnectMON_ETH = True

        ReDim RData(255)

        '-------------[RCU]---------------
        Sal(0) = &H2
        Sal(1) = &H22
        Sal(2) = Connect_No

        P_Cnt = Communication_ETH(Sal, RData)

        If P_Cnt = 0 Then
            Receive_ConnectMON_ETH = False
            Call Port_Close()
            Exit Function
        End If

        If RData(1) <> Sal(1) Then
            Set_Error = RData(2) * 256 + RData(3)
            CoNo(0) = Format(RData(4), "0")
            CoNo(1) = Format(RData(5), "0")
            Call Error_Disp(RData(1), Set_Error, "", CoNo(0), CoNo(1))
            Receive_ConnectMON_ETH = False
            Call Port_Close()
            Exit Function
        End If
        R_Cnt2 = 0
        ' Starts at index 3, skipping the byte after the echo as the serial version does; the
        ' payload is P_Cnt - 3 bytes.
        For R_Cnt = 3 To P_Cnt - 1
            R_Data(R_Cnt2) = RData(R_Cnt)
            R_Cnt2 = R_Cnt2 + 1
        Next R_Cnt
    End Function

    ''' <summary>
    ''' Ethernet form of Receive_ASRMON_IO: count 2, command &amp;H24 and the connection number,
    ''' with payload copied from index 3.
    ''' </summary>
    Public Function Receive_ASRMON_IO_ETH(ByVal Connect_No As Byte, ByRef R_Data() As Byte) As Boolean
        Dim Sal(2), RData() As Byte
        Dim CoNo(2) As String
        Dim P_Cnt, R_Cnt, R_Cnt2, Set_Error As Integer

        Receive_ASRMON_IO_ETH = True

        ReDim RData(255)

        '-------------[RCU]---------------
        Sal(0) = &H2
        Sal(1) = &H24
        Sal(2) = Connect_No

        P_Cnt = Communication_ETH(Sal, RData)

        If P_Cnt = 0 Then
            Receive_ASRMON_IO_ETH = False
            Call Port_Close()
            Exit Function
        End If

        If RData(1) <> Sal(1) Then
            Set_Error = RData(2) * 256 + RData(3)
            CoNo(0) = Format(RData(4), "0")
            CoNo(1) = Format(RData(5), "0")
            Call Error_Disp(RData(1), Set_Error, "", CoNo(0), CoNo(1))
            Receive_ASRMON_IO_ETH = False
            Call Port_Close()
            Exit Function
        End If
        R_Cnt2 = 0
        For R_Cnt = 3 To P_Cnt - 1
            R_Data(R_Cnt2) = RData(R_Cnt)
            R_Cnt2 = R_Cnt2 + 1
        Next R_Cnt

    End Function

    ''' <summary>
    ''' Ethernet form of Receive_CONREG, command &amp;H61, with payload copied from index 2.
    ''' </summary>
    Public Function Receive_CONREG_ETH(ByRef R_Data() As Byte) As Boolean
        Dim Sal(1), RData() As Byte
        Dim CoNo(2) As String
        Dim P_Cnt, R_Cnt, R_Cnt2, Set_Error As Integer

        Receive_CONREG_ETH = True

        ReDim RData(255)

        '-------------[RCU]---------------
        Sal(0) = &H1
        Sal(1) = &H61


        P_Cnt = Communication_ETH(Sal, RData)

        If P_Cnt = 0 Then
            Receive_CONREG_ETH = False
            Call Port_Close()
            Exit Function
        End If

        If RData(1) <> Sal(1) Then
            Set_Error = RData(2) * 256 + RData(3)
            CoNo(0) = Format(RData(4), "0")
            CoNo(1) = Format(RData(5), "0")
            Call Error_Disp(RData(1), Set_Error, "", CoNo(0), CoNo(1))
            Receive_CONREG_ETH = False
            Call Port_Close()
            Exit Function
        End If
        R_Cnt2 = 0
        For R_Cnt = 2 To P_Cnt - 1
            R_Data(R_Cnt2) = RData(R_Cnt)
            R_Cnt2 = R_Cnt2 + 1
        Next R_Cnt
    End Function

    ''' <summary>
    ''' Ethernet form of Receive_STREG. It carries Log_No as a second byte but copies from index 2,
    ''' so the byte after the echo is kept.
    ''' </summary>
    Public Function Receive_STREG_ETH(ByVal Log_No As Byte, ByRef R_Data() As Byte) As Boolean
        Dim Sal(2), RData() As Byte
        Dim CoNo(2) As String
        Dim P_Cnt, R_Cnt, R_Cnt2, Set_Error As Integer

        Receive_STREG_ETH = True

        ReDim RData(255)

        '-------------[RCU]---------------
        Sal(0) = &H2
        Sal(1) = &H62
        Sal(2) = Log_No

        P_Cnt = Communication_ETH(Sal, RData)

        If P_Cnt = 0 Then
            Receive_STREG_ETH = False
            Call Port_Close()
            Exit Function
        End If

        If RData(1) <> Sal(1) Then
            Set_Error = RData(2) * 256 + RData(3)
            CoNo(0) = Format(RData(4), "0")
            CoNo(1) = Format(RData(5), "0")
            Call Error_Disp(RData(1), Set_Error, "", CoNo(0), CoNo(1))
            Receive_STREG_ETH = False
            Call Port_Close()
            Exit Function
        End If
        R_Cnt2 = 0
        For R_Cnt = 2 To P_Cnt - 1
            R_Data(R_Cnt2) = RData(R_Cnt)
            R_Cnt2 = R_Cnt2 + 1
        Next R_Cnt
    End Function

    ''' <summary>
    ''' Ethernet form of Trans_IPDEF: count 1, command &amp;H14, and only the echo is checked.
    ''' </summary>
    Public Function Trans_IPDEF_ETH() As Boolean
        Dim Sal(1), RData() As Byte
        Dim CoNo(2) As String
        Dim P_Cnt, Set_Error As Integer

        Trans_IPDEF_ETH = True

        ReDim RData(255)

        '-------------[RCU]---------------
        Sal(0) = &H1
        Sal(1) = &H14


        P_Cnt = Communication_ETH(Sal, RData)

        If P_Cnt = 0 Then
            Trans_IPDEF_ETH = False
            Call Port_Close()
            Exit Function
        End If

        If RData(1) <> Sal(1) Then
            Set_Error = RData(2) * 256 + RData(3)
            CoNo(0) = Format(RData(4), "0")
            CoNo(1) = Format(RData(5), "0")
            ' Same &H82 substitution as the serial version: it is shown as PARM_E with 4097.
            If RData(1) = &H82 Then
                Call Error_Disp(PARM_E, 4097, "", "", "")
            Else
                Call Error_Disp(RData(1), Set_Error, "", CoNo(0), CoNo(1))

            End If
            Trans_IPDEF_ETH = False
            Call Port_Close()
            Exit Function
        End If
    End Function

    ''' <summary>
    ''' Ethernet form of Trans_ASR: command &amp;H26, and only the echo is checked.
    ''' </summary>
    Public Function Trans_ASR_ETH() As Boolean
        Dim Sal(1), RData() As Byte
        Dim CoNo(2) As String
        Dim P_Cnt, Set_Error As Integer

        Trans_ASR_ETH = True

        ReDim RData(255)

        '-------------[RCU]---------------
        Sal(0) = &H1
        Sal(1) = &H26


        P_Cnt = Communication_ETH(Sal, RData)

        If P_Cnt = 0 Then
            Trans_ASR_ETH = False
            Call Port_Close()
            Exit Function
        End If

        If RData(1) <> Sal(1) Then
            Set_Error = RData(2) * 256 + RData(3)
            CoNo(0) = Format(RData(4), "0")
            CoNo(1) = Format(RData(5), "0")
            Call Error_Disp(RData(1), Set_Error, "", CoNo(0), CoNo(1))
            Trans_ASR_ETH = False
            Call Port_Close()
            Exit Function
        End If

    End Function

    ''' <summary>
    ''' Sends a caller-built Ethernet request unchanged. S_Data(0) is the count and S_Data(1) the
    ''' command that the reply must echo.
    ''' </summary>
    Public Function Trans_DATA_ETH(ByVal S_Data() As Byte) As Boolean
        Dim RData() As Byte
        Dim CoNo(2) As String
        Dim P_Cnt, Set_Error As Integer

        Trans_DATA_ETH = True

        ReDim RData(255)

        P_Cnt = Communication_ETH(S_Data, RData)

        If P_Cnt = 0 Then
            Trans_DATA_ETH = False
            Call Port_Close()
            Exit Function
        End If

        If RData(1) <> S_Data(1) Then
            Set_Error = RData(2) * 256 + RData(3)
            CoNo(0) = Format(RData(4), "0")
            CoNo(1) = Format(RData(5), "0")

            If RData(1) = &H82 Then
                Call Error_Disp(PARM_E, 4097, "", "", "")
            Else
                Call Error_Disp(RData(1), Set_Error, "", CoNo(0), CoNo(1))
            End If
            Trans_DATA_ETH = False
            Call Port_Close()
            Exit Function
        End If
    End Function

    ''' <summary>
    ''' Ethernet form of Log_BUFSET, command &amp;H42.
    ''' </summary>
    Public Function Log_BUFSET_ETH() As Boolean
        Dim Sal(1), RData() As Byte
        Dim CoNo(2) As String
        Dim P_Cnt, Set_Error As Integer

        Log_BUFSET_ETH = True

        ReDim RData(255)

        Sal(0) = &H1
        Sal(1) = &H42

        P_Cnt = Communication_ETH(Sal, RData)

        If P_Cnt = 0 Then
            Log_BUFSET_ETH = False
            Call Port_Close()
            Exit Function
        End If

        If RData(1) <> Sal(1) Then
            Set_Error = RData(2) * 256 + RData(3)
            CoNo(0) = Format(RData(4), "0")
            CoNo(1) = Format(RData(5), "0")
            Call Error_Disp(RData(1), Set_Error, "", CoNo(0), CoNo(1))
            Log_BUFSET_ETH = False
            Call Port_Close()
            Exit Function
        End If
    End Function


    ''' <summary>
    ''' Ethernet form of Log_TAKEDATA. Payload starts at index 5, three bytes after the echo at
    ''' index 1 and the two bytes that follow it, and runs to the last byte.
    ''' </summary>
    Public Function Log_TAKEDATA_ETH(ByVal S_Data() As Byte, ByRef R_Data() As Byte, ByRef D_Len As Integer) As Boolean
        Dim CoNo(2) As String
        Dim RData() As Byte
        Dim R_Cnt, P_Cnt, Set_Error As Integer

        Log_TAKEDATA_ETH = True

        ReDim RData(255)

        P_Cnt = Communication_ETH(S_Data, RData)

        If P_Cnt = 0 Then
            Log_TAKEDATA_ETH = False
            Call Port_Close()
            Exit Function
        End If

        If RData(1) <> S_Data(1) Then
            Set_Error = RData(2) * 256 + RData(3)
            CoNo(0) = Format(RData(4), "0")
            CoNo(1) = Format(RData(5), "0")
            Call Error_Disp(RData(1), Set_Error, "", CoNo(0), CoNo(1))
            Log_TAKEDATA_ETH = False
            Call Port_Close()
            Exit Function
        End If

        ' R_Data must hold at least P_Cnt - 5 bytes.
        For R_Cnt = 5 To P_Cnt - 1
            R_Data(R_Cnt - 5) = RData(R_Cnt)
        Next R_Cnt
        ' After the loop, R_Cnt equals P_Cnt, so D_Len is P_Cnt - 5. An 18-byte reply gives 13.
        D_Len = R_Cnt - 5

    End Function

    ''' <summary>
    ''' Ethernet form of Log_INIT, command &amp;H44.
    ''' </summary>
    Public Function Log_INIT_ETH() As Boolean
        Dim Sal(1), RData() As Byte
        Dim CoNo(2) As String
        Dim P_Cnt, Set_Error As Integer

        Log_INIT_ETH = True

        ReDim RData(255)

        Sal(0) = &H1
        Sal(1) = &H44

        P_Cnt = Communication_ETH(Sal, RData)

        If P_Cnt = 0 Then
            Log_INIT_ETH = False
            Call Port_Close()
            Exit Function
        End If

        If RData(1) <> Sal(1) Then
            Set_Error = RData(2) * 256 + RData(3)
            CoNo(0) = Format(RData(4), "0")
            CoNo(1) = Format(RData(5), "0")
            Call Error_Disp(RData(1), Set_Error, "", CoNo(0), CoNo(1))
            Log_INIT_ETH = False
            Call Port_Close()
            Exit Function
        End If
    End Function

    ''' <summary>
    ''' Ethernet form of Log_BUFINIT, command &amp;H45.
    ''' </summary>
    Public Function Log_BUFINIT_ETH() As Boolean
        Dim Sal(1), RData() As Byte
        Dim CoNo(2) As String
        Dim P_Cnt, Set_Error As Integer

        Log_BUFINIT_ETH = True

        ReDim RData(255)

        Sal(0) = &H1
        Sal(1) = &H45

        P_Cnt = Communication_ETH(Sal, RData)

        If P_Cnt = 0 Then
            Log_BUFINIT_ETH = False
            Call Port_Close()
            Exit Function
        End If

        If RData(1) <> Sal(1) Then
            Set_Error = RData(2) * 256 + RData(3)
            CoNo(0) = Format(RData(4), "0")
            CoNo(1) = Format(RData(5), "0")
            Call Error_Disp(RData(1), Set_Error, "", CoNo(0), CoNo(1))
            Log_BUFINIT_ETH = False
            Call Port_Close()
            Exit Function
        End If
    End Function


#End Region

#Region "Error Code-Message Translate"
    ''' <summary>
    ''' Converts D_Len bytes of Bin_R, starting at index D_Cnt, into text. D_Model selects hex (0 or
    ''' 4), two-byte-aware string (1), single-byte characters (2) or a decimal number (3). D_Cnt is
    ''' ByRef and is left just past the last byte consumed, so calls can be chained. Any other model
    ''' returns "".
    ''' </summary>
    Public Function ChangeRecvData(ByRef Bin_R() As Byte, ByVal D_Len As Short, ByVal D_Model As Short, ByRef D_Cnt As Short) As String

        Dim I As Short
        Dim RetData As String
        Dim Te As Short
        Dim Te_String As String
        Dim Te_Len As Byte


        RetData = ""

        Select Case D_Model
            ' Each byte becomes exactly two uppercase hex digits: Hex(5) is "5" and Right("0" &
            ' "5", 2) gives "05".
            Case 0, 4 'Hex
                For I = 1 To D_Len
                    RetData = RetData & Right("0" & Hex(Bin_R(D_Cnt)), 2)
                    D_Cnt = D_Cnt + 1
                Next I
            ' D_Len counts bytes, not characters. A lead byte of &H80 or above outside &HA0 to
            ' &HDF is joined with the next byte into one 16-bit code. For bytes &H41, &H88, &H9F,
            ' &H42 with D_Len 4, the loop takes "A", then one two-byte character, then "B".
            Case 1 'String
                For I = 1 To D_Len
                    If Bin_R(D_Cnt) >= &H80 Then
                        ' Bytes &HA0 to &HDF are emitted as single characters.
                        If Bin_R(D_Cnt) >= &HA0 And Bin_R(D_Cnt) <= &HDF Then
                            RetData = RetData & Chr(Bin_R(D_Cnt))
                            D_Cnt = D_Cnt + 1
                        Else
                            Te_String = Hex(Bin_R(D_Cnt))
                            Te_Len = &H2
                            ' The trailing byte is padded to two hex digits before joining, so
                            ' lead &H88 and trail &H0F form "880F", not "88F".
                            Te_String = Te_String & ZeroMsk(Hex(Bin_R(D_Cnt + 1)), Te_Len)
                            Te = Val("&H" & Te_String)
                            RetData = RetData & Chr(Te)
                            D_Cnt = D_Cnt + 2
                            I = I + 1
                        End If

                    Else
                        RetData = RetData & Chr(Bin_R(D_Cnt))
                        D_Cnt = D_Cnt + 1
                    End If
                Next I
            ' One character per byte via Chr, with no special handling of high bytes.
            Case 2 'ASCII
                For I = 1 To D_Len
                    RetData = RetData & Chr(Bin_R(D_Cnt))
                    D_Cnt = D_Cnt + 1
                Next
            ' Concatenates the bytes as hex digits and then converts the whole string to decimal
            ' text; bytes &H01, &H00 give "0100" and then "256". Te_Len is a Byte, so D_Len above
            ' 127 would overflow it.
            Case 3  '10進数
                For I = 1 To D_Len
                    RetData = RetData & Right("0" & Hex(Bin_R(D_Cnt)), 2)
                    D_Cnt = D_Cnt + 1
                Next
                Te_Len = Len(RetData)
                RetData = HexToDec(RetData, Te_Len)
        End Select

        ChangeRecvData = RetData

    End Function

    ''' <summary>
    ''' Stores the serial checksum at Bin_S(D_Cnt): the two's complement of the sum of bytes 1 to
    ''' D_Cnt-1, so the STX at index 0 is excluded. For request 02 03 22 01 the sum is 38 and the
    ''' stored value is 218 (&amp;HDA). A zero sum stores 0.
    ''' </summary>
    Public Sub Sum_Check_Sub(ByVal Bin_S() As Byte, ByVal D_Cnt As Integer)
        Dim SumData As Short
        Dim I As Integer

        SumData = 0

        ' The loop runs from 1 to D_Cnt-1, so D_Cnt must be the index of the checksum slot, which
        ' is also the frame length minus one.
        For I = 1 To D_Cnt - 1
            SumData = SumData + Bin_S(I)
            ' Subtracting 256 when the sum reaches it keeps the running sum between 0 and 255.
            If SumData >= 256 Then SumData = SumData - 256
        Next I

        ' A zero sum is left as 0, because 256 - 0 would not fit in a byte; otherwise 256 - sum is
        ' a value from 1 to 255.
        If SumData <> 0 Then
            SumData = 256 - (SumData And &HFF)
        End If

        ' Bin_S is ByVal, but the array is a reference type, so this write changes the caller's
        ' array.
        Bin_S(D_Cnt) = CByte(SumData)
    End Sub

    ''' <summary>
    ''' Recomputes the serial checksum over bytes 1 to R_Cnt-2 and compares it with the last
    ''' received byte, Bin_R(R_Cnt-1). The arithmetic is the same as Sum_Check_Sub's.
    ''' </summary>
    Private Function RDSum_Check_Sub(ByRef Bin_R() As Byte, ByRef R_Cnt As Integer) As Boolean
        Dim SumData As Short
        Dim I As Integer

        SumData = 0
        ' R_Cnt is the received byte count, so R_Cnt-2 is the last data byte before the checksum.
        For I = 1 To R_Cnt - 2
            SumData = SumData + Bin_R(I)
            If SumData >= 256 Then SumData = SumData - 256
        Next I

        If SumData <> 0 Then
            SumData = 256 - (SumData And &HFF)
        End If

        If Bin_R(I) = CByte(SumData) Then
            RDSum_Check_Sub = True
        Else
            RDSum_Check_Sub = False
        End If
    End Function

    ''' <summary>
    ''' Performs one serial request/reply exchange. It returns the number of reply bytes placed in
    ''' RData_W, 1 for command &amp;H60, or 0 after showing a timeout or overflow message. The reply
    ''' length comes from byte 1 of the reply, not from the caller.
    ''' </summary>
    Private Function Communication_232C(ByVal SData_W() As Byte, ByRef RData_W() As Byte) As Integer
        Dim R_Cnt As Integer = 0
        Dim R_Data As Integer = 0
        Dim RBuf_Size As Integer
        '
        Communication_232C = 0

        ' CTRLCHK arms the timeout by loading TimeOutCount and enabling tmr1000ms; it always
        ' returns True.
        If CTRLCHK() = False Then
            Call Message_Disp(TIMEOUT_ERR, "")
            Exit Function
        End If

        ' Discarding both buffers first stops bytes left from an earlier, abandoned exchange from
        ' being read as the start of this reply.
        frmMain.SerialPort1.DiscardInBuffer()
        frmMain.SerialPort1.DiscardOutBuffer()

        RBuf_Size = SData_W.Length

        frmMain.SerialPort1.Write(SData_W, 0, RBuf_Size)
        ' Command &H60 returns 1 right after writing, because no reply is read for it. Every other
        ' command waits for a framed reply.
        If SData_W(2) = &H60 Then
            Communication_232C = &H1
        Else

            R_Cnt = 0
            ' 256 is a temporary target until byte 1 of the reply supplies the real length.
            RBuf_Size = 256
            Do
                'Message Get
                Application.DoEvents()

                ' The only exit when no complete reply arrives. TimeOutCount must reach zero while
                ' tmr1000ms is enabled; the function then returns 0.
                If TimeOutCount <= 0 Then
                    Call Message_Disp(TIMEOUT_ERR, "")
                    frmMain.tmr1000ms.Enabled = False
                    Exit Function
                End If

                ' Bytes are read one at a time as they arrive, with DoEvents in between, so the UI
                ' stays responsive.
                If frmMain.SerialPort1.BytesToRead >= 1 Then
                    R_Data = frmMain.SerialPort1.ReadByte()

                    RData_W(R_Cnt) = CByte(R_Data)

                    ' Byte 1 is the reply's length field; the whole frame is that value plus 2. A
                    ' length byte of 254 gives 256 bytes, which exactly fills RData_W(0..255), and
                    ' 255 gives 257, which is rejected.
                    If R_Cnt = 1 Then
                        RBuf_Size = CInt(R_Data + 2)
                        If RBuf_Size > 256 Then
                            Call Message_Disp(RCV_OVER, "")
                            ' R_Cnt is reset so the function returns 0 and the caller treats the
                            ' overflow as a failed exchange.
                            R_Cnt = 0
                            Exit Do
                        End If
                    End If

                    R_Cnt = R_Cnt + 1
                    ' Stops as soon as the declared number of bytes has been stored; any extra
                    ' bytes stay in the port buffer until the next DiscardInBuffer.
                    If RBuf_Size <= R_Cnt Then Exit Do
                End If
            Loop
            ' On success R_Cnt equals the declared frame length, which callers pass on as P_Cnt.
            Communication_232C = R_Cnt
            frmMain.tmr1000ms.Enabled = False
        End If
    End Function
    ''' <summary>
    ''' Resets TimeOutCount from TimeOutMstD and enables tmr1000ms before each serial exchange. It
    ''' always returns True.
    ''' </summary>
    Private Function CTRLCHK() As Boolean
        CTRLCHK = True

        TimeOutCount = TimeOutMstD
        ' timer set
        frmMain.tmr1000ms.Enabled = True
    End Function

    ''' <summary>
    ''' Performs one exchange through SocketClass. It returns the count reported by
    ''' SocketSend_Receive, or 0 when that count exceeds the 256-byte buffer.
    ''' </summary>
    Private Function Communication_ETH(ByVal SData_W() As Byte, ByRef RData_W() As Byte) As Integer
        Dim returnData As Integer

        Communication_ETH = 0
        returnData = SocketClass.SocketSend_Receive(SData_W, RData_W)

        ' Counts above 256 are reported as RCV_OVER and returned as 0, so callers take their
        ' failure path.
        If returnData > 256 Then
            Call Message_Disp(RCV_OVER, "")
            Exit Function
        Else
            Communication_ETH = returnData
        End If

    End Function

    ''' <summary>
    ''' Shows a device error code as a message box in the language selected by Speech_F. Code
    ''' &amp;HE0 takes its detail from Parm_Error. CoNo1 and CoNo2 fill in connection or task
    ''' numbers, and the caption is Err_Title, or else PSTEXT or a field name chosen by the code.
    ''' </summary>
    Public Sub Error_Disp(ByVal Err_Code As Byte, ByVal Parm_Error As Integer, ByVal Err_Title As String, Optional ByVal CoNo1 As String = "", Optional ByVal CoNo2 As String = "")
        Dim CoNo(2) As String
        Dim Err_Msg As String
        Dim Err_Addinf As String
        Dim wParm_Error As Integer

        ' An empty Err_Title selects the default caption; many &HE0 cases below then replace it
        ' with the name of the offending field. A non-empty title is always kept.
        If Err_Title = "" Then
            Err_Addinf = PSTEXT
        Else
            Err_Addinf = Err_Title
        End If

        ' Speech_F 0 selects the Japanese table; any nonzero value uses the English table in the
        ' Else branch.
        If Speech_F = 0 Then
            Select Case Err_Code
                Case &H80  '-- 日本語 --
                    Err_Msg = "データ長エラー"
                Case &H81
                    Err_Msg = "コマンドエラー"
                Case &H82
                    Err_Msg = "モードエラー"
                Case &H83
                    Err_Msg = "先頭コードエラー"
                Case &H84
                    Err_Msg = "サムエラー"
                Case &H85
                    Err_Msg = "サイズエラー"
                Case &H86
                    Err_Msg = "MAC桁数異常"
                Case &H87
                    Err_Msg = "ASRコネクションNo.エラー"
                Case &HE0
                    wParm_Error = Parm_Error

                    ' Parm_Error is the big-endian value built from the reply's two parameter
                    ' bytes. Each case is written in decimal with its hex digits in the trailing
                    ' comment: 4097 = &H1001, shown as "1001".
                    Select Case wParm_Error
                        Case 4097 '1001
                            Err_Msg = "1001 ディップスイッチ設定が「通信パラメータ設定モード」になっていません"
                        Case 4353 '1101
                            Err_Msg = "1101 IPアドレスに「0.0.0.0」または「255.255.255.255」が入力されています"
                            If Err_Title = "" Then
                                Err_Addinf = "IP address."
                            End If
                        Case 4354 '1102
                            Err_Msg = "1102 サブネットマスクに「255.0.0.0～255.255.255.248」以外の値が入力されています"
                            If Err_Title = "" Then
                                Err_Addinf = "Subnet mask."
                            End If
                        Case 4355 '1103
                            Err_Msg = "1103 デフォルトゲートウェイアドレスに「255.255.255.255」が入力されています"
                            If Err_Title = "" Then
                                Err_Addinf = "Default gateway."
                            End If
                        Case 4356 '1104
                            Err_Msg = "1104 サブネットマスクに「255.255.255.255」が入力されています"
                            If Err_Title = "" Then
                                Err_Addinf = "Subnet mask."
                            End If
                        Case 4609 '1201
                            Err_Msg = "1201 自己診断用相手局IPアドレスに「0.0.0.0」または「255.255.255.255」が" & vbCrLf & _
                                      "入力されています"
                            If Err_Title = "" Then
                                Err_Addinf = "Other station for Diagnosis IP address."
                            End If
                        Case 4610 '1202
                            Err_Msg = "1202 自己診断用ポート番号に不正な数字や文字が入力されています"
                            If Err_Title = "" Then
                                Err_Addinf = "Other station for Diagnosis Port No."
                            End If

                        ' When the caller passes no connection number, the letter "m", "n" or "p"
                        ' is shown in its place. Trans_ functions pass the reply's connection byte
                        ' formatted as decimal text.
                        Case 4611 '1203
                            CoNo(0) = "m"
                            If CoNo1 <> "" Then
                                CoNo(0) = CoNo1
                            End If
                            Err_Msg = "1203 自己診断用ポート番号とASRコネクション" & CoNo(0) & "に設定されたポート番号が" & vbCrLf & _
                                      "一致（衝突）しています"
                            If Err_Title = "" Then
                                Err_Addinf = "Other station for Diagnosis Port No."
                            End If
                        Case 4612 '1204
                            CoNo(0) = "p"
                            If CoNo1 <> "" Then
                                CoNo(0) = CoNo1
                            End If
                            Err_Msg = "1204 自己診断用ポート番号とタスクコードコネクション" & CoNo(0) & "に設定されたポート番号が" & vbCrLf & _
                                      "一致（衝突）しています"
                            If Err_Title = "" Then
                                Err_Addinf = "Other station for Diagnosis Port No."
                            End If
                        Case 4865 '1301
                            CoNo(0) = "p"
                            If CoNo1 <> "" Then
                                CoNo(0) = CoNo1
                            End If
                            Err_Msg = "1301 タスクコード" & CoNo(0) & "へ設定されたポート番号に不正な数字や文字が入力されています"
                            If Err_Title = "" Then
                                Err_Addinf = "Task Code Logical Port No."
                            End If
                        Case 4867 '1303
                            Err_Msg = "1303 タスクコード用タイムアウト値に不正な数字や文字が入力されています"
                            If Err_Title = "" Then
                                Err_Addinf = "Timeout value."
                            End If
                        Case 4869 '1305
                            CoNo(0) = "m"
                            If CoNo1 <> "" Then
                                CoNo(0) = CoNo1
                            End If
                            Err_Msg = "1305 タスクコードポート番号とASRコネクション" & CoNo(0) & "に設定されたポート番号が" & vbCrLf & _
                                      "一致（衝突）しています"
                            If Err_Title = "" Then
                                Err_Addinf = "Task Code Logical Port No."
                            End If
                        Case 4870 '1306
                            Err_Msg = "1306 通信速度/タイプに不正な値が設定されています"
                        Case 8449  '2101
                            CoNo(0) = "n"
                            If CoNo1 <> "" Then
                                CoNo(0) = CoNo1
                            End If
                            Err_Msg = "2101 自局ASRコネクション" & CoNo(0) & "のポート番号に不正な数字や文字が入力されています"
                            If Err_Title = "" Then
                                Err_Addinf = "Connection" & CoNo(0) & ". Own Port No."
                            End If
                        Case 8450 '2102
                            CoNo(0) = "n"
                            If CoNo1 <> "" Then
                                CoNo(0) = CoNo1
                            End If
                            Err_Msg = "2102 ASRコネクション" & CoNo(0) & "の設定においてASR通信相手局IPアドレスに「0.0.0.0」または" & vbCrLf & _
                                      "「255.255.255.255」が入力されています"
                            If Err_Title = "" Then
                                Err_Addinf = "Connection" & CoNo(0) & ". IP address."
                            End If
                        Case 8451 '2103
                            CoNo(0) = "n"
                            If CoNo1 <> "" Then
                                CoNo(0) = CoNo1
                            End If
                            Err_Msg = "2103 ASRコネクション" & CoNo(0) & "の設定において，ASR通信相手局ポート番号に不正な数字や文字が" & vbCrLf & _
                                      "入力されています"
                            If Err_Title = "" Then
                                Err_Addinf = "Connection" & CoNo(0) & ". Other Port No."
                            End If
                        Case 8452 '2104
                            CoNo(0) = "n"
                            If CoNo1 <> "" Then
                                CoNo(0) = CoNo1
                            End If
                            Err_Msg = "2104 ASRコネクション" & CoNo(0) & "の設定において，周期送信時間に不正な数字や文字が入力されています"
                            If Err_Title = "" Then
                                Err_Addinf = "Connection" & CoNo(0) & ". Cyclic Time."
                            End If
                        Case 8453 '2105
                            Err_Msg = "2105 ASRコネクションタイムアウト値に不正な数字や文字が入力されています"
                            If Err_Title = "" Then
                                Err_Addinf = "Timeout value."
                            End If
                        ' The only two-number case: CoNo1 and CoNo2 name the two connections whose
                        ' port numbers collide.
                        Case 8454 '2106
                            CoNo(0) = "n"
                            If CoNo1 <> "" Then
                                CoNo(0) = CoNo1
                            End If
                            CoNo(1) = "m"
                            If CoNo2 <> "" Then
                                CoNo(1) = CoNo2
                            End If
                            Err_Msg = "2106 自局ASRコネクション" & CoNo(0) & "に設定されたポート番号と自局ASRコネクション" & CoNo(1) & "に" & vbCrLf & _
                                      "設定されたポート番号が一致（衝突）しています"
                            If Err_Title = "" Then
                                Err_Addinf = "Own Port No."
                            End If
                        Case 8455 '2107
                            CoNo(0) = "n"
                            If CoNo1 <> "" Then
                                CoNo(0) = CoNo1
                            End If
                            CoNo(1) = "p"
                            If CoNo2 <> "" Then
                                CoNo(1) = CoNo2
                            End If
                            Err_Msg = "2107 自局ASRコネクション" & CoNo(0) & "に設定されたポート番号とタスクコード" & CoNo(1) & "に" & vbCrLf & _
                                      "設定されたポート番号が一致（衝突）しています"
                            If Err_Title = "" Then
                                Err_Addinf = "Connection" & CoNo(0) & ". Own Port No."
                            End If
                        Case 8456 '2108
                            CoNo(0) = "n"
                            If CoNo1 <> "" Then
                                CoNo(0) = CoNo1
                            End If
                            Err_Msg = "2108 自局ASRコネクション" & CoNo(0) & "に設定されたポート番号と自己診断用ポート番号が" & vbCrLf & _
                                      "一致（衝突）しています"
                            If Err_Title = "" Then
                                Err_Addinf = "Connection" & CoNo(0) & ". Own Port No."
                            End If
                        Case 8457 '2109
                            CoNo(0) = "n"
                            If CoNo1 <> "" Then
                                CoNo(0) = CoNo1
                            End If
                            Err_Msg = "2109 自局ASRコネクション" & CoNo(0) & "を能動局に指定しているにも関わらず" & vbCrLf & _
                                      "相手局指定に「Optional（任意）」を選択しています"
                            If Err_Title = "" Then
                                Err_Addinf = "Connection" & CoNo(0) & "."
                            End If
                        Case 8706 '2202
                            CoNo(0) = "n"
                            If CoNo1 <> "" Then
                                CoNo(0) = CoNo1
                            End If
                            Err_Msg = "2202 ASRコネクション" & CoNo(0) & "の設定において，受信先エリア指定の先頭I/Oアドレスに" & vbCrLf & _
                                      "不正な数字や文字が入力されています"
                            If Err_Title = "" Then
                                Err_Addinf = "ASR I/O Area" & CoNo(0) & ". Receive Area."
                            End If
                        Case 8707 '2203
                            CoNo(0) = "n"
                            If CoNo1 <> "" Then
                                CoNo(0) = CoNo1
                            End If
                            Err_Msg = "2203 ASRコネクション" & CoNo(0) & "の設定において，受信先エリア指定のサイズに" & vbCrLf & _
                                      "不正な数字や文字が入力されています(1～727)"
                            If Err_Title = "" Then
                                Err_Addinf = "ASR I/O Area" & CoNo(0) & ". Receive Area."
                            End If
                        Case 8708 '2204
                            CoNo(0) = "n"
                            If CoNo1 <> "" Then
                                CoNo(0) = CoNo1
                            End If
                            Err_Msg = "2204 ASRコネクション" & CoNo(0) & "の設定において，指定した受信先エリアのデータサイズは" & vbCrLf & _
                                      "CPUモジュールがサポートするI/O点数の範囲を超えています"
                            If Err_Title = "" Then
                                Err_Addinf = "ASR I/O Area" & CoNo(0) & ". Receive Area."
                            End If
                        Case 8962 '2302
                            CoNo(0) = "n"
                            If CoNo1 <> "" Then
                                CoNo(0) = CoNo1
                            End If
                            Err_Msg = "2302 ASRコネクション" & CoNo(0) & "の設定において，送信元エリア指定の先頭I/Oアドレスに" & vbCrLf & _
                                      "不正な数字や文字が入力されています"
                            If Err_Title = "" Then
                                Err_Addinf = "ASR I/O Area" & CoNo(0) & ". Send Area."
                            End If
                        Case 8963 '2303
                            CoNo(0) = "n"
                            If CoNo1 <> "" Then
                                CoNo(0) = CoNo1
                            End If
                            Err_Msg = "2303 ASRコネクション" & CoNo(0) & "の設定において，送信元エリア指定のサイズに" & vbCrLf & _
                                      "不正な数字や文字が入力されています(1～727, 1～11632)"
                            If Err_Title = "" Then
                                Err_Addinf = "ASR I/O Area" & CoNo(0) & ". Send Area."
                            End If
                        Case 8964 '2304
                            CoNo(0) = "n"
                            If CoNo1 <> "" Then
                                CoNo(0) = CoNo1
                            End If
                            Err_Msg = "2304 ASRコネクション" & CoNo(0) & "の設定において，指定した送信元エリアのデータサイズは" & vbCrLf & _
                                      "CPUモジュールがサポートするI/O点数の範囲を超えています"
                            If Err_Title = "" Then
                                Err_Addinf = "ASR I/O Area" & CoNo(0) & ". Send Area."
                            End If
                        Case 8965 '2305
                            CoNo(0) = "n"
                            If CoNo1 <> "" Then
                                CoNo(0) = CoNo1
                            End If
                            Err_Msg = "2305 ASRコネクション" & CoNo(0) & "の設定において，全アイテムの送信データサイズの合計が" & vbCrLf & _
                                      "727ワードを超えています"
                            If Err_Title = "" Then
                                Err_Addinf = "ASR I/O Area" & CoNo(0) & ". Send Area."
                            End If
                        Case 8966 '2306
                            Err_Msg = "2306 送信元エリア指定のアイテム番号が重複しています"
                            If Err_Title = "" Then
                                Err_Addinf = "Item No."
                            End If
                        Case 9217 '2401
                            Err_Msg = "2401 アップロードするファイル名が，setup.dat以外になっています"
                        Case 9473 '2501
                            Err_Msg = "2501 User name入力ボックスが空欄です"
                        Case 9474 '2502
                            Err_Msg = "2502 Password入力ボックスとPassword確認用入力ボックスの文字列が不一致です"
                        Case 9729  '2601
                            CoNo(0) = "n"
                            If CoNo1 <> "" Then
                                CoNo(0) = CoNo1
                            End If
                            Err_Msg = "2601 ASRコネクション" & CoNo(0) & "の設定において，オープンリトライ回数に" & vbCrLf & _
                                      "不正な数字や文字が入力されています"
                            If Err_Title = "" Then
                                Err_Addinf = "Connection" & CoNo(0) & ". Open Retry Times."
                            End If
                        Case 9730  '2602
                            CoNo(0) = "n"
                            If CoNo1 <> "" Then
                                CoNo(0) = CoNo1
                            End If
                            Err_Msg = "2602 ASRコネクション" & CoNo(0) & "の設定において，オープンリトライ間隔に不正な数字や文字が" & vbCrLf & _
                                      "入力されています（リトライ回数≠0回、間隔0秒でエラー）"
                            If Err_Title = "" Then
                                Err_Addinf = "Connection" & CoNo(0) & ". Open Retry Interval."
                            End If
                        ' Parameter codes without a case fall back to the undefined-code message.
                        Case Else
                            Err_Msg = "未定義コードを受信しました"
                    End Select
                ' &HF0 and &HF1 are the flash erase and write failures, shown by the English table
                ' as "Flash erase error." and "Flash write error.".
                Case &HF0
                    Err_Msg = "FROMイレース失敗"
                Case &HF1
                    Err_Msg = "FROM書き込み失敗"
                ' Any reply code not listed, including unexpected echo values, is shown as the
                ' undefined-code message.
                Case Else
                    Err_Msg = "未定義コードを受信しました"
            End Select
        Else
            ' English table, with the same codes and caption rules as the Japanese table above.
            Select Case Err_Code
                '-- English --
                Case &H80
                    Err_Msg = "Data length error."
                Case &H81
                    Err_Msg = "Command error."
                Case &H82
                    Err_Msg = "Mode error."
                Case &H83
                    Err_Msg = "First code error."
                Case &H84
                    Err_Msg = "Sum check error."
                Case &H85
                    Err_Msg = "Data size error."
                Case &H86
                    Err_Msg = "MAC address digit number error."
                Case &H87
                    Err_Msg = "ASR connection No. error."
                Case &HE0
                    wParm_Error = Parm_Error

                    Select Case wParm_Error
                        ' 4097 is also the code Trans_IPDEF and Trans_DATA substitute for reply
                        ' &H82.
                        Case 4097 '1001
                            Err_Msg = "1001 Operation mode : Is not Configuration mode."
                        Case 4353 '1101
                            Err_Msg = "1101 Own station address: IP address is incorrect."
                            If Err_Title = "" Then
                                Err_Addinf = "IP address."
                            End If
                        Case 4354 '1102
                            Err_Msg = "1102 Own station address: Subnet mask is incorrect."
                            If Err_Title = "" Then
                                Err_Addinf = "Subnet mask."
                            End If
                        Case 4355 '1103
                            Err_Msg = "1103 Own station address: Default Gateway address is incorrect."
                            If Err_Title = "" Then
                                Err_Addinf = "Default gateway."
                            End If
                        Case 4356 '1104
                            Err_Msg = "1104 Own station address: IP address or Subnet mask is incorrect."
                            If Err_Title = "" Then
                                Err_Addinf = "Subnet mask."
                            End If
                        Case 4609 '1201
                            Err_Msg = "1201 TEST mode: IP address is incorrect."
                            If Err_Title = "" Then
                                Err_Addinf = "Other station for Diagnosis IP address."
                            End If
                        Case 4610 '1202
                            Err_Msg = "1202 TEST mode: Port No. is incorrect."
                            If Err_Title = "" Then
                                Err_Addinf = "Other station for Diagnosis Port No."
                            End If
                        Case 4611 '1203
                            CoNo(0) = "m"
                            If CoNo1 <> "" Then
                                CoNo(0) = CoNo1
                            End If
                            Err_Msg = "1203 TEST mode: Port No. is in conflict with ASR connection " & CoNo(0) & "."
                            If Err_Title = "" Then
                                Err_Addinf = "Other station for Diagnosis Port No."
                            End If
                        Case 4612 '1204
                            CoNo(0) = "p"
                            If CoNo1 <> "" Then
                                CoNo(0) = CoNo1
                            End If
                            Err_Msg = "1204 TEST mode: Port No. is in conflict with Task code connection " & CoNo(0) & "."
                            If Err_Title = "" Then
                                Err_Addinf = "Other station for Diagnosis Port No."
                            End If
                        Case 4865 '1301
                            CoNo(0) = "p"
                            If CoNo1 <> "" Then
                                CoNo(0) = CoNo1
                            End If
                            Err_Msg = "1301 Task code communication (No." & CoNo(0) & "): Port No. is incorrect."
                            If Err_Title = "" Then
                                Err_Addinf = "Task Code Logical Port No."
                            End If
                        Case 4867 '1303
                            Err_Msg = "1303 Task code communication: Timeout is incorrect."
                            If Err_Title = "" Then
                                Err_Addinf = "Timeout value."
                            End If
                        Case 4869 '1305
                            CoNo(0) = "m"
                            If CoNo1 <> "" Then
                                CoNo(0) = CoNo1
                            End If
                            Err_Msg = "1305 Task code communication: Port No. conflict with ASR connection " & CoNo(0) & "."
                            If Err_Title = "" Then
                                Err_Addinf = "Task Code Logical Port No."
                            End If
                        Case 4870 '1306
                            Err_Msg = "1306 The setting of Transfer Speed / Type is incorrect."
                        Case 8449  '2101
                            CoNo(0) = "n"
                            If CoNo1 <> "" Then
                                CoNo(0) = CoNo1
                            End If
                            Err_Msg = "2101 General information (No." & CoNo(0) & "): Port No.is incorrect."
                            If Err_Title = "" Then
                                Err_Addinf = "Connection" & CoNo(0) & ". Own Port No."
                            End If
                        Case 8450 '2102
                            CoNo(0) = "n"
                            If CoNo1 <> "" Then
                                CoNo(0) = CoNo1
                            End If
                            Err_Msg = "2102 General information (No." & CoNo(0) & "): Other station IP address is incorrect."
                            If Err_Title = "" Then
                                Err_Addinf = "Connection" & CoNo(0) & ". IP address."
                            End If
                        Case 8451 '2103
                            CoNo(0) = "n"
                            If CoNo1 <> "" Then
                                CoNo(0) = CoNo1
                            End If
                            Err_Msg = "2103 General information (No." & CoNo(0) & "): Other station Port No. is incorrect."
                            If Err_Title = "" Then
                                Err_Addinf = "Connection" & CoNo(0) & ". Other Port No."
                            End If
                        Case 8452 '2104
                            CoNo(0) = "n"
                            If CoNo1 <> "" Then
                                CoNo(0) = CoNo1
                            End If
                            Err_Msg = "2104 General information (No." & CoNo(0) & "): Cyclic time is incorrect."
                            If Err_Title = "" Then
                                Err_Addinf = "Connection" & CoNo(0) & ". Cyclic Time."
                            End If
                        Case 8453 '2105
                            Err_Msg = "2105 General information: Timeout is incorrect."
                            If Err_Title = "" Then
                                Err_Addinf = "Timeout value."
                            End If
                        ' English text for the two-connection conflict; the placeholders are "n"
                        ' for the first number and "m" for the second.
                        Case 8454 '2106
                            CoNo(0) = "n"
                            If CoNo1 <> "" Then
                                CoNo(0) = CoNo1
                            End If
                            CoNo(1) = "m"
                            If CoNo2 <> "" Then
                                CoNo(1) = CoNo2
                            End If
                            Err_Msg = "2106 General information (No." & CoNo(0) & "): Port No.is in conflict with ASR connection " & CoNo(1) & "."
                            If Err_Title = "" Then
                                Err_Addinf = "Own Port No."
                            End If
                        Case 8455 '2107
                            CoNo(0) = "n"
                            If CoNo1 <> "" Then
                                CoNo(0) = CoNo1
                            End If
                            CoNo(1) = "p"
                            If CoNo2 <> "" Then
                                CoNo(1) = CoNo2
                            End If
                            Err_Msg = "2107 General information (No." & CoNo(0) & "): Port No. is in conflict with Task code connection " & CoNo(1) & "."
                            If Err_Title = "" Then
                                Err_Addinf = "Connection" & CoNo(0) & ". Own Port No."
                            End If
                        Case 8456 '2108
                            CoNo(0) = "n"
                            If CoNo1 <> "" Then
                                CoNo(0) = CoNo1
                            End If
                            Err_Msg = "2108 General information (No." & CoNo(0) & "): Port No. is in conflict with the Diagnostic port."
                            If Err_Title = "" Then
                                Err_Addinf = "Connection" & CoNo(0) & ". Own Port No."
                            End If
                        Case 8457 '2109
                            CoNo(0) = "n"
                            If CoNo1 <> "" Then
                                CoNo(0) = CoNo1
                            End If
                            Err_Msg = "2109 General information (No." & CoNo(0) & "): Other station must be specified."
                            If Err_Title = "" Then
                                Err_Addinf = "Connection" & CoNo(0) & "."
                            End If
                        Case 8706 '2202
                            CoNo(0) = "n"
                            If CoNo1 <> "" Then
                                CoNo(0) = CoNo1
                            End If
                            Err_Msg = "2202 Receive Information (No." & CoNo(0) & "): Top is incorrect."
                            If Err_Title = "" Then
                                Err_Addinf = "ASR I/O Area" & CoNo(0) & ". Receive Area."
                            End If
                        Case 8707 '2203
                            CoNo(0) = "n"
                            If CoNo1 <> "" Then
                                CoNo(0) = CoNo1
                            End If
                            Err_Msg = "2203 Receive Information (No." & CoNo(0) & "): Size is incorrect."
                            If Err_Title = "" Then
                                Err_Addinf = "ASR I/O Area" & CoNo(0) & ". Receive Area."
                            End If
                        Case 8708 '2204
                            CoNo(0) = "n"
                            If CoNo1 <> "" Then
                                CoNo(0) = CoNo1
                            End If
                            Err_Msg = "2204 Receive Information (No." & CoNo(0) & "): Top + Size exceeds the limit."
                            If Err_Title = "" Then
                                Err_Addinf = "ASR I/O Area" & CoNo(0) & ". Receive Area."
                            End If
                        Case 8962 '2302
                            CoNo(0) = "n"
                            If CoNo1 <> "" Then
                                CoNo(0) = CoNo1
                            End If
                            Err_Msg = "2302 Send Information (No." & CoNo(0) & "): Top is incorrect."
                            If Err_Title = "" Then
                                Err_Addinf = "ASR I/O Area" & CoNo(0) & ". Send Area."
                            End If
                        Case 8963 '2303
                            CoNo(0) = "n"
                            If CoNo1 <> "" Then
                                CoNo(0) = CoNo1
                            End If
                            Err_Msg = "2303 Send Information (No." & CoNo(0) & "): Size is incorrect."
                            If Err_Title = "" Then
                                Err_Addinf = "ASR I/O Area" & CoNo(0) & ". Send Area."
                            End If
                        Case 8964 '2304
                            CoNo(0) = "n"
                            If CoNo1 <> "" Then
                                CoNo(0) = CoNo1
                            End If
                            Err_Msg = "2304 Send Information (No." & CoNo(0) & "): Top + Size exceeds the limit."
                            If Err_Title = "" Then
                                Err_Addinf = "ASR I/O Area" & CoNo(0) & ". Send Area."
                            End If
                        Case 8965 '2305
                            CoNo(0) = "n"
                            If CoNo1 <> "" Then
                                CoNo(0) = CoNo1
                            End If
                            Err_Msg = "2305 Send Information (No." & CoNo(0) & "): Total size is too big."
                            If Err_Title = "" Then
                                Err_Addinf = "ASR I/O Area" & CoNo(0) & ". Send Area."
                            End If
                        Case 8966 '2306
                            Err_Msg = "2306 Send Information: Item No. conflict."
                            If Err_Title = "" Then
                                Err_Addinf = "Item No."
                            End If
                        Case 9217 '2401
                            Err_Msg = "2401 Invalid filename."
                        Case 9473 '2501
                            Err_Msg = "2501 User name required."
                        Case 9474 '2502
                            Err_Msg = "2502 Password confirmation failed."
                        Case 9729  '2601
                            CoNo(0) = "n"
                            If CoNo1 <> "" Then
                                CoNo(0) = CoNo1
                            End If
                            Err_Msg = "2601 General information (No." & CoNo(0) & "): Open Retry Times is incorrect."
                            If Err_Title = "" Then
                                Err_Addinf = "Connection" & CoNo(0) & ". Open Retry Times."
                            End If
                        Case 9730  '2602
                            CoNo(0) = "n"
                            If CoNo1 <> "" Then
                                CoNo(0) = CoNo1
                            End If
                            Err_Msg = "2602 General information (No." & CoNo(0) & "): Open Retry Interval is incorrect."
                            If Err_Title = "" Then
                                Err_Addinf = "Connection" & CoNo(0) & ". Open Retry Interval."
                            End If
                        Case Else
                            Err_Msg = "Illegal Code Receive."
                    End Select
                Case &HF0
                    Err_Msg = "Flash erase error."
                Case &HF1
                    Err_Msg = "Flash write error."
                Case Else
                    Err_Msg = "Illegal Code Receive."
            End Select

        End If

        ' All error messages use the exclamation icon with only an OK button; the box is modal, so
        ' the calling exchange waits here.
        MsgBox(Err_Msg, MsgBoxStyle.Exclamation Or MsgBoxStyle.OkOnly, Err_Addinf)

    End Sub

    ''' <summary>
    ''' Shows the message for one of the function codes 1 to 27, in the language set by Speech_F.
    ''' Err_Msg is used as the caption, not the text, and an empty value falls back to PSTEXT.
    ''' </summary>
    Public Sub Message_Disp(ByVal Err_Code As Byte, ByVal Err_Msg As String)
        Dim ErrMsg As String = ""
        Dim ErrAddinf As String = ""

        If Err_Msg = "" Then
            ErrAddinf = PSTEXT
        Else
            ErrAddinf = Err_Msg
        End If

        ' Speech_F 0 uses the Japanese table, and any other value the English table.
        If Speech_F = 0 Then
            Select Case Err_Code
                '-- 日本語 --
                Case 1    '読み出し完了
                    ErrMsg = "読み出し完了しました"
                    MsgBox(ErrMsg, MsgBoxStyle.OkOnly, ErrAddinf)
                Case 2     '設定完了
                    ErrMsg = "設定完了しました"
                    MsgBox(ErrMsg, MsgBoxStyle.OkOnly, ErrAddinf)
                Case 3    'コマンドエラー
                    ErrMsg = "未定義コードを受信しました"
                    MsgBox(ErrMsg, MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, ErrAddinf)
                Case 4    'データ未設定エラー
                    ErrMsg = "設定データが未設定です"
                    MsgBox(ErrMsg, MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, ErrAddinf)
                Case 5    'データ未入力エラー
                    ErrMsg = "データが未入力です"
                    MsgBox(ErrMsg, MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, ErrAddinf)
                Case 6    '入力データ数量エラー
                    ErrMsg = "入力データは数値以外です"
                    MsgBox(ErrMsg, MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, ErrAddinf)
                Case 7    '入力データ範囲エラー
                    ErrMsg = "入力データは範囲外です"
                    MsgBox(ErrMsg, MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, ErrAddinf)
                Case 8    'ポートNo.重複エラー
                    ErrMsg = "ポートNo.が重複しています"
                    MsgBox(ErrMsg, MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, ErrAddinf)
                ' Port-open failure and receive timeout (9 and 10) are the only cases with the
                ' critical icon. Read and set completion (1 and 2) and data check completion (27)
                ' have no icon.
                Case 9    'ポートオープンエラー
                    ErrMsg = "ポートオープンエラー"
                    MsgBox(ErrMsg, MsgBoxStyle.OkOnly Or MsgBoxStyle.Critical, ErrAddinf)
                Case 10    '受信タイムアウト
                    ErrMsg = "受信タイムアウト"
                    MsgBox(ErrMsg, MsgBoxStyle.OkOnly Or MsgBoxStyle.Critical, ErrAddinf)
                Case 11    '受信データ長範囲をオーバー
                    ErrMsg = "受信データ長範囲を超えました"
                    MsgBox(ErrMsg, MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, ErrAddinf)
                Case 12    'サムエラー
                    ErrMsg = "受信データサムチェック値が異常です"
                    MsgBox(ErrMsg, MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, ErrAddinf)
                Case 13   'データ比較エラー
                    ErrMsg = "設定データと読出しデータが異なります"
                    MsgBox(ErrMsg, MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, ErrAddinf)
                Case 14    'I/Oオーバーエラー
                    ErrMsg = "I/O No.は範囲外です"
                    MsgBox(ErrMsg, MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, ErrAddinf)
                Case 15    '送信エリア重複エラー
                    ErrMsg = "送信エリアのNo.が重複しています"
                    MsgBox(ErrMsg, MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, ErrAddinf)
                Case 16    'コンバート完了
                    ErrMsg = "コンバート完了しました"
                    MsgBox(ErrMsg, MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, ErrAddinf)
                Case 17    'コンバート失敗
                    ErrMsg = "コンバート失敗しました"
                    MsgBox(ErrMsg, MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, ErrAddinf)
                Case 18   'ダウンロード完了
                    ErrMsg = "ダウンロード完了しました"
                    MsgBox(ErrMsg, MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, ErrAddinf)
                Case 19   'ダウンロード失敗
                    ErrMsg = "ダウンロード失敗しました"
                    MsgBox(ErrMsg, MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, ErrAddinf)
                Case 20   'アップロード完了
                    ErrMsg = "アップロード完了しました"
                    MsgBox(ErrMsg, MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, ErrAddinf)
                Case 21  'アップロード失敗
                    ErrMsg = "アップロード失敗しました"
                    MsgBox(ErrMsg, MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, ErrAddinf)
                Case 22       '初期化完了
                    ErrMsg = "初期化完了しました"
                    MsgBox(ErrMsg, MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, ErrAddinf)
                Case 23       'ファイル読み込み完了
                    ErrMsg = "ファイル読み込み完了しました"
                    MsgBox(ErrMsg, MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, ErrAddinf)
                Case 24       'ファイル読み込み失敗
                    ErrMsg = "ファイル読み込み失敗しました"
                    MsgBox(ErrMsg, MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, ErrAddinf)
                Case 25       'ファイル保存完了
                    ErrMsg = "ファイル保存完了しました"
                    MsgBox(ErrMsg, MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, ErrAddinf)
                Case 26       'ファイル保存失敗
                    ErrMsg = "ファイル保存失敗しました"
                    MsgBox(ErrMsg, MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, ErrAddinf)
                Case 27       '入力データチェック完了
                    ErrMsg = "入力データチェック完了しました"
                    MsgBox(ErrMsg, MsgBoxStyle.OkOnly, ErrAddinf)
                ' Codes outside 1 to 27 show the undefined-code message instead of raising an
                ' error.
                Case Else
                    ErrMsg = "未定義コードを受信しました"
                    MsgBox(ErrMsg, MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, ErrAddinf)
            End Select
        Else
            Select Case Err_Code
                '-- English --
                Case 1    '読み出し完了
                    ErrMsg = "Reading complete !!"
                    MsgBox(ErrMsg, MsgBoxStyle.OkOnly, ErrAddinf)
                Case 2     '設定完了
                    ErrMsg = "Setting complete !!"
                    MsgBox(ErrMsg, MsgBoxStyle.OkOnly, ErrAddinf)
                Case 3    'コマンドエラー
                    ErrMsg = "Illegal Code Receive."
                    MsgBox(ErrMsg, MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, ErrAddinf)
                Case 4    'データ未設定エラー
                    ErrMsg = "No data.Please specify it."
                    MsgBox(ErrMsg, MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, ErrAddinf)
                Case 5    'データ未入力エラー
                    ErrMsg = "Data uninput."
                    MsgBox(ErrMsg, MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, ErrAddinf)
                Case 6    '入力データ数量エラー
                    ErrMsg = "Data numeric error."
                    MsgBox(ErrMsg, MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, ErrAddinf)
                Case 7    '入力データ範囲エラー
                    ErrMsg = "Data range error."
                    MsgBox(ErrMsg, MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, ErrAddinf)
                Case 8    'ポートNo.重複エラー
                    ErrMsg = "Port No. overlaps."
                    MsgBox(ErrMsg, MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, ErrAddinf)
                Case 9    'ポートオープンエラー
                    ErrMsg = "Port Open Error Occurred."
                    MsgBox(ErrMsg, MsgBoxStyle.OkOnly Or MsgBoxStyle.Critical, ErrAddinf)
                Case 10    '受信タイムアウト
                    ErrMsg = "Time Out Occurred."
                    MsgBox(ErrMsg, MsgBoxStyle.OkOnly Or MsgBoxStyle.Critical, ErrAddinf)
                Case 11    '受信データ長範囲をオーバー
                    ErrMsg = "Receive data length over."
                    MsgBox(ErrMsg, MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, ErrAddinf)
                Case 12    'サムエラー
                    ErrMsg = "Sum Check Error."
                    MsgBox(ErrMsg, MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, ErrAddinf)
                Case 13   'データ比較エラー
                    ErrMsg = "Download data are different from upload data."
                    MsgBox(ErrMsg, MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, ErrAddinf)
                Case 14    'I/Oオーバーエラー
                    ErrMsg = "I/O No. range error."
                    MsgBox(ErrMsg, MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, ErrAddinf)
                Case 15    '送信エリア重複エラー
                    ErrMsg = "No. overlaps."
                    MsgBox(ErrMsg, MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, ErrAddinf)
                Case 16    'コンバート完了
                    ErrMsg = "Conversion complete !!"
                    MsgBox(ErrMsg, MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, ErrAddinf)
                Case 17    'コンバート失敗
                    ErrMsg = "Conversion Error."
                    MsgBox(ErrMsg, MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, ErrAddinf)
                Case 18   'ダウンロード完了
                    ErrMsg = "Download complete !!"
                    MsgBox(ErrMsg, MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, ErrAddinf)
                Case 19   'ダウンロード失敗
                    ErrMsg = "Download Error."
                    MsgBox(ErrMsg, MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, ErrAddinf)
                Case 20   'アップロード完了
                    ErrMsg = "Upload complete !!"
                    MsgBox(ErrMsg, MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, ErrAddinf)
                Case 21  'アップロード失敗
                    ErrMsg = "Upload Error."
                    MsgBox(ErrMsg, MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, ErrAddinf)
                Case 22       '初期化完了
                    ErrMsg = "Initialization complete !!"
                    MsgBox(ErrMsg, MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, ErrAddinf)
                Case 23       'ファイル読み込み完了
                    ErrMsg = "File Open complete !!"
                    MsgBox(ErrMsg, MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, ErrAddinf)
                Case 24       'ファイル読み込み失敗
                    ErrMsg = "File Open Error."
                    MsgBox(ErrMsg, MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, ErrAddinf)
                Case 25       'ファイル保存完了
                    ErrMsg = "File Save complete !!"
                    MsgBox(ErrMsg, MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, ErrAddinf)
                Case 26       'ファイル保存失敗
                    ErrMsg = "File Save Error."
                    MsgBox(ErrMsg, MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, ErrAddinf)
                Case 27       '入力データチェック完了
                    ErrMsg = "Data Check complete !!"
                    MsgBox(ErrMsg, MsgBoxStyle.OkOnly, ErrAddinf)
                Case Else
                    ErrMsg = "Illegal Code Receive."
                    MsgBox(ErrMsg, MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, ErrAddinf)
            End Select
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Splits InData on every comma into OutData and returns the field count. There is no quoting,
    ''' so "a,,b" gives 3 fields with an empty middle, and "" gives 1 empty field. OutData must have
    ''' room for every field, or the write raises an error.
    ''' </summary>
    Public Function CSV_divide(ByVal InData As String, ByVal OutData() As String) As Integer
        Dim I, OutCnt As Integer
        Dim WC As String

        OutCnt = 0
        ' OutData is ByVal, but array elements are shared with the caller. Only slots up to the
        ' last field are overwritten; later slots keep whatever an earlier call left there.
        OutData(OutCnt) = ""
        For I = 1 To Len(InData)
            WC = Mid(InData, I, 1)
            ' Each comma opens a new field, so a trailing comma yields a final empty field.
            If WC = "," Then
                OutCnt = OutCnt + 1
                OutData(OutCnt) = ""
            Else
                OutData(OutCnt) = OutData(OutCnt) & WC
            End If
        Next I
        ' OutCnt is the index of the last field, so the count is one more.
        CSV_divide = OutCnt + 1
    End Function

    ''' <summary>
    ''' Inserts a dash after every two characters of a hex string, for example "A1B2C3" becomes
    ''' "A1-B2-C3". An odd-length input ends with a single character.
    ''' </summary>
    Public Function Mac_Disp_Set(ByVal Mac_D As String) As String
        Dim I As Short
        Dim ConvData As String

        ConvData = ""
        For I = 1 To Len(Mac_D) Step 2
            ConvData = ConvData & Mid(Mac_D, I, 2)
            If I < Len(Mac_D) - 1 Then
                ConvData = ConvData & "-"
            End If
        Next

        Mac_Disp_Set = ConvData
    End Function
    ''' <summary>
    ''' Right-aligns InData in a field of D_Len characters, or keeps only its rightmost D_Len
    ''' characters when it is longer. Padding adds two spaces per missing character, so "7" with
    ''' D_Len 3 becomes four spaces followed by "7".
    ''' </summary>
    Public Function SpaceMsk(ByRef InData As String, ByRef D_Len As Byte) As String
        Dim TempData As String
        Dim I As Short

        If D_Len > Len(InData) Then
            TempData = ""
            For I = 1 To D_Len - Len(InData)
                ' Two spaces per missing character, unlike ZeroMsk, which adds one "0".
                TempData = TempData & "  "
            Next I
            SpaceMsk = TempData & InData
        ElseIf D_Len < Len(InData) Then
            ' Keeps the rightmost D_Len characters, so "12345" with D_Len 3 gives "345".
            SpaceMsk = Mid(InData, Len(InData) - D_Len + 1, D_Len)
        Else
            SpaceMsk = InData
        End If
    End Function

    ''' <summary>
    ''' Left-pads InData with zeros to D_Len characters, or keeps its rightmost D_Len characters.
    ''' Hex("A") widths are fixed this way: "A" with 2 gives "0A" and "1F4" with 2 gives "F4".
    ''' </summary>
    Public Function ZeroMsk(ByRef InData As String, ByRef D_Len As Byte) As String
        Dim TempData As String
        Dim I As Short

        If D_Len > Len(InData) Then
            TempData = ""
            For I = 1 To D_Len - Len(InData)
                TempData = TempData & "0"
            Next I
            ZeroMsk = TempData & InData
        ElseIf D_Len < Len(InData) Then
            ' Truncation keeps the low-order digits, so values too large for the field lose their
            ' leading digits silently.
            ZeroMsk = Mid(InData, Len(InData) - D_Len + 1, D_Len)
        Else
            ZeroMsk = InData
        End If
    End Function

    ''' <summary>
    ''' Removes leading "0" characters: "0050" gives "50". An all-zero or empty string returns "0",
    ''' never "".
    ''' </summary>
    Public Function ZeroDel(ByRef InData As String) As String
        Dim I As Short

        For I = 1 To Len(InData)
            If Mid(InData, I, 1) <> "0" Then Exit For
        Next I

        If I > Len(InData) Then
            ZeroDel = "0"
        Else
            ZeroDel = Mid(InData, I, Len(InData) - (I - 1))
        End If
    End Function

    ''' <summary>
    ''' Returns VarData as hex text with the low 24 bits always padded to six digits. 255 gives "0"
    ''' &amp; "0000FF" = "00000FF", and &amp;H1000005 gives "1000005".
    ''' </summary>
    Public Function DecToHex(ByRef VarData As Long) As String
        Dim DecData1, DecData2 As Long
        Dim HexData1, HexData2 As String
        Dim HexCount As Byte

        ' Integer division splits the value into the part above 24 bits and the low 24 bits.
        DecData1 = VarData \ &H1000000
        DecData2 = VarData - DecData1 * &H1000000

        HexData1 = Hex(DecData1)
        HexData2 = Hex(DecData2)

        HexCount = &H6

        ' The high part is not padded, so the result has at least seven characters and grows only
        ' when the value needs more.
        DecToHex = HexData1 & ZeroMsk(HexData2, HexCount)
    End Function

    ''' <summary>
    ''' Interprets the first dataLen characters of Data1 as hex and returns the value as decimal
    ''' text: "0100" gives "256". Characters that are not hex digits add nothing.
    ''' </summary>
    Public Function HexToDec(ByRef Data1 As String, ByRef dataLen As Byte) As String
        Dim keisuu As Double
        Dim AnsData As Double
        Dim Cnt1, Cnt2 As Integer
        Dim FData1 As String
        Dim OutData As String

        AnsData = 0
        For Cnt1 = 1 To dataLen
            keisuu = 1
            ' keisuu is 16 raised to the number of digits remaining after this one. For a
            ' four-digit string, the first digit is weighted 4096.
            For Cnt2 = 1 To dataLen - Cnt1
                keisuu = keisuu * 16
            Next
            FData1 = Mid(Data1, Cnt1, 1)
            ' Option Compare Text makes these cases match lowercase as well, so "ff" and "FF" both
            ' give 255.
            Select Case FData1
                Case "0"
                Case "1"
                    AnsData = AnsData + 1 * keisuu
                Case "2"
                    AnsData = AnsData + 2 * keisuu
                Case "3"
                    AnsData = AnsData + 3 * keisuu
                Case "4"
                    AnsData = AnsData + 4 * keisuu
                Case "5"
                    AnsData = AnsData + 5 * keisuu
                Case "6"
                    AnsData = AnsData + 6 * keisuu
                Case "7"
                    AnsData = AnsData + 7 * keisuu
                Case "8"
                    AnsData = AnsData + 8 * keisuu
                Case "9"
                    AnsData = AnsData + 9 * keisuu
                Case "A"
                    AnsData = AnsData + 10 * keisuu
                Case "B"
                    AnsData = AnsData + 11 * keisuu
                Case "C"
                    AnsData = AnsData + 12 * keisuu
                Case "D"
                    AnsData = AnsData + 13 * keisuu
                Case "E"
                    AnsData = AnsData + 14 * keisuu
                Case "F"
                    AnsData = AnsData + 15 * keisuu
            End Select
        Next

        ' The sum is a Double, so integers up to 2^53 are exact; longer strings lose low-order
        ' digits.
        OutData = Format(AnsData, "0")

        HexToDec = OutData
    End Function

    ''' <summary>
    ''' Same positional hex parsing as HexToDec, returning a Long. Numeric_Check_Sub and
    ''' Convert_RangeCK use it for hex input; non-hex characters count as 0.
    ''' </summary>
    Public Function HexToLong(ByVal Data1 As String, ByVal dataLen As Integer) As Long
        Dim keisuu As Double
        Dim AnsData As Double
        Dim Cnt1, Cnt2 As Long
        Dim FData1 As String
        Dim OutData As Long

        AnsData = 0
        For Cnt1 = 1 To dataLen
            keisuu = 1
            For Cnt2 = 1 To dataLen - Cnt1
                keisuu = keisuu * 16
            Next
            FData1 = Mid(Data1, Cnt1, 1)
            Select Case FData1
                Case "0"
                Case "1"
                    AnsData = AnsData + 1 * keisuu
                Case "2"
                    AnsData = AnsData + 2 * keisuu
                Case "3"
                    AnsData = AnsData + 3 * keisuu
                Case "4"
                    AnsData = AnsData + 4 * keisuu
                Case "5"
                    AnsData = AnsData + 5 * keisuu
                Case "6"
                    AnsData = AnsData + 6 * keisuu
                Case "7"
                    AnsData = AnsData + 7 * keisuu
                Case "8"
                    AnsData = AnsData + 8 * keisuu
                Case "9"
                    AnsData = AnsData + 9 * keisuu
                Case "A"
                    AnsData = AnsData + 10 * keisuu
                Case "B"
                    AnsData = AnsData + 11 * keisuu
                Case "C"
                    AnsData = AnsData + 12 * keisuu
                Case "D"
                    AnsData = AnsData + 13 * keisuu
                Case "E"
                    AnsData = AnsData + 14 * keisuu
                Case "F"
                    AnsData = AnsData + 15 * keisuu
            End Select
        Next
        ' A value beyond the Long range would overflow at this conversion.
        OutData = AnsData
        HexToLong = OutData
    End Function

    ''' <summary>
    ''' Maps an I/O area name to its IO_ code. "TD" and "TD/CU" both give 5, the empty string gives
    ''' &amp;HFF, and any other text gives 0 (X). Option Compare Text makes "wr" match "WR".
    ''' </summary>
    Public Function IOCK_Sub(ByVal IO_Text As String) As Long
        Dim IO_Code As Long
        Select Case IO_Text
            Case "X"
                IO_Code = &H0
            Case "Y"
                IO_Code = &H1
            Case "R"
                IO_Code = &H2
            Case "L"
                IO_Code = &H3
            Case "M"
                IO_Code = &H4
            Case "TD"
                IO_Code = &H5
            ' Two spellings share code 5; IORD_Sub always returns "TD/CU", so "TD" does not
            ' survive a round trip.
            Case "TD/CU"
                IO_Code = &H5
            Case "CL"
                IO_Code = &H6
            Case "DIF"
                IO_Code = &HE
            Case "DFN"
                IO_Code = &HF
            Case "EX"
                IO_Code = &H30
            Case "EY"
                IO_Code = &H31
            Case "TM"
                IO_Code = &H22
            Case "WX"
                IO_Code = &H8
            Case "WY"
                IO_Code = &H9
            Case "WR"
                IO_Code = &HA
            Case "WL"
                IO_Code = &HB
            Case "WM"
                IO_Code = &HC
            Case "TC"
                IO_Code = &HD
            Case "WN"
                IO_Code = &H20
            Case "WEX"
                IO_Code = &H38
            Case "WEY"
                IO_Code = &H39
            Case "TV"
                IO_Code = &H23
            ' &HFF marks an unset entry and maps back to "" in IORD_Sub.
            Case ""
                IO_Code = &HFF
            ' Unknown names silently become X rather than reporting an error.
            Case Else
                IO_Code = &H0
        End Select
        IOCK_Sub = IO_Code
    End Function

    ''' <summary>
    ''' Inverse of IOCK_Sub: maps an IO_ code to its name. &amp;HFF gives "" and unknown codes give
    ''' "X".
    ''' </summary>
    Public Function IORD_Sub(ByVal IO_Code As Long) As String
        Dim IO_Text As String

        Select Case IO_Code
            Case &H0
                IO_Text = "X"
            Case &H1
                IO_Text = "Y"
            Case &H2
                IO_Text = "R"
            Case &H3
                IO_Text = "L"
            Case &H4
                IO_Text = "M"
            ' Always returns the combined name for code 5.
            Case &H5
                IO_Text = "TD/CU"
            Case &H6
                IO_Text = "CL"
            Case &HE
                IO_Text = "DIF"
            Case &HF
                IO_Text = "DFN"
            Case &H30
                IO_Text = "EX"
            Case &H31
                IO_Text = "EY"
            Case &H22
                IO_Text = "TM"
            Case &H8
                IO_Text = "WX"
            Case &H9
                IO_Text = "WY"
            Case &HA
                IO_Text = "WR"
            Case &HB
                IO_Text = "WL"
            Case &HC
                IO_Text = "WM"
            Case &HD
                IO_Text = "TC"
            Case &H20
                IO_Text = "WN"
            Case &H38
                IO_Text = "WEX"
            Case &H39
                IO_Text = "WEY"
            Case &H23
                IO_Text = "TV"
            ' Empty text pairs with &HFF in IOCK_Sub, so blank entries round-trip.
            Case &HFF
                IO_Text = ""
            ' Unknown codes display as X, the same fallback IOCK_Sub uses.
            Case Else
                IO_Text = "X"
        End Select

        IORD_Sub = IO_Text
    End Function

    ''' <summary>
    ''' Validates text as a number within L_Value to H_Value. It returns 0 when valid, 1 when empty,
    ''' 2 for non-numeric text in decimal mode, and 3 for out of range, or for any non-hex character
    ''' in hex mode. DecOption_F True selects decimal; False selects hex without an "H" prefix.
    ''' </summary>
    Public Function Numeric_Check_Sub(ByVal InpData As String, ByVal DecOption_F As Boolean, ByVal L_Value As Long, ByVal H_Value As Long) As Byte
        Dim I, AscCode As Integer
        Dim wData As Long
        Numeric_Check_Sub = 0
        ' An empty string returns 1 in both modes, before any character test.
        If InpData = "" Then
            Numeric_Check_Sub = 1 ' Data NonInput
        ElseIf DecOption_F = True Then
            For I = 1 To Len(InpData)
                AscCode = Asc(Mid(InpData, I, 1))
                ' And binds tighter than Or, so a character passes if it is a digit (ASCII 48 to
                ' 57) or a minus sign (45).
                If (AscCode > 47) And (AscCode < 58) Or AscCode = 45 Then
                    If AscCode = 45 Then
                        ' A minus sign is allowed only in the first position and not on its own:
                        ' "-5" passes, while "5-" and "-" return 2.
                        If I <> 1 Then
                            Numeric_Check_Sub = 2 ' Numeric Error condition 
                            Exit Function
                        Else
                            If Len(InpData) = 1 Then
                                Numeric_Check_Sub = 2 ' Numeric Error condition 
                                Exit Function
                            End If
                        End If
                    End If
                Else
                    Numeric_Check_Sub = 2 ' Numeric Error condition 
                    Exit Function
                End If
            Next I
            ' Val reads the whole decimal string, sign included; for example "-5" with bounds -10
            ' to 10 returns 0.
            wData = Val(InpData)
            If wData < L_Value Or wData > H_Value Then
                Numeric_Check_Sub = 3 ' Input Data Range Over
            End If
        Else
            ' Hex mode accepts 0-9, A-F and a-f. Anything else, including a leading "H" or a minus
            ' sign, returns 3, not 2.
            For I = 1 To Len(InpData)
                AscCode = Asc(Mid(InpData, I, 1))
                If (AscCode > 47) And (AscCode < 58) Then
                ElseIf (AscCode > 64) And (AscCode < 71) Then
                ElseIf (AscCode > 96) And (AscCode < 103) Then
                Else
                    Numeric_Check_Sub = 3 ' Input Data Range Over
                    Exit Function
                End If
            Next I
            ' HexToLong handles lowercase through Option Compare Text; "1F" becomes 31 before the
            ' bounds test.
            wData = HexToLong(InpData, Len(InpData))
            If wData < L_Value Or wData > H_Value Then
                Numeric_Check_Sub = 3 ' 入力範囲オーバー
            End If
        End If

    End Function

    ''' <summary>
    ''' Loads connection settings from CommSet.ini in the application directory into module fields
    ''' and frmSet/frmMain controls. Each line is matched on its first ten characters, and unknown
    ''' lines are ignored. Returns False if the file cannot be read or a line raises an error.
    ''' </summary>
    Public Function Setting_F_Read() As Boolean
        Dim InpData, InpData2 As String
        Dim FNo, J, RcvDecData As Short
        Dim FData, CalData(3) As String
        Dim IP_Cnt As Short

        Setting_F_Read = True

        On Error GoTo Setting_F_Read_Error
        ' FreeFile supplies an unused file number; the handler below closes the same number.
        FNo = FreeFile()
        FileOpen(FNo, My.Application.Info.DirectoryPath & "\CommSet.ini", OpenMode.Input)

        Do Until EOF(1)
            FData = LineInput(FNo)
            ' Every key is exactly ten characters, which is why the speech key is written
            ' "S_SPEECH =" with a space. The value is the rest of the line, and Option Compare
            ' Text makes key matching case-insensitive.
            Select Case Mid(FData, 1, 10)
                Case "S_SETTING="
                    ' Val of an empty value is 0, so "S_SETTING=" with nothing after it selects
                    ' serial. Values other than 0 and 1 change nothing.
                    RcvDecData = Val(Mid(FData, 11, Len(FData) - 10))
                    If RcvDecData = 0 Then '
                        frmSet.Comm_Button_1.Checked = True
                        Ser_Ins_F = 0
                    ElseIf RcvDecData = 1 Then
                        frmSet.Comm_Button_2.Checked = True
                        Ser_Ins_F = 1
                    End If
                ' Only COM1 to COM16 are recognised; any other value leaves CommPort as it was.
                Case "R_PORT_NO="
                    InpData = Mid(FData, 11, Len(FData) - 10)
                    If InpData = "COM1" Then
                        CommPort = 1
                    ElseIf InpData = "COM2" Then
                        CommPort = 2
                    ElseIf InpData = "COM3" Then
                        CommPort = 3
                    ElseIf InpData = "COM4" Then
                        CommPort = 4
                    ElseIf InpData = "COM5" Then
                        CommPort = 5
                    ElseIf InpData = "COM6" Then
                        CommPort = 6
                    ElseIf InpData = "COM7" Then
                        CommPort = 7
                    ElseIf InpData = "COM8" Then
                        CommPort = 8
                    ElseIf InpData = "COM9" Then
                        CommPort = 9
                    ElseIf InpData = "COM10" Then
                        CommPort = 10
                    ElseIf InpData = "COM11" Then
                        CommPort = 11
                    ElseIf InpData = "COM12" Then
                        CommPort = 12
                    ElseIf InpData = "COM13" Then
                        CommPort = 13
                    ElseIf InpData = "COM14" Then
                        CommPort = 14
                    ElseIf InpData = "COM15" Then
                        CommPort = 15
                    ElseIf InpData = "COM16" Then
                        CommPort = 16
                    End If
                ' Stored as the index that InitComm maps to a baud rate, not as a rate.
                Case "R_RATE_NO="
                    CommBPS = Val(Mid(FData, 11, Len(FData) - 10))
                ' Splits the dotted address into CalData(0..3). A fifth part overflows the
                ' four-element array and ends at the error handler with a False result.
                Case "L_IPAD_NO="
                    InpData = Mid(FData, 11, Len(FData) - 10)
                    InpData2 = ""
                    IP_Cnt = 0

                    For J = 1 To Len(InpData)
                        If Mid(InpData, J, 1) = "." Then
                            CalData(IP_Cnt) = InpData2
                            InpData2 = ""
                            IP_Cnt = IP_Cnt + 1
                        Else
                            InpData2 = InpData2 & Mid(InpData, J, 1)
                        End If
                    Next J
                    ' The text after the last dot is the final part.
                    CalData(IP_Cnt) = InpData2

                    IPADDR = InpData

                    ' Each octet becomes two hex digits, so octets 10 and 1 give "0A01". An octet
                    ' above 255 keeps only its last two hex digits.
                    IP0 = ZeroMsk(Hex(Val(CalData(0))), 2) & ZeroMsk(Hex(Val(CalData(1))), 2)
                    IP1 = ZeroMsk(Hex(Val(CalData(2))), 2) & ZeroMsk(Hex(Val(CalData(3))), 2)
                    ' Uses IP7 as it stands when this line is read. Setting_F_Write writes
                    ' L_PORT_NO= before L_IPAD_NO=, so the port is already loaded; 4000 gives
                    ' "0FA0".
                    IP2 = ZeroMsk(Hex(Val(IP7)), 4)

                    IP3 = CalData(0)
                    IP4 = CalData(1)
                    IP5 = CalData(2)
                    IP6 = CalData(3)

                ' Kept as raw text; InitComm converts it with CInt when connecting.
                Case "L_PORT_NO="
                    IP7 = Mid(FData, 11, Len(FData) - 10)
                ' Any nonzero value enables debug mode and shows mnuDebug; debug mode is also what
                ' keeps a serial selection in effect below.
                Case "S_DEBUG_F="
                    RcvDecData = Val(Mid(FData, 11, Len(FData) - 10))
                    If RcvDecData = 0 Then '
                        Debug_F = False
                        frmMain.mnuDebug.Visible = False
                    Else
                        Debug_F = True
                        frmMain.mnuDebug.Visible = True
                    End If
                ' Nonzero selects English messages; 0 selects Japanese.
                Case "S_SPEECH ="
                    RcvDecData = Val(Mid(FData, 11, Len(FData) - 10))
                    If RcvDecData = 0 Then
                        Speech_F = 0
                    Else
                        Speech_F = &H1
                    End If
                ' Val gives 0 for empty or non-numeric text, which then becomes the timeout reload
                ' value.
                Case "S_TIMEOUT="
                    TimeOutMstD = Val(Mid(FData, 11, Len(FData) - 10))
            End Select
        Loop

        FileClose(FNo)
        ' Without debug mode, serial transport is never kept: the selection is forced to Ethernet
        ' and the radio button is updated to match. This also applies when S_SETTING= was missing,
        ' because Ser_Ins_F then stays 0.
        If Debug_F = False And Ser_Ins_F = 0 Then
            frmSet.Comm_Button_2.Checked = True
            Ser_Ins_F = 1
        End If
        Exit Function

' Any runtime error lands here, including a missing file or too many address parts. Fields read
' before the error keep their new values.
Setting_F_Read_Error:
        Setting_F_Read = False
        FileClose(FNo)
    End Function

    ''' <summary>
    ''' Rewrites CommSet.ini from the current module fields and frmSet's transport buttons, in the
    ''' order Setting_F_Read expects: the flags and timeout first, then serial, then Ethernet with
    ''' the port before the address. OpenMode.Output replaces the previous file.
    ''' </summary>
    Public Sub Setting_F_Write()
        Dim FData As String
        Dim FNo As Short
        Dim RcvDecData As Short
        Dim DebugDecData As Short
        Dim SpeechDecData As Short

        FNo = FreeFile()
        FileOpen(FNo, My.Application.Info.DirectoryPath & "\CommSet.ini", OpenMode.Output)

        If frmSet.Comm_Button_1.Checked = True Then
            RcvDecData = 0
        ElseIf frmSet.Comm_Button_2.Checked = True Then
            RcvDecData = 1
        End If

        ' If neither transport button is checked, RcvDecData stays 0 and serial is written.
        FData = "S_SETTING=" & Format(RcvDecData, "0")
        PrintLine(FNo, FData)
        If Debug_F = False Then
            DebugDecData = 0
        Else
            DebugDecData = 1
        End If

        FData = "S_DEBUG_F=" & Format(DebugDecData, "0")
        PrintLine(FNo, FData)

        If Speech_F = 0 Then
            SpeechDecData = 0
        Else
            SpeechDecData = &H1
        End If

        ' The space before "=" keeps the key at the ten characters Setting_F_Read compares.
        FData = "S_SPEECH =" & Format(SpeechDecData, "0")
        PrintLine(FNo, FData)

        FData = "S_TIMEOUT=" & Format(TimeOutMstD, "0")
        PrintLine(FNo, FData)

        ' Separator lines match no key and are skipped on reading.
        PrintLine(FNo, "**** Serial ****")
        FData = "R_PORT_NO="

        ' A CommPort outside 1 to 16 writes "R_PORT_NO=" with no value, which Setting_F_Read then
        ' ignores.
        Select Case CommPort
            Case 1
                FData = FData & "COM1"
            Case 2
                FData = FData & "COM2"
            Case 3
                FData = FData & "COM3"
            Case 4
                FData = FData & "COM4"
            Case 5
                FData = FData & "COM5"
            Case 6
                FData = FData & "COM6"
            Case 7
                FData = FData & "COM7"
            Case 8
                FData = FData & "COM8"
            Case 9
                FData = FData & "COM9"
            Case 10
                FData = FData & "COM10"
            Case 11
                FData = FData & "COM11"
            Case 12
                FData = FData & "COM12"
            Case 13
                FData = FData & "COM13"
            Case 14
                FData = FData & "COM14"
            Case 15
                FData = FData & "COM15"
            Case 16
                FData = FData & "COM16"
        End Select

        PrintLine(FNo, FData)

        FData = "R_RATE_NO=" & Format(CommBPS, "0")
        PrintLine(FNo, FData)

        PrintLine(FNo, "**** Ethernet ****")
        ' The port line comes before the address line because Setting_F_Read computes IP2 from IP7
        ' while reading the address.
        FData = "L_PORT_NO=" & IP7
        PrintLine(FNo, FData)

        FData = "L_IPAD_NO=" & IPADDR
        PrintLine(FNo, FData)

        FileClose(FNo)
    End Sub


    ''' <summary>
    ''' Checks a top address and size for one I/O area type against that type's limits. Top_Buf and
    ''' Size_Buf get the type's defaults and IO_Buf its name, and the inputs replace the defaults
    ''' only when the check passes. Returns 0 valid, 1 bad top or format, 2 size out of range, 3
    ''' area end over the limit, 4 unsupported type.
    ''' </summary>
    Public Function Convert_RangeCK(ByVal IO_Ty As Long, ByVal Top_Text As String, ByVal Size_Text As String, ByRef Top_Buf As String, ByRef Size_Buf As String, ByRef IO_Buf As String, ByVal SR_F As Byte) As Byte
        Dim TmpData1, TmpData2 As String
        Dim IO_TData, IO_TopNo, IO_SizeData As Long
        Dim IO_ChkData As String

        ' Drops the first character of each input (the "H" prefix in values such as "H0001"),
        ' because Numeric_Check_Sub's hex mode rejects it. An empty Top_Text or Size_Text gives a
        ' negative length to Mid.
        TmpData1 = Mid(Top_Text, 2, Top_Text.Length - 1)
        TmpData2 = Mid(Size_Text, 2, Size_Text.Length - 1)
        Convert_RangeCK = 0

        ' Limits are decimal values checked against the hex text; for example R accepts tops 0 to
        ' 2047, which is hex 0 to 7FF.
        Select Case IO_Ty
            Case IO_X, IO_Y
                If IO_Ty = 0 Then
                    IO_Buf = "X"
                Else
                    IO_Buf = "Y"
                End If
                ' Defaults written before validation, so a failing entry comes back with the
                ' type's fallback values.
                Top_Buf = "H00044A95"
                Size_Buf = "H0001"
                ' Top format fails as 1 when Top_Text is empty.
                If Top_Text.Length = 0 Then
                    Convert_RangeCK = 1
                ElseIf Numeric_Check_Sub(TmpData2, False, 1, 11632) <> 0 Then
                    Convert_RangeCK = 2 'Data Range Over
                Else
                    ' The top is checked field by field from the right: the last two hex digits,
                    ' then one digit, then two more single digits.
                    IO_ChkData = TmpData1
                    'TmpData Rightから2ケタ
                    If Numeric_Check_Sub(Right(IO_ChkData, 2), False, 0, 95) = 0 Then
                        ' The last two digits passed the 0 to 95 test and are removed, so the next
                        ' test reads the new last digit.
                        IO_ChkData = Left(IO_ChkData, IO_ChkData.Length - 2)
                        ' This digit must be at most 10, the value of IO_WR used here only as a
                        ' numeric bound; the two digits to its left must each be at most 4.
                        If Numeric_Check_Sub(Mid(IO_ChkData, IO_ChkData.Length, 1), False, 0, IO_WR) = 0 Then
                            If Numeric_Check_Sub(Mid(IO_ChkData, IO_ChkData.Length - 1, 1), False, 0, &H4) = 0 Then
                                If Numeric_Check_Sub(Mid(IO_ChkData, IO_ChkData.Length - 2, 1), False, 0, &H4) = 0 Then
                                    Top_Buf = Top_Text
                                    Size_Buf = Size_Text
                                Else
                                    Convert_RangeCK = 1
                                End If
                            Else
                                Convert_RangeCK = 1
                            End If
                        Else
                            Convert_RangeCK = 1
                        End If
                    Else
                        Convert_RangeCK = 1 'Data Numeric Error
                    End If
                End If
            ' R area: size 1 to 4096, top 0 to 2047, and the last address, top + size - 1, must
            ' not exceed 2047.
            Case IO_R
                IO_Buf = "R"
                Top_Buf = "H000007FF"
                Size_Buf = "H0001"
                If Numeric_Check_Sub(TmpData2, False, 1, 4096) = 0 Then
                    If Numeric_Check_Sub(TmpData1, False, 0, 2047) = 0 Then
                        ' IO_SizeData holds the parsed top and IO_TopNo the parsed size; only
                        ' their sum is used, so the swap does not change the result.
                        IO_SizeData = HexToLong(TmpData1, TmpData1.Length)
                        IO_TopNo = HexToLong(TmpData2, TmpData2.Length)
                        IO_TData = IO_SizeData + IO_TopNo - 1
                        ' Example: top "H07F0" (2032) with size "H0010" (16) ends at 2047 and
                        ' passes, while size "H0011" ends at 2048 and returns 3.
                        If IO_TData > 2047 Then
                            Convert_RangeCK = 3 'Data Range Over
                        End If
                    Else
                        Convert_RangeCK = 1 'Data Numeric Error
                    End If
                    ' Only a fully passing entry replaces the defaults with the caller's texts.
                    If Convert_RangeCK = 0 Then
                        Top_Buf = Top_Text
                        Size_Buf = Size_Text
                    End If
                Else
                    Convert_RangeCK = 2 'Data Range Over
                End If
            ' L area accepts two separate top ranges, 0 to 16383 or 65536 to 81919, and the area
            ' must end inside the same range.
            Case IO_L
                IO_Buf = "L"
                Top_Buf = "H00013FFF"
                Size_Buf = "H0001"
                If Numeric_Check_Sub(TmpData2, False, 1, 11632) = 0 Then
                    If Numeric_Check_Sub(TmpData1, False, 0, 16383) = 0 Then
                        IO_SizeData = HexToLong(TmpData1, TmpData1.Length)
                        IO_TopNo = HexToLong(TmpData2, TmpData2.Length)
                        IO_TData = IO_SizeData + IO_TopNo - 1
                        If IO_TData > 16383 Then
                            Convert_RangeCK = 3 'Data Range Over
                        End If
                    ElseIf Numeric_Check_Sub(TmpData1, False, 65536, 81919) = 0 Then
                        IO_SizeData = HexToLong(TmpData1, TmpData1.Length)
                        IO_TopNo = HexToLong(TmpData2, TmpData2.Length)
                        IO_TData = IO_SizeData + IO_TopNo - 1
                        If IO_TData > 81919 Then
                            Convert_RangeCK = 3 'Data Range Over
                        End If
                    Else
                        Convert_RangeCK = 1 'Data Numeric Error
                    End If
                    If Convert_RangeCK = 0 Then
                        Top_Buf = Top_Text
                        Size_Buf = Size_Text
                    End If
                Else
                    Convert_RangeCK = 2 'Data Range Over
                End If
            ' M area: size 1 to 11632, top 0 to 16383, and top + size - 1 must not exceed 16383.
            Case IO_M
                IO_Buf = "M"
                Top_Buf = "H00003FFF"
                Size_Buf = "H0001"
                If Numeric_Check_Sub(TmpData2, False, 1, 11632) = 0 Then
                    If Numeric_Check_Sub(TmpData1, False, 0, 16383) = 0 Then
                        IO_SizeData = HexToLong(TmpData1, TmpData1.Length)
                        IO_TopNo = HexToLong(TmpData2, TmpData2.Length)
                        IO_TData = IO_SizeData + IO_TopNo - 1
                        If IO_TData > 16383 Then
                            Convert_RangeCK = 3 'Data Range Over
                        End If
                    Else
                        Convert_RangeCK = 1 'Data Numeric Error
                    End If
                    If Convert_RangeCK = 0 Then
                        Top_Buf = Top_Text
                        Size_Buf = Size_Text
                    End If
                Else
                    Convert_RangeCK = 2 'Data Range Over
                End If
            ' TD area (named "TD/CU"): size 1 to 512 and top 0 to 511, ending at 511 or below.
            Case IO_TD
                IO_Buf = "TD/CU"
                Top_Buf = "H000000FF"
                Size_Buf = "H0001"
                If Numeric_Check_Sub(TmpData2, False, 1, 512) = 0 Then
                    If Numeric_Check_Sub(TmpData1, False, 0, 511) = 0 Then
                        IO_SizeData = HexToLong(TmpData1, TmpData1.Length)
                        IO_TopNo = HexToLong(TmpData2, TmpData2.Length)
                        IO_TData = IO_SizeData + IO_TopNo - 1
                        If IO_TData > 511 Then
                            Convert_RangeCK = 3 'Data Range Over
                        End If
                    Else
                        Convert_RangeCK = 1 'Data Numeric Error
                    End If
                    If Convert_RangeCK = 0 Then
                        Top_Buf = Top_Text
                        Size_Buf = Size_Text
                    End If
                Else
                    Convert_RangeCK = 2 'Data Range Over
                End If
            ' CL area has the same 512-entry limits as TD.
            Case IO_CL
                IO_Buf = "CL"
                Top_Buf = "H000001FF"
                Size_Buf = "H0001"
                If Numeric_Check_Sub(TmpData2, False, 1, 512) = 0 Then
                    If Numeric_Check_Sub(TmpData1, False, 0, 511) = 0 Then
                        IO_SizeData = HexToLong(TmpData1, TmpData1.Length)
                        IO_TopNo = HexToLong(TmpData2, TmpData2.Length)
                        IO_TData = IO_SizeData + IO_TopNo - 1
                        If IO_TData > 511 Then
                            Convert_RangeCK = 3 'Data Range Over
                        End If
                    Else
                        Convert_RangeCK = 1 'Data Numeric Error
                    End If
                    If Convert_RangeCK = 0 Then
                        Top_Buf = Top_Text
                        Size_Buf = Size_Text
                    End If
                Else
                    Convert_RangeCK = 2 'Data Range Over
                End If
            ' DIF and DFN are accepted as given, with no range checks, returning 0.
            Case IO_DFN, IO_DIF
                If IO_Ty = IO_DIF Then
                    IO_Buf = "DIF"
                Else
                    IO_Buf = "DFN"
                End If
                Top_Buf = Top_Text
                Size_Buf = Size_Text
            ' EX and EY are not converted. The result is 4, with R defaults and IO_Buf "R".
            Case IO_EX, IO_EY
                IO_Buf = "R"
                Top_Buf = "H000007FF"
                Size_Buf = "H0001"
                Convert_RangeCK = 4
            Case IO_TM
                IO_Buf = "TM"
                Top_Buf = Top_Text
                Size_Buf = Size_Text
            ' WX and WY use a one-digit rightmost field of 0 to 7, then the same three further
            ' digit checks as X and Y; the size must be 1 to 727.
            Case IO_WX, IO_WY
                If IO_Ty = IO_WX Then
                    IO_Buf = "WX"
                Else
                    IO_Buf = "WY"
                End If
                Top_Buf = "H000044A7"
                Size_Buf = "H0001"
                If Top_Text.Length = 0 Then
                    Convert_RangeCK = 1
                ElseIf Numeric_Check_Sub(TmpData2, False, 1, 727) <> 0 Then
                    Convert_RangeCK = 2 'Data Range Over
                Else
                    ' Same right-to-left digit checks as X and Y, except the rightmost field is a
                    ' single digit.
                    IO_ChkData = TmpData1
                    'TmpData Rightから1ケタ
                    If Numeric_Check_Sub(Right(IO_ChkData, 1), False, 0, &H7) = 0 Then
                        ' Removes the single checked digit before testing the remaining ones.
                        IO_ChkData = Left(IO_ChkData, IO_ChkData.Length - 1)
                        If Numeric_Check_Sub(Mid(IO_ChkData, IO_ChkData.Length, 1), False, 0, IO_WR) = 0 Then
                            If Numeric_Check_Sub(Mid(IO_ChkData, IO_ChkData.Length - 1, 1), False, 0, 4) = 0 Then
                                If Numeric_Check_Sub(Mid(IO_ChkData, IO_ChkData.Length - 2, 1), False, 0, 4) = 0 Then
                                    Top_Buf = Top_Text
                                    Size_Buf = Size_Text
                                Else
                                    Convert_RangeCK = 1
                                End If
                            Else
                                Convert_RangeCK = 1
                            End If
                        Else
                            Convert_RangeCK = 1
                        End If
                    Else
                        Convert_RangeCK = 1
                    End If
                End If
            ' WR area: size 1 to 727 and top 0 to 50175. When SR_F is nonzero, a second top range
            ' from &HF000 to 61951 is also allowed.
            Case IO_WR
                IO_Buf = "WR"
                Top_Buf = "H0000C3FF"
                Size_Buf = "H0001"
                If Numeric_Check_Sub(TmpData2, False, 1, 727) = 0 Then
                    If Numeric_Check_Sub(TmpData1, False, 0, 50175) = 0 Then
                        IO_SizeData = HexToLong(TmpData1, TmpData1.Length)
                        IO_TopNo = HexToLong(TmpData2, TmpData2.Length)
                        IO_TData = IO_SizeData + IO_TopNo - 1
                        If IO_TData > 50175 Then
                            Convert_RangeCK = 3 'Data Range Over
                        End If
                    ElseIf SR_F = 0 Then
                        Convert_RangeCK = 1 'Data Numeric Error
                    ElseIf Numeric_Check_Sub(TmpData1, False, &HF000, 61951) = 0 Then
                        IO_SizeData = HexToLong(TmpData1, TmpData1.Length)
                        IO_TopNo = HexToLong(TmpData2, TmpData2.Length)
                        IO_TData = IO_SizeData + IO_TopNo - 1
                        If IO_TData > 61951 Then
                            Convert_RangeCK = 3 'Data Range Over
                        End If
                    Else
                        Convert_RangeCK = 1 'Data Numeric Error
                    End If
                    If Convert_RangeCK = 0 Then
                        Top_Buf = Top_Text
                        Size_Buf = Size_Text
                    End If
                Else
                    Convert_RangeCK = 2 'Data Range Over
                End If
            ' WL area: top 0 to 1023 or &H1000 to 5119, and the area must end inside the same
            ' range.
            Case IO_WL
                IO_Buf = "WL"
                Top_Buf = "H000013FF"
                Size_Buf = "H0001"
                If Numeric_Check_Sub(TmpData2, False, 1, 727) = 0 Then
                    If Numeric_Check_Sub(TmpData1, False, 0, 1023) = 0 Then
                        IO_SizeData = HexToLong(TmpData1, TmpData1.Length)
                        IO_TopNo = HexToLong(TmpData2, TmpData2.Length)
                        IO_TData = IO_SizeData + IO_TopNo - 1
                        If IO_TData > 1023 Then
                            Convert_RangeCK = 3 'Data Range Over
                        End If
                    ElseIf Numeric_Check_Sub(TmpData1, False, &H1000, 5119) = 0 Then
                        IO_SizeData = HexToLong(TmpData1, TmpData1.Length)
                        IO_TopNo = HexToLong(TmpData2, TmpData2.Length)
                        IO_TData = IO_SizeData + IO_TopNo - 1
                        If IO_TData > 5119 Then
                            Convert_RangeCK = 3 'Data Range Over
                        End If
                    Else
                        Convert_RangeCK = 1 'Data Numeric Error
                    End If
                    If Convert_RangeCK = 0 Then
                        Top_Buf = Top_Text
                        Size_Buf = Size_Text
                    End If
                Else
                    Convert_RangeCK = 2 'Data Range Over
                End If
            ' WM area: size 1 to 727, top 0 to 1023, ending at 1023 or below.
            Case IO_WM
                IO_Buf = "WM"
                Top_Buf = "H000003FF"
                Size_Buf = "H0001"
                If Numeric_Check_Sub(TmpData2, False, 1, 727) = 0 Then
                    If Numeric_Check_Sub(TmpData1, False, 0, 1023) = 0 Then
                        IO_SizeData = HexToLong(TmpData1, TmpData1.Length)
                        IO_TopNo = HexToLong(TmpData2, TmpData2.Length)
                        IO_TData = IO_SizeData + IO_TopNo - 1
                        If IO_TData > 1023 Then
                            Convert_RangeCK = 3 'Data Range Over
                        End If
                    Else
                        Convert_RangeCK = 1 'Data Numeric Error
                    End If
                    If Convert_RangeCK = 0 Then
                        Top_Buf = Top_Text
                        Size_Buf = Size_Text
                    End If
                Else
                    Convert_RangeCK = 2 'Data Range Over
                End If
            ' TC area: same 512-entry limits as TD and CL.
            Case IO_TC
                IO_Buf = "TC"
                Top_Buf = "H000001FF"
                Size_Buf = "H0001"
                If Numeric_Check_Sub(TmpData2, False, 1, 512) = 0 Then
                    If Numeric_Check_Sub(TmpData1, False, 0, 511) = 0 Then
                        IO_SizeData = HexToLong(TmpData1, TmpData1.Length)
                        IO_TopNo = HexToLong(TmpData2, TmpData2.Length)
                        IO_TData = IO_SizeData + IO_TopNo - 1
                        If IO_TData > 511 Then
                            Convert_RangeCK = 3 'Data Range Over
                        End If
                    Else
                        Convert_RangeCK = 1 'Data Numeric Error
                    End If
                    If Convert_RangeCK = 0 Then
                        Top_Buf = Top_Text
                        Size_Buf = Size_Text
                    End If
                Else
                    Convert_RangeCK = 2 'Data Range Over
                End If
            ' WN, like WEX and WEY below, is not converted: the result is 4 with WR defaults and
            ' IO_Buf "WR".
            Case IO_WN
                IO_Buf = "WR"
                Top_Buf = "H0000C3FF"
                Size_Buf = "H0001"
                Convert_RangeCK = 4
            Case IO_WEX, IO_WEY
                IO_Buf = "WR"
                Top_Buf = "H0000C3FF"
                Size_Buf = "H0001"
                Convert_RangeCK = 4
            ' TV, like TM, passes the caller's texts through unchecked.
            Case IO_TV
                IO_Buf = "TV"
                Top_Buf = Top_Text
                Size_Buf = Size_Text
            ' Unknown type codes return 0 and leave all three ByRef buffers exactly as the caller
            ' passed them.
            Case Else
        End Select

    End Function

    ''' <summary>
    ''' Reads a setup file into SetupFile, which must already be initialised because sections are
    ''' found by comparing lines with SetupFile.Title. Each title line is followed by a fixed number
    ''' of value lines, many with defaults for empty fields. Returns False if the first line is not
    ''' the IP title, or on any read error.
    ''' </summary>
    Public Function SetupFile_RESub(ByVal FName As String, ByRef SetupFile As SETUP_DATA) As Boolean
        Dim FNo As Short
        Dim FData As String
        Dim I As Short
        Dim ConvData As Integer
        Dim ConvData2(6) As String
        Dim Opt_F As Boolean
        Dim Title_CO As Byte

        ' Opt_F records whether any of sections 18 to 20 appeared; without them the file is
        ' treated as lacking the optional settings.
        Opt_F = False
        SetupFile_RESub = True
        Title_CO = 0
        On Error GoTo SetupFile_Read_Error
        FNo = FreeFile()
        ' The file is opened for input, so reading past its end inside a section raises an error
        ' and goes to the handler.
        FileOpen(FNo, FName, OpenMode.Input)

        ' Presets for the optional fields; they are overwritten when the file has sections 18 and
        ' 19.
        SetupFile.Tran_Type = "0"
        SetupFile.CPU_Type = "7"

        Do Until EOF(1)
            FData = LineInput(FNo)
            ' Option Compare Text makes title matching case-insensitive. Blank lines and
            ' unrecognised text match no case and are skipped.
            Select Case FData
                Case SetupFile.Title(0)
                    ' Setting Title_CO only here means the very first line read must be the IP
                    ' address title.
                    Title_CO = 1
                    FData = LineInput(FNo)
                    ' An empty value line is replaced by a default hex string, so a saved blank
                    ' field reads back as the default.
                    If FData = "" Then FData = "HC0A80001"
                    SetupFile.IPAddr = FData
                Case SetupFile.Title(1)
                    FData = LineInput(FNo)
                    If FData = "" Then FData = "HFFFFFF00"
                    SetupFile.SubMsk = FData
                Case SetupFile.Title(2)
                    FData = LineInput(FNo)
                    If FData = "" Then FData = "H00000000"
                    SetupFile.Gateway = FData
                ' Reads exactly six lines, one per routing row, with no defaults; empty fields
                ' stay empty.
                Case SetupFile.Title(3)
                    I = 0
                    Do
                        FData = LineInput(FNo)
                        ' ConvData2 has seven slots. A line with more than seven comma-separated
                        ' fields raises an error, and a shorter line leaves the higher slots
                        ' holding values from an earlier line.
                        ConvData = CSV_divide(FData, ConvData2)
                        SetupFile.Routing_inf.Connect_No(I) = ConvData2(0)
                        SetupFile.Routing_inf.IPAddr(I) = ConvData2(1)
                        SetupFile.Routing_inf.SubMsk(I) = ConvData2(2)
                        SetupFile.Routing_inf.Gateway(I) = ConvData2(3)
                        I = I + 1
                    Loop While I <= &H5
                Case SetupFile.Title(4)
                    FData = LineInput(FNo)
                    ConvData = CSV_divide(FData, ConvData2)
                    ' Defaults apply only to fields that are present but empty; the numbers are
                    ' kept as written.
                    If ConvData2(0) = "" Then ConvData2(0) = "HC0A800FE"
                    If ConvData2(1) = "" Then ConvData2(1) = "H0FA0"
                    SetupFile.Test_inf(0) = ConvData2(0)
                    SetupFile.Test_inf(1) = ConvData2(1)
                Case SetupFile.Title(5)
                    I = 0
                    Do
                        FData = LineInput(FNo)
                        ConvData = CSV_divide(FData, ConvData2)
                        If ConvData2(0) = "" Then ConvData2(0) = Format(I + 1, "0")
                        If ConvData2(1) = "" Then ConvData2(1) = "H" & ZeroMsk(Hex(&HBBC + I), &H4)
                        If ConvData2(2) = "" Then ConvData2(2) = "H0"
                        SetupFile.Task_inf.No(I) = ConvData2(0)
                        SetupFile.Task_inf.PortNo(I) = ConvData2(1)
                        SetupFile.Task_inf.Protocol(I) = ConvData2(2)
                        I = I + 1
                    Loop While I <= &H3
                Case SetupFile.Title(6)
                    FData = LineInput(FNo)
                    ConvData = CSV_divide(FData, ConvData2)
                    ' Timeout fields default to "1" and "H001E" when empty.
                    If ConvData2(0) = "" Then ConvData2(0) = "1"
                    If ConvData2(1) = "" Then ConvData2(1) = "H001E"
                    SetupFile.Task_Timeout(0) = ConvData2(0)
                    SetupFile.Task_Timeout(1) = ConvData2(1)
                Case SetupFile.Title(7)
                    FData = LineInput(FNo)
                    If FData = "" Then FData = "0"
                    SetupFile.ASR_Flg = FData
                Case SetupFile.Title(8)
                    FData = LineInput(FNo)
                    If FData = "" Then FData = "8"
                    SetupFile.TimeWait = FData
                ' Six ASR connection lines, each with seven fields and a default for every empty
                ' one.
                Case SetupFile.Title(9)
                    I = 0
                    Do
                        FData = LineInput(FNo)
                        ConvData = CSV_divide(FData, ConvData2)
                        If ConvData2(0) = "" Then ConvData2(0) = Format(I + 1, "0")
                        ' Default own port is &H400 + I, so connection I = 5 defaults to "H0405".
                        If ConvData2(1) = "" Then ConvData2(1) = "H" & ZeroMsk(Hex(&H400 + I), &H4)
                        If ConvData2(2) = "" Then ConvData2(2) = "HC0A800F0"
                        If ConvData2(3) = "" Then ConvData2(3) = "H0BBC"
                        If ConvData2(4) = "" Then ConvData2(4) = "H0020"
                        If ConvData2(5) = "" Then ConvData2(5) = "H00000000"
                        ' The unit field defaults to "s".
                        If ConvData2(6) = "" Then ConvData2(6) = "s"
                        SetupFile.ASR_Con.Connect_No(I) = ConvData2(0)
                        SetupFile.ASR_Con.PortNo_Own(I) = ConvData2(1)
                        SetupFile.ASR_Con.IPAddr_Oth(I) = ConvData2(2)
                        SetupFile.ASR_Con.PortNo_Oth(I) = ConvData2(3)
                        SetupFile.ASR_Con.Service_Type(I) = ConvData2(4)
                        SetupFile.ASR_Con.Cycle_Time(I) = ConvData2(5)
                        SetupFile.ASR_Con.Unit(I) = ConvData2(6)
                        I = I + 1
                    Loop While I <= &H5
                Case SetupFile.Title(10)
                    FData = LineInput(FNo)
                    ConvData = CSV_divide(FData, ConvData2)
                    If ConvData2(0) = "" Then ConvData2(0) = "0"
                    If ConvData2(1) = "" Then ConvData2(1) = "H0000"
                    If ConvData2(2) = "" Then ConvData2(2) = "s"
                    SetupFile.ASR_Timeout(0) = ConvData2(0)
                    SetupFile.ASR_Timeout(1) = ConvData2(1)
                    SetupFile.ASR_Timeout(2) = ConvData2(2)
                ' Six receive lines, stored without defaults.
                Case SetupFile.Title(11)
                    I = 0
                    Do
                        FData = LineInput(FNo)
                        ConvData = CSV_divide(FData, ConvData2)
                        SetupFile.IO_Recv.Connect_No(I) = ConvData2(0)
                        SetupFile.IO_Recv.IO_Type(I) = ConvData2(1)
                        SetupFile.IO_Recv.IO_No(I) = ConvData2(2)
                        SetupFile.IO_Recv.IO_Size(I) = ConvData2(3)
                        I = I + 1
                    Loop While I <= &H5
                ' Titles 12 to 17 each read ten entry lines into send table 0 to 5 respectively,
                ' with no defaults.
                Case SetupFile.Title(12)
                    I = 0
                    Do
                        FData = LineInput(FNo)
                        ConvData = CSV_divide(FData, ConvData2)
                        SetupFile.IO_Send(0).Entry_No(I) = ConvData2(0)
                        SetupFile.IO_Send(0).IO_Type(I) = ConvData2(1)
                        SetupFile.IO_Send(0).IO_No(I) = ConvData2(2)
                        SetupFile.IO_Send(0).IO_Size(I) = ConvData2(3)
                        I = I + 1
                    Loop While I <= &H9
                Case SetupFile.Title(13)
                    I = 0
                    Do
                        FData = LineInput(FNo)
                        ConvData = CSV_divide(FData, ConvData2)
                        SetupFile.IO_Send(1).Entry_No(I) = ConvData2(0)
                        SetupFile.IO_Send(1).IO_Type(I) = ConvData2(1)
                        SetupFile.IO_Send(1).IO_No(I) = ConvData2(2)
                        SetupFile.IO_Send(1).IO_Size(I) = ConvData2(3)
                        I = I + 1
                    Loop While I <= &H9
                Case SetupFile.Title(14)
                    I = 0
                    Do
                        FData = LineInput(FNo)
                        ConvData = CSV_divide(FData, ConvData2)
                        SetupFile.IO_Send(2).Entry_No(I) = ConvData2(0)
                        SetupFile.IO_Send(2).IO_Type(I) = ConvData2(1)
                        SetupFile.IO_Send(2).IO_No(I) = ConvData2(2)
                        SetupFile.IO_Send(2).IO_Size(I) = ConvData2(3)
                        I = I + 1
                    Loop While I <= &H9
                Case SetupFile.Title(15)
                    I = 0
                    Do
                        FData = LineInput(FNo)
                        ConvData = CSV_divide(FData, ConvData2)
                        SetupFile.IO_Send(3).Entry_No(I) = ConvData2(0)
                        SetupFile.IO_Send(3).IO_Type(I) = ConvData2(1)
                        SetupFile.IO_Send(3).IO_No(I) = ConvData2(2)
                        SetupFile.IO_Send(3).IO_Size(I) = ConvData2(3)
                        I = I + 1
                    Loop While I <= &H9
                Case SetupFile.Title(16)
                    I = 0
                    Do
                        FData = LineInput(FNo)
                        ConvData = CSV_divide(FData, ConvData2)
                        SetupFile.IO_Send(4).Entry_No(I) = ConvData2(0)
                        SetupFile.IO_Send(4).IO_Type(I) = ConvData2(1)
                        SetupFile.IO_Send(4).IO_No(I) = ConvData2(2)
                        SetupFile.IO_Send(4).IO_Size(I) = ConvData2(3)
                        I = I + 1
                    Loop While I <= &H9
                Case SetupFile.Title(17)
                    I = 0
                    Do
                        FData = LineInput(FNo)
                        ConvData = CSV_divide(FData, ConvData2)
                        SetupFile.IO_Send(5).Entry_No(I) = ConvData2(0)
                        SetupFile.IO_Send(5).IO_Type(I) = ConvData2(1)
                        SetupFile.IO_Send(5).IO_No(I) = ConvData2(2)
                        SetupFile.IO_Send(5).IO_Size(I) = ConvData2(3)
                        I = I + 1
                    Loop While I <= &H9

                ' Sections 18 to 20 are optional. Finding any one of them sets Opt_F, which
                ' prevents the fallback values below.
                Case SetupFile.Title(18)
                    FData = LineInput(FNo)
                    If FData = "" Then FData = "0"
                    SetupFile.Tran_Type = FData
                    Opt_F = True
                Case SetupFile.Title(19)
                    FData = LineInput(FNo)
                    If FData = "" Then FData = "7"
                    SetupFile.CPU_Type = FData
                    Opt_F = True
                ' Column 0 of each line is read but not stored; connection numbers keep the values
                ' Initialize set or the ASR section read.
                Case SetupFile.Title(20)
                    I = 0
                    Do
                        FData = LineInput(FNo)
                        ConvData = CSV_divide(FData, ConvData2)
                        ' Open type, retry count and retry interval default to "H0000", "H000A"
                        ' and "H0001" when empty.
                        If ConvData2(1) = "" Then ConvData2(1) = "H0000"
                        If ConvData2(2) = "" Then ConvData2(2) = "H000A"
                        If ConvData2(3) = "" Then ConvData2(3) = "H0001"
                        SetupFile.ASR_Con.Open_Type(I) = ConvData2(1)
                        SetupFile.ASR_Con.RetryTime(I) = ConvData2(2)
                        SetupFile.ASR_Con.RetryInterval(I) = ConvData2(3)
                        I = I + 1
                    Loop While I <= &H5
                    Opt_F = True
            End Select
            ' Tested after every line, but it only matters for the first one: once the IP title
            ' has been seen, Title_CO stays 1.
            If Title_CO = 0 Then
                FileClose(FNo)
                SetupFile_RESub = False
                Exit Function
            End If
        Loop
        FileClose(FNo)
        ' A file without any optional section falls back to transfer type "0", CPU type "4" and
        ' the same open and retry values as the empty-field defaults above, even though CPU type
        ' was preset to "7".
        If Opt_F = False Then
            SetupFile.Tran_Type = "0"
            SetupFile.CPU_Type = "4"
            I = 0
            Do
                SetupFile.ASR_Con.Open_Type(I) = "H0000"
                SetupFile.ASR_Con.RetryTime(I) = "H000A"
                SetupFile.ASR_Con.RetryInterval(I) = "H0001"
                I = I + 1
            Loop While I <= &H5
        End If
        Exit Function

' Fields read before the error have already been written into the caller's SetupFile and are not
' rolled back.
SetupFile_Read_Error:
        SetupFile_RESub = False
        FileClose(FNo)
    End Function

    ''' <summary>
    ''' Writes SetupFile as titled sections separated by blank lines, in the order SetupFile_RESub
    ''' reads them. E_F True stops after the six send tables, leaving out sections 18 to 20, so
    ''' reading that file back gives CPU type "4". Returns False on any write error.
    ''' </summary>
    Public Function SetupFile_WRSub(ByVal FName As String, ByRef SetupFile As SETUP_DATA, ByVal E_F As Boolean) As Boolean
        Dim FNo As Short
        Dim FData As String
        Dim I As Short

        SetupFile_WRSub = True

        On Error GoTo SetupFile_Write_Error
        FNo = FreeFile()
        FileOpen(FNo, FName, OpenMode.Output)

        '[User IP address]
        FData = SetupFile.Title(0)
        PrintLine(FNo, FData)
        FData = SetupFile.IPAddr
        PrintLine(FNo, FData)
        ' A blank line after each section; the reader skips it because it matches no title.
        PrintLine(FNo, "")

        '[Subnet Mask]
        FData = SetupFile.Title(1)
        PrintLine(FNo, FData)
        FData = SetupFile.SubMsk
        PrintLine(FNo, FData)
        PrintLine(FNo, "")

        '[Gateway address]
        FData = SetupFile.Title(2)
        PrintLine(FNo, FData)
        FData = SetupFile.Gateway
        PrintLine(FNo, FData)
        PrintLine(FNo, "")

        '[Routing information]
        FData = SetupFile.Title(3)
        PrintLine(FNo, FData)
        For I = 0 To 5
            ' Fields are joined with commas and not escaped, so a value containing a comma would
            ' split into extra fields on reading.
            FData = SetupFile.Routing_inf.Connect_No(I) & "," & SetupFile.Routing_inf.IPAddr(I) & "," & SetupFile.Routing_inf.SubMsk(I) & "," & SetupFile.Routing_inf.Gateway(I)
            PrintLine(FNo, FData)
        Next
        PrintLine(FNo, "")

        '[Test Information]
        FData = SetupFile.Title(4)
        PrintLine(FNo, FData)
        FData = SetupFile.Test_inf(0) & "," & SetupFile.Test_inf(1)
        PrintLine(FNo, FData)
        PrintLine(FNo, "")

        '[Task code communication Information]
        FData = SetupFile.Title(5)
        PrintLine(FNo, FData)
        For I = 0 To 3
            FData = SetupFile.Task_inf.No(I) & "," & SetupFile.Task_inf.PortNo(I) & "," & SetupFile.Task_inf.Protocol(I)
            PrintLine(FNo, FData)
        Next
        PrintLine(FNo, "")

        '[Task code connection timeout]
        FData = SetupFile.Title(6)
        PrintLine(FNo, FData)
        FData = SetupFile.Task_Timeout(0) & "," & SetupFile.Task_Timeout(1)
        PrintLine(FNo, FData)
        PrintLine(FNo, "")

        '[Enable AEN flag]
        FData = SetupFile.Title(7)
        PrintLine(FNo, FData)
        FData = SetupFile.ASR_Flg
        PrintLine(FNo, FData)
        PrintLine(FNo, "")

        '[TIME_WAIT value]
        FData = SetupFile.Title(8)
        PrintLine(FNo, FData)
        FData = SetupFile.TimeWait
        PrintLine(FNo, FData)
        PrintLine(FNo, "")

        '[ASR connection Information]
        FData = SetupFile.Title(9)
        PrintLine(FNo, FData)
        For I = 0 To 5
            ' Seven fields per connection, in the order the reader assigns them to ConvData2(0) to
            ' ConvData2(6).
            FData = SetupFile.ASR_Con.Connect_No(I) & "," & SetupFile.ASR_Con.PortNo_Own(I) & "," & SetupFile.ASR_Con.IPAddr_Oth(I) & "," & SetupFile.ASR_Con.PortNo_Oth(I) & "," & SetupFile.ASR_Con.Service_Type(I) & "," & SetupFile.ASR_Con.Cycle_Time(I) & "," & SetupFile.ASR_Con.Unit(I)
            PrintLine(FNo, FData)
        Next
        PrintLine(FNo, "")

        '[ASR connection timeout]
        FData = SetupFile.Title(10)
        PrintLine(FNo, FData)
        FData = SetupFile.ASR_Timeout(0) & "," & SetupFile.ASR_Timeout(1) & "," & SetupFile.ASR_Timeout(2)
        PrintLine(FNo, FData)
        PrintLine(FNo, "")

        '[Connection receive information]
        FData = SetupFile.Title(11)
        PrintLine(FNo, FData)
        For I = 0 To 5
            FData = SetupFile.IO_Recv.Connect_No(I) & "," & SetupFile.IO_Recv.IO_Type(I) & "," & SetupFile.IO_Recv.IO_No(I) & "," & SetupFile.IO_Recv.IO_Size(I)
            PrintLine(FNo, FData)
        Next

        PrintLine(FNo, "")
        '[Connection 1, Send information]
        FData = SetupFile.Title(12)
        PrintLine(FNo, FData)
        For I = 0 To 9
            FData = SetupFile.IO_Send(0).Entry_No(I) & "," & SetupFile.IO_Send(0).IO_Type(I) & "," & SetupFile.IO_Send(0).IO_No(I) & "," & SetupFile.IO_Send(0).IO_Size(I)
            PrintLine(FNo, FData)
        Next

        PrintLine(FNo, "")
        '[Connection 2, Send information]
        FData = SetupFile.Title(13)
        PrintLine(FNo, FData)
        For I = 0 To 9
            FData = SetupFile.IO_Send(1).Entry_No(I) & "," & SetupFile.IO_Send(1).IO_Type(I) & "," & SetupFile.IO_Send(1).IO_No(I) & "," & SetupFile.IO_Send(1).IO_Size(I)
            PrintLine(FNo, FData)
        Next

        PrintLine(FNo, "")
        '[Connection 3, Send information]
        FData = SetupFile.Title(14)
        PrintLine(FNo, FData)
        For I = 0 To 9
            FData = SetupFile.IO_Send(2).Entry_No(I) & "," & SetupFile.IO_Send(2).IO_Type(I) & "," & SetupFile.IO_Send(2).IO_No(I) & "," & SetupFile.IO_Send(2).IO_Size(I)
            PrintLine(FNo, FData)
        Next

        PrintLine(FNo, "")
        '[Connection 4, Send information]
        FData = SetupFile.Title(15)
        PrintLine(FNo, FData)
        For I = 0 To 9
            FData = SetupFile.IO_Send(3).Entry_No(I) & "," & SetupFile.IO_Send(3).IO_Type(I) & "," & SetupFile.IO_Send(3).IO_No(I) & "," & SetupFile.IO_Send(3).IO_Size(I)
            PrintLine(FNo, FData)
        Next

        PrintLine(FNo, "")
        '[Connection 5, Send information]
        FData = SetupFile.Title(16)
        PrintLine(FNo, FData)
        For I = 0 To 9
            FData = SetupFile.IO_Send(4).Entry_No(I) & "," & SetupFile.IO_Send(4).IO_Type(I) & "," & SetupFile.IO_Send(4).IO_No(I) & "," & SetupFile.IO_Send(4).IO_Size(I)
            PrintLine(FNo, FData)
        Next

        PrintLine(FNo, "")
        '[Connection 6, Send information]
        FData = SetupFile.Title(17)
        PrintLine(FNo, FData)
        For I = 0 To 9
            FData = SetupFile.IO_Send(5).Entry_No(I) & "," & SetupFile.IO_Send(5).IO_Type(I) & "," & SetupFile.IO_Send(5).IO_No(I) & "," & SetupFile.IO_Send(5).IO_Size(I)
            PrintLine(FNo, FData)
        Next

        ' The early exit still closes the file and returns True.
        If E_F = True Then
            FileClose(FNo)
            Exit Function
        End If

        PrintLine(FNo, "")
        '[Transfer speed/Type]
        FData = SetupFile.Title(18)
        PrintLine(FNo, FData)
        FData = SetupFile.Tran_Type
        PrintLine(FNo, FData)
        PrintLine(FNo, "")

        '[CPU Type]
        FData = SetupFile.Title(19)
        PrintLine(FNo, FData)
        FData = SetupFile.CPU_Type
        PrintLine(FNo, FData)
        PrintLine(FNo, "")

        '[Open Type, Open Retry]
        FData = SetupFile.Title(20)
        PrintLine(FNo, FData)
        For I = 0 To 5
            ' Connection number is written as column 0 so the line has four fields; the reader
            ' skips that column.
            FData = SetupFile.ASR_Con.Connect_No(I) & "," & SetupFile.ASR_Con.Open_Type(I) & "," & SetupFile.ASR_Con.RetryTime(I) & "," & SetupFile.ASR_Con.RetryInterval(I)
            PrintLine(FNo, FData)
        Next

        FileClose(FNo)
        Exit Function

' The file may be left partly written when this handler runs.
SetupFile_Write_Error:
        SetupFile_WRSub = False
        FileClose(FNo)
    End Function

    ''' <summary>
    ''' Empties every TextBox or RichTextBox directly inside the given collection. Controls nested
    ''' in panels or group boxes are not visited, because the loop does not recurse.
    ''' </summary>
    Public Sub ClearControlsContents(ByVal colCtrlCollection As Control.ControlCollection)
        Dim ctlCurrent As Control

        For Each ctlCurrent In colCtrlCollection

            ' TextBoxBase is the shared base of the standard text box classes, so one test covers
            ' all of them.
            If TypeOf ctlCurrent Is TextBoxBase Then
                ctlCurrent.Text = String.Empty
            End If
        Next ctlCurrent
    End Sub

    ''' <summary>
    ''' Saves table bytes from SRData into SRD_Bak as two-digit hex text, choosing the slot by
    ''' Data_F and Tbl_No. For some table numbers copying starts at 0; for others it skips a header
    ''' whose size depends on Ser_Ins_F. SRD_Bak.Initialize must have set the byte counts and slot
    ''' arrays first.
    ''' </summary>
    Public Sub SRDBak_Sub(ByVal Data_F As Byte, ByVal SRData() As Byte, ByVal Tbl_No As Byte)
        Dim I As Integer
        Dim StCount As Integer

        Select Case Data_F
            Case &H0
                ' The header skipped is 3 bytes for serial and 2 for Ethernet, the same offsets
                ' where Receive_IPMON and Receive_IPMON_ETH begin copying payload.
                If Ser_Ins_F = 0 Then
                    StCount = 3  '12H
                Else
                    StCount = 2  '12H
                End If
                SRD_Bak.EthIP_BData(Tbl_No) = ""
                ' Table 0 copies from index 0. The only other valid slot is 1, because EthIP_BData
                ' has indexes 0 and 1 and any higher Tbl_No raises an error.
                If Tbl_No = 0 Then
                    For I = 0 To SRD_Bak.EthIP_Len - 1
                        SRD_Bak.EthIP_BData(Tbl_No) = SRD_Bak.EthIP_BData(Tbl_No) & Right("0" & Hex(SRData(I)), 2)
                    Next I
                Else
                    ' Example: serial, Tbl_No 1 copies SRData(3) to SRData(22), 20 bytes, giving a
                    ' 40-character string.
                    For I = StCount To SRD_Bak.EthIP_Len + StCount - 1
                        SRD_Bak.EthIP_BData(Tbl_No) = SRD_Bak.EthIP_BData(Tbl_No) & Right("0" & Hex(SRData(I)), 2)
                    Next I
                End If
            Case &H1
                If Ser_Ins_F = 0 Then
                    StCount = 3  '12H
                Else
                    StCount = 2  '12H
                End If
                SRD_Bak.EthTsk_BData(Tbl_No) = ""
                If Tbl_No = 0 Then
                    For I = 0 To SRD_Bak.EthTsk_Len - 1
                        SRD_Bak.EthTsk_BData(Tbl_No) = SRD_Bak.EthTsk_BData(Tbl_No) & Right("0" & Hex(SRData(I)), 2)
                    Next I
                Else
                    For I = StCount To SRD_Bak.EthTsk_Len + StCount - 1
                        SRD_Bak.EthTsk_BData(Tbl_No) = SRD_Bak.EthTsk_BData(Tbl_No) & Right("0" & Hex(SRData(I)), 2)
                    Next I
                End If
            Case &H2
                If Ser_Ins_F = 0 Then
                    StCount = 3  '12H
                Else
                    StCount = 2  '12H
                End If
                SRD_Bak.ASRInf_BData(Tbl_No) = ""
                If Tbl_No = 0 Then
                    For I = 0 To SRD_Bak.ASRInf_Len - 1
                        SRD_Bak.ASRInf_BData(Tbl_No) = SRD_Bak.ASRInf_BData(Tbl_No) & Right("0" & Hex(SRData(I)), 2)
                    Next I
                Else
                    For I = StCount To SRD_Bak.ASRInf_Len + StCount - 1
                        SRD_Bak.ASRInf_BData(Tbl_No) = SRD_Bak.ASRInf_BData(Tbl_No) & Right("0" & Hex(SRData(I)), 2)
                    Next I
                End If
            ' Connection tables skip 4 bytes on serial and 3 on Ethernet, matching where
            ' Receive_ConnectMON and Receive_ConnectMON_ETH start their payload.
            Case &H3
                If Ser_Ins_F = 0 Then
                    StCount = 4  '12H
                Else
                    StCount = 3  '12H
                End If
                SRD_Bak.ASRCon_BData(Tbl_No) = ""
                ' Slots 0 to 5 copy from index 0 and only slot 6 uses the header offset;
                ' ASRCon_BData has indexes 0 to 6.
                If Tbl_No < 6 Then
                    For I = 0 To SRD_Bak.ASRCon_Len - 1
                        SRD_Bak.ASRCon_BData(Tbl_No) = SRD_Bak.ASRCon_BData(Tbl_No) & Right("0" & Hex(SRData(I)), 2)
                    Next I
                Else
                    For I = StCount To SRD_Bak.ASRCon_Len + StCount - 1
                        SRD_Bak.ASRCon_BData(Tbl_No) = SRD_Bak.ASRCon_BData(Tbl_No) & Right("0" & Hex(SRData(I)), 2)
                    Next I
                End If

            ' Same slot rules and offsets as the connection table, with 88 bytes per entry, giving
            ' 176 hex characters.
            Case &H4
                If Ser_Ins_F = 0 Then
                    StCount = 4
                Else
                    StCount = 3
                End If
                SRD_Bak.ASRIO_BData(Tbl_No) = ""
                If Tbl_No < 6 Then
                    For I = 0 To SRD_Bak.ASRIO_Len - 1
                        SRD_Bak.ASRIO_BData(Tbl_No) = SRD_Bak.ASRIO_BData(Tbl_No) & Right("0" & Hex(SRData(I)), 2)
                    Next I
                Else
                    For I = StCount To SRD_Bak.ASRIO_Len + StCount - 1
                        SRD_Bak.ASRIO_BData(Tbl_No) = SRD_Bak.ASRIO_BData(Tbl_No) & Right("0" & Hex(SRData(I)), 2)
                    Next I
                End If
        End Select
    End Sub
End Module
