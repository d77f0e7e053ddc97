' Main window of the EH-ETH2 Configurator. On load it keeps the settings that Setting_F_Read
' restores or, failing that, assigns defaults; it then fills the register name table and
' initializes shared objects. The buttons and menus open other dialogs in the main window's place,
' or run version and reset exchanges that open a link with InitComm and branch on Ser_Ins_F.
' Settings are written back when the form closes, and a timer counts the shared TimeOutCount down.
Option Compare Text

Public Class frmMain
#Region "frmMain Load"
    '=========================================================================
    'FORM LOAD
    '=========================================================================
    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Defaults are assigned only when Setting_F_Read returns False. Otherwise the values it
        ' loaded stay as they are.
        If (Setting_F_Read() = False) Then
            Ser_Ins_F = 1
            frmSet.Comm_Button_2.Checked = True
            CommBPS = 1
            CommPort = 1                                            'COM1

            IP0 = "C0A8"
            IP1 = "0001"
            IP2 = "0BBC"
            IP3 = 192
            IP4 = 168
            IP5 = 0
            IP6 = 1
            IP7 = 65535
            IPADDR = IP3 & "." & IP4 & "." & IP5 & "." & IP6

            Debug_F = False
            ' With Debug_F False the debug menu stays hidden, and mnuSetting opens frmInsSet
            ' instead of frmSet.
            mnuDebug.Visible = False
            Speech_F = 1
            TimeOutMstD = 10
        End If

        ' The name table, indexed 0 to 34, is refilled on every load, whichever branch ran above.
        ComReg_Name(0) = "ETHERC_ECMR"
        ComReg_Name(1) = "ETHERC_ECSR"
        ComReg_Name(2) = "ETHERC_ECSIPR"
        ComReg_Name(3) = "ETHERC_PIR"
        ComReg_Name(4) = "ETHERC_MAHR"
        ComReg_Name(5) = "ETHERC_MALR"
        ComReg_Name(6) = "ETHERC_RFLR"
        ComReg_Name(7) = "ETHERC_PSR"
        ComReg_Name(8) = "ETHERC_TROCR"
        ComReg_Name(9) = "ETHERC_SCDCR"
        ComReg_Name(10) = "ETHERC_CDCR"
        ComReg_Name(11) = "ETHERC_LCCR"
        ComReg_Name(12) = "ETHERC_CNDCR"
        ComReg_Name(13) = "ETHERC_IFLCR"
        ComReg_Name(14) = "ETHERC_CEFCR"
        ComReg_Name(15) = "ETHERC_FRECR"
        ComReg_Name(16) = "ETHERC_TSFRCR"
        ComReg_Name(17) = "ETHERC_TLFRCR"
        ComReg_Name(18) = "ETHERC_RFCR"
        ComReg_Name(19) = "ETHERC_MAFCR"
        ComReg_Name(20) = "EDMAC_EDMR"
        ComReg_Name(21) = "EDMAC_EDTRR"
        ComReg_Name(22) = "EDMAC_EDRRR"
        ComReg_Name(23) = "EDMAC_TDLAR"
        ComReg_Name(24) = "EDMAC_RDLAR"
        ComReg_Name(25) = "EDMAC_EESIPR"
        ComReg_Name(26) = "EDMAC_RMFCR"
        ComReg_Name(27) = "EDMAC_TFTR"
        ComReg_Name(28) = "EDMAC_FDR"
        ComReg_Name(29) = "EDMAC_FDR"
        ComReg_Name(30) = "EDMAC_EDOCR"
        ComReg_Name(31) = "EDMAC_RBWAR"
        ComReg_Name(32) = "EDMAC_RDFAR"
        ComReg_Name(33) = "EDMAC_TBRAR"
        ComReg_Name(34) = "EDMAC_TDFAR"

        ' These three Initialize calls run after the settings or defaults are in place.
        SRD_Bak.Initialize()

        P_CK.Initialize()

        OfflineFile.Initialize()
    End Sub
