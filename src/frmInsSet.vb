' Implements a dialog for editing an IPv4 address in four octet boxes plus a port number. Load
' fills the boxes from the shared values IP3 to IP7, and the key, focus and text handlers move
' focus between octet boxes and select their text. Set validates every field with
' Numeric_Check_Sub and stops at the first failure. Only when all fields pass does it write the
' dotted address, three hex strings and the raw field texts back to the shared values and close.
' Cancel closes without writing anything back.
Option Compare Text

Public Class frmInsSet

    ''' <summary>
    ''' Stays True until Load has filled the boxes, so the text assignments there do not trigger
    ''' auto-advance.
    ''' </summary>
    Dim IsInitializing As Boolean = True

    Private Sub frmInsSet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' IP3 to IP7 are the same values SetCommand_Click stores, so reopening the dialog shows
        ' the last accepted entry.
        IPText_0.Text = IP3
        IPText_1.Text = IP4
        IPText_2.Text = IP5
        IPText_3.Text = IP6
        PortNo_Text.Text = IP7
        IsInitializing = False
    End Sub

    Private Sub IPSet_Text_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles IPText_0.TextChanged, IPText_1.TextChanged, IPText_2.TextChanged, IPText_3.TextChanged
        ' Without this guard, filling a box to MaxLength during Load would send a Tab before the
        ' form is shown.
        If IsInitializing Then Exit Sub
        Select Case CType(eventSender, TextBox).Name
            Case IPText_0.Name
                ' Filling an octet box to its MaxLength moves focus to the next control, so an
                ' address can be typed without pressing Tab.
                If IPText_0.TextLength = IPText_0.MaxLength Then SendKeys.Send("{Tab}")
            Case IPText_1.Name
                If IPText_1.TextLength = IPText_1.MaxLength Then SendKeys.Send("{Tab}")
            Case IPText_2.Name
                If IPText_2.TextLength = IPText_2.MaxLength Then SendKeys.Send("{Tab}")
            Case IPText_3.Name
                If IPText_3.TextLength = IPText_3.MaxLength Then SendKeys.Send("{Tab}")
        End Select
    End Sub

    Private Sub IPSet_Text_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles IPText_0.Enter, IPText_1.Enter, IPText_2.Enter, IPText_3.Enter
        Select Case CType(eventSender, TextBox).Name
            Case IPText_0.Name
                ' Selecting the whole text on entry makes the next keystroke replace the octet
                ' rather than append to it.
                IPText_0.SelectionStart = 0
                IPText_0.SelectionLength = IPText_0.TextLength
            Case IPText_1.Name
                IPText_1.SelectionStart = 0
                IPText_1.SelectionLength = IPText_1.TextLength
            Case IPText_2.Name
                IPText_2.SelectionStart = 0
                IPText_2.SelectionLength = IPText_2.TextLength
            Case IPText_3.Name
                IPText_3.SelectionStart = 0
                IPText_3.SelectionLength = IPText_3.TextLength
        End Select
    End Sub

    Private Sub IPSet_Text_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles IPText_0.KeyDown, IPText_1.KeyDown, IPText_2.KeyDown, IPText_3.KeyDown
        Dim KeyCode As Short = CShort(eventArgs.KeyCode)
        Dim Shift As Short = CShort(eventArgs.KeyData \ &H10000)

        ' Any error raised while sending keys jumps to Handler, which simply ends the handler.
        On Error GoTo Handler
        Select Case KeyCode
            Case System.Windows.Forms.Keys.Left
                ' Left sends Shift+Tab and Right sends Tab, so the arrow keys step backward and
                ' forward through the boxes.
                SendKeys.Send("+{Tab}")
                KeyCode = 0
            Case System.Windows.Forms.Keys.Right
                SendKeys.Send("{Tab}")
                KeyCode = 0
        End Select
