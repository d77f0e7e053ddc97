Imports System.IO
Imports System.Windows.Forms
Imports EH_ETH2_Parameter
Imports EH_ETH2_Parameter.My
Imports Xunit

''' <summary>Jobs of the main window: start and exit, version, reset, settings, language, help.</summary>
<Collection("UI")>
Public Class MainWindowTests

    ''' <summary>
    ''' CommSet.ini in the program folder holds the settings written at exit; the first test deletes
    ''' it before and after, so each run starts from the code's defaults.
    ''' </summary>
    Private Shared ReadOnly Ini As String = Path.Combine(MyProject.Application.Info.DirectoryPath, "CommSet.ini")

    ''' <summary>
    ''' Two separate Ui.Run sessions stand for two program starts: the first Exit_Button click
    ''' writes the ini file and the second start reads it.
    ''' </summary>
    <Fact>
    Public Sub StartAndExit_SettingsWrittenAtExitAreReadAtNextStart()
        File.Delete(Ini)
        Ui.Run(Sub()
                   ' First start: no CommSet.ini, so frmMain takes the code's defaults.
                   Assert.Equal("192.168.0.1", Public_Renamed.IPADDR)
                   Public_Renamed.IPADDR = "127.0.0.1"
                   Public_Renamed.IP7 = "4321"
                   Public_Renamed.TimeOutMstD = 7
                   Public_Renamed.Speech_F = 0
                   MyProject.Forms.frmMain.Exit_Button.PerformClick()
               End Sub, WithModule:=False)
        ' The Speech_F value of 0 set in the first session is saved as the line "S_SPEECH =0".
        Assert.Contains("S_SPEECH =0", File.ReadAllText(Ini))
        Ui.Run(Sub()
                   Assert.Equal("127.0.0.1", Public_Renamed.IPADDR)
                   Assert.Equal("4321", Public_Renamed.IP7)
                   Assert.Equal(7, Public_Renamed.TimeOutMstD)
                   Assert.Equal(1, CInt(Public_Renamed.Ser_Ins_F))
                   ' The start reads the language before any form is made and sets the culture.
                   Dim App As New MyApplication()
                   ' OnInitialize is not public, so the test calls it through reflection, with an
                   ' empty argument list for a start without command-line arguments.
                   GetType(MyApplication).GetMethod("OnInitialize", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance) _
                       .Invoke(App, New Object() {New ObjectModel.ReadOnlyCollection(Of String)(New String() {})})
                   Assert.Equal(0, CInt(Public_Renamed.Speech_F))
                   ' With S_SPEECH 0 read back, the start sets the thread's UI culture to
                   ' Japanese, which window captions follow.
                   Assert.Equal("ja", Threading.Thread.CurrentThread.CurrentUICulture.TwoLetterISOLanguageName)
               End Sub, WithModule:=False)
        File.Delete(Ini)
    End Sub

    <Fact>
    Public Sub Version_ShowsTheModulesVersion()
        Ui.Run(Sub()
                   MyProject.Forms.frmMain.Ver_Button.PerformClick()
                   Assert.Equal("0100", MyProject.Forms.frmMain.VerText_Label.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub Reset_AfterYesResetsTheModule()
        Ui.Run(Sub()
                   Dim Reg(255) As Byte
                   MyProject.Forms.frmMain.Ver_Button.PerformClick()
                   ' Both clicks show the same reset prompt, which Ui.Shown records. Only the Yes
                   ' answer goes on to the reset, and no further message follows it.
                   Ui.Answer = DialogResult.No
                   MyProject.Forms.frmMain.Reset_Button.PerformClick()
                   Ui.Answer = DialogResult.Yes
                   MyProject.Forms.frmMain.Reset_Button.PerformClick()
                   Assert.Equal(New String() {"EH-ETH2 module is reset!", "EH-ETH2 module is reset!"}, Ui.Shown.ToArray())
                   ' The module's frame counter (control register 0) starts again from the reset.
                   Threading.Thread.Sleep(200)
                   Assert.True(Public_Renamed.InitComm() And Public_Renamed.Receive_CONREG_ETH(Reg))
                   Assert.Equal("00000001", Public_Renamed.ChangeRecvData(Reg, 4, 0, 0))
               End Sub)
    End Sub

    <Fact>
    Public Sub CommunicationSettings_InsSetAndDebugSetStoreTheirEntries()
        Ui.Run(Sub()
                   Dim F = Ui.Open(MyProject.Forms.frmInsSet)
                   F.IPText_0.Text = "010" : F.IPText_1.Text = "0" : F.IPText_2.Text = "0" : F.IPText_3.Text = "7"
                   F.PortNo_Text.Text = "5000"
                   F.SetCommand.PerformClick()
                   Assert.Equal("10.0.0.7", Public_Renamed.IPADDR)
                   Assert.Equal("5000", Public_Renamed.IP7)

                   ' In debug mode frmSet also chooses the serial line, its port and its speed.
                   Public_Renamed.Debug_F = True
                   Dim D = Ui.Open(MyProject.Forms.frmSet)
                   D.Comm_Button_1.Checked = True
                   D.PortCombo.Text = "COM3"
                   D.BitCombo.Text = "38400"
                   D.DataSetCommand.PerformClick()
                   ' Choosing Comm_Button_1 stores Ser_Ins_F 0, so later exchanges take the
                   ' routines without the _ETH suffix. COM3 is stored as port number 3.
                   Assert.Equal(0, CInt(Public_Renamed.Ser_Ins_F))
                   Assert.Equal(3, CInt(Public_Renamed.CommPort))
                   Assert.Equal(2, CInt(Public_Renamed.CommBPS))
               End Sub)
    End Sub

    <Fact>
    Public Sub Language_OkSetsTheChoiceAndCancelKeepsIt()
        Ui.Run(Sub()
                   Dim F = Ui.Open(MyProject.Forms.frmLangSet)
                   ' frmLangSet's Load checks Lang_Button_1 for any Speech_F other than 0, so
                   ' Speech_F is not 0 when this test starts.
                   Assert.True(F.Lang_Button_1.Checked)
                   F.Lang_Button_0.Checked = True
                   F.OK_Command.PerformClick()
                   Assert.Equal(0, CInt(Public_Renamed.Speech_F))
                   F = Ui.Open(MyProject.Forms.frmLangSet)
                   Assert.True(F.Lang_Button_0.Checked)
                   F.Lang_Button_1.Checked = True
                   ' Cancel closes without writing Speech_F, so the 0 set by OK stays even though
                   ' Lang_Button_1 is checked.
                   F.Cancel_Command.PerformClick()
                   Assert.Equal(0, CInt(Public_Renamed.Speech_F))
                   ' Messages follow at once.
                   Public_Renamed.Message_Disp(Public_Renamed.INIT_OK, "")
                   ' With Speech_F 0, Message_Disp shows INIT_OK in Japanese right away, with no
                   ' restart needed.
                   Assert.Equal("初期化完了しました", Ui.Shown.Single())
               End Sub, WithModule:=False)
    End Sub

    <Fact>
    Public Sub AboutAndManual_AboutOpensAndTheManualIsWhereTheCodeLooks()
        Ui.Run(Sub()
                   Dim F = Ui.Open(MyProject.Forms.frmVerRev)
                   ' The name may be in the window title or in any control's text, so all of them
                   ' are joined and searched.
                   Assert.Contains("EH-ETH2 Configurator", F.Text & String.Join(" ", F.Controls.Cast(Of Control).Select(Function(C) C.Text)))
                   F.cmdOK.PerformClick()
                   Assert.False(F.Visible)
                   ' PDF_Sub opens EH_ETH2_J.pdf (Speech_F 0) or EH_ETH2_E.pdf from the program folder.
                   Assert.True(File.Exists(Path.Combine(MyProject.Application.Info.DirectoryPath, "EH_ETH2_J.pdf")))
                   Assert.True(File.Exists(Path.Combine(MyProject.Application.Info.DirectoryPath, "EH_ETH2_E.pdf")))
               End Sub, WithModule:=False)
    End Sub
End Class
