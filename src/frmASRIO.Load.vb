Imports VB = Microsoft.VisualBasic
Partial Public Class frmASRIO
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the send-area rows for six connections when needed, then fills the screen. The values
    ''' come from the device when frmASR.Conn_Command is disabled, otherwise from a setup file that
    ''' was read.
    ''' </summary>
    Private Sub frmASRIO_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer
        ' A Byte is enough here because the connection loop only counts 1 to 6.
        Dim j As Byte
        ' One 256-byte buffer (index 0 to 255) is reused for all six connection reads and is not
        ' cleared between them.
        Dim Buffer(255) As Byte ' Receive data buffer

        ' Controls are built when IsInitializing is already set, or when the CPU type differs from
        ' the one the current controls were built for. A Load with the same CPU type reuses the
        ' existing controls and only refreshes their values.
        If IsInitializing = False Then
            ' A True flag skips this comparison, so a build that is already requested is never
            ' cancelled here. For example, with controls built for CPU_Type 2 and a Load that now
            ' sees CPU_Type 5, the flag becomes True and the block below builds with the type 5
            ' lists.
            If frmASRIO_CPU_Type <> CPU_Type Then IsInitializing = True
        End If

        ' Items.Add and Controls.Add append to what is already there, so this block is meant to
        ' run once per CPU type.
        If IsInitializing Then

            ' The type is recorded before building so the next Load can compare against it. The
            ' area lists below depend on CPU_Type, so a different type needs freshly built
            ' controls.
            frmASRIO_CPU_Type = CPU_Type

            ' Each array holds ten rows (index 0 to 9), matching the For i = 0 To 9 loops below.
            ' ReDim without Preserve gives fresh arrays of empty references each time.
            ReDim SendNo_1(9)
            ' SendTop_1 is filled with TextBoxes and SendNo_1 with ComboBoxes further down. The
            ' four arrays of one connection are read in parallel, so index i in SendNo_1,
            ' SendTop_1, SendSize_1 and SendIO_1 always refers to the same screen row.
            ReDim SendTop_1(9)
            ' SendSize_1 gets TextBoxes built the same way as SendTop_1, differing only in panel
            ' and handlers.
            ReDim SendSize_1(9)
            ' SendIO_1 gets ComboBoxes whose item list is chosen by CPU_Type further down, so the
            ' contents of this array follow the type recorded just above.
            ReDim SendIO_1(9)
            ' Connections 2 to 6 repeat the same four arrays with the next suffix. Each suffix
            ' belongs to one of the six For loops below and to one matching set of Send_NoPanel,
            ' Send_IOPanel, Send_TopPanel and Send_SizePanel containers.
            ReDim SendNo_2(9)
            ReDim SendTop_2(9)
            ReDim SendSize_2(9)
            ReDim SendIO_2(9)
            ReDim SendNo_3(9)
            ReDim SendTop_3(9)
            ReDim SendSize_3(9)
            ReDim SendIO_3(9)
            ReDim SendNo_4(9)
            ReDim SendTop_4(9)
            ReDim SendSize_4(9)
            ReDim SendIO_4(9)
            ReDim SendNo_5(9)
            ReDim SendTop_5(9)
            ReDim SendSize_5(9)
            ReDim SendIO_5(9)
            ReDim SendNo_6(9)
            ReDim SendTop_6(9)
            ReDim SendSize_6(9)
            ' All 24 arrays are replaced before any loop runs, so every loop writes into an array
            ' of exactly ten slots. Any index above 9 would throw IndexOutOfRangeException.
            ReDim SendIO_6(9)

            'IO Area Setting?
            If CPU_Type < 4 Then
                ' Any CPU_Type below 4 gets the longer receive list, which adds WN, WEX and WEY.
                ' All other types get only WY, WR, WL and WM. Every list ends with an empty entry
                ' and starts on WR.
                Rec_IOCombo_1.Items.Add("WY")
                ' Items are appended in display order, so in this branch WY is index 0 and WR is
                ' index 1. The blank entry is the last item, at index 7 of this eight-item list.
                Rec_IOCombo_1.Items.Add("WR")
                Rec_IOCombo_1.Items.Add("WL")
                Rec_IOCombo_1.Items.Add("WM")
                Rec_IOCombo_1.Items.Add("WN")
                Rec_IOCombo_1.Items.Add("WEX")
                Rec_IOCombo_1.Items.Add("WEY")
                ' The trailing empty string is a selectable item of its own, which is not the same
                ' as the box having no selection at all.
                Rec_IOCombo_1.Items.Add("")
                ' Text is assigned only after all the items exist, so "WR" can match the item
                ' already in the list.
                Rec_IOCombo_1.Text = "WR"
                ' The receive boxes for connections 2 to 6 get the same eight items in the same
                ' order. A given index therefore names the same area in every receive box.
                Rec_IOCombo_2.Items.Add("WY")
                Rec_IOCombo_2.Items.Add("WR")
                Rec_IOCombo_2.Items.Add("WL")
                Rec_IOCombo_2.Items.Add("WM")
                Rec_IOCombo_2.Items.Add("WN")
                Rec_IOCombo_2.Items.Add("WEX")
                Rec_IOCombo_2.Items.Add("WEY")
                Rec_IOCombo_2.Items.Add("")
                Rec_IOCombo_2.Text = "WR"
                Rec_IOCombo_3.Items.Add("WY")
                Rec_IOCombo_3.Items.Add("WR")
                Rec_IOCombo_3.Items.Add("WL")
                Rec_IOCombo_3.Items.Add("WM")
                Rec_IOCombo_3.Items.Add("WN")
                Rec_IOCombo_3.Items.Add("WEX")
                Rec_IOCombo_3.Items.Add("WEY")
                Rec_IOCombo_3.Items.Add("")
                Rec_IOCombo_3.Text = "WR"
                Rec_IOCombo_4.Items.Add("WY")
                Rec_IOCombo_4.Items.Add("WR")
                Rec_IOCombo_4.Items.Add("WL")
                Rec_IOCombo_4.Items.Add("WM")
                Rec_IOCombo_4.Items.Add("WN")
                Rec_IOCombo_4.Items.Add("WEX")
                Rec_IOCombo_4.Items.Add("WEY")
                Rec_IOCombo_4.Items.Add("")
                Rec_IOCombo_4.Text = "WR"
                Rec_IOCombo_5.Items.Add("WY")
                Rec_IOCombo_5.Items.Add("WR")
                Rec_IOCombo_5.Items.Add("WL")
                Rec_IOCombo_5.Items.Add("WM")
                Rec_IOCombo_5.Items.Add("WN")
                Rec_IOCombo_5.Items.Add("WEX")
                Rec_IOCombo_5.Items.Add("WEY")
                Rec_IOCombo_5.Items.Add("")
                Rec_IOCombo_5.Text = "WR"
                Rec_IOCombo_6.Items.Add("WY")
                Rec_IOCombo_6.Items.Add("WR")
                Rec_IOCombo_6.Items.Add("WL")
                Rec_IOCombo_6.Items.Add("WM")
                Rec_IOCombo_6.Items.Add("WN")
                Rec_IOCombo_6.Items.Add("WEX")
                Rec_IOCombo_6.Items.Add("WEY")
                Rec_IOCombo_6.Items.Add("")
                ' Both branches use the same default, so all six receive boxes start on WR
                ' whatever the CPU type.
                Rec_IOCombo_6.Text = "WR"
            Else
                ' This short receive list is used for types 4 and up. The send lists below split
                ' those types again into 4 and 5 versus the rest.
                Rec_IOCombo_1.Items.Add("WY")
                ' In this shorter list WR is still index 1, but the blank entry moves to index 4.
                ' The index of the blank item depends on which branch ran: 7 above, 4 here.
                Rec_IOCombo_1.Items.Add("WR")
                Rec_IOCombo_1.Items.Add("WL")
                Rec_IOCombo_1.Items.Add("WM")
                ' WN, WEX and WEY are left out here, so a value from a setup file that names one
                ' of them has no matching item in these boxes.
                Rec_IOCombo_1.Items.Add("")
                Rec_IOCombo_1.Text = "WR"
                Rec_IOCombo_2.Items.Add("WY")
                Rec_IOCombo_2.Items.Add("WR")
                Rec_IOCombo_2.Items.Add("WL")
                Rec_IOCombo_2.Items.Add("WM")
                Rec_IOCombo_2.Items.Add("")
                Rec_IOCombo_2.Text = "WR"
                Rec_IOCombo_3.Items.Add("WY")
                Rec_IOCombo_3.Items.Add("WR")
                Rec_IOCombo_3.Items.Add("WL")
                Rec_IOCombo_3.Items.Add("WM")
                Rec_IOCombo_3.Items.Add("")
                Rec_IOCombo_3.Text = "WR"
                Rec_IOCombo_4.Items.Add("WY")
                Rec_IOCombo_4.Items.Add("WR")
                Rec_IOCombo_4.Items.Add("WL")
                Rec_IOCombo_4.Items.Add("WM")
                Rec_IOCombo_4.Items.Add("")
                Rec_IOCombo_4.Text = "WR"
                Rec_IOCombo_5.Items.Add("WY")
                Rec_IOCombo_5.Items.Add("WR")
                Rec_IOCombo_5.Items.Add("WL")
                Rec_IOCombo_5.Items.Add("WM")
                Rec_IOCombo_5.Items.Add("")
                Rec_IOCombo_5.Text = "WR"
                Rec_IOCombo_6.Items.Add("WY")
                Rec_IOCombo_6.Items.Add("WR")
                Rec_IOCombo_6.Items.Add("WL")
                Rec_IOCombo_6.Items.Add("WM")
                Rec_IOCombo_6.Items.Add("")
                ' For example, CPU_Type 4 ends up here with the short receive list, while the send
                ' lists below give the same type its own DIF, DFN, TM and TV entries.
                Rec_IOCombo_6.Text = "WR"
            End If

            'Send Set Screen Create
            For i = 0 To 9
                ' A fresh ComboBox is created for every row, so row index 0 and row index 9 share
                ' nothing except the handler methods attached below.
                SendNo_1(i) = New ComboBox
                ' Each name is the connection number followed by the row index, so connection 1,
                ' row index 3 becomes "SendNo_13". The index never goes past 9, so each name stays
                ' unique.
                SendNo_1(i).Name = "SendNo_1" & CStr(i)
                ' Rows are 22 pixels apart but 23 pixels high, so neighbouring rows overlap by one
                ' pixel and share a border line. A Top and Left of -1 do the same against the
                ' panel edge. For example, row index 3 sits at Top 65.
                SendNo_1(i).Top = (i * 22) - 1
                ' With Left -1 and Width 118, the control covers x = -1 to 117 inside its panel.
                ' All four columns use the same span.
                SendNo_1(i).Left = -1
                SendNo_1(i).Width = 118
                ' The last row, index 9, runs from Top 197 down to 220, so the ten rows of a
                ' column take up 221 pixels from -1 onward.
                SendNo_1(i).Height = 23
                ' The arrow cursor suits a pick-only list. The text boxes below use the I-beam
                ' instead.
                SendNo_1(i).Cursor = System.Windows.Forms.Cursors.Default
                ' DropDownList stops free typing, so the number can only be one of the ten items
                ' added next. Until Text is set, nothing is selected.
                SendNo_1(i).DropDownStyle = ComboBoxStyle.DropDownList
                SendNo_1(i).FlatStyle = FlatStyle.Flat
                ' The items are the strings "1" to "10", not numbers, so any read of this box
                ' returns text that must be converted before it is used in arithmetic.
                SendNo_1(i).Items.Add("1")
                SendNo_1(i).Items.Add("2")
                SendNo_1(i).Items.Add("3")
                SendNo_1(i).Items.Add("4")
                SendNo_1(i).Items.Add("5")
                SendNo_1(i).Items.Add("6")
                SendNo_1(i).Items.Add("7")
                SendNo_1(i).Items.Add("8")
                SendNo_1(i).Items.Add("9")
                ' After this line the list holds exactly ten entries, which both the Text default
                ' and MaxDropDownItems = 10 below depend on.
                SendNo_1(i).Items.Add("10")
                ' The default connection number is the row number, "1" to "10". Format with "0"
                ' gives plain digits with no padding, and a DropDownList only takes text that
                ' matches one of its items.
                SendNo_1(i).Text = Format(i + 1, "0")
                ' Ten visible entries show the whole 1 to 10 list without a scroll bar.
                SendNo_1(i).MaxDropDownItems = 10
                ' Each column is its own panel. The four controls of one row share index i across
                ' Send_NoPanel, Send_IOPanel, Send_TopPanel and Send_SizePanel, and line up only
                ' because they use the same Top.
                Send_NoPanel_1.Controls.Add(SendNo_1(i))
                ' All ten SendNo_1 boxes share one PreviewKeyDown handler. The handler receives
                ' the box that raised the event as its sender argument, which is how the rows can
                ' be told apart there.
                AddHandler SendNo_1(i).PreviewKeyDown, AddressOf SendNo_1_PreviewKeyDown

                ' The area box for a row is created right after that row's number box and given
                ' the same Top, so the two sit on the same line in their own panels.
                SendIO_1(i) = New ComboBox
                SendIO_1(i).Name = "SendIO_1" & CStr(i)
                SendIO_1(i).Top = (i * 22) - 1
                SendIO_1(i).Left = -1
                SendIO_1(i).Width = 118
                SendIO_1(i).Height = 23
                SendIO_1(i).Cursor = System.Windows.Forms.Cursors.Default
                SendIO_1(i).DropDownStyle = ComboBoxStyle.DropDownList
                ' Flat style and the DropDownList style match the number column, so the two combo
                ' columns look and behave alike.
                SendIO_1(i).FlatStyle = FlatStyle.Flat
                ' The send area list depends on CPU_Type. Types 0 to 3 add EX, EY, WN, WEX and
                ' WEY. Types 4 and 5 add DIF, DFN, TM and TV. Any other value, negative ones
                ' included, gets DIF and DFN only. Each list ends with an empty entry and starts
                ' on X.
                Select Case CPU_Type
                    ' Case 0 To 3 is inclusive at both ends, so 0, 1, 2 and 3 all get this 19-item
                    ' list.
                    Case 0 To 3
                        ' X is added first and is also the default Text, so a new row always
                        ' starts on item index 0.
                        SendIO_1(i).Items.Add("X")
                        SendIO_1(i).Items.Add("Y")
                        SendIO_1(i).Items.Add("R")
                        SendIO_1(i).Items.Add("L")
                        SendIO_1(i).Items.Add("M")
                        SendIO_1(i).Items.Add("TD/CU")
                        SendIO_1(i).Items.Add("CL")
                        SendIO_1(i).Items.Add("EX")
                        SendIO_1(i).Items.Add("EY")
                        SendIO_1(i).Items.Add("WX")
                        SendIO_1(i).Items.Add("WY")
                        SendIO_1(i).Items.Add("WR")
                        SendIO_1(i).Items.Add("WL")
                        SendIO_1(i).Items.Add("WM")
                        SendIO_1(i).Items.Add("TC")
                        SendIO_1(i).Items.Add("WN")
                        SendIO_1(i).Items.Add("WEX")
                        SendIO_1(i).Items.Add("WEY")
                        ' Here, too, the list closes with an empty item, which is index 18 in this
                        ' list.
                        SendIO_1(i).Items.Add("")
                        SendIO_1(i).Text = "X"
                    ' Only the exact values 4 and 5 reach this case. A CPU_Type of 6 or more falls
                    ' through to Case Else.
                    Case 4, 5
                        SendIO_1(i).Items.Add("X")
                        SendIO_1(i).Items.Add("Y")
                        SendIO_1(i).Items.Add("R")
                        SendIO_1(i).Items.Add("L")
                        SendIO_1(i).Items.Add("M")
                        SendIO_1(i).Items.Add("TD/CU")
                        SendIO_1(i).Items.Add("CL")
                        SendIO_1(i).Items.Add("DIF")
                        SendIO_1(i).Items.Add("DFN")
                        ' TM sits between DFN and WX. TM and TV appear only in this case.
                        SendIO_1(i).Items.Add("TM")
                        SendIO_1(i).Items.Add("WX")
                        SendIO_1(i).Items.Add("WY")
                        SendIO_1(i).Items.Add("WR")
                        SendIO_1(i).Items.Add("WL")
                        SendIO_1(i).Items.Add("WM")
                        SendIO_1(i).Items.Add("TC")
                        SendIO_1(i).Items.Add("TV")
                        ' The blank item is index 17 in this 18-item list.
                        SendIO_1(i).Items.Add("")
                        SendIO_1(i).Text = "X"
                    ' Case Else also catches negative CPU_Type values. Those values took the
                    ' longer receive list above because they are below 4, so such a type pairs the
                    ' long receive list with the shortest send list.
                    Case Else
                        SendIO_1(i).Items.Add("X")
                        SendIO_1(i).Items.Add("Y")
                        SendIO_1(i).Items.Add("R")
                        SendIO_1(i).Items.Add("L")
                        SendIO_1(i).Items.Add("M")
                        SendIO_1(i).Items.Add("TD/CU")
                        SendIO_1(i).Items.Add("CL")
                        SendIO_1(i).Items.Add("DIF")
                        SendIO_1(i).Items.Add("DFN")
                        SendIO_1(i).Items.Add("WX")
                        SendIO_1(i).Items.Add("WY")
                        SendIO_1(i).Items.Add("WR")
                        SendIO_1(i).Items.Add("WL")
                        SendIO_1(i).Items.Add("WM")
                        SendIO_1(i).Items.Add("TC")
                        ' The blank item is index 15 in this 16-item list.
                        SendIO_1(i).Items.Add("")
                        SendIO_1(i).Text = "X"
                End Select
                ' Eleven visible entries are fewer than any of the three lists, which hold 19, 18
                ' or 16 items, so this drop-down always scrolls.
                SendIO_1(i).MaxDropDownItems = 11
                ' The area box goes into Send_IOPanel_1 rather than into the number panel. Column
                ' placement on the form therefore comes from the panel positions, not from these
                ' controls.
                Send_IOPanel_1.Controls.Add(SendIO_1(i))
                AddHandler SendIO_1(i).PreviewKeyDown, AddressOf SendIO_1_PreviewKeyDown

                ' Start and size are plain TextBoxes. Unlike the combos, they accept any typed
                ' text up to MaxLength, and this method sets no numeric limit on them.
                SendTop_1(i) = New TextBox
                ' The name follows the same pattern as the combos, so connection 1, row index 9
                ' becomes "SendTop_19".
                SendTop_1(i).Name = "SendTop_1" & CStr(i)
                ' The start address and size both default to the row number, 1 to 10.
                SendTop_1(i).Text = CStr(i + 1)
                ' Top is computed the same way in all four columns. Changing the formula in one
                ' column alone would break the row alignment.
                SendTop_1(i).Top = (i * 22) - 1
                SendTop_1(i).Left = -1
                SendTop_1(i).Width = 118
                SendTop_1(i).Height = 23
                SendTop_1(i).BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
                SendTop_1(i).Cursor = System.Windows.Forms.Cursors.IBeam
                ' With AutoSize off, a single-line TextBox keeps the 23-pixel Height set here
                ' instead of sizing itself to its font, so it lines up with the combo rows.
                SendTop_1(i).AutoSize = False
                ' With Multiline False, the Enter key does not put a line break into the value,
                ' and the box stays one line tall inside its 23-pixel row.
                SendTop_1(i).Multiline = False
                ' Each box gets its own Font instance.
                SendTop_1(i).Font = New System.Drawing.Font("Arial", 9, System.Drawing.FontStyle.Regular)
                ' MaxLength limits only what the user types, to five characters. Text assigned in
                ' code is not cut.
                SendTop_1(i).MaxLength = 5
                ' Adding the box to Send_TopPanel_1 makes that panel its parent, so Top and Left
                ' above are measured from the panel, not the form.
                Send_TopPanel_1.Controls.Add(SendTop_1(i))
                ' Handlers are attached only when a control is built, so each control has one
                ' subscription per handler.
                AddHandler SendTop_1(i).Enter, AddressOf SendTop_1_Text_Enter
                ' Enter fires when the box gains focus by mouse or keyboard. PreviewKeyDown fires
                ' before KeyDown for the same key, so both handlers see the box before the typed
                ' key is handled.
                AddHandler SendTop_1(i).PreviewKeyDown, AddressOf SendTop_1_PreviewKeyDown

                ' The size box is built just like the start box, except for its panel and its
                ' handlers. A row's start and size therefore share the default i + 1; for example,
                ' row index 4 starts with start 5 and size 5.
                SendSize_1(i) = New TextBox
                SendSize_1(i).Name = "SendSize_1" & CStr(i)
                SendSize_1(i).Text = CStr(i + 1)
                SendSize_1(i).Top = (i * 22) - 1
                SendSize_1(i).Left = -1
                SendSize_1(i).Width = 118
                SendSize_1(i).Height = 23
                SendSize_1(i).BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
                SendSize_1(i).Cursor = System.Windows.Forms.Cursors.IBeam
                SendSize_1(i).AutoSize = False
                SendSize_1(i).Multiline = False
                SendSize_1(i).Font = New System.Drawing.Font("Arial", 9, System.Drawing.FontStyle.Regular)
                ' Five characters allow typed plain-digit values up to 99999.
                SendSize_1(i).MaxLength = 5
                Send_SizePanel_1.Controls.Add(SendSize_1(i))
                AddHandler SendSize_1(i).Enter, AddressOf SendSize_1_Text_Enter
                ' After this handler the row is complete: four controls in four panels, with six
                ' handler subscriptions between them.
                AddHandler SendSize_1(i).PreviewKeyDown, AddressOf SendSize_1_PreviewKeyDown
            Next

            'Send Set Screen Create
            For i = 0 To 9
                ' Connections 2 to 6 repeat the connection 1 block, each with its own arrays,
                ' panels and handlers. A change to one block has to be made in all six.
                SendNo_2(i) = New ComboBox
                ' For connection 2, row index 0 is named "SendNo_20". The digit after the
                ' underscore is the connection and the last digit is the row.
                SendNo_2(i).Name = "SendNo_2" & CStr(i)
                SendNo_2(i).Top = (i * 22) - 1
                SendNo_2(i).Left = -1
                SendNo_2(i).Width = 118
                SendNo_2(i).Height = 23
                SendNo_2(i).Cursor = System.Windows.Forms.Cursors.Default
                SendNo_2(i).DropDownStyle = ComboBoxStyle.DropDownList
                SendNo_2(i).FlatStyle = FlatStyle.Flat
                SendNo_2(i).Items.Add("1")
                SendNo_2(i).Items.Add("2")
                SendNo_2(i).Items.Add("3")
                SendNo_2(i).Items.Add("4")
                SendNo_2(i).Items.Add("5")
                SendNo_2(i).Items.Add("6")
                SendNo_2(i).Items.Add("7")
                SendNo_2(i).Items.Add("8")
                SendNo_2(i).Items.Add("9")
                SendNo_2(i).Items.Add("10")
                ' As in connection 1, row index 0 defaults to "1" and row index 9 to "10".
                SendNo_2(i).Text = Format(i + 1, "0")
                SendNo_2(i).MaxDropDownItems = 10
                Send_NoPanel_2.Controls.Add(SendNo_2(i))
                ' Each connection has its own handler set, such as SendNo_2_PreviewKeyDown here,
                ' so the handler that runs already tells which connection its sender belongs to.
                AddHandler SendNo_2(i).PreviewKeyDown, AddressOf SendNo_2_PreviewKeyDown

                SendIO_2(i) = New ComboBox
                SendIO_2(i).Name = "SendIO_2" & CStr(i)
                SendIO_2(i).Top = (i * 22) - 1
                SendIO_2(i).Left = -1
                SendIO_2(i).Width = 118
                SendIO_2(i).Height = 23
                SendIO_2(i).Cursor = System.Windows.Forms.Cursors.Default
                SendIO_2(i).DropDownStyle = ComboBoxStyle.DropDownList
                SendIO_2(i).FlatStyle = FlatStyle.Flat
                ' CPU_Type is tested again for every row of every connection. Nothing in this
                ' build changes it, so all sixty area boxes of one build get the same list.
                Select Case CPU_Type
                    Case 0 To 3
                        SendIO_2(i).Items.Add("X")
                        SendIO_2(i).Items.Add("Y")
                        SendIO_2(i).Items.Add("R")
                        SendIO_2(i).Items.Add("L")
                        SendIO_2(i).Items.Add("M")
                        SendIO_2(i).Items.Add("TD/CU")
                        SendIO_2(i).Items.Add("CL")
                        SendIO_2(i).Items.Add("EX")
                        SendIO_2(i).Items.Add("EY")
                        SendIO_2(i).Items.Add("WX")
                        SendIO_2(i).Items.Add("WY")
                        SendIO_2(i).Items.Add("WR")
                        SendIO_2(i).Items.Add("WL")
                        SendIO_2(i).Items.Add("WM")
                        SendIO_2(i).Items.Add("WN")
                        SendIO_2(i).Items.Add("TC")
                        SendIO_2(i).Items.Add("WEX")
                        SendIO_2(i).Items.Add("WEY")
                        SendIO_2(i).Items.Add("")
                        SendIO_2(i).Text = "X"
                    Case 4, 5
                        SendIO_2(i).Items.Add("X")
                        SendIO_2(i).Items.Add("Y")
                        SendIO_2(i).Items.Add("R")
                        SendIO_2(i).Items.Add("L")
                        SendIO_2(i).Items.Add("M")
                        SendIO_2(i).Items.Add("TD/CU")
                        SendIO_2(i).Items.Add("CL")
                        SendIO_2(i).Items.Add("DIF")
                        SendIO_2(i).Items.Add("DFN")
                        SendIO_2(i).Items.Add("TM")
                        SendIO_2(i).Items.Add("WX")
                        SendIO_2(i).Items.Add("WY")
                        SendIO_2(i).Items.Add("WR")
                        SendIO_2(i).Items.Add("WL")
                        SendIO_2(i).Items.Add("WM")
                        SendIO_2(i).Items.Add("TC")
                        SendIO_2(i).Items.Add("TV")
                        SendIO_2(i).Items.Add("")
                        SendIO_2(i).Text = "X"
                    Case Else
                        SendIO_2(i).Items.Add("X")
                        SendIO_2(i).Items.Add("Y")
                        SendIO_2(i).Items.Add("R")
                        SendIO_2(i).Items.Add("L")
                        SendIO_2(i).Items.Add("M")
                        SendIO_2(i).Items.Add("TD/CU")
                        SendIO_2(i).Items.Add("CL")
                        SendIO_2(i).Items.Add("DIF")
                        SendIO_2(i).Items.Add("DFN")
                        SendIO_2(i).Items.Add("WX")
                        SendIO_2(i).Items.Add("WY")
                        SendIO_2(i).Items.Add("WR")
                        SendIO_2(i).Items.Add("WL")
                        SendIO_2(i).Items.Add("WM")
                        SendIO_2(i).Items.Add("TC")
                        SendIO_2(i).Items.Add("")
                        SendIO_2(i).Text = "X"
                End Select
                ' Eleven visible entries apply to this connection too, so its area list scrolls
                ' the same way.
                SendIO_2(i).MaxDropDownItems = 11
                Send_IOPanel_2.Controls.Add(SendIO_2(i))
                AddHandler SendIO_2(i).PreviewKeyDown, AddressOf SendIO_2_PreviewKeyDown

                SendTop_2(i) = New TextBox
                SendTop_2(i).Name = "SendTop_2" & CStr(i)
                ' The start default here is also the row number; for example, row index 5 of
                ' connection 2 shows "6".
                SendTop_2(i).Text = CStr(i + 1)
                SendTop_2(i).Top = (i * 22) - 1
                SendTop_2(i).Left = -1
                SendTop_2(i).Width = 118
                SendTop_2(i).Height = 23
                SendTop_2(i).BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
                SendTop_2(i).Cursor = System.Windows.Forms.Cursors.IBeam
                SendTop_2(i).AutoSize = False
                SendTop_2(i).Multiline = False
                SendTop_2(i).Font = New System.Drawing.Font("Arial", 9, System.Drawing.FontStyle.Regular)
                SendTop_2(i).MaxLength = 5
                ' Send_TopPanel_2 is the parent for this column of connection 2, so these boxes
                ' never mix with connection 1's panels.
                Send_TopPanel_2.Controls.Add(SendTop_2(i))
                AddHandler SendTop_2(i).Enter, AddressOf SendTop_2_Text_Enter
                AddHandler SendTop_2(i).PreviewKeyDown, AddressOf SendTop_2_PreviewKeyDown

                SendSize_2(i) = New TextBox
                SendSize_2(i).Name = "SendSize_2" & CStr(i)
                SendSize_2(i).Text = CStr(i + 1)
                SendSize_2(i).Top = (i * 22) - 1
                SendSize_2(i).Left = -1
                SendSize_2(i).Width = 118
                SendSize_2(i).Height = 23
                SendSize_2(i).BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
                SendSize_2(i).Cursor = System.Windows.Forms.Cursors.IBeam
                SendSize_2(i).AutoSize = False
                SendSize_2(i).Multiline = False
                SendSize_2(i).Font = New System.Drawing.Font("Arial", 9, System.Drawing.FontStyle.Regular)
                SendSize_2(i).MaxLength = 5
                Send_SizePanel_2.Controls.Add(SendSize_2(i))
                ' The Enter handler for the connection 2 sizes is SendSize_2_Text_Enter, not the
                ' connection 1 one. Copying a block means renaming every handler, as well as every
                ' array and panel.
                AddHandler SendSize_2(i).Enter, AddressOf SendSize_2_Text_Enter
                AddHandler SendSize_2(i).PreviewKeyDown, AddressOf SendSize_2_PreviewKeyDown
            Next

            'Send Set Screen Create
            For i = 0 To 9
                SendNo_3(i) = New ComboBox
                ' Row index 7 of connection 3 is named "SendNo_37", and its Top works out to 7 *
                ' 22 - 1 = 153.
                SendNo_3(i).Name = "SendNo_3" & CStr(i)
                SendNo_3(i).Top = (i * 22) - 1
                SendNo_3(i).Left = -1
                SendNo_3(i).Width = 118
                SendNo_3(i).Height = 23
                SendNo_3(i).Cursor = System.Windows.Forms.Cursors.Default
                SendNo_3(i).DropDownStyle = ComboBoxStyle.DropDownList
                SendNo_3(i).FlatStyle = FlatStyle.Flat
                SendNo_3(i).Items.Add("1")
                SendNo_3(i).Items.Add("2")
                SendNo_3(i).Items.Add("3")
                SendNo_3(i).Items.Add("4")
                SendNo_3(i).Items.Add("5")
                SendNo_3(i).Items.Add("6")
                SendNo_3(i).Items.Add("7")
                SendNo_3(i).Items.Add("8")
                SendNo_3(i).Items.Add("9")
                SendNo_3(i).Items.Add("10")
                ' Row index 2 defaults to "3", so in every connection the number column counts
                ' from 1 to 10 down the rows.
                SendNo_3(i).Text = Format(i + 1, "0")
                SendNo_3(i).MaxDropDownItems = 10
                Send_NoPanel_3.Controls.Add(SendNo_3(i))
                AddHandler SendNo_3(i).PreviewKeyDown, AddressOf SendNo_3_PreviewKeyDown

                SendIO_3(i) = New ComboBox
                SendIO_3(i).Name = "SendIO_3" & CStr(i)
                SendIO_3(i).Top = (i * 22) - 1
                SendIO_3(i).Left = -1
                SendIO_3(i).Width = 118
                SendIO_3(i).Height = 23
                SendIO_3(i).Cursor = System.Windows.Forms.Cursors.Default
                SendIO_3(i).DropDownStyle = ComboBoxStyle.DropDownList
                SendIO_3(i).FlatStyle = FlatStyle.Flat
                ' With CPU_Type 3 this takes the first case, and each connection 3 area box gets
                ' 19 items with X selected.
                Select Case CPU_Type
                    Case 0 To 3
                        SendIO_3(i).Items.Add("X")
                        SendIO_3(i).Items.Add("Y")
                        SendIO_3(i).Items.Add("R")
                        SendIO_3(i).Items.Add("L")
                        SendIO_3(i).Items.Add("M")
                        SendIO_3(i).Items.Add("TD/CU")
                        SendIO_3(i).Items.Add("CL")
                        SendIO_3(i).Items.Add("EX")
                        SendIO_3(i).Items.Add("EY")
                        SendIO_3(i).Items.Add("WX")
                        SendIO_3(i).Items.Add("WY")
                        SendIO_3(i).Items.Add("WR")
                        SendIO_3(i).Items.Add("WL")
                        SendIO_3(i).Items.Add("WM")
                        SendIO_3(i).Items.Add("WN")
                        SendIO_3(i).Items.Add("TC")
                        SendIO_3(i).Items.Add("WEX")
                        SendIO_3(i).Items.Add("WEY")
                        SendIO_3(i).Items.Add("")
                        SendIO_3(i).Text = "X"
                    Case 4, 5
                        SendIO_3(i).Items.Add("X")
                        SendIO_3(i).Items.Add("Y")
                        SendIO_3(i).Items.Add("R")
                        SendIO_3(i).Items.Add("L")
                        SendIO_3(i).Items.Add("M")
                        SendIO_3(i).Items.Add("TD/CU")
                        SendIO_3(i).Items.Add("CL")
                        SendIO_3(i).Items.Add("DIF")
                        SendIO_3(i).Items.Add("DFN")
                        SendIO_3(i).Items.Add("TM")
                        SendIO_3(i).Items.Add("WX")
                        SendIO_3(i).Items.Add("WY")
                        SendIO_3(i).Items.Add("WR")
                        SendIO_3(i).Items.Add("WL")
                        SendIO_3(i).Items.Add("WM")
                        SendIO_3(i).Items.Add("TC")
                        SendIO_3(i).Items.Add("TV")
                        SendIO_3(i).Items.Add("")
                        SendIO_3(i).Text = "X"
                    Case Else
                        SendIO_3(i).Items.Add("X")
                        SendIO_3(i).Items.Add("Y")
                        SendIO_3(i).Items.Add("R")
                        SendIO_3(i).Items.Add("L")
                        SendIO_3(i).Items.Add("M")
                        SendIO_3(i).Items.Add("TD/CU")
                        SendIO_3(i).Items.Add("CL")
                        SendIO_3(i).Items.Add("DIF")
                        SendIO_3(i).Items.Add("DFN")
                        SendIO_3(i).Items.Add("WX")
                        SendIO_3(i).Items.Add("WY")
                        SendIO_3(i).Items.Add("WR")
                        SendIO_3(i).Items.Add("WL")
                        SendIO_3(i).Items.Add("WM")
                        SendIO_3(i).Items.Add("TC")
                        SendIO_3(i).Items.Add("")
                        SendIO_3(i).Text = "X"
                End Select
                SendIO_3(i).MaxDropDownItems = 11
                Send_IOPanel_3.Controls.Add(SendIO_3(i))
                AddHandler SendIO_3(i).PreviewKeyDown, AddressOf SendIO_3_PreviewKeyDown

                SendTop_3(i) = New TextBox
                SendTop_3(i).Name = "SendTop_3" & CStr(i)
                ' Start boxes in connection 3 take the same defaults as in the other connections,
                ' so after a fresh build the six connections look the same until values are read
                ' in.
                SendTop_3(i).Text = CStr(i + 1)
                SendTop_3(i).Top = (i * 22) - 1
                SendTop_3(i).Left = -1
                SendTop_3(i).Width = 118
                SendTop_3(i).Height = 23
                SendTop_3(i).BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
                SendTop_3(i).Cursor = System.Windows.Forms.Cursors.IBeam
                SendTop_3(i).AutoSize = False
                SendTop_3(i).Multiline = False
                SendTop_3(i).Font = New System.Drawing.Font("Arial", 9, System.Drawing.FontStyle.Regular)
                SendTop_3(i).MaxLength = 5
                Send_TopPanel_3.Controls.Add(SendTop_3(i))
                AddHandler SendTop_3(i).Enter, AddressOf SendTop_3_Text_Enter
                AddHandler SendTop_3(i).PreviewKeyDown, AddressOf SendTop_3_PreviewKeyDown

                SendSize_3(i) = New TextBox
                SendSize_3(i).Name = "SendSize_3" & CStr(i)
                SendSize_3(i).Text = CStr(i + 1)
                SendSize_3(i).Top = (i * 22) - 1
                SendSize_3(i).Left = -1
                SendSize_3(i).Width = 118
                SendSize_3(i).Height = 23
                SendSize_3(i).BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
                SendSize_3(i).Cursor = System.Windows.Forms.Cursors.IBeam
                SendSize_3(i).AutoSize = False
                SendSize_3(i).Multiline = False
                SendSize_3(i).Font = New System.Drawing.Font("Arial", 9, System.Drawing.FontStyle.Regular)
                SendSize_3(i).MaxLength = 5
                ' The size column of connection 3 goes into Send_SizePanel_3 and is wired to the
                ' connection 3 size handlers below.
                Send_SizePanel_3.Controls.Add(SendSize_3(i))
                AddHandler SendSize_3(i).Enter, AddressOf SendSize_3_Text_Enter
                AddHandler SendSize_3(i).PreviewKeyDown, AddressOf SendSize_3_PreviewKeyDown
            Next

            'Send Set Screen Create
            For i = 0 To 9
                SendNo_4(i) = New ComboBox
                ' Row index 4 of connection 4 is named "SendNo_44", and its Top works out to 4 *
                ' 22 - 1 = 87.
                SendNo_4(i).Name = "SendNo_4" & CStr(i)
                SendNo_4(i).Top = (i * 22) - 1
                SendNo_4(i).Left = -1
                SendNo_4(i).Width = 118
                SendNo_4(i).Height = 23
                SendNo_4(i).Cursor = System.Windows.Forms.Cursors.Default
                SendNo_4(i).DropDownStyle = ComboBoxStyle.DropDownList
                SendNo_4(i).FlatStyle = FlatStyle.Flat
                SendNo_4(i).Items.Add("1")
                SendNo_4(i).Items.Add("2")
                SendNo_4(i).Items.Add("3")
                SendNo_4(i).Items.Add("4")
                SendNo_4(i).Items.Add("5")
                SendNo_4(i).Items.Add("6")
                SendNo_4(i).Items.Add("7")
                SendNo_4(i).Items.Add("8")
                SendNo_4(i).Items.Add("9")
                SendNo_4(i).Items.Add("10")
                ' Format(i + 1, "0") and CStr(i + 1) give the same text for 1 to 10, so the number
                ' column and the text boxes show matching defaults.
                SendNo_4(i).Text = Format(i + 1, "0")
                SendNo_4(i).MaxDropDownItems = 10
                Send_NoPanel_4.Controls.Add(SendNo_4(i))
                AddHandler SendNo_4(i).PreviewKeyDown, AddressOf SendNo_4_PreviewKeyDown

                SendIO_4(i) = New ComboBox
                SendIO_4(i).Name = "SendIO_4" & CStr(i)
                SendIO_4(i).Top = (i * 22) - 1
                SendIO_4(i).Left = -1
                SendIO_4(i).Width = 118
                SendIO_4(i).Height = 23
                SendIO_4(i).Cursor = System.Windows.Forms.Cursors.Default
                SendIO_4(i).DropDownStyle = ComboBoxStyle.DropDownList
                SendIO_4(i).FlatStyle = FlatStyle.Flat
                ' With CPU_Type 5 this takes the second case, and each connection 4 area box gets
                ' 18 items.
                Select Case CPU_Type
                    Case 0 To 3
                        SendIO_4(i).Items.Add("X")
                        SendIO_4(i).Items.Add("Y")
                        SendIO_4(i).Items.Add("R")
                        SendIO_4(i).Items.Add("L")
                        SendIO_4(i).Items.Add("M")
                        SendIO_4(i).Items.Add("TD/CU")
                        SendIO_4(i).Items.Add("CL")
                        SendIO_4(i).Items.Add("EX")
                        SendIO_4(i).Items.Add("EY")
                        SendIO_4(i).Items.Add("WX")
                        SendIO_4(i).Items.Add("WY")
                        SendIO_4(i).Items.Add("WR")
                        SendIO_4(i).Items.Add("WL")
                        SendIO_4(i).Items.Add("WM")
                        SendIO_4(i).Items.Add("WN")
                        SendIO_4(i).Items.Add("TC")
                        SendIO_4(i).Items.Add("WEX")
                        SendIO_4(i).Items.Add("WEY")
                        SendIO_4(i).Items.Add("")
                        SendIO_4(i).Text = "X"
                    Case 4, 5
                        SendIO_4(i).Items.Add("X")
                        SendIO_4(i).Items.Add("Y")
                        SendIO_4(i).Items.Add("R")
                        SendIO_4(i).Items.Add("L")
                        SendIO_4(i).Items.Add("M")
                        SendIO_4(i).Items.Add("TD/CU")
                        SendIO_4(i).Items.Add("CL")
                        SendIO_4(i).Items.Add("DIF")
                        SendIO_4(i).Items.Add("DFN")
                        SendIO_4(i).Items.Add("TM")
                        SendIO_4(i).Items.Add("WX")
                        SendIO_4(i).Items.Add("WY")
                        SendIO_4(i).Items.Add("WR")
                        SendIO_4(i).Items.Add("WL")
                        SendIO_4(i).Items.Add("WM")
                        SendIO_4(i).Items.Add("TC")
                        SendIO_4(i).Items.Add("TV")
                        SendIO_4(i).Items.Add("")
                        SendIO_4(i).Text = "X"
                    Case Else
                        SendIO_4(i).Items.Add("X")
                        SendIO_4(i).Items.Add("Y")
                        SendIO_4(i).Items.Add("R")
                        SendIO_4(i).Items.Add("L")
                        SendIO_4(i).Items.Add("M")
                        SendIO_4(i).Items.Add("TD/CU")
                        SendIO_4(i).Items.Add("CL")
                        SendIO_4(i).Items.Add("DIF")
                        SendIO_4(i).Items.Add("DFN")
                        SendIO_4(i).Items.Add("WX")
                        SendIO_4(i).Items.Add("WY")
                        SendIO_4(i).Items.Add("WR")
                        SendIO_4(i).Items.Add("WL")
                        SendIO_4(i).Items.Add("WM")
                        SendIO_4(i).Items.Add("TC")
                        SendIO_4(i).Items.Add("")
                        SendIO_4(i).Text = "X"
                End Select
                SendIO_4(i).MaxDropDownItems = 11
                Send_IOPanel_4.Controls.Add(SendIO_4(i))
                AddHandler SendIO_4(i).PreviewKeyDown, AddressOf SendIO_4_PreviewKeyDown

                SendTop_4(i) = New TextBox
                SendTop_4(i).Name = "SendTop_4" & CStr(i)
                SendTop_4(i).Text = CStr(i + 1)
                SendTop_4(i).Top = (i * 22) - 1
                SendTop_4(i).Left = -1
                SendTop_4(i).Width = 118
                SendTop_4(i).Height = 23
                SendTop_4(i).BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
                SendTop_4(i).Cursor = System.Windows.Forms.Cursors.IBeam
                SendTop_4(i).AutoSize = False
                SendTop_4(i).Multiline = False
                SendTop_4(i).Font = New System.Drawing.Font("Arial", 9, System.Drawing.FontStyle.Regular)
                SendTop_4(i).MaxLength = 5
                ' Send_TopPanel_4 is the parent for the connection 4 start boxes.
                Send_TopPanel_4.Controls.Add(SendTop_4(i))
                AddHandler SendTop_4(i).Enter, AddressOf SendTop_4_Text_Enter
                AddHandler SendTop_4(i).PreviewKeyDown, AddressOf SendTop_4_PreviewKeyDown

                SendSize_4(i) = New TextBox
                SendSize_4(i).Name = "SendSize_4" & CStr(i)
                SendSize_4(i).Text = CStr(i + 1)
                SendSize_4(i).Top = (i * 22) - 1
                SendSize_4(i).Left = -1
                SendSize_4(i).Width = 118
                SendSize_4(i).Height = 23
                SendSize_4(i).BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
                SendSize_4(i).Cursor = System.Windows.Forms.Cursors.IBeam
                SendSize_4(i).AutoSize = False
                SendSize_4(i).Multiline = False
                SendSize_4(i).Font = New System.Drawing.Font("Arial", 9, System.Drawing.FontStyle.Regular)
                SendSize_4(i).MaxLength = 5
                Send_SizePanel_4.Controls.Add(SendSize_4(i))
                ' The connection 4 size boxes use SendSize_4_Text_Enter, so focus in these boxes
                ' reaches only that handler.
                AddHandler SendSize_4(i).Enter, AddressOf SendSize_4_Text_Enter
                AddHandler SendSize_4(i).PreviewKeyDown, AddressOf SendSize_4_PreviewKeyDown
            Next

            'Send Set Screen Create
            For i = 0 To 9
                SendNo_5(i) = New ComboBox
                ' Row index 9 of connection 5 is named "SendNo_59"; it is the bottom row, at Top
                ' 197.
                SendNo_5(i).Name = "SendNo_5" & CStr(i)
                SendNo_5(i).Top = (i * 22) - 1
                SendNo_5(i).Left = -1
                SendNo_5(i).Width = 118
                SendNo_5(i).Height = 23
                SendNo_5(i).Cursor = System.Windows.Forms.Cursors.Default
                SendNo_5(i).DropDownStyle = ComboBoxStyle.DropDownList
                SendNo_5(i).FlatStyle = FlatStyle.Flat
                SendNo_5(i).Items.Add("1")
                SendNo_5(i).Items.Add("2")
                SendNo_5(i).Items.Add("3")
                SendNo_5(i).Items.Add("4")
                SendNo_5(i).Items.Add("5")
                SendNo_5(i).Items.Add("6")
                SendNo_5(i).Items.Add("7")
                SendNo_5(i).Items.Add("8")
                SendNo_5(i).Items.Add("9")
                SendNo_5(i).Items.Add("10")
                SendNo_5(i).Text = Format(i + 1, "0")
                SendNo_5(i).MaxDropDownItems = 10
                Send_NoPanel_5.Controls.Add(SendNo_5(i))
                AddHandler SendNo_5(i).PreviewKeyDown, AddressOf SendNo_5_PreviewKeyDown

                SendIO_5(i) = New ComboBox
                SendIO_5(i).Name = "SendIO_5" & CStr(i)
                SendIO_5(i).Top = (i * 22) - 1
                SendIO_5(i).Left = -1
                SendIO_5(i).Width = 118
                SendIO_5(i).Height = 23
                SendIO_5(i).Cursor = System.Windows.Forms.Cursors.Default
                SendIO_5(i).DropDownStyle = ComboBoxStyle.DropDownList
                SendIO_5(i).FlatStyle = FlatStyle.Flat
                ' With CPU_Type 7 this falls to Case Else, and each connection 5 area box gets 16
                ' items with no TM, TV, EX or EY.
                Select Case CPU_Type
                    Case 0 To 3
                        SendIO_5(i).Items.Add("X")
                        SendIO_5(i).Items.Add("Y")
                        SendIO_5(i).Items.Add("R")
                        SendIO_5(i).Items.Add("L")
                        SendIO_5(i).Items.Add("M")
                        SendIO_5(i).Items.Add("TD/CU")
                        SendIO_5(i).Items.Add("CL")
                        SendIO_5(i).Items.Add("EX")
                        SendIO_5(i).Items.Add("EY")
                        SendIO_5(i).Items.Add("WX")
                        SendIO_5(i).Items.Add("WY")
                        SendIO_5(i).Items.Add("WR")
                        SendIO_5(i).Items.Add("WL")
                        SendIO_5(i).Items.Add("WM")
                        SendIO_5(i).Items.Add("WN")
                        SendIO_5(i).Items.Add("TC")
                        SendIO_5(i).Items.Add("WEX")
                        SendIO_5(i).Items.Add("WEY")
                        SendIO_5(i).Items.Add("")
                        SendIO_5(i).Text = "X"
                    Case 4, 5
                        SendIO_5(i).Items.Add("X")
                        SendIO_5(i).Items.Add("Y")
                        SendIO_5(i).Items.Add("R")
                        SendIO_5(i).Items.Add("L")
                        SendIO_5(i).Items.Add("M")
                        SendIO_5(i).Items.Add("TD/CU")
                        SendIO_5(i).Items.Add("CL")
                        SendIO_5(i).Items.Add("DIF")
                        SendIO_5(i).Items.Add("DFN")
                        SendIO_5(i).Items.Add("TM")
                        SendIO_5(i).Items.Add("WX")
                        SendIO_5(i).Items.Add("WY")
                        SendIO_5(i).Items.Add("WR")
                        SendIO_5(i).Items.Add("WL")
                        SendIO_5(i).Items.Add("WM")
                        SendIO_5(i).Items.Add("TC")
                        SendIO_5(i).Items.Add("TV")
                        SendIO_5(i).Items.Add("")
                        SendIO_5(i).Text = "X"
                    Case Else
                        SendIO_5(i).Items.Add("X")
                        SendIO_5(i).Items.Add("Y")
                        SendIO_5(i).Items.Add("R")
                        SendIO_5(i).Items.Add("L")
                        SendIO_5(i).Items.Add("M")
                        SendIO_5(i).Items.Add("TD/CU")
                        SendIO_5(i).Items.Add("CL")
                        SendIO_5(i).Items.Add("DIF")
                        SendIO_5(i).Items.Add("DFN")
                        SendIO_5(i).Items.Add("WX")
                        SendIO_5(i).Items.Add("WY")
                        SendIO_5(i).Items.Add("WR")
                        SendIO_5(i).Items.Add("WL")
                        SendIO_5(i).Items.Add("WM")
                        SendIO_5(i).Items.Add("TC")
                        SendIO_5(i).Items.Add("")
                        SendIO_5(i).Text = "X"
                End Select
                SendIO_5(i).MaxDropDownItems = 11
                Send_IOPanel_5.Controls.Add(SendIO_5(i))
                AddHandler SendIO_5(i).PreviewKeyDown, AddressOf SendIO_5_PreviewKeyDown

                SendTop_5(i) = New TextBox
                SendTop_5(i).Name = "SendTop_5" & CStr(i)
                ' Row index 9 of connection 5 starts with "10", two of the five characters
                ' MaxLength allows.
                SendTop_5(i).Text = CStr(i + 1)
                SendTop_5(i).Top = (i * 22) - 1
                SendTop_5(i).Left = -1
                SendTop_5(i).Width = 118
                SendTop_5(i).Height = 23
                SendTop_5(i).BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
                SendTop_5(i).Cursor = System.Windows.Forms.Cursors.IBeam
                SendTop_5(i).AutoSize = False
                SendTop_5(i).Multiline = False
                SendTop_5(i).Font = New System.Drawing.Font("Arial", 9, System.Drawing.FontStyle.Regular)
                SendTop_5(i).MaxLength = 5
                Send_TopPanel_5.Controls.Add(SendTop_5(i))
                AddHandler SendTop_5(i).Enter, AddressOf SendTop_5_Text_Enter
                AddHandler SendTop_5(i).PreviewKeyDown, AddressOf SendTop_5_PreviewKeyDown

                SendSize_5(i) = New TextBox
                SendSize_5(i).Name = "SendSize_5" & CStr(i)
                SendSize_5(i).Text = CStr(i + 1)
                SendSize_5(i).Top = (i * 22) - 1
                SendSize_5(i).Left = -1
                SendSize_5(i).Width = 118
                SendSize_5(i).Height = 23
                SendSize_5(i).BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
                SendSize_5(i).Cursor = System.Windows.Forms.Cursors.IBeam
                SendSize_5(i).AutoSize = False
                SendSize_5(i).Multiline = False
                SendSize_5(i).Font = New System.Drawing.Font("Arial", 9, System.Drawing.FontStyle.Regular)
                SendSize_5(i).MaxLength = 5
                ' Send_SizePanel_5 is the parent for the connection 5 size boxes.
                Send_SizePanel_5.Controls.Add(SendSize_5(i))
                AddHandler SendSize_5(i).Enter, AddressOf SendSize_5_Text_Enter
                AddHandler SendSize_5(i).PreviewKeyDown, AddressOf SendSize_5_PreviewKeyDown
            Next

            'Send Set Screen Create
            For i = 0 To 9
                SendNo_6(i) = New ComboBox
                ' Connection 6 is the last block; row index 1 is named "SendNo_61" and sits at Top
                ' 21.
                SendNo_6(i).Name = "SendNo_6" & CStr(i)
                SendNo_6(i).Top = (i * 22) - 1
                SendNo_6(i).Left = -1
                SendNo_6(i).Width = 118
                SendNo_6(i).Height = 23
                SendNo_6(i).Cursor = System.Windows.Forms.Cursors.Default
                SendNo_6(i).DropDownStyle = ComboBoxStyle.DropDownList
                SendNo_6(i).FlatStyle = FlatStyle.Flat
                SendNo_6(i).Items.Add("1")
                SendNo_6(i).Items.Add("2")
                SendNo_6(i).Items.Add("3")
                SendNo_6(i).Items.Add("4")
                SendNo_6(i).Items.Add("5")
                SendNo_6(i).Items.Add("6")
                SendNo_6(i).Items.Add("7")
                SendNo_6(i).Items.Add("8")
                SendNo_6(i).Items.Add("9")
                SendNo_6(i).Items.Add("10")
                SendNo_6(i).Text = Format(i + 1, "0")
                SendNo_6(i).MaxDropDownItems = 10
                Send_NoPanel_6.Controls.Add(SendNo_6(i))
                AddHandler SendNo_6(i).PreviewKeyDown, AddressOf SendNo_6_PreviewKeyDown

                SendIO_6(i) = New ComboBox
                SendIO_6(i).Name = "SendIO_6" & CStr(i)
                SendIO_6(i).Top = (i * 22) - 1
                SendIO_6(i).Left = -1
                SendIO_6(i).Width = 118
                SendIO_6(i).Height = 23
                SendIO_6(i).Cursor = System.Windows.Forms.Cursors.Default
                SendIO_6(i).DropDownStyle = ComboBoxStyle.DropDownList
                SendIO_6(i).FlatStyle = FlatStyle.Flat
                ' The same three-way split applies to this last connection, so all six area
                ' columns of one build hold identical lists.
                Select Case CPU_Type
                    Case 0 To 3
                        SendIO_6(i).Items.Add("X")
                        SendIO_6(i).Items.Add("Y")
                        SendIO_6(i).Items.Add("R")
                        SendIO_6(i).Items.Add("L")
                        SendIO_6(i).Items.Add("M")
                        SendIO_6(i).Items.Add("TD/CU")
                        SendIO_6(i).Items.Add("CL")
                        SendIO_6(i).Items.Add("EX")
                        SendIO_6(i).Items.Add("EY")
                        SendIO_6(i).Items.Add("WX")
                        SendIO_6(i).Items.Add("WY")
                        SendIO_6(i).Items.Add("WR")
                        SendIO_6(i).Items.Add("WL")
                        SendIO_6(i).Items.Add("WM")
                        SendIO_6(i).Items.Add("WN")
                        SendIO_6(i).Items.Add("TC")
                        SendIO_6(i).Items.Add("WEX")
                        SendIO_6(i).Items.Add("WEY")
                        SendIO_6(i).Items.Add("")
                        SendIO_6(i).Text = "X"
                    Case 4, 5
                        SendIO_6(i).Items.Add("X")
                        SendIO_6(i).Items.Add("Y")
                        SendIO_6(i).Items.Add("R")
                        SendIO_6(i).Items.Add("L")
                        SendIO_6(i).Items.Add("M")
                        SendIO_6(i).Items.Add("TD/CU")
                        SendIO_6(i).Items.Add("CL")
                        SendIO_6(i).Items.Add("DIF")
                        SendIO_6(i).Items.Add("DFN")
                        SendIO_6(i).Items.Add("TM")
                        SendIO_6(i).Items.Add("WX")
                        SendIO_6(i).Items.Add("WY")
                        SendIO_6(i).Items.Add("WR")
                        SendIO_6(i).Items.Add("WL")
                        SendIO_6(i).Items.Add("WM")
                        SendIO_6(i).Items.Add("TC")
                        SendIO_6(i).Items.Add("TV")
                        SendIO_6(i).Items.Add("")
                        SendIO_6(i).Text = "X"
                    Case Else
                        SendIO_6(i).Items.Add("X")
                        SendIO_6(i).Items.Add("Y")
                        SendIO_6(i).Items.Add("R")
                        SendIO_6(i).Items.Add("L")
                        SendIO_6(i).Items.Add("M")
                        SendIO_6(i).Items.Add("TD/CU")
                        SendIO_6(i).Items.Add("CL")
                        SendIO_6(i).Items.Add("DIF")
                        SendIO_6(i).Items.Add("DFN")
                        SendIO_6(i).Items.Add("WX")
                        SendIO_6(i).Items.Add("WY")
                        SendIO_6(i).Items.Add("WR")
                        SendIO_6(i).Items.Add("WL")
                        SendIO_6(i).Items.Add("WM")
                        SendIO_6(i).Items.Add("TC")
                        SendIO_6(i).Items.Add("")
                        SendIO_6(i).Text = "X"
                End Select
                SendIO_6(i).MaxDropDownItems = 11
                Send_IOPanel_6.Controls.Add(SendIO_6(i))
                AddHandler SendIO_6(i).PreviewKeyDown, AddressOf SendIO_6_PreviewKeyDown

                ' The connection 6 start boxes are built the same way as in the other five
                ' connections.
                SendTop_6(i) = New TextBox
                SendTop_6(i).Name = "SendTop_6" & CStr(i)
                SendTop_6(i).Text = CStr(i + 1)
                SendTop_6(i).Top = (i * 22) - 1
                SendTop_6(i).Left = -1
                SendTop_6(i).Width = 118
                SendTop_6(i).Height = 23
                SendTop_6(i).BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
                SendTop_6(i).Cursor = System.Windows.Forms.Cursors.IBeam
                SendTop_6(i).AutoSize = False
                SendTop_6(i).Multiline = False
                SendTop_6(i).Font = New System.Drawing.Font("Arial", 9, System.Drawing.FontStyle.Regular)
                SendTop_6(i).MaxLength = 5
                Send_TopPanel_6.Controls.Add(SendTop_6(i))
                AddHandler SendTop_6(i).Enter, AddressOf SendTop_6_Text_Enter
                AddHandler SendTop_6(i).PreviewKeyDown, AddressOf SendTop_6_PreviewKeyDown

                SendSize_6(i) = New TextBox
                SendSize_6(i).Name = "SendSize_6" & CStr(i)
                SendSize_6(i).Text = CStr(i + 1)
                SendSize_6(i).Top = (i * 22) - 1
                SendSize_6(i).Left = -1
                SendSize_6(i).Width = 118
                SendSize_6(i).Height = 23
                SendSize_6(i).BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
                SendSize_6(i).Cursor = System.Windows.Forms.Cursors.IBeam
                SendSize_6(i).AutoSize = False
                SendSize_6(i).Multiline = False
                SendSize_6(i).Font = New System.Drawing.Font("Arial", 9, System.Drawing.FontStyle.Regular)
                SendSize_6(i).MaxLength = 5
                Send_SizePanel_6.Controls.Add(SendSize_6(i))
                AddHandler SendSize_6(i).Enter, AddressOf SendSize_6_Text_Enter
                ' This is the last of the sixty rows. After it, each of the 24 send panels holds
                ' the ten controls added by this build.
                AddHandler SendSize_6(i).PreviewKeyDown, AddressOf SendSize_6_PreviewKeyDown
            Next


        End If
        ' These designer-made receive boxes are set on every Load, outside the build block. This
        ' gives them the same fixed height and single-line behaviour as the built send boxes.
        RecTop_1.AutoSize = False
        ' Setting AutoSize to False again when it is already False changes nothing, so this block
        ' needs no IsInitializing check.
        RecTop_2.AutoSize = False
        RecTop_3.AutoSize = False
        RecTop_4.AutoSize = False
        RecTop_5.AutoSize = False
        RecTop_6.AutoSize = False
        ' The receive side has one start box and one size box per connection, unlike the ten rows
        ' on the send side.
        RecSize_1.AutoSize = False
        RecSize_2.AutoSize = False
        RecSize_3.AutoSize = False
        RecSize_4.AutoSize = False
        RecSize_5.AutoSize = False
        RecSize_6.AutoSize = False

        ' Multiline is set after AutoSize for the receive boxes, in the same order as for the send
        ' boxes built above.
        RecTop_1.Multiline = False
        RecTop_2.Multiline = False
        RecTop_3.Multiline = False
        RecTop_4.Multiline = False
        RecTop_5.Multiline = False
        RecTop_6.Multiline = False
        RecSize_1.Multiline = False
        RecSize_2.Multiline = False
        RecSize_3.Multiline = False
        RecSize_4.Multiline = False
        RecSize_5.Multiline = False
        RecSize_6.Multiline = False

        ' Disply read after change CPU condition? Mono disables every other form during
        ' ShowDialog, so frmASR is enabled again before its Connect button is read.
        frmASR.Enabled = True
        ' When Conn_Command is disabled, the read branch below runs. In this method its Enabled
        ' state is the only switch between a device read and a display-only Load.
        If frmASR.Conn_Command.Enabled = False Then
            'Gerenal Parameter read and dispaly
            Enabled_Change(False)
            ' Key_Change(1) is set before the reads. Every path out of this branch later calls
            ' Key_Change(0).
            Key_Change(1)
            ' The six connections are read one at a time and in order. The first argument 4 stays
            ' the same for every display and backup call in this screen.
            For j = 1 To 6
                ' Ser_Ins_F picks the link for every connection: 0 means serial and any other
                ' value means Ethernet. It is tested inside the loop, so the same value is used
                ' for all six reads of one Load.
                If Ser_Ins_F = 0 Then
                    'Serial Commnication
                    If Receive_ASRMON_IO(j, Buffer) Then
                        ' Buffer -> ASC II DATA
                        R_Disp_Sub(4, j, Buffer)
                        ' Connections are numbered 1 to 6 for the receive and display calls, but
                        ' SRDBak_Sub takes the zero-based index j - 1. For example, connection 3
                        ' is stored at index 2.
                        SRDBak_Sub(4, Buffer, j - 1)
                    Else
                        ' On a failed read the order is Key_Change(0), then Key_Change(3) only on
                        ' a building Load, then re-enabling the form. This is the same order the
                        ' display-only branch below follows before it shows file values.
                        Key_Change(0)
                        ' The flag is still True only on a Load that built the controls, so
                        ' Key_Change(3) runs here only after a fresh build.
                        If IsInitializing Then
                            ' Key_Change(3) is also what the display-only branch calls after a
                            ' build and what the catch below calls after a failed file display.
                            Key_Change(3)
                            ' Clearing the flag here matters because the Exit Sub below skips the
                            ' reset at the end of the handler. If it stayed True, the next Load
                            ' would run the build block again even with an unchanged CPU type.
                            IsInitializing = False
                        End If
                        ' The form was disabled before the reads started, so it has to be
                        ' re-enabled on every way out, including this early one.
                        Enabled_Change(True)
                        ' Reading stops at the first connection that fails. Connections before j
                        ' already show device values, while j and later keep whatever their
                        ' controls held before, so the screen can mix device data with defaults.
                        Exit Sub
                    End If
                    ' DoEvents lets the window repaint and process queued messages between
                    ' connection reads. Other event handlers can run here while the read loop is
                    ' still in progress.
                    System.Windows.Forms.Application.DoEvents()
                Else
                    'Ethernet Communication
                    If Receive_ASRMON_IO_ETH(j, Buffer) Then
                        ' Buffer -> ASC II DATA
                        R_Disp_Sub(4, j, Buffer)
                        ' Display comes first and backup second, both from the same Buffer before
                        ' the next iteration overwrites it. If either call were moved after the
                        ' loop, only the last connection's data would be left.
                        SRDBak_Sub(4, Buffer, j - 1)
                    Else
                        ' The Ethernet failure path mirrors the serial one step for step; a change
                        ' to either path has to be made in both.
                        Key_Change(0)
                        ' As in the serial path, the IsInitializing check decides whether
                        ' Key_Change(3) runs and clears the flag before the early exit.
                        If IsInitializing Then
                            Key_Change(3)
                            IsInitializing = False
                        End If
                        ' Without this call the form would stay disabled after a failed Ethernet
                        ' read, since Enabled_Change(False) ran before the loop.
                        Enabled_Change(True)
                        Exit Sub
                    End If
                    ' This DoEvents runs only after a successful read. A failed read has already
                    ' left through Exit Sub.
                    System.Windows.Forms.Application.DoEvents()
                End If
            Next j

            ' Reached only after all six connections were read and shown.
            Enabled_Change(True)
            ' After a successful device read, the setup-file flag is dropped, so R_Disp_Sub_ASI
            ' will not later put file values over the device values.
            If SetupFileRead(3) Then
                ' Only element 3 of SetupFileRead is read or cleared here; the other elements are
                ' not touched in this method.
                SetupFileRead(3) = False
            End If
        Else
            'Online Only Disp read
            Key_Change(0)
            ' With no device read on this path, the values come from the setup file when one was
            ' read, otherwise from the controls as they stand. Key_Change(3) follows only on a
            ' Load that built the controls.
            If IsInitializing Then Key_Change(3)
            ' If the flag is False, the controls keep their current text: the defaults after a
            ' fresh build, or the values from an earlier Load otherwise.
            If SetupFileRead(3) Then
                ' An exception from showing the file values is shown and the fields go back to
                ' their defaults. The flag below is still cleared and the load still finishes.
                Try
                    ' R_Disp_Sub_ASI takes no arguments, so whatever it shows comes from state
                    ' outside this method rather than from Buffer.
                    R_Disp_Sub_ASI()
                Catch ex As Exception
                    ' The catch does not test IsInitializing, so Key_Change(3) runs here even on a
                    ' Load that did not build the controls.
                    Key_Change(3)
                    ' MsgBox blocks until the user closes it, so the flag below is cleared only
                    ' after the message is dismissed.
                    MsgBox(ex.Message, MsgBoxStyle.Exclamation, "EH-ETH2 Configurator")
                End Try
                ' Because the flag is cleared after the Try, a failed display is not retried;
                ' later Loads skip R_Disp_Sub_ASI until something sets the flag again.
                SetupFileRead(3) = False
            End If
        End If
        ' Both normal paths end here. From now on, a Load with the same CPU type skips the build
        ' block.
        IsInitializing = False
    End Sub

End Class
