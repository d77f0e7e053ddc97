Imports System.IO
Imports EH_ETH2_Parameter
Imports EH_ETH2_Parameter.My
Imports Xunit

''' <summary>The rules the jobs rest on: framing, number conversions, checks, files, error paths.</summary>
<Collection("UI")>
Public Class RuleTests

    <Fact>
    Public Sub SerialSum_IsTheTwosComplementOfTheBytesAfterStx()
        ' Sum_Check_Sub adds the bytes from index 1 up to the byte before the index it is given,
        ' then stores the two's complement of the low byte at that index: here 0x02 + 0x01 = 0x03,
        ' and 0x100 - 0x03 = 0xFD.
        Dim Frame() As Byte = {&H2, &H2, &H1, 0}
        Public_Renamed.Sum_Check_Sub(Frame, 3)
        Assert.Equal(&HFD, CInt(Frame(3)))
        ' A parameter error reply for connections 2 and 5 (protocol.md §1.4).
        Dim Reply() As Byte = {&H2, &H6, &HE0, &H21, &H6, &H2, &H5, 0}
        Public_Renamed.Sum_Check_Sub(Reply, 7)
        ' 0x06 + 0xE0 + 0x21 + 0x06 + 0x02 + 0x05 = 0x114; only the low byte 0x14 counts, and
        ' 0x100 - 0x14 = 0xEC.
        Assert.Equal(&HEC, CInt(Reply(7)))
        ' Bytes adding up to 256 give 0, not 256.
        Dim Zero() As Byte = {&H2, &H80, &H80, 0}
        Public_Renamed.Sum_Check_Sub(Zero, 3)
        Assert.Equal(0, CInt(Zero(3)))
    End Sub

    <Fact>
    Public Sub ChangeRecvData_ReadsHexDecimalAndTextAndMovesThePointer()
        ' The second argument is the byte count and the third the form: 0 gives the bytes as hex
        ' digits, 3 reads them as one big-endian number shown in decimal (0x0BBC is 3004), and 2
        ' reads them as characters (0x41 and 0x42 give "AB").
        Dim Data() As Byte = {&H1, &H0, &HB, &HBC, &H41, &H42}
        ' Pointer is passed by reference, and each call starts where the last one stopped and
        ' moves it two bytes on, so the three reads cover all six bytes and leave it at 6.
        Dim Pointer As Short = 0
        Assert.Equal("0100", Public_Renamed.ChangeRecvData(Data, 2, 0, Pointer))
        Assert.Equal("3004", Public_Renamed.ChangeRecvData(Data, 2, 3, Pointer))
        Assert.Equal("AB", Public_Renamed.ChangeRecvData(Data, 2, 2, Pointer))
        Assert.Equal(6, CInt(Pointer))
    End Sub

    <Fact>
    Public Sub HexConversions_ReadUpperAndLowerCaseDigits()
        ' The second argument is the number of digits read; lower-case digits count the same as
        ' upper-case ones.
        Assert.Equal(65535L, Public_Renamed.HexToLong("FFFF", 4))
        Assert.Equal(2047L, Public_Renamed.HexToLong("7ff", 3))
        ' HexToDec gives the decimal value as a string without leading zeros, so "00" comes back
        ' as "0".
        Assert.Equal("3004", Public_Renamed.HexToDec("0BBC", 4))
        Assert.Equal("0", Public_Renamed.HexToDec("00", 2))
    End Sub

    <Fact>
    Public Sub IOTypes_CodeAndNameMapBothWays()
        ' Each of the 22 names must come back unchanged from name to code to name, which also
        ' means no two names share a code.
        For Each Name As String In New String() {"X", "Y", "R", "L", "M", "TD/CU", "CL", "WX", "WY", "WR", "WL", "WM", "TC", "DIF", "DFN", "WN", "TM", "TV", "EX", "EY", "WEX", "WEY"}
            Assert.Equal(Name, Public_Renamed.IORD_Sub(Public_Renamed.IOCK_Sub(Name)))
        Next
        Assert.Equal(&H38L, Public_Renamed.IOCK_Sub("WEX"))
        Assert.Equal(&H22L, Public_Renamed.IOCK_Sub("TM"))
    End Sub

    <Fact>
    Public Sub NumericCheck_TellsEmptyNotANumberAndOutOfRange()
        ' Return codes are 1 for empty text, 2 for text that is not a number, 3 for a value
        ' outside the inclusive range and 0 when the text passes; True as the second argument
        ' selects decimal.
        Assert.Equal(1, CInt(Public_Renamed.Numeric_Check_Sub("", True, 0, 255)))
        Assert.Equal(2, CInt(Public_Renamed.Numeric_Check_Sub("12a", True, 0, 255)))
        ' A lone minus sign is not a number even when the range allows negatives, while "-5"
        ' passes because the lower bound is inclusive.
        Assert.Equal(2, CInt(Public_Renamed.Numeric_Check_Sub("-", True, -5, 5)))
        Assert.Equal(0, CInt(Public_Renamed.Numeric_Check_Sub("-5", True, -5, 5)))
        Assert.Equal(3, CInt(Public_Renamed.Numeric_Check_Sub("256", True, 0, 255)))
        ' Hex mode: "7FF" is 2047, "800" is past it and a non-hex digit is a range error too.
        Assert.Equal(0, CInt(Public_Renamed.Numeric_Check_Sub("7FF", False, 0, 2047)))
        Assert.Equal(3, CInt(Public_Renamed.Numeric_Check_Sub("800", False, 0, 2047)))
        Assert.Equal(3, CInt(Public_Renamed.Numeric_Check_Sub("G", False, 0, 2047)))
    End Sub

    <Fact>
    Public Sub ConvertRange_KeepsValidBitAndWordNumbersAndDefaultsOthers()
        ' Top, Size and Kind are filled in by reference on every call and are shared by all calls,
        ' so each assertion reads what the latest call left.
        Dim Top As String = "", Size As String = "", Kind As String = ""
        ' X: the last two digits are a bit number 0..95 in hex, as ASR I/O writes X00112 (H0000010C).
        Assert.Equal(0, CInt(Public_Renamed.Convert_RangeCK(Public_Renamed.IO_X, "H0000010C", "H0010", Top, Size, Kind, 0)))
        Assert.Equal(New String() {"X", "H0000010C", "H0010"}, New String() {Kind, Top, Size})
        ' 0x60 is 96, one past the highest bit number, so the call reports 1 and replaces the top
        ' with H00044A95.
        Assert.Equal(1, CInt(Public_Renamed.Convert_RangeCK(Public_Renamed.IO_X, "H00001060", "H0010", Top, Size, Kind, 0)))
        Assert.Equal("H00044A95", Top)
        ' R: top and size may not run past 2047.
        Assert.Equal(0, CInt(Public_Renamed.Convert_RangeCK(Public_Renamed.IO_R, "H07F0", "H0010", Top, Size, Kind, 0)))
        ' 0x07F0 is 2032; 16 words end at 2047 and pass, but 17 would reach 2048, so the call
        ' returns 3 and sets top H000007FF and size H0001.
        Assert.Equal(3, CInt(Public_Renamed.Convert_RangeCK(Public_Renamed.IO_R, "H07F0", "H0011", Top, Size, Kind, 0)))
        Assert.Equal(New String() {"R", "H000007FF", "H0001"}, New String() {Kind, Top, Size})
    End Sub

    <Fact>
    Public Sub SetupFile_WrittenThenReadGivesTheSameValues()
        Dim Name As String = Path.Combine(Path.GetTempPath(), "rule_roundtrip.et2")
        Dim Written As Public_Renamed.SETUP_DATA = Nothing
        ' The structure's arrays are indexed only after Initialize, on the copy written and on the
        ' copy read into alike.
        Written.Initialize()
        Written.IPAddr = "10.1.2.3"
        Written.ASR_Con.PortNo_Own(5) = "1500"
        Written.IO_Send(2).IO_Type(9) = "WR"
        Written.IO_Send(2).IO_No(9) = "H0010"
        Written.IO_Send(2).IO_Size(9) = "H0004"
        Assert.True(Public_Renamed.SetupFile_WRSub(Name, Written, False))
        Dim Read As Public_Renamed.SETUP_DATA = Nothing
        Read.Initialize()
        ' Reading back must restore entries past the first ones, index 5 of the own ports and row
        ' 9 of the third send block, not just the plain IP address.
        Assert.True(Public_Renamed.SetupFile_RESub(Name, Read))
        Assert.Equal("10.1.2.3", Read.IPAddr)
        Assert.Equal("1500", Read.ASR_Con.PortNo_Own(5))
        Assert.Equal(New String() {"WR", "H0010", "H0004"}, New String() {Read.IO_Send(2).IO_Type(9), Read.IO_Send(2).IO_No(9), Read.IO_Send(2).IO_Size(9)})
        ' A file that does not exist makes the read return False instead of throwing.
        Assert.False(Public_Renamed.SetupFile_RESub(Name & ".missing", Read))
    End Sub

    <Fact>
    Public Sub SettingsFile_MissingGivesFalseAndSerialWithoutDebugSwitchesToUdp()
        ' CommSet.ini is read from the program's own folder, so the test writes and removes it
        ' there; it runs inside Ui.Run because the read sets a check box on the default frmSet
        ' instance, and no module is started because none is asked.
        Dim Ini As String = Path.Combine(MyProject.Application.Info.DirectoryPath, "CommSet.ini")
        Ui.Run(Sub()
                   File.Delete(Ini)
                   Assert.False(Public_Renamed.Setting_F_Read())
                   ' With S_SETTING=0 and S_DEBUG_F=0 the read sets Ser_Ins_F to 1 and checks
                   ' Comm_Button_2, and it still takes the address and the number after "COM" from
                   ' the file.
                   File.WriteAllText(Ini, "S_SETTING=0" & vbCrLf & "S_DEBUG_F=0" & vbCrLf & "R_PORT_NO=COM4" & vbCrLf & "L_PORT_NO=5000" & vbCrLf & "L_IPAD_NO=127.0.0.2" & vbCrLf)
                   Assert.True(Public_Renamed.Setting_F_Read())
                   Assert.Equal(1, CInt(Public_Renamed.Ser_Ins_F))
                   Assert.True(MyProject.Forms.frmSet.Comm_Button_2.Checked)
                   Assert.Equal("127.0.0.2", Public_Renamed.IPADDR)
                   Assert.Equal(4, CInt(Public_Renamed.CommPort))
                   ' With the debug flag the serial choice stays.
                   File.WriteAllText(Ini, "S_SETTING=0" & vbCrLf & "S_DEBUG_F=1" & vbCrLf)
                   Assert.True(Public_Renamed.Setting_F_Read())
                   Assert.Equal(0, CInt(Public_Renamed.Ser_Ins_F))
                   ' The file is removed again so that a later run starts without it.
                   File.Delete(Ini)
               End Sub, WithModule:=False)
    End Sub

    <Fact>
    Public Sub ErrorPaths_ModuleErrorReplyTimeoutAndEmptyField()
        Ui.Run(Sub()
                   Dim Data(255) As Byte
                   ' The module refuses connection No. 7 with error 0x87; the call fails.
                   Assert.True(Public_Renamed.InitComm())
                   ' InitComm must succeed first; the refusal is reported by a message box, whose
                   ' text is read from Shown.
                   Assert.False(Public_Renamed.Receive_ConnectMON_ETH(7, Data))
                   Assert.Equal("ASR connection No. error.", Ui.Shown.Last())
                   ' A parameter error names the connections it is about.
                   Public_Renamed.Error_Disp(&HE0, &H2106, "", "2", "5")
                   Assert.Contains("2", Ui.Shown.Last())
                   Assert.Contains("5", Ui.Shown.Last())
                   ' Nothing answers on a closed port: after three tries the call gives up.
                   Public_Renamed.TimeOutMstD = 1
                   Using Idle As New Net.Sockets.UdpClient(0)
                       Public_Renamed.IP7 = CStr(CType(Idle.Client.LocalEndPoint, Net.IPEndPoint).Port)
                       Assert.True(Public_Renamed.InitComm())
                       Assert.False(Public_Renamed.Trans_VER_ETH(""))
                   End Using
                   ' Three messages in all: the refused connection, the parameter error and the
                   ' timeout, so the three tries show a single message between them.
                   Assert.Equal(3, Ui.Shown.Count)
                   ' Check refuses an empty entry and names it.
                   Dim F = Ui.Open(MyProject.Forms.frmETHSetting)
                   ' Only the first IP box is cleared; Check stops at it with its own message.
                   F.IPSet_Text(0).Text = ""
                   F.Check_Command.PerformClick()
                   Assert.Equal("Data uninput.", Ui.Shown.Last())
               End Sub)
    End Sub
End Class
