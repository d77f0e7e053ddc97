Imports System.IO
Imports System.Net.Sockets
Imports System.Windows.Forms
Imports EH_ETH2_Parameter
Imports EH_ETH2_Parameter.My
Imports Xunit

''' <summary>Log information file and the maintenance window's registers and logs.</summary>
<Collection("UI")>
Public Class MaintenanceTests

    ' A frame the program never sends: the stand-in counts it in status register 128, the last
    ' register of block 3.
    Private Shared Sub SendCommand7F()
        Using U As New UdpClient()
            U.Send(New Byte() {1, &H7F}, 2, "127.0.0.1", Ui.Server.Port)
        End Using
        Threading.Thread.Sleep(200)
    End Sub

    <Fact>
    Public Sub LogInformation_SaveWritesRegistersAndLogsToTheDesktop()
        Dim Desktop As String = Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
        Directory.CreateDirectory(Desktop)
        File.Delete(Path.Combine(Desktop, "ETH2LOG.txt"))
        Ui.Run(Sub()
                   SendCommand7F()
                   Ui.Open(MyProject.Forms.frmLogFile).Save_Command.PerformClick()
               End Sub)
        Dim Text As String = File.ReadAllText(Path.Combine(Desktop, "ETH2LOG.txt"))
        Assert.Contains("[Ether Control Register]" & vbCrLf & "01,ETHERC_ECMR,H000000", Text)
        Assert.Contains("0128,H00000001", Text)
        Assert.Contains("[01:Task code task1]" & vbCrLf & "000,129,127,", Text)
    End Sub

    <Fact>
    Public Sub ControlRegisters_OnlineFillsTheGrid()
        Ui.Run(Sub()
                   Dim F = Ui.Open(MyProject.Forms.frmRegister)
                   Assert.Equal("ETHERC_ECMR", F.DataGridView1(0, 0).Value)
                   F.Online_Command.PerformClick()
                   ' Register 0 counts the frames the module received: this read is the first.
                   Assert.Equal("00000001", F.DataGridView1(1, 0).Value)
                   Assert.Equal("00000000", F.DataGridView1(3, 14).Value)
               End Sub)
    End Sub

    <Fact>
    Public Sub StatusRegisterHistory_OnlineReadsAll1024()
        Ui.Run(Sub()
                   SendCommand7F()
                   Dim F = Ui.Open(MyProject.Forms.frmEESR)
                   F.Online_Command.PerformClick()
                   Assert.Equal("0128", F.DataGridView1(0, 127).Value)
                   Assert.Equal("00000001", Public_Renamed.StReg_Value(127))
                   ' Register 99 counts the 0x62 requests: block 3 was the fourth.
                   Assert.Equal("00000004", F.DataGridView1(1, 98).Value)
                   Assert.Equal("00000000", Public_Renamed.StReg_Value(1023))
               End Sub)
    End Sub

    <Fact>
    Public Sub CommunicationLog_OnlineListsATasksRecordsAndTheInitialisationsClearThem()
        Ui.Run(Sub()
                   Dim F = Ui.Open(MyProject.Forms.frmLog)
                   F.Online_Command.PerformClick()
                   ' Task 1 holds the 0x42 of this read (event 66), the module's first frame.
                   Assert.Equal(New Object() {"000", "0", "66"}, Enumerable.Range(0, 3).Select(Function(C) F.DataGridView1(C, 0).Value).ToArray())
                   Ui.Answer = DialogResult.No
                   F.LogInit_Command.PerformClick()
                   Ui.Answer = DialogResult.Yes
                   F.LogInit_Command.PerformClick()
                   F.BufInit_Command.PerformClick()
                   Assert.Equal(New String() {"The log is initialized!", "The log is initialized!", "Initialization complete !!",
                                              "The log buffer is initialized!", "Initialization complete !!"}, Ui.Shown.ToArray())
                   ' After the log initialisation the task holds only what came since.
                   F.Online_Command.PerformClick()
                   Assert.Equal(New Object() {"69", "66"}, New Object() {F.DataGridView1(2, 0).Value, F.DataGridView1(2, 1).Value})
               End Sub)
    End Sub
End Class