#End Region

    Private Sub frmMain_FormClosed( _
     ByVal eventSender As System.Object, _
     ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs _
    ) Handles Me.FormClosed

        ' Persisting settings here lets the next load's Setting_F_Read restore them instead of
        ' falling back to defaults.
        Setting_F_Write()
    End Sub

    ''' <summary>
    ''' Six menu items share this handler. It dispatches on the sender's Name to the matching button
    ''' handler and passes that button as the sender, so the menu and the button run the same code.
    ''' </summary>
    Private Sub mnu_Command_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _mnu_Command_0.Click, _mnu_Command_1.Click, _mnu_Command_2.Click, _mnu_Command_3.Click, _mnu_Command_4.Click, _mnu_Command_5.Click
        Dim Index As String = CType(sender, System.Windows.Forms.ToolStripMenuItem).Name
        Select Case Index
            Case _mnu_Command_0.Name
                ETH_Button_Click(ETH_Button, New System.EventArgs())
            Case _mnu_Command_1.Name
                ASR_Button_Click(ASR_Button, New System.EventArgs())
            Case _mnu_Command_2.Name
                Setup_Button_Click(Setup_Button, New System.EventArgs())
            Case _mnu_Command_3.Name
                Ver_Button_Click(Ver_Button, New System.EventArgs())
            Case _mnu_Command_4.Name
                Exit_Button_Click(Exit_Button, New System.EventArgs())
            Case _mnu_Command_5.Name
                Reset_Button_Click(Reset_Button, New System.EventArgs())
        End Select

    End Sub

    ''' <summary>
    ''' The main form's position is copied to the dialog, and the main form is hidden while the
    ''' modal ShowDialog runs. It is shown again once the dialog returns. Several other handlers
    ''' below follow this pattern.
    ''' </summary>
    Private Sub ETH_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ETH_Button.Click
        frmETHSetting.Left = Me.Left
        frmETHSetting.Top = Me.Top
        Me.Visible = False
        frmETHSetting.ShowDialog()
        Me.Visible = True
    End Sub

    Private Sub ASR_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ASR_Button.Click
        frmASR.Left = Me.Left
        frmASR.Top = Me.Top
        Me.Visible = False
        frmASR.ShowDialog()
        Me.Visible = True
    End Sub

    Private Sub Setup_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Setup_Button.Click
        frmSetup.Left = Me.Left
        frmSetup.Top = Me.Top
        Me.Visible = False
        frmSetup.ShowDialog()
        Me.Visible = True
    End Sub

    ''' <summary>
    ''' The form is disabled for the whole exchange so the user cannot start another command
    ''' meanwhile. Every exit path re-enables it.
    ''' </summary>
    Private Sub Ver_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ver_Button.Click
        Dim Ret As Boolean
        Dim VerBuf As String = ""

        Me.Enabled = False

        Ret = InitComm()
        If Ret = False Then
            Me.Enabled = True
            Exit Sub
        End If

        ' Ser_Ins_F 0 selects Trans_VER and any other value selects Trans_VER_ETH. The label
        ' changes only when the call returns True.
        If Ser_Ins_F = 0 Then
            Ret = Trans_VER(VerBuf)
            If Ret Then
                VerText_Label.Text = VerBuf
            Else
                Me.Enabled = True
                Exit Sub
            End If
        Else
            Ret = Trans_VER_ETH(VerBuf)
            If Ret Then
                VerText_Label.Text = VerBuf
            Else
                Me.Enabled = True
                Exit Sub
            End If
        End If

        ' The port is closed here, which is reached only after InitComm and the version request
        ' both succeed.
        Port_Close()
        Me.Enabled = True
    End Sub

    ''' <summary>
    ''' Speech_F 0 picks the Japanese prompt and any other value the English one.
    ''' </summary>
    Private Sub Reset_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reset_Button.Click
        Dim Resetmsg As String = ""


        If Speech_F = 0 Then
            Resetmsg = "EH-ETH2モジュールをリセットします!"
        Else
            Resetmsg = "EH-ETH2 module is reset!"
        End If
        ' Only a Yes answer proceeds. The reset then follows the same InitComm, Ser_Ins_F branch
        ' and Port_Close order as the version request.
        If MsgBoxResult.Yes = MsgBox(Resetmsg, MsgBoxStyle.YesNo, "EH-ETH2 Configurator") Then
            Me.Enabled = False

            If InitComm() = False Then
                Me.Enabled = True
                Exit Sub
            End If

            If Ser_Ins_F = 0 Then
                If Trans_RESET() = False Then
                    Me.Enabled = True
                    Exit Sub
                End If
            Else
                If Trans_RESET_ETH() = False Then
                    Me.Enabled = True
                    Exit Sub
                End If
            End If

            Port_Close()
            Me.Enabled = True
        End If

    End Sub

    Private Sub Exit_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Exit_Button.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Debug_F selects which settings dialog opens, frmSet or frmInsSet, and both are shown in
    ''' place of the hidden main form.
    ''' </summary>
    Private Sub mnuSetting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSetting.Click
        If Debug_F = True Then
            frmSet.Left = Me.Left
            frmSet.Top = Me.Top
            Me.Visible = False
            frmSet.ShowDialog()
            Me.Visible = True
        Else
            frmInsSet.Left = Me.Left
            frmInsSet.Top = Me.Top
            Me.Visible = False
            frmInsSet.ShowDialog()
            Me.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Unlike most dialogs here, the About and language dialogs are shown without hiding the main
    ''' form.
    ''' </summary>
    Private Sub mnuAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAbout.Click
        frmVerRev.Left = Me.Left
        frmVerRev.Top = Me.Top
        frmVerRev.ShowDialog()
    End Sub

    Private Sub mnuDebug_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDebug.Click
        frmLogMain.Left = Me.Left
        frmLogMain.Top = Me.Top
        Me.Visible = False
        frmLogMain.ShowDialog()
        Me.Visible = True
    End Sub

    Private Sub mnuLogInf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuLogInf.Click
        frmLogFile.Left = Me.Left
        frmLogFile.Top = Me.Top
        Me.Visible = False
        frmLogFile.ShowDialog()
        Me.Visible = True
    End Sub

    Private Sub mnuLanguage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuLanguage.Click
        frmLangSet.Left = Me.Left
        frmLangSet.Top = Me.Top
        frmLangSet.ShowDialog()
    End Sub

    ''' <summary>
    ''' Each tick lowers the shared TimeOutCount by one and stops at zero, so this handler never
    ''' drives it negative.
    ''' </summary>
    Private Sub tmr1000ms_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmr1000ms.Tick
        If (TimeOutCount > 0) Then
            TimeOutCount = TimeOutCount - 1
        End If
    End Sub

    ''' <summary>
    ''' Showing the operation manual is left entirely to PDF_DClass.PDF_Sub.
    ''' </summary>
    Private Sub mnuOperationManual_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOperationManual.Click
        Call PDF_DClass.PDF_Sub()
    End Sub
End Class
