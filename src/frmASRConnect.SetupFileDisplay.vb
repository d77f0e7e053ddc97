' Fills the six rows of this connection-settings form from the record held in OfflineFile.ASR_Con,
' where index 0 to 5 of each array feeds the controls whose names end in 1 to 6. One integer bit
' field per slot, Service_Type, sets the direction check boxes and the protocol, type, send and
' DC/product button pairs. The port numbers, cycle times, retry settings and IP octets are
' strings: the first character is dropped and the rest goes to HexToDec, whose result becomes the
' control text. Open_Type picks AUTO or MANUAL. Option Compare Text makes the string comparisons
' below, including the unit-letter Select Case, ignore letter case.
Option Compare Text
Partial Public Class frmASRConnect
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads only OfflineFile.ASR_Con and writes only form controls, so it can be called again to
    ''' reload the display. Where a setting is shown by a pair or group of buttons, only the chosen
    ''' button is assigned here; the others are not cleared by this method. The direction check
    ''' boxes are the exception, since both boxes are always assigned.
    ''' </summary>
    Private Sub R_Disp_Sub_ASC()
        Dim i As Short
        ' The bounds are 0 to 6, but the loop below fills only elements 0 to 5, one per settings
        ' row. Every bit test in this method reads from these values.
        Dim Ser_Type(6) As Integer
        ' A scratch buffer that each string block overwrites before passing it to HexToDec.
        Dim TmpStr As String = ""

        For i = 0 To 5
            ' Prefixing "&" lets Val read the stored text as a radix literal, so a value stored as
            ' H2D becomes "&H2D", which is 45. If the stored text does not begin with a radix
            ' letter that Val accepts, Val returns 0, and then every flag below takes its cleared
            ' branch.
            Ser_Type(i) = Val("&" & OfflineFile.ASR_Con.Service_Type(i))
        Next

        '----- 설정1 -----
        'DIR
        Select Case Ser_Type(0) And &H18
            ' Masking with &H18 keeps only the bits worth 8 and 16, so the result is always one of
            ' these four cases and both boxes are always set. The 8 bit drives box x1 and the 16
            ' bit drives box x2. Example: Ser_Type(0) = &H2D (45, binary 101101); 45 And 24 = 8,
            ' so OwnCheckBox_11 is checked and OwnCheckBox_12 is cleared.
            Case &H0
                OwnCheckBox_11.Checked = 0
                OwnCheckBox_12.Checked = 0
            Case &H8
                OwnCheckBox_11.Checked = 1
                OwnCheckBox_12.Checked = 0
            Case &H10
                OwnCheckBox_11.Checked = 0
                OwnCheckBox_12.Checked = 1
            Case &H18
                OwnCheckBox_11.Checked = 1
                OwnCheckBox_12.Checked = 1
        End Select
        '----- 설정2 -----
        Select Case Ser_Type(1) And &H18
            ' Same decoding as row 1, applied to slot 1 and the row-2 boxes; rows 3 to 6 follow
            ' the same pattern with slots 2 to 5.
            Case &H0
                OwnCheckBox_21.Checked = 0
                OwnCheckBox_22.Checked = 0
            Case &H8
                OwnCheckBox_21.Checked = 1
                OwnCheckBox_22.Checked = 0
            Case &H10
                OwnCheckBox_21.Checked = 0
                OwnCheckBox_22.Checked = 1
            Case &H18
                OwnCheckBox_21.Checked = 1
                OwnCheckBox_22.Checked = 1
        End Select
        '----- 설정3 -----
        Select Case Ser_Type(2) And &H18
            Case &H0
                OwnCheckBox_31.Checked = 0
                OwnCheckBox_32.Checked = 0
            Case &H8
                OwnCheckBox_31.Checked = 1
                OwnCheckBox_32.Checked = 0
            Case &H10
                OwnCheckBox_31.Checked = 0
                OwnCheckBox_32.Checked = 1
            Case &H18
                OwnCheckBox_31.Checked = 1
                OwnCheckBox_32.Checked = 1
        End Select
        '----- 설정4 -----
        Select Case Ser_Type(3) And &H18
            Case &H0
                OwnCheckBox_41.Checked = 0
                OwnCheckBox_42.Checked = 0
            Case &H8
                OwnCheckBox_41.Checked = 1
                OwnCheckBox_42.Checked = 0
            Case &H10
                OwnCheckBox_41.Checked = 0
                OwnCheckBox_42.Checked = 1
            Case &H18
                OwnCheckBox_41.Checked = 1
                OwnCheckBox_42.Checked = 1
        End Select
        '----- 설정5 -----
        Select Case Ser_Type(4) And &H18
            Case &H0
                OwnCheckBox_51.Checked = 0
                OwnCheckBox_52.Checked = 0
            Case &H8
                OwnCheckBox_51.Checked = 1
                OwnCheckBox_52.Checked = 0
            Case &H10
                OwnCheckBox_51.Checked = 0
                OwnCheckBox_52.Checked = 1
            Case &H18
                OwnCheckBox_51.Checked = 1
                OwnCheckBox_52.Checked = 1
        End Select
        '----- 설정6 -----
        Select Case Ser_Type(5) And &H18
            Case &H0
                OwnCheckBox_61.Checked = 0
                OwnCheckBox_62.Checked = 0
            Case &H8
                OwnCheckBox_61.Checked = 1
                OwnCheckBox_62.Checked = 0
            Case &H10
                OwnCheckBox_61.Checked = 0
                OwnCheckBox_62.Checked = 1
            Case &H18
                OwnCheckBox_61.Checked = 1
                OwnCheckBox_62.Checked = 1
        End Select

        '----- 설정1 -----
        'PROT
        If (Ser_Type(0) And &H4) = &H4 Then
            ' The 4 bit selects the second button of the pair; when the bit is clear, the first
            ' button is checked instead. With the &H2D example, 45 And 4 = 4, so OwnPro_Button_12
            ' is checked.
            OwnPro_Button_12.Checked = 1
        Else
            OwnPro_Button_11.Checked = 1
        End If

        '----- 설정2 -----
        If (Ser_Type(1) And &H4) = &H4 Then
            OwnPro_Button_22.Checked = 1
        Else
            OwnPro_Button_21.Checked = 1
        End If

        '----- 설정3 -----
        If (Ser_Type(2) And &H4) = &H4 Then
            OwnPro_Button_32.Checked = 1
        Else
            OwnPro_Button_31.Checked = 1
        End If

        '----- 설정4 -----
        If (Ser_Type(3) And &H4) = &H4 Then
            OwnPro_Button_42.Checked = 1
        Else
            OwnPro_Button_41.Checked = 1
        End If

        '----- 설정5 -----
        If (Ser_Type(4) And &H4) = &H4 Then
            OwnPro_Button_52.Checked = 1
        Else
            OwnPro_Button_51.Checked = 1
        End If

        '----- 설정6 -----
        If (Ser_Type(5) And &H4) = &H4 Then
            OwnPro_Button_62.Checked = 1
        Else
            OwnPro_Button_61.Checked = 1
        End If

        '----- 설정1 -----
        'Type
        If (Ser_Type(0) And &H1) = &H1 Then
            ' The lowest bit (1) makes the same choice for the Type pair: set checks button x2,
            ' clear checks x1. For &H2D, 45 And 1 = 1, so OwnType_Button_12 is checked.
            OwnType_Button_12.Checked = 1
        Else
            OwnType_Button_11.Checked = 1
        End If

        '----- 설정2 -----
        If (Ser_Type(1) And &H1) = &H1 Then
            OwnType_Button_22.Checked = 1
        Else
            OwnType_Button_21.Checked = 1
        End If

        '----- 설정3 -----
        If (Ser_Type(2) And &H1) = &H1 Then
            OwnType_Button_32.Checked = 1
        Else
            OwnType_Button_31.Checked = 1
        End If

        '----- 설정4 -----
        If (Ser_Type(3) And &H1) = &H1 Then
            OwnType_Button_42.Checked = 1
        Else
            OwnType_Button_41.Checked = 1
        End If

        '----- 설정5 -----
        If (Ser_Type(4) And &H1) = &H1 Then
            OwnType_Button_52.Checked = 1
        Else
            OwnType_Button_51.Checked = 1
        End If

        '----- 설정6 -----
        If (Ser_Type(5) And &H1) = &H1 Then
            OwnType_Button_62.Checked = 1
        Else
            OwnType_Button_61.Checked = 1
        End If

        '=======================================================================
        '----- Own. Port No. -----
        TmpStr = Mid$(OfflineFile.ASR_Con.PortNo_Own(0), 2)
        ' Mid$ from position 2 drops the first stored character, and the remaining text and its
        ' length go to HexToDec. An empty or one-character stored value leaves TmpStr empty, with
        ' length 0. The same steps fill the other five own-port boxes.
        OwnPortNo_1.Text = HexToDec(TmpStr, TmpStr.Length)

        '----- 설정2 -----
        TmpStr = Mid$(OfflineFile.ASR_Con.PortNo_Own(1), 2)
        OwnPortNo_2.Text = HexToDec(TmpStr, TmpStr.Length)

        '----- 설정3 -----
        TmpStr = Mid$(OfflineFile.ASR_Con.PortNo_Own(2), 2)
        OwnPortNo_3.Text = HexToDec(TmpStr, TmpStr.Length)

        '----- 설정4 -----
        TmpStr = Mid$(OfflineFile.ASR_Con.PortNo_Own(3), 2)
        OwnPortNo_4.Text = HexToDec(TmpStr, TmpStr.Length)

        '----- 설정5 -----
        TmpStr = Mid$(OfflineFile.ASR_Con.PortNo_Own(4), 2)
        OwnPortNo_5.Text = HexToDec(TmpStr, TmpStr.Length)

        '----- 설정6 -----
        TmpStr = Mid$(OfflineFile.ASR_Con.PortNo_Own(5), 2)
        OwnPortNo_6.Text = HexToDec(TmpStr, TmpStr.Length)

        '----- Send -----

        '----- 설정1 -----
        'Type
        If (Ser_Type(0) And &H20) = &H20 Then
            ' The button order is reversed compared with the other pairs: the &H20 bit checks the
            ' first button (x1), and a clear bit checks x2. For &H2D, 45 And 32 = 32, so
            ' SendType_Button_11 is checked.
            SendType_Button_11.Checked = 1
        Else
            SendType_Button_12.Checked = 1
        End If

        '----- 설정2 -----
        If (Ser_Type(1) And &H20) = &H20 Then
            SendType_Button_21.Checked = 1
        Else
            SendType_Button_22.Checked = 1
        End If

        '----- 설정3 -----
        If (Ser_Type(2) And &H20) = &H20 Then
            SendType_Button_31.Checked = 1
        Else
            SendType_Button_32.Checked = 1
        End If

        '----- 설정4 -----
        If (Ser_Type(3) And &H20) = &H20 Then
            SendType_Button_41.Checked = 1
        Else
            SendType_Button_42.Checked = 1
        End If

        '----- 설정5 -----
        If (Ser_Type(4) And &H20) = &H20 Then
            SendType_Button_51.Checked = 1
        Else
            SendType_Button_52.Checked = 1
        End If

        '----- 설정6 -----
        If (Ser_Type(5) And &H20) = &H20 Then
            SendType_Button_61.Checked = 1
        Else
            SendType_Button_62.Checked = 1
        End If

        '----- 설정1 -----
        'period
        TmpStr = Mid$(OfflineFile.ASR_Con.Cycle_Time(0), 2)
        ' Cycle_Time goes through the same drop-first-character-then-HexToDec steps as the port
        ' numbers. The matching unit letter is read separately below.
        SendCyclic_1.Text = HexToDec(TmpStr, TmpStr.Length)

        '----- 설정2 -----
        TmpStr = Mid$(OfflineFile.ASR_Con.Cycle_Time(1), 2)
        SendCyclic_2.Text = HexToDec(TmpStr, TmpStr.Length)

        '----- 설정3 -----
        TmpStr = Mid$(OfflineFile.ASR_Con.Cycle_Time(2), 2)
        SendCyclic_3.Text = HexToDec(TmpStr, TmpStr.Length)

        '----- 설정4 -----
        TmpStr = Mid$(OfflineFile.ASR_Con.Cycle_Time(3), 2)
        SendCyclic_4.Text = HexToDec(TmpStr, TmpStr.Length)

        '----- 설정5 -----
        TmpStr = Mid$(OfflineFile.ASR_Con.Cycle_Time(4), 2)
        SendCyclic_5.Text = HexToDec(TmpStr, TmpStr.Length)

        '----- 설정6 -----
        TmpStr = Mid$(OfflineFile.ASR_Con.Cycle_Time(5), 2)
        SendCyclic_6.Text = HexToDec(TmpStr, TmpStr.Length)

        '----- 설정1 -----
        'unit
        Select Case OfflineFile.ASR_Con.Unit(0)
            ' Under Option Compare Text, "S" matches "s" as well. The whole string is compared, so
            ' a value such as "sec" matches no case, and then none of the four unit buttons for
            ' that row is changed.
            Case "s"
                SendCyclic_Button_11.Checked = 1
            Case "m"
                SendCyclic_Button_12.Checked = 1
            Case "h"
                SendCyclic_Button_13.Checked = 1
            Case "d"
                SendCyclic_Button_14.Checked = 1
        End Select

        '----- 설정2 -----
        Select Case OfflineFile.ASR_Con.Unit(1)
            ' Row 2 and the rows after it use the same four-letter mapping, each reading its own
            ' Unit slot.
            Case "s"
                SendCyclic_Button_21.Checked = 1
            Case "m"
                SendCyclic_Button_22.Checked = 1
            Case "h"
                SendCyclic_Button_23.Checked = 1
            Case "d"
                SendCyclic_Button_24.Checked = 1
        End Select

        '----- 설정3 -----
        Select Case OfflineFile.ASR_Con.Unit(2)
            Case "s"
                SendCyclic_Button_31.Checked = 1
            Case "m"
                SendCyclic_Button_32.Checked = 1
            Case "h"
                SendCyclic_Button_33.Checked = 1
            Case "d"
                SendCyclic_Button_34.Checked = 1
        End Select

        '----- 설정4 -----
        Select Case OfflineFile.ASR_Con.Unit(3)
            Case "s"
                SendCyclic_Button_41.Checked = 1
            Case "m"
                SendCyclic_Button_42.Checked = 1
            Case "h"
                SendCyclic_Button_43.Checked = 1
            Case "d"
                SendCyclic_Button_44.Checked = 1
        End Select

        '----- 설정5 -----
        Select Case OfflineFile.ASR_Con.Unit(4)
            Case "s"
                SendCyclic_Button_51.Checked = 1
            Case "m"
                SendCyclic_Button_52.Checked = 1
            Case "h"
                SendCyclic_Button_53.Checked = 1
            Case "d"
                SendCyclic_Button_54.Checked = 1
        End Select

        '----- 설정6 -----
        Select Case OfflineFile.ASR_Con.Unit(5)
            Case "s"
                SendCyclic_Button_61.Checked = 1
            Case "m"
                SendCyclic_Button_62.Checked = 1
            Case "h"
                SendCyclic_Button_63.Checked = 1
            Case "d"
                SendCyclic_Button_64.Checked = 1
        End Select

        '----- 설정1 -----
        'DC,Product
        If (Ser_Type(0) And &H2) = &H2 Then
            ' The 2 bit sets the DC/Product pair: set checks button x2, clear checks x1. For &H2D,
            ' 45 And 2 = 0, so Other_Button_11 is checked. Across the five decoded fields, the
            ' bits worth 1, 2, 4, 8, 16 and 32 are used; any higher bits in Service_Type are not
            ' read.
            Other_Button_12.Checked = 1
        Else
            Other_Button_11.Checked = 1
        End If

        '----- 설정2 -----
        If (Ser_Type(1) And &H2) = &H2 Then
            Other_Button_22.Checked = 1
        Else
            Other_Button_21.Checked = 1
        End If

        '----- 설정3 -----
        If (Ser_Type(2) And &H2) = &H2 Then
            Other_Button_32.Checked = 1
        Else
            Other_Button_31.Checked = 1
        End If

        '----- 설정4 -----
        If (Ser_Type(3) And &H2) = &H2 Then
            Other_Button_42.Checked = 1
        Else
            Other_Button_41.Checked = 1
        End If

        '----- 설정5 -----
        If (Ser_Type(4) And &H2) = &H2 Then
            Other_Button_52.Checked = 1
        Else
            Other_Button_51.Checked = 1
        End If

        '----- 설정6 -----
        If (Ser_Type(5) And &H2) = &H2 Then
            Other_Button_62.Checked = 1
        Else
            Other_Button_61.Checked = 1
        End If

        '=======================================================================
        '----- IP Set Key -----
        '----- 설정1 -----
        TmpStr = Mid$(OfflineFile.ASR_Con.IPAddr_Oth(0), 2)
        ' After the first character is dropped, the text is treated as four 2-character groups at
        ' positions 1, 3, 5 and 7, one per IP box. For example, the remainder "C0A80001" splits
        ' into "C0", "A8", "00" and "01". If the remainder is shorter than 8 characters, Mid$
        ' returns an empty string for any slice that starts past the end. The length 2 is still
        ' passed to HexToDec for that slice.
        IPSet_Text_11.Text = HexToDec(Mid$(TmpStr, 1, 2), 2)
        IPSet_Text_12.Text = HexToDec(Mid$(TmpStr, 3, 2), 2)
        IPSet_Text_13.Text = HexToDec(Mid$(TmpStr, 5, 2), 2)
        IPSet_Text_14.Text = HexToDec(Mid$(TmpStr, 7, 2), 2)

        '----- 설정2 -----
        TmpStr = Mid$(OfflineFile.ASR_Con.IPAddr_Oth(1), 2)
        ' The same four-way split, applied to slot 1 for the row-2 address boxes.
        IPSet_Text_21.Text = HexToDec(Mid$(TmpStr, 1, 2), 2)
        IPSet_Text_22.Text = HexToDec(Mid$(TmpStr, 3, 2), 2)
        IPSet_Text_23.Text = HexToDec(Mid$(TmpStr, 5, 2), 2)
        IPSet_Text_24.Text = HexToDec(Mid$(TmpStr, 7, 2), 2)

        '----- 설정3 -----
        TmpStr = Mid$(OfflineFile.ASR_Con.IPAddr_Oth(2), 2)
        IPSet_Text_31.Text = HexToDec(Mid$(TmpStr, 1, 2), 2)
        IPSet_Text_32.Text = HexToDec(Mid$(TmpStr, 3, 2), 2)
        IPSet_Text_33.Text = HexToDec(Mid$(TmpStr, 5, 2), 2)
        IPSet_Text_34.Text = HexToDec(Mid$(TmpStr, 7, 2), 2)

        '----- 설정4 -----
        TmpStr = Mid$(OfflineFile.ASR_Con.IPAddr_Oth(3), 2)
        IPSet_Text_41.Text = HexToDec(Mid$(TmpStr, 1, 2), 2)
        IPSet_Text_42.Text = HexToDec(Mid$(TmpStr, 3, 2), 2)
        IPSet_Text_43.Text = HexToDec(Mid$(TmpStr, 5, 2), 2)
        IPSet_Text_44.Text = HexToDec(Mid$(TmpStr, 7, 2), 2)

        '----- 설정5 -----
        TmpStr = Mid$(OfflineFile.ASR_Con.IPAddr_Oth(4), 2)
        IPSet_Text_51.Text = HexToDec(Mid$(TmpStr, 1, 2), 2)
        IPSet_Text_52.Text = HexToDec(Mid$(TmpStr, 3, 2), 2)
        IPSet_Text_53.Text = HexToDec(Mid$(TmpStr, 5, 2), 2)
        IPSet_Text_54.Text = HexToDec(Mid$(TmpStr, 7, 2), 2)

        '----- 설정6 -----
        TmpStr = Mid$(OfflineFile.ASR_Con.IPAddr_Oth(5), 2)
        IPSet_Text_61.Text = HexToDec(Mid$(TmpStr, 1, 2), 2)
        IPSet_Text_62.Text = HexToDec(Mid$(TmpStr, 3, 2), 2)
        IPSet_Text_63.Text = HexToDec(Mid$(TmpStr, 5, 2), 2)
        IPSet_Text_64.Text = HexToDec(Mid$(TmpStr, 7, 2), 2)

        '----- Other. Port No. -----
        '----- 설정1 -----
        TmpStr = Mid$(OfflineFile.ASR_Con.PortNo_Oth(0), 2)
        ' The other side's port uses the same steps as the own port: drop the first character,
        ' then send the full remaining length to HexToDec.
        OtherPortNo_1.Text = HexToDec(TmpStr, TmpStr.Length)
        '----- 설정2 -----
        TmpStr = Mid$(OfflineFile.ASR_Con.PortNo_Oth(1), 2)
        OtherPortNo_2.Text = HexToDec(TmpStr, TmpStr.Length)
        '----- 설정3 -----
        TmpStr = Mid$(OfflineFile.ASR_Con.PortNo_Oth(2), 2)
        OtherPortNo_3.Text = HexToDec(TmpStr, TmpStr.Length)
        '----- 설정4 -----
        TmpStr = Mid$(OfflineFile.ASR_Con.PortNo_Oth(3), 2)
        OtherPortNo_4.Text = HexToDec(TmpStr, TmpStr.Length)
        '----- 설정5 -----
        TmpStr = Mid$(OfflineFile.ASR_Con.PortNo_Oth(4), 2)
        OtherPortNo_5.Text = HexToDec(TmpStr, TmpStr.Length)
        '----- 설정6 -----
        TmpStr = Mid$(OfflineFile.ASR_Con.PortNo_Oth(5), 2)
        OtherPortNo_6.Text = HexToDec(TmpStr, TmpStr.Length)

        '----- Open type -----
        '----- 설정1 -----
        If (HexToLong(OfflineFile.ASR_Con.Open_Type(0), OfflineFile.ASR_Con.Open_Type(0).Length) = 0) Then
            ' Unlike the other string fields, Open_Type goes to HexToLong whole, with its full
            ' length and no character dropped. Only a result of exactly 0 shows AUTO; any other
            ' result shows MANUAL. The combo's Text is assigned directly.
            OpenType_Combo_1.Text = "AUTO"
        Else
            OpenType_Combo_1.Text = "MANUAL"
        End If

        '----- 설정2 -----
        If (HexToLong(OfflineFile.ASR_Con.Open_Type(1), OfflineFile.ASR_Con.Open_Type(1).Length) = 0) Then
            OpenType_Combo_2.Text = "AUTO"
        Else
            OpenType_Combo_2.Text = "MANUAL"
        End If

        '----- 설정3 -----
        If (HexToLong(OfflineFile.ASR_Con.Open_Type(2), OfflineFile.ASR_Con.Open_Type(2).Length) = 0) Then
            OpenType_Combo_3.Text = "AUTO"
        Else
            OpenType_Combo_3.Text = "MANUAL"
        End If

        '----- 설정4 -----
        If (HexToLong(OfflineFile.ASR_Con.Open_Type(3), OfflineFile.ASR_Con.Open_Type(3).Length) = 0) Then
            OpenType_Combo_4.Text = "AUTO"
        Else
            OpenType_Combo_4.Text = "MANUAL"
        End If

        '----- 설정5 -----
        If (HexToLong(OfflineFile.ASR_Con.Open_Type(4), OfflineFile.ASR_Con.Open_Type(4).Length) = 0) Then
            OpenType_Combo_5.Text = "AUTO"
        Else
            OpenType_Combo_5.Text = "MANUAL"
        End If

        '----- 설정6 -----
        If (HexToLong(OfflineFile.ASR_Con.Open_Type(5), OfflineFile.ASR_Con.Open_Type(5).Length) = 0) Then
            OpenType_Combo_6.Text = "AUTO"
        Else
            OpenType_Combo_6.Text = "MANUAL"
        End If

        '=====20060310 추가  백업파일에서 읽어오기=====
        '----- Retry Time -----
        TmpStr = Mid$(OfflineFile.ASR_Con.RetryTime(0), 2)
        ' Retry time uses the same drop-first-character-then-HexToDec steps, one text box per
        ' slot.
        RetryTime_1.Text = HexToDec(TmpStr, TmpStr.Length)

        '----- 설정2 -----
        TmpStr = Mid$(OfflineFile.ASR_Con.RetryTime(1), 2)
        RetryTime_2.Text = HexToDec(TmpStr, TmpStr.Length)

        '----- 설정3 -----
        TmpStr = Mid$(OfflineFile.ASR_Con.RetryTime(2), 2)
        RetryTime_3.Text = HexToDec(TmpStr, TmpStr.Length)

        '----- 설정4 -----
        TmpStr = Mid$(OfflineFile.ASR_Con.RetryTime(3), 2)
        RetryTime_4.Text = HexToDec(TmpStr, TmpStr.Length)

        '----- 설정5 -----
        TmpStr = Mid$(OfflineFile.ASR_Con.RetryTime(4), 2)
        RetryTime_5.Text = HexToDec(TmpStr, TmpStr.Length)

        '----- 설정6 -----
        TmpStr = Mid$(OfflineFile.ASR_Con.RetryTime(5), 2)
        RetryTime_6.Text = HexToDec(TmpStr, TmpStr.Length)

        '----- Retry Interval -----
        '----- 설정1 -----
        TmpStr = Mid$(OfflineFile.ASR_Con.RetryInterval(0), 2)
        ' Retry interval is read the same way as retry time; the six slots fill RetryInterval_1 to
        ' RetryInterval_6, in that order.
        RetryInterval_1.Text = HexToDec(TmpStr, TmpStr.Length)

        '----- 설정2 -----
        TmpStr = Mid$(OfflineFile.ASR_Con.RetryInterval(1), 2)
        RetryInterval_2.Text = HexToDec(TmpStr, TmpStr.Length)

        '----- 설정3 -----
        TmpStr = Mid$(OfflineFile.ASR_Con.RetryInterval(2), 2)
        RetryInterval_3.Text = HexToDec(TmpStr, TmpStr.Length)

        '----- 설정4 -----
        TmpStr = Mid$(OfflineFile.ASR_Con.RetryInterval(3), 2)
        RetryInterval_4.Text = HexToDec(TmpStr, TmpStr.Length)

        '----- 설정5 -----
        TmpStr = Mid$(OfflineFile.ASR_Con.RetryInterval(4), 2)
        RetryInterval_5.Text = HexToDec(TmpStr, TmpStr.Length)

        '----- 설정6 -----
        TmpStr = Mid$(OfflineFile.ASR_Con.RetryInterval(5), 2)
        ' This is the last assignment; no value read above is validated or range-checked before it
        ' is shown.
        RetryInterval_6.Text = HexToDec(TmpStr, TmpStr.Length)
        '==============================================
    End Sub

End Class
