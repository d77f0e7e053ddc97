' Lets the user view and change serial-link and address settings kept in shared variables:
' CommBPS, CommPort, IP0 to IP7, IPADDR and Ser_Ins_F. Load copies those values into the controls,
' and only the Set button writes them back, so closing the form any other way discards edits. The
' address is held twice: IPText_0 and IPText_1 each hold a four-digit hex word whose high and low
' bytes appear in decimal in IPText_3/4 and IPText_5/6, while IPText_2 and IPText_7 pair a hex and
' a decimal form of one value. Leave handlers keep each pair in step when focus moves away. With
' Option Compare Text, string comparisons ignore case, so a typed "com3" still matches "COM3" in
' the Select Case blocks.
Option Compare Text
Option Strict Off
Option Explicit On
Friend Class frmSet
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Stays True until Load has filled every control and becomes True again once closing starts;
	''' the Eth_Check handler ignores check changes while it is True, so fields are not restyled
	''' during setup.
	''' </summary>
	Private IsInitializing As Boolean = True
	Private Sub frmSet_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
		BitCombo.Items.Clear()
		BitCombo.Items.Add("9600")
		BitCombo.Items.Add("19200")
		BitCombo.Items.Add("38400")
		BitCombo.Items.Add("57600")
		
		' CommBPS is stored as an index from 0 to 3, not as the rate itself; any other value
		' leaves the combo text as it was.
		Select Case (CommBPS)
			Case 0
				BitCombo.Text = "9600"
			Case 1
				BitCombo.Text = "19200"
			Case 2
				BitCombo.Text = "38400"
			Case 3
				BitCombo.Text = "57600"
		End Select
		
		PortCombo.Items.Clear()
		PortCombo.Items.Add("COM1")
		PortCombo.Items.Add("COM2")
		PortCombo.Items.Add("COM3")
		PortCombo.Items.Add("COM4")
		PortCombo.Items.Add("COM5")
		PortCombo.Items.Add("COM6")
		PortCombo.Items.Add("COM7")
		PortCombo.Items.Add("COM8")
		PortCombo.Items.Add("COM9")
		PortCombo.Items.Add("COM10")
		PortCombo.Items.Add("COM11")
		PortCombo.Items.Add("COM12")
		PortCombo.Items.Add("COM13")
		PortCombo.Items.Add("COM14")
		PortCombo.Items.Add("COM15")
		PortCombo.Items.Add("COM16")
		
		' CommPort 3 gives "COM3"; a number outside 1 to 16 still shows as text but matches no
		' list item.
		PortCombo.Text = "COM" & Format(CommPort, "0")
		
		IPText_0.Text = IP0
		IPText_1.Text = IP1
		IPText_2.Text = IP2
		IPText_3.Text = IP3
		IPText_4.Text = IP4
		IPText_5.Text = IP5
		IPText_6.Text = IP6
		IPText_7.Text = IP7
		
		' Zero selects the first radio button and any other value selects the second; Set writes
		' back only 0 or 1.
		If Ser_Ins_F = 0 Then
			Comm_Button_1.Checked = True
        Else
            Comm_Button_2.Checked = True
        End If
        IsInitializing = False
    End Sub
	
	Private Sub frmSet_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
		IsInitializing = True
	End Sub
	
	''' <summary>
	''' Splits the hex word into two bytes for the decimal fields: "C0A8" gives Left "C0" → 192 into
	''' IPText_3 and Right "A8" → 168 into IPText_4.
	''' </summary>
	Private Sub IPText_0_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles IPText_0.Leave
		Dim Sw, Sw1 As String
		IPText_0.Text = UCase(IPText_0.Text)
		IPText_0.Text = ZeroMsk(IPText_0.Text, 4)
		
		If IPText_0.Text <> "" Then
			Sw = Microsoft.VisualBasic.Left(IPText_0.Text, 2)
			Sw1 = Microsoft.VisualBasic.Right(IPText_0.Text, 2)
			' The "&H" prefix makes Val read the text as hex; with Option Strict Off, the numeric
			' result is turned into its decimal string when assigned to Text.
			IPText_3.Text = Val("&H" & Sw)
			IPText_4.Text = Val("&H" & Sw1)
		Else
			IPText_3.Text = ""
			IPText_4.Text = ""
		End If
	End Sub
	
	Private Sub IPText_1_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles IPText_1.Leave
		Dim Sw, Sw1 As String
		IPText_1.Text = UCase(IPText_1.Text)
		IPText_1.Text = ZeroMsk(IPText_1.Text, 4)
		
		If IPText_1.Text <> "" Then
			Sw = Microsoft.VisualBasic.Left(IPText_1.Text, 2)
			Sw1 = Microsoft.VisualBasic.Right(IPText_1.Text, 2)
			IPText_5.Text = Val("&H" & Sw)
			IPText_6.Text = Val("&H" & Sw1)
		Else
			IPText_5.Text = ""
			IPText_6.Text = ""
		End If
	End Sub
	
	Private Sub IPText_2_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles IPText_2.Leave
		Dim Sw As String
		IPText_2.Text = UCase(IPText_2.Text)
		Sw = IPText_2.Text
		Sw = ZeroMsk(Sw, 4)
		IPText_2.Text = Sw
		
		' IPText_7 receives HexToDec of the text after ZeroMsk, using that text's current length.
		IPText_7.Text = HexToDec(Sw, Len(Sw))
    End Sub
	
	''' <summary>
	''' Rebuilds the hex word only when both byte fields have text: 192 and 168 give 192 * 256 + 168
	''' = 49320 = "C0A8". The IPText_4 handler is identical, so leaving either field recomputes it.
	''' </summary>
	Private Sub IPText_3_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles IPText_3.Leave
        If IPText_3.Text <> "" And IPText_4.Text <> "" Then
            Dim SW, SW1 As Integer
            SW = Val(IPText_3.Text) * &H100S
            SW1 = Val(IPText_4.Text)

            IPText_0.Text = ZeroMsk(Hex(SW + SW1), 4)
        Else
            IPText_0.Text = ""
        End If
    End Sub
	
	Private Sub IPText_4_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles IPText_4.Leave
        If IPText_3.Text <> "" And IPText_4.Text <> "" Then
            Dim SW, SW1 As Integer
            SW = Val(IPText_3.Text) * &H100S
            SW1 = Val(IPText_4.Text)

            IPText_0.Text = ZeroMsk(Hex(SW + SW1), 4)
        Else
            IPText_0.Text = ""
        End If
    End Sub
	
	''' <summary>
	''' Same rebuild as for IPText_3 and IPText_4, using IPText_5 and IPText_6 to produce IPText_1.
	''' </summary>
	Private Sub IPText_5_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles IPText_5.Leave
        If IPText_5.Text <> "" And IPText_6.Text <> "" Then
            Dim SW, SW1 As Integer
            SW = Val(IPText_5.Text) * &H100S
            SW1 = Val(IPText_6.Text)

            IPText_1.Text = ZeroMsk(Hex(SW + SW1), 4)
        Else
            IPText_1.Text = ""
        End If
    End Sub
	
	Private Sub IPText_6_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles IPText_6.Leave
        If IPText_5.Text <> "" And IPText_6.Text <> "" Then
            Dim SW, SW1 As Integer
            SW = Val(IPText_5.Text) * &H100S
            SW1 = Val(IPText_6.Text)

            IPText_1.Text = ZeroMsk(Hex(SW + SW1), 4)
        Else
            IPText_1.Text = ""
        End If
    End Sub
	
	Private Sub IPText_7_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles IPText_7.Leave
		' Reverse of the IPText_2 handler: the decimal text is turned into hex and passed through
		' ZeroMsk with width 4.
		IPText_2.Text = ZeroMsk(Hex(Val(IPText_7.Text)), 4)
    End Sub
	
	''' <summary>
	''' Checked makes the decimal byte fields editable and locks the hex words; unchecked does the
	''' reverse. IPText_2 and IPText_7 are not affected.
	''' </summary>
	Private Sub Eth_Check_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Eth_Check.CheckStateChanged
        If IsInitializing Then
            'Do Nothing
        Else
            If Eth_Check.CheckState = System.Windows.Forms.CheckState.Unchecked Then
				Eth_Check.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0FF)
				IPText_0.Enabled = True
				IPText_0.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0FF)
				IPText_1.Enabled = True
				IPText_1.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0FF)
				
				IPText_3.Enabled = False
				IPText_3.BackColor = System.Drawing.ColorTranslator.FromOle(&HE0E0E0)
				IPText_4.Enabled = False
				IPText_4.BackColor = System.Drawing.ColorTranslator.FromOle(&HE0E0E0)
				IPText_5.Enabled = False
				IPText_5.BackColor = System.Drawing.ColorTranslator.FromOle(&HE0E0E0)
				IPText_6.Enabled = False
				IPText_6.BackColor = System.Drawing.ColorTranslator.FromOle(&HE0E0E0)
			Else
                Eth_Check.BackColor = System.Drawing.ColorTranslator.FromOle(&H80FFFF)
                IPText_0.Enabled = False
                IPText_0.BackColor = System.Drawing.ColorTranslator.FromOle(&HE0E0E0)
                IPText_1.Enabled = False
                IPText_1.BackColor = System.Drawing.ColorTranslator.FromOle(&HE0E0E0)

                IPText_3.Enabled = True
                IPText_3.BackColor = System.Drawing.ColorTranslator.FromOle(&H80FFFF)
                IPText_4.Enabled = True
                IPText_4.BackColor = System.Drawing.ColorTranslator.FromOle(&H80FFFF)
                IPText_5.Enabled = True
                IPText_5.BackColor = System.Drawing.ColorTranslator.FromOle(&H80FFFF)
                IPText_6.Enabled = True
                IPText_6.BackColor = System.Drawing.ColorTranslator.FromOle(&H80FFFF)
			End If
        End If
	End Sub
	
	Private Sub DataCancelCommand_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles DataCancelCommand.Click
		Me.Close()
	End Sub
	
	Private Sub DataSetCommand_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles DataSetCommand.Click
        Dim SCombo As String
		SCombo = BitCombo.Text
		' Text that matches no case leaves CommBPS unchanged; the same holds for CommPort below.
		Select Case (SCombo)
			Case "9600"
				CommBPS = 0
			Case "19200"
				CommBPS = 1
			Case "38400"
				CommBPS = 2
			Case "57600"
				CommBPS = 3
		End Select
		
		SCombo = PortCombo.Text
		Select Case (SCombo)
			Case "COM1"
				CommPort = 1
			Case "COM2"
				CommPort = 2
			Case "COM3"
				CommPort = 3
			Case "COM4"
				CommPort = 4
			Case "COM5"
				CommPort = 5
			Case "COM6"
				CommPort = 6
			Case "COM7"
				CommPort = 7
			Case "COM8"
				CommPort = 8
			Case "COM9"
				CommPort = 9
			Case "COM10"
				CommPort = 10
			Case "COM11"
				CommPort = 11
			Case "COM12"
				CommPort = 12
			Case "COM13"
				CommPort = 13
			Case "COM14"
				CommPort = 14
			Case "COM15"
				CommPort = 15
			Case "COM16"
				CommPort = 16
		End Select
		
		' Val turns empty or non-numeric text into 0, so each of the four parts becomes a plain
		' integer string and IPADDR always has four numeric parts.
		IPText_3.Text = Format(Val(IPText_3.Text), "0")
		IPText_4.Text = Format(Val(IPText_4.Text), "0")
		IPText_5.Text = Format(Val(IPText_5.Text), "0")
		IPText_6.Text = Format(Val(IPText_6.Text), "0")
		
		IPADDR = IPText_3.Text & "." & IPText_4.Text & "." & IPText_5.Text & "." & IPText_6.Text
		
		' These are stored after the normalizing step, so IP3 to IP6 match the parts of IPADDR.
		IP0 = IPText_0.Text
		IP1 = IPText_1.Text
		IP2 = IPText_2.Text
		IP3 = IPText_3.Text
		IP4 = IPText_4.Text
		IP5 = IPText_5.Text
		IP6 = IPText_6.Text
		IP7 = IPText_7.Text
		
		' Writes back the flag that Load read to choose a radio button.
		If Comm_Button_1.Checked Then
			Ser_Ins_F = 0
		Else
			Ser_Ins_F = 1
		End If
		
		Me.Close()
    End Sub
End Class
