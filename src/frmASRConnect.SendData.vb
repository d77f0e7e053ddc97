' Builds a byte frame holding one connection's settings, read from the form's controls, and
' returns the frame's body length to the caller. SendMake_Data fills the buffer the caller passes
' ByRef. It first writes a short header, whose form depends on the class field Ser_Ins_F. It then
' writes a body from whichever of six identically laid-out control groups ConnNo selects. Every
' field is stored at a running index, so the statement order is the buffer order, and inserting,
' dropping or reordering one statement shifts every later field. When Ser_Ins_F is 0, the buffer
' is also handed to Sum_Check_Sub before the array is trimmed to its final size.
Option Compare Text
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Public Class frmASRConnect
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' S_F picks the frame kind, and only 3 is handled. ConnNo picks control group 1 to 6 and is
    ''' also copied into the header. The return value counts body bytes only. With one SendCyclic
    ''' button checked, the result is 30 in both header forms, and S_Data ends with 35 elements when
    ''' Ser_Ins_F is 0 or 33 elements otherwise.
    ''' </summary>
    Private Function SendMake_Data(ByVal S_F As Byte, ByVal ConnNo As Byte, ByRef S_Data() As Byte) As Short
        ' Write index into S_Data. Each field is stored at this index and then advances it, except
        ' the final byte of each connection block, which leaves the index sitting on that byte.
        Dim SData_Cen As Short
        ' i_Data1 holds each numeric text box value while it is split into bytes; SendLen becomes
        ' the return value.
        Dim i_Data1 As Integer, SendLen As Short
        SData_Cen = 0
        ' Allocates 256 zero-filled bytes (indices 0 to 255), well above the largest frame built
        ' here, so no field write runs past the end. Any array the caller passed in is replaced
        ' rather than reused. The ReDim Preserve at the end cuts the array back to the bytes
        ' actually used.
        ReDim S_Data(255)
        ' An S_F other than 3 skips every write and leaves SData_Cen at 0. The tail then returns
        ' -3 with a 2-element array when Ser_Ins_F is 0, or -2 with a 1-element array otherwise.
        Select Case S_F
            Case 3 '成员设置
                ' The same Ser_Ins_F test appears again after the Select and must agree with this
                ' one. The four-byte header here pairs with the extra increment and the
                ' subtraction of 4 there; the three-byte header below pairs with the subtraction
                ' of 2. For ConnNo = 2 this header is 02 21 23 02.
                If Ser_Ins_F = 0 Then
                    S_Data(SData_Cen) = &H2 '2
                    SData_Cen = SData_Cen + 1
                    S_Data(SData_Cen) = &H21 '!
                    SData_Cen = SData_Cen + 1
                    S_Data(SData_Cen) = &H23 '#
                    SData_Cen = SData_Cen + 1
                    ' ConnNo is stored as a raw byte, so the header carries the same 1 to 6 that
                    ' chooses the control group below.
                    S_Data(SData_Cen) = ConnNo
                    SData_Cen = SData_Cen + 1
                Else
                    ' Three-byte header without the leading &H2, so the body starts at index 3
                    ' instead of 4 and every absolute offset is one lower.
                    S_Data(SData_Cen) = &H20
                    SData_Cen = SData_Cen + 1
                    S_Data(SData_Cen) = &H23 '#
                    SData_Cen = SData_Cen + 1
                    S_Data(SData_Cen) = ConnNo
                    SData_Cen = SData_Cen + 1
                End If
                ' Chooses the control group whose suffix digit equals ConnNo. A ConnNo outside 1
                ' to 6 writes only the header. The tail then returns 1 in both forms (5 - 4 or 3 -
                ' 2), with arrays of 6 or 4 elements.
                Select Case ConnNo
                    ' Body offsets from its first byte: 0 zero, 1 protocol, 2 zero, 3 OwnPro flag,
                    ' 4 zero, 5 OwnType flag, 6-7 local port, 8-11 IP, 12-13 destination port, 14
                    ' zero, 15 Other_Button flag, 16 zero, 17 SendType flag, 18 zero, 19
                    ' SendCyclic mode, 20-23 interval, 24 zero, 25 open type, 26-27 RetryTime,
                    ' 28-29 RetryInterval. That is 30 bytes; add 4 or 3 for absolute indices.
                    Case 1 'conn1
                        ' Each one-byte choice in this block follows a zero byte, so each pair has
                        ' the same high-byte-first shape as the two-byte port fields.
                        S_Data(SData_Cen) = &H0
                        SData_Cen = SData_Cen + 1

                        '协议类型
                        If OwnCheckBox_11.Checked = False And OwnCheckBox_12.Checked = False Then
                            ' The two check boxes form a two-bit number, with _11 as bit 0 and _12
                            ' as bit 1: only _12 checked gives 2, and both checked give 3. The
                            ' four branches cover every combination, so exactly one byte is
                            ' written here.
                            S_Data(SData_Cen) = 0
                            SData_Cen = SData_Cen + 1
                        ElseIf OwnCheckBox_11.Checked = True And OwnCheckBox_12.Checked = False Then
                            S_Data(SData_Cen) = 1
                            SData_Cen = SData_Cen + 1
                        ElseIf OwnCheckBox_11.Checked = False And OwnCheckBox_12.Checked = True Then
                            S_Data(SData_Cen) = 2
                            SData_Cen = SData_Cen + 1
                        ElseIf OwnCheckBox_11.Checked = True And OwnCheckBox_12.Checked = True Then
                            S_Data(SData_Cen) = 3
                            SData_Cen = SData_Cen + 1
                        End If

                        S_Data(SData_Cen) = &H0
                        SData_Cen = SData_Cen + 1

                        '本地数据收发模式
                        If OwnPro_Button_11.Checked = True Then
                            ' Checked stores 0 and anything else stores 1. The partner button
                            ' being checked, or neither being checked, both give 1.
                            S_Data(SData_Cen) = 0  'PsRecv
                            SData_Cen = SData_Cen + 1
                        Else
                            S_Data(SData_Cen) = 1
                            SData_Cen = SData_Cen + 1
                        End If

                        S_Data(SData_Cen) = &H0
                        SData_Cen = SData_Cen + 1

                        'Server=0;cLIENT=1;
                        If OwnType_Button_11.Checked = True Then
                            ' Same polarity as the OwnPro flag: the checked button stores 0.
                            S_Data(SData_Cen) = 0
                            SData_Cen = SData_Cen + 1
                        Else
                            S_Data(SData_Cen) = 1
                            SData_Cen = SData_Cen + 1
                        End If

                        '本地端口号
                        i_Data1 = Val(OwnPortNo_1.Text)
                        ' Val reads the leading digits and ignores the rest, so "8080x" gives 8080
                        ' and an empty box gives 0. Masking and then dividing by &H100 yields the
                        ' high byte: 8080 is &H1F90, so this stores 31 and the next write stores
                        ' 144. The division is exact because the mask leaves a multiple of 256.
                        S_Data(SData_Cen) = CByte((i_Data1 And &HFF00) / &H100)
                        SData_Cen = SData_Cen + 1
                        ' Low byte. Bits above 16 are dropped by both masks, so 70000 (&H11170)
                        ' goes out as 17 and 112, the same bytes as 4464.
                        S_Data(SData_Cen) = i_Data1 And &HFF
                        SData_Cen = SData_Cen + 1

                        'IP SET
                        S_Data(SData_Cen) = CByte(Val(IPSet_Text_11.Text))
                        ' Each octet box passes through Val and then CByte. An empty box gives 0,
                        ' 2.5 rounds to 2 by banker's rounding, and a value outside 0 to 255
                        ' raises OverflowException, ending the function before any length is
                        ' returned. The boxes _11 to _14 fill body offsets 8 to 11 in that order.
                        SData_Cen = SData_Cen + 1
                        S_Data(SData_Cen) = CByte(Val(IPSet_Text_12.Text))
                        SData_Cen = SData_Cen + 1
                        S_Data(SData_Cen) = CByte(Val(IPSet_Text_13.Text))
                        SData_Cen = SData_Cen + 1
                        S_Data(SData_Cen) = CByte(Val(IPSet_Text_14.Text))
                        SData_Cen = SData_Cen + 1

                        '目的端口号
                        i_Data1 = Val(OtherPortNo_1.Text)
                        ' Destination port, split high then low exactly like the local port, at
                        ' body offsets 12 and 13.
                        S_Data(SData_Cen) = CByte((i_Data1 And &HFF00) / &H100)
                        SData_Cen = SData_Cen + 1
                        S_Data(SData_Cen) = i_Data1 And &HFF
                        SData_Cen = SData_Cen + 1

                        S_Data(SData_Cen) = &H0
                        SData_Cen = SData_Cen + 1

                        'Link =0,Open =1,
                        If Other_Button_11.Checked = True Then
                            ' Other_Button_11 checked stores 0, otherwise 1.
                            S_Data(SData_Cen) = 0
                            SData_Cen = SData_Cen + 1
                        Else
                            S_Data(SData_Cen) = 1
                            SData_Cen = SData_Cen + 1
                        End If

                        S_Data(SData_Cen) = &H0
                        SData_Cen = SData_Cen + 1

                        '数据包or连续传输
                        If SendType_Button_11.Checked = True Then
                            ' The polarity is reversed from the neighbouring flags: here the
                            ' checked button stores 1.
                            S_Data(SData_Cen) = 1 '数据包传输
                            SData_Cen = SData_Cen + 1
                        Else
                            S_Data(SData_Cen) = 0 '连续传输
                            SData_Cen = SData_Cen + 1
                        End If

                        S_Data(SData_Cen) = &H0
                        SData_Cen = SData_Cen + 1

                        '数据包发送模式
                        If SendCyclic_Button_11.Checked = True Then
                            ' The four buttons are tested in order, and the first checked one sets
                            ' a value of 0 to 3. The index moves only inside a taken branch, so
                            ' this field gets a byte only when one of the buttons is checked.
                            S_Data(SData_Cen) = 0
                            SData_Cen = SData_Cen + 1
                        ElseIf SendCyclic_Button_12.Checked = True Then
                            S_Data(SData_Cen) = 1
                            SData_Cen = SData_Cen + 1
                        ElseIf SendCyclic_Button_13.Checked = True Then
                            S_Data(SData_Cen) = 2
                            SData_Cen = SData_Cen + 1
                        ElseIf SendCyclic_Button_14.Checked = True Then
                            S_Data(SData_Cen) = 3
                            SData_Cen = SData_Cen + 1
                        End If

                        ''发送间隔时间s
                        i_Data1 = Val(SendCyclic_1.Text)
                        ' The interval goes out as four bytes, most significant first. &HFF000000
                        ' is a negative Integer literal. For inputs 0 to 2147483647 the masked top
                        ' byte divided by &H1000000 gives 0 to 127, which CByte accepts. For 1000
                        ' (&H3E8) the four bytes are 0, 0, 3, 232.
                        S_Data(SData_Cen) = CByte((i_Data1 And &HFF000000) / &H1000000)
                        SData_Cen = SData_Cen + 1
                        ' &HFF0000 is a positive Integer, so this quotient is always in 0 to 255.
                        S_Data(SData_Cen) = CByte((i_Data1 And &HFF0000) / &H10000)
                        SData_Cen = SData_Cen + 1
                        S_Data(SData_Cen) = CByte((i_Data1 And &HFF00) / &H100)
                        SData_Cen = SData_Cen + 1
                        ' Lowest byte. For 86400 (&H15180) the sequence is 0, 1, 81, 128.
                        S_Data(SData_Cen) = i_Data1 And &HFF
                        SData_Cen = SData_Cen + 1

                        S_Data(SData_Cen) = &H0
                        SData_Cen = SData_Cen + 1

                        ' Option Compare Text makes this comparison ignore case, so "auto" also
                        ' stores 0. Any other text, including an empty box, stores 1.
                        If OpenType_Combo_1.Text = "AUTO" Then
                            S_Data(SData_Cen) = 0
                        Else
                            S_Data(SData_Cen) = 1
                        End If
                        ' A single increment after the If serves both branches, unlike the fields
                        ' above, which advance inside each branch.
                        SData_Cen = SData_Cen + 1

                        'RetryTime  重试时间ms
                        i_Data1 = Val(RetryTime_1.Text)
                        ' RetryTime_1 goes out as two bytes, high first; 500 (&H1F4) becomes 1 and
                        ' 244.
                        S_Data(SData_Cen) = CByte((i_Data1 And &HFF00) / &H100)
                        SData_Cen = SData_Cen + 1
                        S_Data(SData_Cen) = i_Data1 And &HFF
                        SData_Cen = SData_Cen + 1

                        'RetryInterval  重试间隔时间ms
                        i_Data1 = Val(RetryInterval_1.Text)
                        ' RetryInterval_1 fills the last two body bytes, offsets 28 and 29, with
                        ' the same split.
                        S_Data(SData_Cen) = CByte((i_Data1 And &HFF00) / &H100)
                        SData_Cen = SData_Cen + 1
                        ' This final byte is stored without advancing, so SData_Cen stays on it:
                        ' index 33 with the four-byte header, or 32 with the three-byte one. The
                        ' length arithmetic after the Select relies on this, so an added increment
                        ' here would change both SendLen and the trimmed array size.
                        S_Data(SData_Cen) = i_Data1 And &HFF

                        ' Visual Basic Case blocks never fall through, so Exit Select only jumps
                        ' to the inner End Select, where control would go anyway.
                        Exit Select
                    ' Same 30-byte body as case 1, read from the group 2 controls
                    ' (OwnCheckBox_21/22, OwnPortNo_2, IPSet_Text_21 to 24 and so on). A layout
                    ' change must be copied into all six cases to keep them alike.
                    Case 2 'conn2
                        S_Data(SData_Cen) = &H0
                        SData_Cen = SData_Cen + 1

                        '协议类型
                        If OwnCheckBox_21.Checked = False And OwnCheckBox_22.Checked = False Then
                            ' _21 is bit 0 and _22 bit 1 of the protocol value, as in group 1.
                            S_Data(SData_Cen) = 0
                            SData_Cen = SData_Cen + 1
                        ElseIf OwnCheckBox_21.Checked = True And OwnCheckBox_22.Checked = False Then
                            S_Data(SData_Cen) = 1
                            SData_Cen = SData_Cen + 1
                        ElseIf OwnCheckBox_21.Checked = False And OwnCheckBox_22.Checked = True Then
                            S_Data(SData_Cen) = 2
                            SData_Cen = SData_Cen + 1
                        ElseIf OwnCheckBox_21.Checked = True And OwnCheckBox_22.Checked = True Then
                            S_Data(SData_Cen) = 3
                            SData_Cen = SData_Cen + 1
                        End If

                        S_Data(SData_Cen) = &H0
                        SData_Cen = SData_Cen + 1

                        '本地数据收发模式
                        If OwnPro_Button_21.Checked = True Then
                            S_Data(SData_Cen) = 0  'PsRecv
                            SData_Cen = SData_Cen + 1
                        Else
                            S_Data(SData_Cen) = 1
                            SData_Cen = SData_Cen + 1
                        End If

                        S_Data(SData_Cen) = &H0
                        SData_Cen = SData_Cen + 1

                        'Server=0;cLIENT=1;
                        If OwnType_Button_21.Checked = True Then
                            S_Data(SData_Cen) = 0
                            SData_Cen = SData_Cen + 1
                        Else
                            S_Data(SData_Cen) = 1
                            SData_Cen = SData_Cen + 1
                        End If


                        '本地端口号
                        i_Data1 = Val(OwnPortNo_2.Text)
                        ' OwnPortNo_2 lands at body offsets 6 and 7, high byte first.
                        S_Data(SData_Cen) = CByte((i_Data1 And &HFF00) / &H100)
                        SData_Cen = SData_Cen + 1
                        S_Data(SData_Cen) = i_Data1 And &HFF
                        SData_Cen = SData_Cen + 1

                        'IP SET
                        S_Data(SData_Cen) = CByte(Val(IPSet_Text_21.Text))
                        ' IPSet_Text_21 to _24 fill body offsets 8 to 11 in order, and CByte still
                        ' rejects values outside 0 to 255.
                        SData_Cen = SData_Cen + 1
                        S_Data(SData_Cen) = CByte(Val(IPSet_Text_22.Text))
                        SData_Cen = SData_Cen + 1
                        S_Data(SData_Cen) = CByte(Val(IPSet_Text_23.Text))
                        SData_Cen = SData_Cen + 1
                        S_Data(SData_Cen) = CByte(Val(IPSet_Text_24.Text))
                        SData_Cen = SData_Cen + 1

                        '目的端口号
                        i_Data1 = Val(OtherPortNo_2.Text)
                        S_Data(SData_Cen) = CByte((i_Data1 And &HFF00) / &H100)
                        SData_Cen = SData_Cen + 1
                        S_Data(SData_Cen) = i_Data1 And &HFF
                        SData_Cen = SData_Cen + 1

                        S_Data(SData_Cen) = &H0
                        SData_Cen = SData_Cen + 1

                        'Link =0,Open =1,
                        If Other_Button_21.Checked = True Then
                            S_Data(SData_Cen) = 0
                            SData_Cen = SData_Cen + 1
                        Else
                            S_Data(SData_Cen) = 1
                            SData_Cen = SData_Cen + 1
                        End If

                        S_Data(SData_Cen) = &H0
                        SData_Cen = SData_Cen + 1

                        '数据包or连续传输
                        If SendType_Button_21.Checked = True Then
                            ' Checked stores 1 here, unlike the OwnPro, OwnType and Other_Button
                            ' flags of this group.
                            S_Data(SData_Cen) = 1 '数据包传输
                            SData_Cen = SData_Cen + 1
                        Else
                            S_Data(SData_Cen) = 0 '连续传输
                            SData_Cen = SData_Cen + 1
                        End If

                        S_Data(SData_Cen) = &H0
                        SData_Cen = SData_Cen + 1

                        '数据包发送模式
                        If SendCyclic_Button_21.Checked = True Then
                            ' SendCyclic_Button_21 to _24 map to 0 to 3, first checked wins.
                            S_Data(SData_Cen) = 0
                            SData_Cen = SData_Cen + 1
                        ElseIf SendCyclic_Button_22.Checked = True Then
                            S_Data(SData_Cen) = 1
                            SData_Cen = SData_Cen + 1
                        ElseIf SendCyclic_Button_23.Checked = True Then
                            S_Data(SData_Cen) = 2
                            SData_Cen = SData_Cen + 1
                        ElseIf SendCyclic_Button_24.Checked = True Then
                            S_Data(SData_Cen) = 3
                            SData_Cen = SData_Cen + 1
                        End If

                        ''发送间隔时间s
                        i_Data1 = Val(SendCyclic_2.Text)
                        ' SendCyclic_2 is written as four bytes, most significant first, at body
                        ' offsets 20 to 23.
                        S_Data(SData_Cen) = CByte((i_Data1 And &HFF000000) / &H1000000)
                        SData_Cen = SData_Cen + 1
                        S_Data(SData_Cen) = CByte((i_Data1 And &HFF0000) / &H10000)
                        SData_Cen = SData_Cen + 1
                        S_Data(SData_Cen) = CByte((i_Data1 And &HFF00) / &H100)
                        SData_Cen = SData_Cen + 1
                        S_Data(SData_Cen) = i_Data1 And &HFF
                        SData_Cen = SData_Cen + 1

                        S_Data(SData_Cen) = &H0
                        SData_Cen = SData_Cen + 1

                        ' Ignores case because of Option Compare Text; any other text stores 1.
                        If OpenType_Combo_2.Text = "AUTO" Then
                            S_Data(SData_Cen) = 0
                        Else
                            S_Data(SData_Cen) = 1
                        End If
                        SData_Cen = SData_Cen + 1

                        'RetryTime  重试时间ms
                        i_Data1 = Val(RetryTime_2.Text)
                        S_Data(SData_Cen) = CByte((i_Data1 And &HFF00) / &H100)
                        SData_Cen = SData_Cen + 1
                        S_Data(SData_Cen) = i_Data1 And &HFF
                        SData_Cen = SData_Cen + 1

                        'RetryInterval  重试间隔时间ms
                        i_Data1 = Val(RetryInterval_2.Text)
                        S_Data(SData_Cen) = CByte((i_Data1 And &HFF00) / &H100)
                        SData_Cen = SData_Cen + 1
                        ' Left unadvanced, as in group 1, so every ConnNo produces the same end
                        ' index and the same SendLen.
                        S_Data(SData_Cen) = i_Data1 And &HFF

                        Exit Select
                    ' Group 3 controls in the case 1 order and widths; the header's ConnNo byte is
                    ' 3.
                    Case 3 'conn3
                        S_Data(SData_Cen) = &H0
                        SData_Cen = SData_Cen + 1

                        '协议类型
                        If OwnCheckBox_31.Checked = False And OwnCheckBox_32.Checked = False Then
                            ' Neither OwnCheckBox_31 nor _32 checked gives protocol value 0.
                            S_Data(SData_Cen) = 0
                            SData_Cen = SData_Cen + 1
                        ElseIf OwnCheckBox_31.Checked = True And OwnCheckBox_32.Checked = False Then
                            S_Data(SData_Cen) = 1
                            SData_Cen = SData_Cen + 1
                        ElseIf OwnCheckBox_31.Checked = False And OwnCheckBox_32.Checked = True Then
                            S_Data(SData_Cen) = 2
                            SData_Cen = SData_Cen + 1
                        ElseIf OwnCheckBox_31.Checked = True And OwnCheckBox_32.Checked = True Then
                            S_Data(SData_Cen) = 3
                            SData_Cen = SData_Cen + 1
                        End If

                        S_Data(SData_Cen) = &H0
                        SData_Cen = SData_Cen + 1

                        '本地数据收发模式
                        If OwnPro_Button_31.Checked = True Then
                            S_Data(SData_Cen) = 0  'PsRecv
                            SData_Cen = SData_Cen + 1
                        Else
                            S_Data(SData_Cen) = 1
                            SData_Cen = SData_Cen + 1
                        End If

                        S_Data(SData_Cen) = &H0
                        SData_Cen = SData_Cen + 1

                        'Server=0;cLIENT=1;
                        If OwnType_Button_31.Checked = True Then
                            S_Data(SData_Cen) = 0
                            SData_Cen = SData_Cen + 1
                        Else
                            S_Data(SData_Cen) = 1
                            SData_Cen = SData_Cen + 1
                        End If

                        '本地端口号
                        i_Data1 = Val(OwnPortNo_3.Text)
                        ' OwnPortNo_3 is split high then low at body offsets 6 and 7.
                        S_Data(SData_Cen) = CByte((i_Data1 And &HFF00) / &H100)
                        SData_Cen = SData_Cen + 1
                        S_Data(SData_Cen) = i_Data1 And &HFF
                        SData_Cen = SData_Cen + 1

                        'IP SET
                        S_Data(SData_Cen) = CByte(Val(IPSet_Text_31.Text))
                        ' The octets from IPSet_Text_31 to _34 must each be 0 to 255, or CByte
                        ' throws.
                        SData_Cen = SData_Cen + 1
                        S_Data(SData_Cen) = CByte(Val(IPSet_Text_32.Text))
                        SData_Cen = SData_Cen + 1
                        S_Data(SData_Cen) = CByte(Val(IPSet_Text_33.Text))
                        SData_Cen = SData_Cen + 1
                        S_Data(SData_Cen) = CByte(Val(IPSet_Text_34.Text))
                        SData_Cen = SData_Cen + 1

                        '目的端口号
                        i_Data1 = Val(OtherPortNo_3.Text)
                        S_Data(SData_Cen) = CByte((i_Data1 And &HFF00) / &H100)
                        SData_Cen = SData_Cen + 1
                        S_Data(SData_Cen) = i_Data1 And &HFF
                        SData_Cen = SData_Cen + 1

                        S_Data(SData_Cen) = &H0
                        SData_Cen = SData_Cen + 1

                        'Link =0,Open =1,
                        If Other_Button_31.Checked = True Then
                            S_Data(SData_Cen) = 0
                            SData_Cen = SData_Cen + 1
                        Else
                            S_Data(SData_Cen) = 1
                            SData_Cen = SData_Cen + 1
                        End If

                        S_Data(SData_Cen) = &H0
                        SData_Cen = SData_Cen + 1

                        '数据包or连续传输
                        If SendType_Button_31.Checked = True Then
                            ' SendType_Button_31 checked stores 1, otherwise 0.
                            S_Data(SData_Cen) = 1 '数据包传输
                            SData_Cen = SData_Cen + 1
                        Else
                            S_Data(SData_Cen) = 0 '连续传输
                            SData_Cen = SData_Cen + 1
                        End If

                        S_Data(SData_Cen) = &H0
                        SData_Cen = SData_Cen + 1

                        '数据包发送模式
                        If SendCyclic_Button_31.Checked = True Then
                            ' First checked of SendCyclic_Button_31 to _34 gives 0 to 3.
                            S_Data(SData_Cen) = 0
                            SData_Cen = SData_Cen + 1
                        ElseIf SendCyclic_Button_32.Checked = True Then
                            S_Data(SData_Cen) = 1
                            SData_Cen = SData_Cen + 1
                        ElseIf SendCyclic_Button_33.Checked = True Then
                            S_Data(SData_Cen) = 2
                            SData_Cen = SData_Cen + 1
                        ElseIf SendCyclic_Button_34.Checked = True Then
                            S_Data(SData_Cen) = 3
                            SData_Cen = SData_Cen + 1
                        End If

                        ''发送间隔时间s
                        i_Data1 = Val(SendCyclic_3.Text)
                        ' SendCyclic_3's top byte; the three lower bytes follow in descending
                        ' order.
                        S_Data(SData_Cen) = CByte((i_Data1 And &HFF000000) / &H1000000)
                        SData_Cen = SData_Cen + 1
                        S_Data(SData_Cen) = CByte((i_Data1 And &HFF0000) / &H10000)
                        SData_Cen = SData_Cen + 1
                        S_Data(SData_Cen) = CByte((i_Data1 And &HFF00) / &H100)
                        SData_Cen = SData_Cen + 1
                        S_Data(SData_Cen) = i_Data1 And &HFF
                        SData_Cen = SData_Cen + 1

                        S_Data(SData_Cen) = &H0
                        SData_Cen = SData_Cen + 1

                        ' Option Compare Text applies here as well, so only the text AUTO in any
                        ' case gives 0.
                        If OpenType_Combo_3.Text = "AUTO" Then
                            S_Data(SData_Cen) = 0
                        Else
                            S_Data(SData_Cen) = 1
                        End If
                        SData_Cen = SData_Cen + 1

                        'RetryTime  重试时间ms
                        i_Data1 = Val(RetryTime_3.Text)
                        S_Data(SData_Cen) = CByte((i_Data1 And &HFF00) / &H100)
                        SData_Cen = SData_Cen + 1
                        ' Low byte of RetryTime_3, body offset 27.
                        S_Data(SData_Cen) = i_Data1 And &HFF
                        SData_Cen = SData_Cen + 1

                        'RetryInterval  重试间隔时间ms
                        i_Data1 = Val(RetryInterval_3.Text)
                        S_Data(SData_Cen) = CByte((i_Data1 And &HFF00) / &H100)
                        SData_Cen = SData_Cen + 1
                        ' Last byte of group 3; the index stays on it for the length step after
                        ' the Select.
                        S_Data(SData_Cen) = i_Data1 And &HFF

                        Exit Select
                    ' Group 4: OwnCheckBox_41/42, OwnPro_Button_41, OwnType_Button_41,
                    ' OwnPortNo_4, IPSet_Text_41 to 44, OtherPortNo_4 and the _4 timing boxes, in
                    ' the case 1 order.
                    Case 4 'conn4
                        S_Data(SData_Cen) = &H0
                        SData_Cen = SData_Cen + 1

                        '协议类型
                        If OwnCheckBox_41.Checked = False And OwnCheckBox_42.Checked = False Then
                            S_Data(SData_Cen) = 0
                            SData_Cen = SData_Cen + 1
                        ElseIf OwnCheckBox_41.Checked = True And OwnCheckBox_42.Checked = False Then
                            S_Data(SData_Cen) = 1
                            SData_Cen = SData_Cen + 1
                        ElseIf OwnCheckBox_41.Checked = False And OwnCheckBox_42.Checked = True Then
                            S_Data(SData_Cen) = 2
                            SData_Cen = SData_Cen + 1
                        ElseIf OwnCheckBox_41.Checked = True And OwnCheckBox_42.Checked = True Then
                            ' Both boxes checked gives protocol value 3.
                            S_Data(SData_Cen) = 3
                            SData_Cen = SData_Cen + 1
                        End If

                        S_Data(SData_Cen) = &H0
                        SData_Cen = SData_Cen + 1

                        '本地数据收发模式
                        If OwnPro_Button_41.Checked = True Then
                            S_Data(SData_Cen) = 0  'PsRecv
                            SData_Cen = SData_Cen + 1
                        Else
                            S_Data(SData_Cen) = 1
                            SData_Cen = SData_Cen + 1
                        End If

                        S_Data(SData_Cen) = &H0
                        SData_Cen = SData_Cen + 1

                        'Server=0;cLIENT=1;
                        If OwnType_Button_41.Checked = True Then
                            S_Data(SData_Cen) = 0
                            SData_Cen = SData_Cen + 1
                        Else
                            S_Data(SData_Cen) = 1
                            SData_Cen = SData_Cen + 1
                        End If


                        '本地端口号
                        i_Data1 = Val(OwnPortNo_4.Text)
                        ' OwnPortNo_4 high byte. An entry above 2147483647 overflows the
                        ' conversion into i_Data1 before any masking happens.
                        S_Data(SData_Cen) = CByte((i_Data1 And &HFF00) / &H100)
                        SData_Cen = SData_Cen + 1
                        S_Data(SData_Cen) = i_Data1 And &HFF
                        SData_Cen = SData_Cen + 1

                        'IP SET
                        S_Data(SData_Cen) = CByte(Val(IPSet_Text_41.Text))
                        ' IPSet_Text_41 is the first octet at body offset 8.
                        SData_Cen = SData_Cen + 1
                        S_Data(SData_Cen) = CByte(Val(IPSet_Text_42.Text))
                        SData_Cen = SData_Cen + 1
                        S_Data(SData_Cen) = CByte(Val(IPSet_Text_43.Text))
                        SData_Cen = SData_Cen + 1
                        S_Data(SData_Cen) = CByte(Val(IPSet_Text_44.Text))
                        SData_Cen = SData_Cen + 1

                        '目的端口号
                        i_Data1 = Val(OtherPortNo_4.Text)
                        ' OtherPortNo_4 keeps only its low 16 bits, as with every port field.
                        S_Data(SData_Cen) = CByte((i_Data1 And &HFF00) / &H100)
                        SData_Cen = SData_Cen + 1
                        S_Data(SData_Cen) = i_Data1 And &HFF
                        SData_Cen = SData_Cen + 1

                        S_Data(SData_Cen) = &H0
                        SData_Cen = SData_Cen + 1

                        'Link =0,Open =1,
                        If Other_Button_41.Checked = True Then
                            S_Data(SData_Cen) = 0
                            SData_Cen = SData_Cen + 1
                        Else
                            S_Data(SData_Cen) = 1
                            SData_Cen = SData_Cen + 1
                        End If

                        S_Data(SData_Cen) = &H0
                        SData_Cen = SData_Cen + 1

                        '数据包or连续传输
                        If SendType_Button_41.Checked = True Then
                            ' SendType_Button_41 is the one flag in the block where checked stores
                            ' 1 rather than 0.
                            S_Data(SData_Cen) = 1 '数据包传输
                            SData_Cen = SData_Cen + 1
                        Else
                            S_Data(SData_Cen) = 0 '连续传输
                            SData_Cen = SData_Cen + 1
                        End If

                        S_Data(SData_Cen) = &H0
                        SData_Cen = SData_Cen + 1

                        '数据包发送模式
                        If SendCyclic_Button_41.Checked = True Then
                            ' SendCyclic_Button_41 to _44 give 0 to 3, tested in that order.
                            S_Data(SData_Cen) = 0
                            SData_Cen = SData_Cen + 1
                        ElseIf SendCyclic_Button_42.Checked = True Then
                            S_Data(SData_Cen) = 1
                            SData_Cen = SData_Cen + 1
                        ElseIf SendCyclic_Button_43.Checked = True Then
                            S_Data(SData_Cen) = 2
                            SData_Cen = SData_Cen + 1
                        ElseIf SendCyclic_Button_44.Checked = True Then
                            S_Data(SData_Cen) = 3
                            SData_Cen = SData_Cen + 1
                        End If

                        ''发送间隔时间s
                        i_Data1 = Val(SendCyclic_4.Text)
                        ' Four-byte interval from SendCyclic_4, most significant byte first.
                        S_Data(SData_Cen) = CByte((i_Data1 And &HFF000000) / &H1000000)
                        SData_Cen = SData_Cen + 1
                        S_Data(SData_Cen) = CByte((i_Data1 And &HFF0000) / &H10000)
                        SData_Cen = SData_Cen + 1
                        S_Data(SData_Cen) = CByte((i_Data1 And &HFF00) / &H100)
                        SData_Cen = SData_Cen + 1
                        S_Data(SData_Cen) = i_Data1 And &HFF
                        SData_Cen = SData_Cen + 1

                        S_Data(SData_Cen) = &H0
                        SData_Cen = SData_Cen + 1

                        ' An empty combo text is not "AUTO", so it stores 1.
                        If OpenType_Combo_4.Text = "AUTO" Then
                            S_Data(SData_Cen) = 0
                        Else
                            S_Data(SData_Cen) = 1
                        End If
                        SData_Cen = SData_Cen + 1

                        'RetryTime  重试时间ms
                        i_Data1 = Val(RetryTime_4.Text)
                        ' RetryTime_4 at body offsets 26 and 27.
                        S_Data(SData_Cen) = CByte((i_Data1 And &HFF00) / &H100)
                        SData_Cen = SData_Cen + 1
                        S_Data(SData_Cen) = i_Data1 And &HFF
                        SData_Cen = SData_Cen + 1

                        'RetryInterval  重试间隔时间ms
                        i_Data1 = Val(RetryInterval_4.Text)
                        S_Data(SData_Cen) = CByte((i_Data1 And &HFF00) / &H100)
                        SData_Cen = SData_Cen + 1
                        ' Final byte of group 4, stored without advancing the index.
                        S_Data(SData_Cen) = i_Data1 And &HFF

                        Exit Select
                    ' Group 5 controls, laid out byte for byte like group 1; ConnNo 5 in the
                    ' header identifies them.
                    Case 5 'conn5
                        S_Data(SData_Cen) = &H0
                        SData_Cen = SData_Cen + 1

                        '协议类型
                        If OwnCheckBox_51.Checked = False And OwnCheckBox_52.Checked = False Then
                            ' Protocol value 0 when both group 5 boxes are clear.
                            S_Data(SData_Cen) = 0
                            SData_Cen = SData_Cen + 1
                        ElseIf OwnCheckBox_51.Checked = True And OwnCheckBox_52.Checked = False Then
                            S_Data(SData_Cen) = 1
                            SData_Cen = SData_Cen + 1
                        ElseIf OwnCheckBox_51.Checked = False And OwnCheckBox_52.Checked = True Then
                            S_Data(SData_Cen) = 2
                            SData_Cen = SData_Cen + 1
                        ElseIf OwnCheckBox_51.Checked = True And OwnCheckBox_52.Checked = True Then
                            S_Data(SData_Cen) = 3
                            SData_Cen = SData_Cen + 1
                        End If

                        S_Data(SData_Cen) = &H0
                        SData_Cen = SData_Cen + 1

                        '本地数据收发模式
                        If OwnPro_Button_51.Checked = True Then
                            S_Data(SData_Cen) = 0  'PsRecv
                            SData_Cen = SData_Cen + 1
                        Else
                            S_Data(SData_Cen) = 1
                            SData_Cen = SData_Cen + 1
                        End If

                        S_Data(SData_Cen) = &H0
                        SData_Cen = SData_Cen + 1

                        'Server=0;cLIENT=1;
                        If OwnType_Button_51.Checked = True Then
                            S_Data(SData_Cen) = 0
                            SData_Cen = SData_Cen + 1
                        Else
                            S_Data(SData_Cen) = 1
                            SData_Cen = SData_Cen + 1
                        End If

                        '本地端口号
                        i_Data1 = Val(OwnPortNo_5.Text)
                        ' OwnPortNo_5 high byte; 8080 would give 31 and then 144, as in the case 1
                        ' example.
                        S_Data(SData_Cen) = CByte((i_Data1 And &HFF00) / &H100)
                        SData_Cen = SData_Cen + 1
                        S_Data(SData_Cen) = i_Data1 And &HFF
                        SData_Cen = SData_Cen + 1

                        'IP SET
                        S_Data(SData_Cen) = CByte(Val(IPSet_Text_51.Text))
                        ' Second octet, from IPSet_Text_52, at body offset 9.
                        SData_Cen = SData_Cen + 1
                        S_Data(SData_Cen) = CByte(Val(IPSet_Text_52.Text))
                        SData_Cen = SData_Cen + 1
                        S_Data(SData_Cen) = CByte(Val(IPSet_Text_53.Text))
                        SData_Cen = SData_Cen + 1
                        S_Data(SData_Cen) = CByte(Val(IPSet_Text_54.Text))
                        SData_Cen = SData_Cen + 1

                        '目的端口号
                        i_Data1 = Val(OtherPortNo_5.Text)
                        S_Data(SData_Cen) = CByte((i_Data1 And &HFF00) / &H100)
                        SData_Cen = SData_Cen + 1
                        S_Data(SData_Cen) = i_Data1 And &HFF
                        SData_Cen = SData_Cen + 1

                        S_Data(SData_Cen) = &H0
                        SData_Cen = SData_Cen + 1

                        'Link =0,Open =1,
                        If Other_Button_51.Checked = True Then
                            S_Data(SData_Cen) = 0
                            SData_Cen = SData_Cen + 1
                        Else
                            S_Data(SData_Cen) = 1
                            SData_Cen = SData_Cen + 1
                        End If

                        S_Data(SData_Cen) = &H0
                        SData_Cen = SData_Cen + 1

                        '数据包or连续传输
                        If SendType_Button_51.Checked = True Then
                            ' SendType_Button_51 checked gives 1, otherwise 0.
                            S_Data(SData_Cen) = 1 '数据包传输
                            SData_Cen = SData_Cen + 1
                        Else
                            S_Data(SData_Cen) = 0 '连续传输
                            SData_Cen = SData_Cen + 1
                        End If

                        S_Data(SData_Cen) = &H0
                        SData_Cen = SData_Cen + 1

                        '数据包发送模式
                        If SendCyclic_Button_51.Checked = True Then
                            ' Mode 0 to 3 from the first checked of SendCyclic_Button_51 to _54.
                            S_Data(SData_Cen) = 0
                            SData_Cen = SData_Cen + 1
                        ElseIf SendCyclic_Button_52.Checked = True Then
                            S_Data(SData_Cen) = 1
                            SData_Cen = SData_Cen + 1
                        ElseIf SendCyclic_Button_53.Checked = True Then
                            S_Data(SData_Cen) = 2
                            SData_Cen = SData_Cen + 1
                        ElseIf SendCyclic_Button_54.Checked = True Then
                            S_Data(SData_Cen) = 3
                            SData_Cen = SData_Cen + 1
                        End If

                        ''发送间隔时间s
                        i_Data1 = Val(SendCyclic_5.Text)
                        ' SendCyclic_5 split into four bytes, high to low.
                        S_Data(SData_Cen) = CByte((i_Data1 And &HFF000000) / &H1000000)
                        SData_Cen = SData_Cen + 1
                        S_Data(SData_Cen) = CByte((i_Data1 And &HFF0000) / &H10000)
                        SData_Cen = SData_Cen + 1
                        S_Data(SData_Cen) = CByte((i_Data1 And &HFF00) / &H100)
                        SData_Cen = SData_Cen + 1
                        S_Data(SData_Cen) = i_Data1 And &HFF
                        SData_Cen = SData_Cen + 1

                        S_Data(SData_Cen) = &H0
                        SData_Cen = SData_Cen + 1

                        ' Case-insensitive comparison; only AUTO yields 0.
                        If OpenType_Combo_5.Text = "AUTO" Then
                            S_Data(SData_Cen) = 0
                        Else
                            S_Data(SData_Cen) = 1
                        End If
                        SData_Cen = SData_Cen + 1

                        'RetryTime  重试时间ms
                        i_Data1 = Val(RetryTime_5.Text)
                        ' RetryTime_5 high byte; 500 would give 1 and then 244.
                        S_Data(SData_Cen) = CByte((i_Data1 And &HFF00) / &H100)
                        SData_Cen = SData_Cen + 1
                        S_Data(SData_Cen) = i_Data1 And &HFF
                        SData_Cen = SData_Cen + 1

                        'RetryInterval  重试间隔时间ms
                        i_Data1 = Val(RetryInterval_5.Text)
                        S_Data(SData_Cen) = CByte((i_Data1 And &HFF00) / &H100)
                        SData_Cen = SData_Cen + 1
                        ' Last byte of group 5; SData_Cen is left on it.
                        S_Data(SData_Cen) = i_Data1 And &HFF

                        Exit Select
                    ' Group 6 is the highest ConnNo accepted; any larger number leaves the Select
                    ' with only the header written.
                    Case 6
                        S_Data(SData_Cen) = &H0
                        SData_Cen = SData_Cen + 1

                        '协议类型
                        If OwnCheckBox_61.Checked = False And OwnCheckBox_62.Checked = False Then
                            ' _61 is bit 0 and _62 bit 1; both clear gives 0.
                            S_Data(SData_Cen) = 0
                            SData_Cen = SData_Cen + 1
                        ElseIf OwnCheckBox_61.Checked = True And OwnCheckBox_62.Checked = False Then
                            S_Data(SData_Cen) = 1
                            SData_Cen = SData_Cen + 1
                        ElseIf OwnCheckBox_61.Checked = False And OwnCheckBox_62.Checked = True Then
                            S_Data(SData_Cen) = 2
                            SData_Cen = SData_Cen + 1
                        ElseIf OwnCheckBox_61.Checked = True And OwnCheckBox_62.Checked = True Then
                            S_Data(SData_Cen) = 3
                            SData_Cen = SData_Cen + 1
                        End If

                        S_Data(SData_Cen) = &H0
                        SData_Cen = SData_Cen + 1

                        '本地数据收发模式
                        If OwnPro_Button_61.Checked = True Then
                            S_Data(SData_Cen) = 0  'PsRecv
                            SData_Cen = SData_Cen + 1
                        Else
                            S_Data(SData_Cen) = 1
                            SData_Cen = SData_Cen + 1
                        End If

                        S_Data(SData_Cen) = &H0
                        SData_Cen = SData_Cen + 1

                        'Server=0;cLIENT=1;
                        If OwnType_Button_61.Checked = True Then
                            S_Data(SData_Cen) = 0
                            SData_Cen = SData_Cen + 1
                        Else
                            S_Data(SData_Cen) = 1
                            SData_Cen = SData_Cen + 1
                        End If

                        '本地端口号
                        i_Data1 = Val(OwnPortNo_6.Text)
                        ' OwnPortNo_6 split high then low at body offsets 6 and 7.
                        S_Data(SData_Cen) = CByte((i_Data1 And &HFF00) / &H100)
                        SData_Cen = SData_Cen + 1
                        S_Data(SData_Cen) = i_Data1 And &HFF
                        SData_Cen = SData_Cen + 1

                        'IP SET
                        S_Data(SData_Cen) = CByte(Val(IPSet_Text_61.Text))
                        ' IPSet_Text_62 goes to body offset 9, after the first octet.
                        SData_Cen = SData_Cen + 1
                        S_Data(SData_Cen) = CByte(Val(IPSet_Text_62.Text))
                        SData_Cen = SData_Cen + 1
                        S_Data(SData_Cen) = CByte(Val(IPSet_Text_63.Text))
                        SData_Cen = SData_Cen + 1
                        S_Data(SData_Cen) = CByte(Val(IPSet_Text_64.Text))
                        SData_Cen = SData_Cen + 1

                        '目的端口号
                        i_Data1 = Val(OtherPortNo_6.Text)
                        S_Data(SData_Cen) = CByte((i_Data1 And &HFF00) / &H100)
                        SData_Cen = SData_Cen + 1
                        S_Data(SData_Cen) = i_Data1 And &HFF
                        SData_Cen = SData_Cen + 1

                        S_Data(SData_Cen) = &H0
                        SData_Cen = SData_Cen + 1

                        'Link =0,Open =1,
                        If Other_Button_61.Checked = True Then
                            S_Data(SData_Cen) = 0
                            SData_Cen = SData_Cen + 1
                        Else
                            S_Data(SData_Cen) = 1
                            SData_Cen = SData_Cen + 1
                        End If

                        S_Data(SData_Cen) = &H0
                        SData_Cen = SData_Cen + 1

                        '数据包or连续传输
                        If SendType_Button_61.Checked = True Then
                            ' SendType_Button_61 checked stores 1, otherwise 0.
                            S_Data(SData_Cen) = 1 '数据包传输
                            SData_Cen = SData_Cen + 1
                        Else
                            S_Data(SData_Cen) = 0 '连续传输
                            SData_Cen = SData_Cen + 1
                        End If

                        S_Data(SData_Cen) = &H0
                        SData_Cen = SData_Cen + 1

                        '数据包发送模式
                        If SendCyclic_Button_61.Checked = True Then
                            ' SendCyclic_Button_61 to _64 map to 0 to 3.
                            S_Data(SData_Cen) = 0
                            SData_Cen = SData_Cen + 1
                        ElseIf SendCyclic_Button_62.Checked = True Then
                            S_Data(SData_Cen) = 1
                            SData_Cen = SData_Cen + 1
                        ElseIf SendCyclic_Button_63.Checked = True Then
                            S_Data(SData_Cen) = 2
                            SData_Cen = SData_Cen + 1
                        ElseIf SendCyclic_Button_64.Checked = True Then
                            S_Data(SData_Cen) = 3
                            SData_Cen = SData_Cen + 1
                        End If

                        ''发送间隔时间s
                        i_Data1 = Val(SendCyclic_6.Text)
                        ' SendCyclic_6 top byte; 86400 would give 0, 1, 81, 128 across the four
                        ' bytes.
                        S_Data(SData_Cen) = CByte((i_Data1 And &HFF000000) / &H1000000)
                        SData_Cen = SData_Cen + 1
                        S_Data(SData_Cen) = CByte((i_Data1 And &HFF0000) / &H10000)
                        SData_Cen = SData_Cen + 1
                        S_Data(SData_Cen) = CByte((i_Data1 And &HFF00) / &H100)
                        SData_Cen = SData_Cen + 1
                        S_Data(SData_Cen) = i_Data1 And &HFF
                        SData_Cen = SData_Cen + 1

                        S_Data(SData_Cen) = &H0
                        SData_Cen = SData_Cen + 1

                        ' Only AUTO, in any case, gives 0; other text gives 1.
                        If OpenType_Combo_6.Text = "AUTO" Then
                            S_Data(SData_Cen) = 0
                        Else
                            S_Data(SData_Cen) = 1
                        End If
                        SData_Cen = SData_Cen + 1

                        'RetryTime  重试时间ms
                        i_Data1 = Val(RetryTime_6.Text)
                        ' RetryTime_6 at body offsets 26 and 27.
                        S_Data(SData_Cen) = CByte((i_Data1 And &HFF00) / &H100)
                        SData_Cen = SData_Cen + 1
                        S_Data(SData_Cen) = i_Data1 And &HFF
                        SData_Cen = SData_Cen + 1

                        'RetryInterval  重试间隔时间ms
                        i_Data1 = Val(RetryInterval_6.Text)
                        S_Data(SData_Cen) = CByte((i_Data1 And &HFF00) / &H100)
                        SData_Cen = SData_Cen + 1
                        ' Last byte of group 6, left unadvanced like the other five groups.
                        S_Data(SData_Cen) = i_Data1 And &HFF

                        ' Jumps to the inner End Select, where control would arrive anyway.
                        Exit Select

                End Select
        End Select
        ' This test must match the header choice at the start, because each header form has its
        ' own way of turning the end index into a length.
        If Ser_Ins_F = 0 Then
            ' Moves one past the last body byte, so index 33 becomes 34 with the four-byte header.
            SData_Cen = SData_Cen + 1
            ' Sum_Check_Sub gets the whole buffer and that index, 34 in the full case. The call
            ' comes before the trim, while the array still has all 256 elements, and index 34
            ' survives the Preserve below.
            Call Sum_Check_Sub(S_Data, SData_Cen)
            ' 34 - 4 = 30, the body bytes alone, leaving out the four header bytes and the byte at
            ' the passed index.
            SendLen = SData_Cen - 4
        Else
            ' Here the index still sits on the last body byte, 32, and 32 - 2 = 30, the same body
            ' count as the four-byte form.
            SendLen = SData_Cen - 2
        End If
        ' Keeps elements 0 through SData_Cen with their values: 35 bytes (header, body and index
        ' 34) or 33 bytes (header and body).
        ReDim Preserve S_Data(SData_Cen)
        ' Returns the body length, not the frame length; the full frame size is S_Data's upper
        ' bound plus one.
        SendMake_Data = SendLen
    End Function
End Class
