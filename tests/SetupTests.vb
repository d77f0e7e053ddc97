Imports System.IO
Imports System.Windows.Forms
Imports EH_ETH2_Parameter
Imports EH_ETH2_Parameter.My
Imports Xunit

''' <summary>Setup files: download, upload, open, save and convert, through the Setup screen.</summary>
<Collection("UI")>
Public Class SetupTests

    ''' <summary>
    ''' One folder under the temp path serves every test here; CreateDirectory returns the existing
    ''' folder if it is already there.
    ''' </summary>
    Private Shared ReadOnly Folder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "ehsetup")).FullName

    ' Downloads the module's settings to a new file and changes its own IP address to .9 and
    ' connection 2's own port to 2000.
    Private Shared Function DownloadAndEdit(ByVal F As frmSetup, ByVal Name As String) As String
        ' The old file is deleted so the download writes a fresh one; Ui.FileName is the name
        ' typed into the save dialog.
        File.Delete(Name)
        Ui.FileName = Name
        F.DownLoad_Command.PerformClick()
        ' Each Replace matches a section header or a row start together with its line break, so
        ' the edits depend on the exact layout the download writes; text that does not match is
        ' left alone, and the later assertions then fail.
        File.WriteAllText(Name, File.ReadAllText(Name).Replace("[User IP address]" & vbCrLf & "HC0A80001", "[User IP address]" & vbCrLf & "HC0A80009").Replace(vbCrLf & "2,H0401,", vbCrLf & "2,H07D0,"))
        Return Name
    End Function

    <Fact>
    Public Sub DownloadAndUpload_TheModulesSettingsGoToAFileAndBack()
        Ui.Run(Sub()
                   Dim F = Ui.Open(MyProject.Forms.frmSetup)
                   F.UpLoad_Text.Text = DownloadAndEdit(F, Path.Combine(Folder, "updown.et2"))
                   F.UpLoad_Command.PerformClick()
                   Assert.Equal(New String() {"Download complete !!", "Upload complete !!"}, Ui.Shown.ToArray())
                   Dim Block(255) As Byte
                   ' Reading the IP block back from the module gives C0 A8 00 09 as its first four
                   ' bytes, the address the edit put in the file.
                   Assert.True(Public_Renamed.InitComm() And Public_Renamed.Receive_IPMON_ETH(Block))
                   Assert.Equal(New Byte() {&HC0, &HA8, 0, 9}, Block.Take(4).ToArray())
               End Sub)
    End Sub

    <Fact>
    Public Sub OpenAndSave_TheFileShowsOnTheScreensAndTheScreensAreSaved()
        Dim Saved As String = Path.Combine(Folder, "saved.et2")
        ' Removed first so the assertions after Ui.Run read only what this run saved.
        File.Delete(Saved)
        Ui.Run(Sub()
                   Dim F = Ui.Open(MyProject.Forms.frmSetup)
                   F.Open_Text.Text = DownloadAndEdit(F, Path.Combine(Folder, "open.et2"))
                   ' The first send row of connection 1 is filled with X before opening, so that
                   ' clearing it on the screen shows up in the saved file.
                   File.WriteAllText(F.Open_Text.Text, File.ReadAllText(F.Open_Text.Text).Replace("1, Send information]" & vbCrLf & "1,,,", "1, Send information]" & vbCrLf & "1,X,H0000010C,H0001"))
                   F.FileOpen_Command.PerformClick()
                   ' Not connected, each screen shows the opened file; its entries go back on close.
                   Dim E = Ui.Open(MyProject.Forms.frmETHSetting)
                   Assert.Equal("9", E.IPSet_Text(3).Text)
                   E.IPSet_Text(3).Text = "10"
                   E.Close()
                   Dim OwnPort2 As String = ""
                   ' The connection screen opens as a modal dialog; Ui hands it to OnDialog, which
                   ' keeps its second own port, and then closes it.
                   Ui.OnDialog = Sub(D) OwnPort2 = CType(D, frmASRConnect).OwnPortNo_2.Text
                   Dim A = Ui.Open(MyProject.Forms.frmASR)
                   A.ASR_CON_Command.PerformClick()
                   Assert.Equal("2000", OwnPort2)
                   ' Send row 1 of connection 1 is cleared on the ASR I/O screen.
                   Dim Row1 As String = ""
                   Ui.OnDialog = Sub(D)
                                     ' Find searches nested controls as well, so the row box is
                                     ' found even inside a container.
                                     Dim Row As Control = D.Controls.Find("SendIO_10", True)(0)
                                     Row1 = Row.Text
                                     Row.Text = ""
                                 End Sub
                   A.ASR_IO_Command.PerformClick()
                   Assert.Equal("X", Row1)
                   Ui.FileName = Saved
                   F.FileSave_Command.PerformClick()
                   ' Shown holds only these three texts, so opening and closing the screens adds
                   ' no message.
                   Assert.Equal(New String() {"Download complete !!", "File Open complete !!", "File Save complete !!"}, Ui.Shown.ToArray())
               End Sub)
        ' The file is read after Ui.Run has ended and its forms are gone; HC0A8000A carries the
        ' .10 typed on the Ethernet screen, and the empty row is the one cleared on the I/O
        ' screen.
        Dim Text As String = File.ReadAllText(Saved)
        Assert.Contains("[User IP address]" & vbCrLf & "HC0A8000A", Text)
        Assert.Contains("1, Send information]" & vbCrLf & "1,,," & vbCrLf, Text)
    End Sub

    <Fact>
    Public Sub Open_ScreensTakeTheFilesCpuTypeAndReportAValueTheyCannotShow()
        Dim Name As String = Path.Combine(Folder, "cpu0.et2")
        Dim Source As Public_Renamed.SETUP_DATA = Nothing
        Source.Initialize()
        ' Written directly with CPU type "0" and link speed FFFF; no module is needed because the
        ' file is only opened.
        Source.IPAddr = "HC0A80009"
        Source.Tran_Type = "FFFF"
        Source.CPU_Type = "0"
        Source.IO_Send(0).IO_Type(0) = "WN" : Source.IO_Send(0).IO_No(0) = "H0010" : Source.IO_Send(0).IO_Size(0) = "H0001"
        Assert.True(Public_Renamed.SetupFile_WRSub(Name, Source, False))
        Ui.Run(Sub()
                   Dim Row1 As String = ""
                   Ui.OnDialog = Sub(D) Row1 = D.Controls.Find("SendIO_10", True)(0).Text
                   ' ASR I/O is first built for EH-CPU316A, whose lists hold no WN.
                   Dim A = Ui.Open(MyProject.Forms.frmASR)
                   ' Building the I/O screen for EH-CPU316A first means a WN in row 1 can only
                   ' appear once the opened file's CPU type has taken over.
                   A.CPUType_Combo.Text = "EH-CPU316A"
                   A.ASR_IO_Command.PerformClick()
                   A.Close()
                   Dim F = Ui.Open(MyProject.Forms.frmSetup)
                   F.Open_Text.Text = Name
                   F.FileOpen_Command.PerformClick()
                   Ui.Open(MyProject.Forms.frmASR).ASR_IO_Command.PerformClick()
                   Assert.Equal("WN", Row1)
                   ' The link speed FFFF does not fit the Ethernet screen: it says so and shows its defaults.
                   Dim E = Ui.Open(MyProject.Forms.frmETHSetting)
                   ' Two messages: "File Open complete !!" from opening, and the Ethernet screen's
                   ' report about the speed.
                   Assert.Equal(2, Ui.Shown.Count)
                   Assert.Equal("1", E.IPSet_Text(3).Text)
               End Sub, WithModule:=False)
    End Sub

    <Fact>
    Public Sub Convert_KeepsNumbersInRangeAndDefaultsOthersAfterYes()
        Dim Name As String = Path.Combine(Folder, "convert.et2")
        Dim Source As Public_Renamed.SETUP_DATA = Nothing
        Source.Initialize()
        Source.CPU_Type = "0"
        ' Row 1 holds bit 0x0C, inside 0..95, and row 2 holds 0x60, one past it, so only row 2
        ' needs converting.
        Source.IO_Send(0).IO_Type(0) = "X" : Source.IO_Send(0).IO_No(0) = "H0000010C" : Source.IO_Send(0).IO_Size(0) = "H0010"
        Source.IO_Send(0).IO_Type(1) = "X" : Source.IO_Send(0).IO_No(1) = "H00001060" : Source.IO_Send(0).IO_Size(1) = "H0010"
        Assert.True(Public_Renamed.SetupFile_WRSub(Name, Source, False))
        Ui.Run(Sub()
                   Dim F = Ui.Open(MyProject.Forms.frmSetup)
                   F.Convert_Text.Text = Name
                   ' The conversion asks before changing any entry; Yes lets it go on.
                   Ui.Answer = DialogResult.Yes
                   F.FileConvert_Command.PerformClick()
                   Assert.Equal(New String() {"I/ONo is included beyond the limits of ETH. Do you convert it?", "Conversion complete !!"}, Ui.Shown.ToArray())
               End Sub, WithModule:=False)
        ' The result goes to a file of the same name with the extension .dat; row 2 takes the top
        ' H00044A95 and size H0001 that Convert_RangeCK gives for an out-of-range X bit, and row 1
        ' stays as it was.
        Dim Text As String = File.ReadAllText(Path.ChangeExtension(Name, "dat"))
        Assert.Contains("1,X,H0000010C,H0010" & vbCrLf & "2,X,H00044A95,H0001", Text)
    End Sub
End Class
