Option Compare Text
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Public Class frmASRConnect
	Inherits System.Windows.Forms.Form

	'-----------------------------------------------------------------------
	' 処理名      : Set_Data_Sub_ASC
	'
	' 処理説明    : 設定取得処理(ASR接続設定)
	'-----------------------------------------------------------------------
	Private Sub Set_Data_Sub_ASC()

        ' Copies all six slots from the controls into Public_Renamed.OfflineFile.ASR_Con as
        ' "H"-prefixed hex strings. Every field of every slot is overwritten on each call,
        ' whatever was stored before.
        Dim Z As Short
        ' The array has seven elements (0 to 6). Only 0 to 5, one per connection slot, are filled
        ' and written.
        Dim Act_Inact_Word(6) As Integer
        ' Reused as the builder for all six partner IP strings. Each slot starts over by assigning
        ' "H" plus its first octet, so nothing from the previous slot carries into the next one.
        Dim cTmp As String = ""

        ' These must start at zero, because every option below adds its bit to this value.
        Act_Inact_Word(0) = 0
        Act_Inact_Word(1) = 0
        Act_Inact_Word(2) = 0
        Act_Inact_Word(3) = 0
        Act_Inact_Word(4) = 0
        Act_Inact_Word(5) = 0

        '自局
        If OwnCheckBox_11.Checked = True Then
            ' Each slot's options are packed into one word, one bit per option: 1
            ' OwnType_Button_x2, 2 Other_Button_x2, 4 OwnPro_Button_x2, 8 OwnCheckBox_x1, 16
            ' OwnCheckBox_x2, 32 SendType_Button_x1. The bits never overlap and each is added at
            ' most once, so the sums act like a bitwise OR. A new option needs a bit that is not
            ' yet used.
            Act_Inact_Word(0) += 8
        End If

        ' In control names the first digit is the slot and the second picks the control within
        ' that slot. OwnCheckBox_12 is therefore the second box of slot 1, and it feeds
        ' Act_Inact_Word(0).
        If OwnCheckBox_12.Checked = True Then
            Act_Inact_Word(0) += 16
        End If

        ' Slot 2 maps to index 1. The same shift, slot number minus one, holds for every control
        ' group in this method.
        If OwnCheckBox_21.Checked = True Then
            Act_Inact_Word(1) += 8
        End If

        If OwnCheckBox_22.Checked = True Then
            Act_Inact_Word(1) += 16
        End If

        If OwnCheckBox_31.Checked = True Then
            Act_Inact_Word(2) += 8
        End If

        ' Both boxes of a slot can be checked together because they use the separate bits 8 and
        ' 16. With both checked, this pair adds 24 to the slot's word.
        If OwnCheckBox_32.Checked = True Then
            Act_Inact_Word(2) += 16
        End If

        If OwnCheckBox_41.Checked = True Then
            Act_Inact_Word(3) += 8
        End If

        If OwnCheckBox_42.Checked = True Then
            Act_Inact_Word(3) += 16
        End If

        ' With only OwnCheckBox_51 set in slot 5, the word for index 4 ends as 8 and is later
        ' stored as "H0008".
        If OwnCheckBox_51.Checked = True Then
            Act_Inact_Word(4) += 8
        End If

        If OwnCheckBox_52.Checked = True Then
            Act_Inact_Word(4) += 16
        End If

        If OwnCheckBox_61.Checked = True Then
            Act_Inact_Word(5) += 8
        End If

        If OwnCheckBox_62.Checked = True Then
            Act_Inact_Word(5) += 16
        End If

        '自PCリンク
        If OwnPro_Button_12.Checked = True Then
            ' Only the button numbered 2 in each slot is read in this group. When it is unchecked,
            ' the bit with value 4 stays clear, whatever else in the group is selected.
            Act_Inact_Word(0) += 4
        End If

        If OwnPro_Button_22.Checked = True Then
            Act_Inact_Word(1) += 4
        End If

        If OwnPro_Button_32.Checked = True Then
            Act_Inact_Word(2) += 4
        End If

        If OwnPro_Button_42.Checked = True Then
            Act_Inact_Word(3) += 4
        End If

        If OwnPro_Button_52.Checked = True Then
            Act_Inact_Word(4) += 4
        End If

        If OwnPro_Button_62.Checked = True Then
            Act_Inact_Word(5) += 4
        End If

        '送信接続
        If OwnType_Button_12.Checked = True Then
            ' The same rule holds here. Button 2 sets the bit with value 1, and any other state
            ' leaves it at 0.
            Act_Inact_Word(0) += 1
        End If

        If OwnType_Button_22.Checked = True Then
            Act_Inact_Word(1) += 1
        End If

        If OwnType_Button_32.Checked = True Then
            Act_Inact_Word(2) += 1
        End If

        If OwnType_Button_42.Checked = True Then
            Act_Inact_Word(3) += 1
        End If

        If OwnType_Button_52.Checked = True Then
            Act_Inact_Word(4) += 1
        End If

        If OwnType_Button_62.Checked = True Then
            Act_Inact_Word(5) += 1
        End If

        ' Val reads only the leading number of the text, so empty or non-numeric text stores
        ' "H0000". Right keeps the low four hex digits, so 502 becomes "H01F6" and values above
        ' 65535 lose their upper digits.
        Public_Renamed.OfflineFile.ASR_Con.PortNo_Own(0) = "H" + VB.Right("000" + VB.Hex(VB.Val(OwnPortNo_1.Text)), 4)
        ' Slot order follows the text box number: OwnPortNo_2 goes to index 1, and so on up to
        ' OwnPortNo_6 at index 5. For example, "8000" gives Hex "1F40", padded to "0001F40", and
        ' Right keeps "1F40", so "H1F40" is stored.
        Public_Renamed.OfflineFile.ASR_Con.PortNo_Own(1) = "H" + VB.Right("000" + VB.Hex(VB.Val(OwnPortNo_2.Text)), 4)
        Public_Renamed.OfflineFile.ASR_Con.PortNo_Own(2) = "H" + VB.Right("000" + VB.Hex(VB.Val(OwnPortNo_3.Text)), 4)
        Public_Renamed.OfflineFile.ASR_Con.PortNo_Own(3) = "H" + VB.Right("000" + VB.Hex(VB.Val(OwnPortNo_4.Text)), 4)
        Public_Renamed.OfflineFile.ASR_Con.PortNo_Own(4) = "H" + VB.Right("000" + VB.Hex(VB.Val(OwnPortNo_5.Text)), 4)
        Public_Renamed.OfflineFile.ASR_Con.PortNo_Own(5) = "H" + VB.Right("000" + VB.Hex(VB.Val(OwnPortNo_6.Text)), 4)

        'イベント
        If SendType_Button_11.Checked = True Then
            ' Unlike the groups above, button 1 sets the bit in this group. The value 32 appears
            ' only when that button is chosen and is absent for any other choice.
            Act_Inact_Word(0) += 32
        End If

        If SendType_Button_21.Checked = True Then
            Act_Inact_Word(1) += 32
        End If

        If SendType_Button_31.Checked = True Then
            Act_Inact_Word(2) += 32
        End If

        If SendType_Button_41.Checked = True Then
            Act_Inact_Word(3) += 32
        End If

        If SendType_Button_51.Checked = True Then
            Act_Inact_Word(4) += 32
        End If

        If SendType_Button_61.Checked = True Then
            Act_Inact_Word(5) += 32
        End If

        ' Cycle times get eight hex digits, so 60 becomes "H0000003C". The number counts in the
        ' unit chosen below, which is stored separately in Unit.
        Public_Renamed.OfflineFile.ASR_Con.Cycle_Time(0) = "H" + VB.Right("0000000" + VB.Hex(VB.Val(SendCyclic_1.Text)), 8)
        ' Val stops at the first character it cannot read as part of a number, so text such as
        ' "90s" still yields 90 and stores "H0000005A".
        Public_Renamed.OfflineFile.ASR_Con.Cycle_Time(1) = "H" + VB.Right("0000000" + VB.Hex(VB.Val(SendCyclic_2.Text)), 8)
        Public_Renamed.OfflineFile.ASR_Con.Cycle_Time(2) = "H" + VB.Right("0000000" + VB.Hex(VB.Val(SendCyclic_3.Text)), 8)
        Public_Renamed.OfflineFile.ASR_Con.Cycle_Time(3) = "H" + VB.Right("0000000" + VB.Hex(VB.Val(SendCyclic_4.Text)), 8)
        Public_Renamed.OfflineFile.ASR_Con.Cycle_Time(4) = "H" + VB.Right("0000000" + VB.Hex(VB.Val(SendCyclic_5.Text)), 8)
        Public_Renamed.OfflineFile.ASR_Con.Cycle_Time(5) = "H" + VB.Right("0000000" + VB.Hex(VB.Val(SendCyclic_6.Text)), 8)

        ' When no unit button in the group is checked, the unit falls back to "s", the same as the
        ' first button.
        If SendCyclic_Button_11.Checked = True Then
            ' Buttons 1 to 4 of each slot map to the letters s, m, h and d. The checks run in
            ' button order, so if several were checked at once the lowest-numbered button would
            ' win.
            Public_Renamed.OfflineFile.ASR_Con.Unit(0) = "s"
        ElseIf SendCyclic_Button_12.Checked = True Then
            Public_Renamed.OfflineFile.ASR_Con.Unit(0) = "m"
        ElseIf SendCyclic_Button_13.Checked = True Then
            Public_Renamed.OfflineFile.ASR_Con.Unit(0) = "h"
        ElseIf SendCyclic_Button_14.Checked = True Then
            Public_Renamed.OfflineFile.ASR_Con.Unit(0) = "d"
        Else
            Public_Renamed.OfflineFile.ASR_Con.Unit(0) = "s"
        End If

        ' Slot 2 repeats the pattern with buttons 21 to 24 and writes Unit(1), which pairs with
        ' Cycle_Time(1).
        If SendCyclic_Button_21.Checked = True Then
            Public_Renamed.OfflineFile.ASR_Con.Unit(1) = "s"
        ElseIf SendCyclic_Button_22.Checked = True Then
            Public_Renamed.OfflineFile.ASR_Con.Unit(1) = "m"
        ElseIf SendCyclic_Button_23.Checked = True Then
            Public_Renamed.OfflineFile.ASR_Con.Unit(1) = "h"
        ElseIf SendCyclic_Button_24.Checked = True Then
            Public_Renamed.OfflineFile.ASR_Con.Unit(1) = "d"
        Else
            Public_Renamed.OfflineFile.ASR_Con.Unit(1) = "s"
        End If

        If SendCyclic_Button_31.Checked = True Then
            Public_Renamed.OfflineFile.ASR_Con.Unit(2) = "s"
        ElseIf SendCyclic_Button_32.Checked = True Then
            Public_Renamed.OfflineFile.ASR_Con.Unit(2) = "m"
        ElseIf SendCyclic_Button_33.Checked = True Then
            Public_Renamed.OfflineFile.ASR_Con.Unit(2) = "h"
        ElseIf SendCyclic_Button_34.Checked = True Then
            Public_Renamed.OfflineFile.ASR_Con.Unit(2) = "d"
        Else
            Public_Renamed.OfflineFile.ASR_Con.Unit(2) = "s"
        End If

        If SendCyclic_Button_41.Checked = True Then
            Public_Renamed.OfflineFile.ASR_Con.Unit(3) = "s"
        ElseIf SendCyclic_Button_42.Checked = True Then
            Public_Renamed.OfflineFile.ASR_Con.Unit(3) = "m"
        ElseIf SendCyclic_Button_43.Checked = True Then
            Public_Renamed.OfflineFile.ASR_Con.Unit(3) = "h"
        ElseIf SendCyclic_Button_44.Checked = True Then
            Public_Renamed.OfflineFile.ASR_Con.Unit(3) = "d"
        Else
            Public_Renamed.OfflineFile.ASR_Con.Unit(3) = "s"
        End If

        If SendCyclic_Button_51.Checked = True Then
            Public_Renamed.OfflineFile.ASR_Con.Unit(4) = "s"
        ElseIf SendCyclic_Button_52.Checked = True Then
            Public_Renamed.OfflineFile.ASR_Con.Unit(4) = "m"
        ElseIf SendCyclic_Button_53.Checked = True Then
            Public_Renamed.OfflineFile.ASR_Con.Unit(4) = "h"
        ElseIf SendCyclic_Button_54.Checked = True Then
            Public_Renamed.OfflineFile.ASR_Con.Unit(4) = "d"
        Else
            Public_Renamed.OfflineFile.ASR_Con.Unit(4) = "s"
        End If

        If SendCyclic_Button_61.Checked = True Then
            Public_Renamed.OfflineFile.ASR_Con.Unit(5) = "s"
        ElseIf SendCyclic_Button_62.Checked = True Then
            Public_Renamed.OfflineFile.ASR_Con.Unit(5) = "m"
        ElseIf SendCyclic_Button_63.Checked = True Then
            Public_Renamed.OfflineFile.ASR_Con.Unit(5) = "h"
        ElseIf SendCyclic_Button_64.Checked = True Then
            Public_Renamed.OfflineFile.ASR_Con.Unit(5) = "d"
        Else
            ' Slot 6 gets the same "s" fallback, so Unit never holds an empty string after this
            ' method runs.
            Public_Renamed.OfflineFile.ASR_Con.Unit(5) = "s"
        End If

        'その他
        If Other_Button_12.Checked = True Then
            ' Only this button of the Other group is tested. Its checked state sets the bit with
            ' value 2, and any other state leaves the bit clear.
            Act_Inact_Word(0) += 2
        End If

        If Other_Button_22.Checked = True Then
            Act_Inact_Word(1) += 2
        End If

        If Other_Button_32.Checked = True Then
            Act_Inact_Word(2) += 2
        End If

        If Other_Button_42.Checked = True Then
            Act_Inact_Word(3) += 2
        End If

        If Other_Button_52.Checked = True Then
            Act_Inact_Word(4) += 2
        End If

        If Other_Button_62.Checked = True Then
            Act_Inact_Word(5) += 2
        End If

        ' Slot words range from 0 to 63 and are written as four hex digits. For example,
        ' OwnCheckBox 1 and 2 plus SendType 1 give 8+16+32 = 56, which is stored as "H0038".
        For Z = 0 To 6 - 1 Step +1
            ' This write must stay after every block that adds to the words, including the Other
            ' group just above. Moved earlier, it would store the words without the bits added
            ' later. With all six options set, 1+2+4+8+16+32 = 63 is stored as "H003F".
            Public_Renamed.OfflineFile.ASR_Con.Service_Type(Z) = "H" + VB.Right("000" + VB.Hex(System.Convert.ToInt32(Act_Inact_Word(Z))), 4)
        Next

        'IPアドレス
        cTmp = "H" + VB.Right("0" + VB.Hex(VB.Val(IPSet_Text_11.Text)), 2)
        cTmp = cTmp + VB.Right("0" + VB.Hex(VB.Val(IPSet_Text_12.Text)), 2)
        cTmp = cTmp + VB.Right("0" + VB.Hex(VB.Val(IPSet_Text_13.Text)), 2)
        cTmp = cTmp + VB.Right("0" + VB.Hex(VB.Val(IPSet_Text_14.Text)), 2)
        ' The finished value is "H" followed by eight hex digits, first octet first, and it
        ' belongs to slot 1.
        Public_Renamed.OfflineFile.ASR_Con.IPAddr_Oth(0) = cTmp

        '2局
        cTmp = "H" + VB.Right("0" + VB.Hex(VB.Val(IPSet_Text_21.Text)), 2)
        ' Slot 2 uses the same four-step build from IPSet_Text_21 to IPSet_Text_24, read as the
        ' first to fourth octet.
        cTmp = cTmp + VB.Right("0" + VB.Hex(VB.Val(IPSet_Text_22.Text)), 2)
        cTmp = cTmp + VB.Right("0" + VB.Hex(VB.Val(IPSet_Text_23.Text)), 2)
        cTmp = cTmp + VB.Right("0" + VB.Hex(VB.Val(IPSet_Text_24.Text)), 2)
        Public_Renamed.OfflineFile.ASR_Con.IPAddr_Oth(1) = cTmp

        '3局
        cTmp = "H" + VB.Right("0" + VB.Hex(VB.Val(IPSet_Text_31.Text)), 2)
        cTmp = cTmp + VB.Right("0" + VB.Hex(VB.Val(IPSet_Text_32.Text)), 2)
        cTmp = cTmp + VB.Right("0" + VB.Hex(VB.Val(IPSet_Text_33.Text)), 2)
        cTmp = cTmp + VB.Right("0" + VB.Hex(VB.Val(IPSet_Text_34.Text)), 2)
        Public_Renamed.OfflineFile.ASR_Con.IPAddr_Oth(2) = cTmp

        '4局
        cTmp = "H" + VB.Right("0" + VB.Hex(VB.Val(IPSet_Text_41.Text)), 2)
        cTmp = cTmp + VB.Right("0" + VB.Hex(VB.Val(IPSet_Text_42.Text)), 2)
        cTmp = cTmp + VB.Right("0" + VB.Hex(VB.Val(IPSet_Text_43.Text)), 2)
        cTmp = cTmp + VB.Right("0" + VB.Hex(VB.Val(IPSet_Text_44.Text)), 2)
        Public_Renamed.OfflineFile.ASR_Con.IPAddr_Oth(3) = cTmp

        '5局
        cTmp = "H" + VB.Right("0" + VB.Hex(VB.Val(IPSet_Text_51.Text)), 2)
        cTmp = cTmp + VB.Right("0" + VB.Hex(VB.Val(IPSet_Text_52.Text)), 2)
        cTmp = cTmp + VB.Right("0" + VB.Hex(VB.Val(IPSet_Text_53.Text)), 2)
        cTmp = cTmp + VB.Right("0" + VB.Hex(VB.Val(IPSet_Text_54.Text)), 2)
        Public_Renamed.OfflineFile.ASR_Con.IPAddr_Oth(4) = cTmp

        '6局
        cTmp = "H" + VB.Right("0" + VB.Hex(VB.Val(IPSet_Text_61.Text)), 2)
        cTmp = cTmp + VB.Right("0" + VB.Hex(VB.Val(IPSet_Text_62.Text)), 2)
        cTmp = cTmp + VB.Right("0" + VB.Hex(VB.Val(IPSet_Text_63.Text)), 2)
        cTmp = cTmp + VB.Right("0" + VB.Hex(VB.Val(IPSet_Text_64.Text)), 2)
        ' All six IPAddr_Oth entries are replaced on every call. A slot whose four boxes are empty
        ' stores "H00000000".
        Public_Renamed.OfflineFile.ASR_Con.IPAddr_Oth(5) = cTmp

        'ポートNO設定
        Public_Renamed.OfflineFile.ASR_Con.PortNo_Oth(0) = "H" + VB.Right("000" + VB.Hex(VB.Val(OtherPortNo_1.Text)), 4)
        ' Partner ports use the same four-digit format as own ports.
        Public_Renamed.OfflineFile.ASR_Con.PortNo_Oth(1) = "H" + VB.Right("000" + VB.Hex(VB.Val(OtherPortNo_2.Text)), 4)
        ' The partner ports for slots 3 to 6 come from OtherPortNo_3 to OtherPortNo_6 in order. No
        ' range check is made, so blank text stores "H0000" and a value such as 70000 (hex 11170)
        ' keeps only "1170".
        Public_Renamed.OfflineFile.ASR_Con.PortNo_Oth(2) = "H" + VB.Right("000" + VB.Hex(VB.Val(OtherPortNo_3.Text)), 4)
        Public_Renamed.OfflineFile.ASR_Con.PortNo_Oth(3) = "H" + VB.Right("000" + VB.Hex(VB.Val(OtherPortNo_4.Text)), 4)
        Public_Renamed.OfflineFile.ASR_Con.PortNo_Oth(4) = "H" + VB.Right("000" + VB.Hex(VB.Val(OtherPortNo_5.Text)), 4)
        Public_Renamed.OfflineFile.ASR_Con.PortNo_Oth(5) = "H" + VB.Right("000" + VB.Hex(VB.Val(OtherPortNo_6.Text)), 4)

        ' Option Compare Text makes this match case-insensitive. Any other text, including an
        ' empty combo, stores "H0001".
        If OpenType_Combo_1.Text = "AUTO" Then
            ' The stored code is a fixed string rather than being derived from the combo text.
            ' AUTO maps to "H0000", and any other entry, including one added to the list later,
            ' maps to "H0001".
            Public_Renamed.OfflineFile.ASR_Con.Open_Type(0) = "H0000"
        Else
            Public_Renamed.OfflineFile.ASR_Con.Open_Type(0) = "H0001"
        End If

        If OpenType_Combo_2.Text = "AUTO" Then
            ' Each slot reads only its own combo, so mixed settings across slots are stored
            ' independently.
            Public_Renamed.OfflineFile.ASR_Con.Open_Type(1) = "H0000"
        Else
            Public_Renamed.OfflineFile.ASR_Con.Open_Type(1) = "H0001"
        End If

        If OpenType_Combo_3.Text = "AUTO" Then
            Public_Renamed.OfflineFile.ASR_Con.Open_Type(2) = "H0000"
        Else
            Public_Renamed.OfflineFile.ASR_Con.Open_Type(2) = "H0001"
        End If

        If OpenType_Combo_4.Text = "AUTO" Then
            Public_Renamed.OfflineFile.ASR_Con.Open_Type(3) = "H0000"
        Else
            Public_Renamed.OfflineFile.ASR_Con.Open_Type(3) = "H0001"
        End If

        If OpenType_Combo_5.Text = "AUTO" Then
            Public_Renamed.OfflineFile.ASR_Con.Open_Type(4) = "H0000"
        Else
            Public_Renamed.OfflineFile.ASR_Con.Open_Type(4) = "H0001"
        End If

        If OpenType_Combo_6.Text = "AUTO" Then
            Public_Renamed.OfflineFile.ASR_Con.Open_Type(5) = "H0000"
        Else
            Public_Renamed.OfflineFile.ASR_Con.Open_Type(5) = "H0001"
        End If

        'リトライ回数
        Public_Renamed.OfflineFile.ASR_Con.RetryTime(0) = "H" + VB.Right("000" + VB.Hex(VB.Val(RetryTime_1.Text)), 4)
        ' Retry counts and retry intervals follow the same four-digit rule: zero for empty text,
        ' and only the low four hex digits kept.
        Public_Renamed.OfflineFile.ASR_Con.RetryTime(1) = "H" + VB.Right("000" + VB.Hex(VB.Val(RetryTime_2.Text)), 4)
        ' Retry counts convert the same way as ports: "3" stores "H0003" and "10" stores "H000A".
        Public_Renamed.OfflineFile.ASR_Con.RetryTime(2) = "H" + VB.Right("000" + VB.Hex(VB.Val(RetryTime_3.Text)), 4)
        Public_Renamed.OfflineFile.ASR_Con.RetryTime(3) = "H" + VB.Right("000" + VB.Hex(VB.Val(RetryTime_4.Text)), 4)
        Public_Renamed.OfflineFile.ASR_Con.RetryTime(4) = "H" + VB.Right("000" + VB.Hex(VB.Val(RetryTime_5.Text)), 4)
        Public_Renamed.OfflineFile.ASR_Con.RetryTime(5) = "H" + VB.Right("000" + VB.Hex(VB.Val(RetryTime_6.Text)), 4)

        'リトライ間隔
        Public_Renamed.OfflineFile.ASR_Con.RetryInterval(0) = "H" + VB.Right("000" + VB.Hex(VB.Val(RetryInterval_1.Text)), 4)
        ' Interval text converts the same way, so "100" becomes hex 64 and is stored as "H0064".
        Public_Renamed.OfflineFile.ASR_Con.RetryInterval(1) = "H" + VB.Right("000" + VB.Hex(VB.Val(RetryInterval_2.Text)), 4)
        Public_Renamed.OfflineFile.ASR_Con.RetryInterval(2) = "H" + VB.Right("000" + VB.Hex(VB.Val(RetryInterval_3.Text)), 4)
        Public_Renamed.OfflineFile.ASR_Con.RetryInterval(3) = "H" + VB.Right("000" + VB.Hex(VB.Val(RetryInterval_4.Text)), 4)
        Public_Renamed.OfflineFile.ASR_Con.RetryInterval(4) = "H" + VB.Right("000" + VB.Hex(VB.Val(RetryInterval_5.Text)), 4)
        ' Slot 6's interval is the final write. The method returns nothing, so callers must read
        ' the results from Public_Renamed.OfflineFile.ASR_Con afterwards.
        Public_Renamed.OfflineFile.ASR_Con.RetryInterval(5) = "H" + VB.Right("000" + VB.Hex(VB.Val(RetryInterval_6.Text)), 4)

    End Sub

End Class
