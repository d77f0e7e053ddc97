' Serves as a launcher form that opens the register, EESR, log and about dialogs as modal windows
' at its own screen position, and closes on exit. Four menu items go through one shared handler to
' the same click handlers the buttons use, so both paths behave alike.
Option Compare Text
Option Strict On
Option Explicit On 

Public Class frmLogMain

    ''' <summary>
    ''' True from construction until the Load event clears it.
    ''' </summary>
    Dim IsInitializing As Boolean

    Public Sub New()
        MyBase.New()
        IsInitializing = True
        InitializeComponent()
    End Sub

    Private Sub frmLogMain_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        IsInitializing = False
    End Sub

    Private Sub mnu_Command_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuReg.Click, mnuExit.Click, mnuLog.Click, mnuRegEESR.Click
        Dim ER_MsgBox As String

        ' The clicked item's Name picks the branch; a name matching none of the four cases does
        ' nothing.
        ER_MsgBox = CStr(CType(sender, ToolStripMenuItem).Name)

        Select Case ER_MsgBox
            Case mnuReg.Name
                ' Passes the button as sender, so the handler gets the same arguments as a real
                ' button click.
                Call Reg_Command_Click(Reg_Command, New EventArgs())
            Case mnuLog.Name
                Call Log_Command_Click(Log_Command, New EventArgs())
            Case mnuExit.Name
                Call Exit_Command_Click(Exit_Command, New EventArgs())
            Case mnuRegEESR.Name
                Call EESR_Command_Click(EESR_Command, New EventArgs())
        End Select
    End Sub

    Private Sub Reg_Command_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Reg_Command.Click
        frmRegister.Left = Me.Left
        frmRegister.Top = Me.Top
        ' ShowDialog blocks until the dialog closes, so the form stays hidden only while it is
        ' open.
        Me.Visible = False
        frmRegister.ShowDialog()
        Me.Visible = True
    End Sub
    Private Sub EESR_Command_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles EESR_Command.Click
        frmEESR.Left = Me.Left
        frmEESR.Top = Me.Top
        Me.Visible = False
        frmEESR.ShowDialog()
        Me.Visible = True
    End Sub

    Private Sub Log_Command_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Log_Command.Click
        frmLog.Left = Me.Left
        frmLog.Top = Me.Top
        Me.Visible = False
        frmLog.ShowDialog()
        Me.Visible = True
    End Sub

    Private Sub mnuAbout_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuAbout.Click
        frmVerRev.Left = Me.Left
        frmVerRev.Top = Me.Top
        ' Unlike the other dialogs, the main form stays visible behind this one.
        frmVerRev.ShowDialog()
    End Sub

    Private Sub Exit_Command_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Exit_Command.Click
        Me.Close()
    End Sub

End Class
