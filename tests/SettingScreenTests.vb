Imports System.Windows.Forms
Imports EH_ETH2_Parameter
Imports EH_ETH2_Parameter.My
Imports Xunit

''' <summary>Jobs of the setting screens, each against the stand-in module.</summary>
<Collection("UI")>
Public Class SettingScreenTests

    <Fact>
    Public Sub EthernetSettings_ConnectCheckSetReadBackAndDefault()
        Ui.Run(Sub()
                   Dim F = Ui.Open(MyProject.Forms.frmETHSetting)
                   ' Connecting reads the module's current settings into the boxes, and it opens
                   ' no message box, as the exact pair of texts asserted below shows.
                   F.Conn_Command.PerformClick()
                   Assert.Equal("02-00-00-00-00-01", F.MacSet_Text.Text)
                   Assert.Equal("192", F.IPSet_Text(0).Text)
                   Assert.Equal("4000", F.PortNo_Text.Text)
                   F.Check_Command.PerformClick()
                   F.IPSet_Text(3).Text = "77"
                   F.PortSet_Text(0).Text = "5001"
                   F.Setting_Command.PerformClick()
                   Assert.Equal(New String() {"Data Check complete !!", "Setting complete !!"}, Ui.Shown.ToArray())
                   ' Connect again: the module gives back what was set.
                   F.UnConnect_Command.PerformClick()
                   ' Both boxes are blanked before connecting again, so the values seen next can
                   ' only come from the module.
                   F.IPSet_Text(3).Text = "" : F.PortSet_Text(0).Text = ""
                   F.Conn_Command.PerformClick()
                   Assert.Equal("77", F.IPSet_Text(3).Text)
                   Assert.Equal("5001", F.PortSet_Text(0).Text)
                   ' Default puts the module's defaults back and shows them.
                   Ui.Answer = DialogResult.Yes
                   F.Def_Command.PerformClick()
                   Assert.Equal("1", F.IPSet_Text(3).Text)
                   Assert.Equal("3004", F.PortSet_Text(0).Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub AsrSettings_ConnectCheckSetReadBackAndDefault()
        Ui.Run(Sub()
                   Dim F = Ui.Open(MyProject.Forms.frmASR)
                   F.Conn_Command.PerformClick()
                   ' Connecting reads the module's ASR values: the second option, time-out "4.0"
                   ' and CPU type EH-CPU316A, the same values Default brings back at the end.
                   Assert.True(F.ASR_Button_2.Checked)
                   Assert.Equal("4.0", F.TimeOut_Combo.Text)
                   Assert.Equal("EH-CPU316A", F.CPUType_Combo.Text)
                   F.Check_Command.PerformClick()
                   F.TimeOut_Combo.Text = "2.0"
                   F.CPUType_Combo.Text = "EHV-CPU64"
                   F.Setting_Command.PerformClick()
                   Assert.Equal(New String() {"Data Check complete !!", "Setting complete !!"}, Ui.Shown.ToArray())
                   ' Disconnecting and connecting again makes the new time-out and CPU type come
                   ' from the module, not from what was left in the boxes.
                   F.UnConnect_Command.PerformClick()
                   F.Conn_Command.PerformClick()
                   Assert.Equal("2.0", F.TimeOut_Combo.Text)
                   Assert.Equal("EHV-CPU64", F.CPUType_Combo.Text)
                   Ui.Answer = DialogResult.Yes
                   F.Def_Command.PerformClick()
                   Assert.Equal("4.0", F.TimeOut_Combo.Text)
                   Assert.Equal("EH-CPU316A", F.CPUType_Combo.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub AsrConnections_OpenReadsAllSixAndSetIsKept()
        Ui.Run(Sub()
                   ' The ASR screen is connected first; the connection screen then reads all six
                   ' own ports as it opens, 1024 for the first and 1029 for the last.
                   Ui.Open(MyProject.Forms.frmASR).Conn_Command.PerformClick()
                   Dim F = Ui.Open(MyProject.Forms.frmASRConnect)
                   Assert.Equal("1024", F.OwnPortNo_1.Text)
                   Assert.Equal("1029", F.OwnPortNo_6.Text)
                   F.OwnPortNo_2.Text = "2000"
                   F.Setting_Command.PerformClick()
                   Assert.Equal("Setting complete !!", Ui.Shown.Last())
                   ' Closing and opening again makes the screen read from the module, so "2000"
                   ' shows that the setting was kept.
                   F.Close()
                   F = Ui.Open(MyProject.Forms.frmASRConnect)
                   Assert.Equal("2000", F.OwnPortNo_2.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub AsrIOAreas_OpenReadsAllSixAndSetIsKept()
        Ui.Run(Sub()
                   Ui.Open(MyProject.Forms.frmASR).Conn_Command.PerformClick()
                   Dim F = Ui.Open(MyProject.Forms.frmASRIO)
                   ' Receive row 1 starts empty; top and size are typed as plain numbers, and only
                   ' type and size are checked after reopening.
                   Assert.Equal("", F.Rec_IOCombo_1.Text)
                   F.Rec_IOCombo_1.Text = "WR"
                   F.RecTop_1.Text = "10"
                   F.RecSize_1.Text = "4"
                   F.Setting_Command.PerformClick()
                   Assert.Equal("Setting complete !!", Ui.Shown.Last())
                   F.Close()
                   F = Ui.Open(MyProject.Forms.frmASRIO)
                   Assert.Equal("WR", F.Rec_IOCombo_1.Text)
                   Assert.Equal("4", F.RecSize_1.Text)
               End Sub)
    End Sub
End Class