Handler:
    End Sub

    Private Sub IPSet_Text_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles IPText_0.Leave, IPText_1.Leave, IPText_2.Leave, IPText_3.Leave
        Select Case CType(eventSender, TextBox).Name
            Case IPText_0.Name
                ' Val reads the leading number, so an entry such as 300 is clamped to 255 and
                ' focus returns to that box, while non-numeric text gives 0 and passes.
                If Val(IPText_0.Text) > 255 Then IPText_0.Text = "255" : IPText_0.Focus()
            Case IPText_1.Name
                If Val(IPText_1.Text) > 255 Then IPText_1.Text = "255" : IPText_1.Focus()
            Case IPText_2.Name
                If Val(IPText_2.Text) > 255 Then IPText_2.Text = "255" : IPText_2.Focus()
            Case IPText_3.Name
                If Val(IPText_3.Text) > 255 Then IPText_3.Text = "255" : IPText_3.Focus()
        End Select

    End Sub

    Private Sub CancelCommand_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CancelCommand.Click
        Me.Close()
    End Sub

    Private Sub SetCommand_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SetCommand.Click
        ' Slots 0 to 3 hold the octet checks and slot 4 the port check; 0 means the field passed.
        Dim CheckValue(4) As Byte
        Dim KeyName As String

        ' Input data Check
        ' /////////////// IP Address///////////////

        CheckValue(0) = Numeric_Check_Sub(IPText_0.Text, True, 0, 255)
        CheckValue(1) = Numeric_Check_Sub(IPText_1.Text, True, 0, 255)
        CheckValue(2) = Numeric_Check_Sub(IPText_2.Text, True, 0, 255)
        CheckValue(3) = Numeric_Check_Sub(IPText_3.Text, True, 0, 255)

        ' /////////////// Port No. ///////////////
        CheckValue(4) = Numeric_Check_Sub(PortNo_Text.Text, True, 1, 65535)

        ' Fields are checked in order, so only the first failing field is reported.
        For Ptr As Integer = 0 To 4
            If CheckValue(Ptr) <> 0 Then
                If Ptr = 4 Then
                    KeyName = "Port No."
                Else
                    KeyName = "IP address."
                End If
                ' Result codes 1, 2 and 3 show messages 5, 6 and 7 with the field name.
                Select Case CheckValue(Ptr)
                    Case 1 : Message_Disp(5, KeyName)
                    Case 2 : Message_Disp(6, KeyName)
                    Case 3 : Message_Disp(7, KeyName)
                End Select
                Exit Sub
            End If
        Next Ptr

        ' Re-formatting through Val normalises the text, so for example 010 becomes 10 before it
        ' is stored.
        IPText_0.Text = Format(Val(IPText_0.Text), "0")
        IPText_1.Text = Format(Val(IPText_1.Text), "0")
        IPText_2.Text = Format(Val(IPText_2.Text), "0")
        IPText_3.Text = Format(Val(IPText_3.Text), "0")
        PortNo_Text.Text = Format(Val(PortNo_Text.Text), "0")

        Dim DataValue As Integer
        Dim BinStr As String
        IPADDR = IPText_0.Text & "." & IPText_1.Text & "." & IPText_2.Text & "." & IPText_3.Text
        ' Two octets are packed into one 16-bit value, for example 192 and 168 give 192*256+168 =
        ' 49320, which is hex C0A8. Because each octet passed the 0 to 255 range, the value never
        ' exceeds FFFF.
        DataValue = CInt(Val(IPText_0.Text) * &H100 + Val(IPText_1.Text))
        BinStr = Hex(DataValue)
        IP0 = ZeroMsk(BinStr, 4)
        DataValue = CInt(Val(IPText_2.Text) * &H100 + Val(IPText_3.Text))
        BinStr = Hex(DataValue)
        IP1 = ZeroMsk(BinStr, 4)
        ' A port of 502 gives hex 1F6. The port range of 1 to 65535 keeps it within four hex
        ' digits.
        DataValue = CInt(Val(PortNo_Text.Text))
        BinStr = Hex(DataValue)
        IP2 = ZeroMsk(BinStr, 4)

        ' The plain texts are stored as well so that Load can refill the boxes next time.
        IP3 = IPText_0.Text
        IP4 = IPText_1.Text
        IP5 = IPText_2.Text
        IP6 = IPText_3.Text
        IP7 = PortNo_Text.Text

        Me.Close()
        Exit Sub

    End Sub
End Class
