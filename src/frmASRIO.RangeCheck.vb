' Checks a start address and point count typed for one I/O area and returns the parsed start and
' size through ByRef arguments. An area code picks the rules and a module type code picks the
' variant. A single Select Case on the area code sends each request to one branch. Most branches
' read the start with HexToLong, and some read it with Val. A few split the text into a low part
' and card characters, which are checked one character at a time. Every branch reports through one
' result byte: 0 accepted, 1 start rejected, 2 size rejected, 3 range runs past the top of its
' window. Nothing is kept between calls; the only outputs are the two ByRef arguments.
Partial Class frmASRIO
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' IO_Ty picks the area rules and C_Type picks the module-type variant. Most branches that use
    ''' C_Type only split it at below 4 versus 4 and up. SR_F matters only in the area 10 branch.
    ''' Top_Buf and Size_Buf are assigned only on a 0 result, so a caller keeps its old values when
    ''' the text is rejected. An IO_Ty with no Case, or a C_Type with no Case inside area 10,
    ''' returns 0 without touching either output.
    ''' </summary>
    Private Function IO_RangeCK(ByVal C_Type As Byte, ByVal IO_Ty As Long _
                                , ByVal Top_Text As String, ByVal Size_Text As String _
                                , ByRef Top_Buf As Long, ByRef Size_Buf As Long, ByVal SR_F As Byte) As Byte
        ' Top_Chk and Size_Chk are both Long. Next_Chk holds the last address the range would
        ' cover, start plus size minus one, and each end check compares it with the window top.
        ' Long arithmetic leaves room for the largest start, &H7FFFF, plus a size of 11632 without
        ' overflow.
        Dim Top_Chk, Size_Chk As Long
        Dim Next_Chk As Long
        ' Starts at 0, so any path that sets no error returns success, including an IO_Ty with no
        ' matching Case.
        Dim CheckError As Byte = 0
        Dim TempBuf As String
        ' Holds the card prefix read by HexToLong in the split-address branches, before it is
        ' scaled and added to the low part.
        Dim TempData1 As Long

        '入力値チェック
        Select Case IO_Ty
            ' Digital areas. Top_Text is a card prefix followed by a two-character low part; the
            ' low part is read with Val and the prefix with HexToLong. They are combined as prefix
            ' times &H100 plus low part. No end-of-range check is made here, so this branch
            ' returns only 0, 1 or 2.
            Case 0, 1    'デジタル入力点数,デジタル出力点数

                ' An empty start is rejected before the size is looked at, so a blank start with a
                ' bad size still reports 1.
                If Top_Text.Length = 0 Then
                    CheckError = 1
                ElseIf Numeric_Check_Sub(Size_Text, True, 1, &H2D70) <> 0 Then   '11632
                    CheckError = 2
                Else
                    ' Four module-type variants follow: below 4, exactly 4, exactly 5, and 6 or
                    ' more. They differ only in the allowed range of each card character and, for
                    ' the last, in which positions are checked.
                    If C_Type < 4 Then      'Type3迄

                        ' Four leading zeros guarantee that at least three characters remain once
                        ' the last two are removed. The Mid calls below therefore never get a
                        ' start position under 1, even for a one-character Top_Text.
                        TempBuf = "0000" & Top_Text

                        ' The last two characters are the low part. They are checked with the True
                        ' flag against the limits 0 and &H5F, which is 95, and then read with Val.
                        If Numeric_Check_Sub(Microsoft.VisualBasic.Right$(TempBuf, 2), True, &H0, &H5F) = 0 Then '下2桁計算
                            ' Example: Top_Text "1234" pads to "00001234", so this pair is "34"
                            ' and Top_Chk becomes 34.
                            Top_Chk = Val(Microsoft.VisualBasic.Right$(TempBuf, 2))
                            Size_Chk = Val(Size_Text)
                            ' Drops the low pair. In the example TempBuf is now "000012", and the
                            ' three checks below look at its last three characters "0", "1" and
                            ' "2".
                            TempBuf = Microsoft.VisualBasic.Left$(TempBuf, TempBuf.Length - 2)

                            ' The third-from-last character picks the card range. A 0 picks the
                            ' normal range, and 1 through 4 picks the ElseIf range below. Anything
                            ' else reaches the final Else and gives 1.
                            If Numeric_Check_Sub(Microsoft.VisualBasic.Mid(TempBuf, TempBuf.Length - 2, 1), False, &H0, &H0) = 0 Then  '開始アドレス上4ビット
                                ' In the normal range the middle card character is limited to 0..5
                                ' for types below 4. Types 4 and 5 narrow it to 0..4 and 0..2.
                                If Numeric_Check_Sub(Microsoft.VisualBasic.Mid(TempBuf, TempBuf.Length - 1, 1), False, &H0, &H5) = 0 Then   '開始アドレス下1ビット
                                    If Numeric_Check_Sub(Microsoft.VisualBasic.Mid(TempBuf, TempBuf.Length, 1), False, &H0, &HA) = 0 Then   '16進1点目
                                        ' HexToLong is given the whole remaining prefix, not just
                                        ' the three checked characters. Multiplying by &H100
                                        ' places it above the low part: with a prefix value of
                                        ' &H12 and the low part 34, Top_Buf is &H1200 + 34 = 4642.
                                        TempData1 = HexToLong(TempBuf, TempBuf.Length)
                                        TempData1 = TempData1 * &H100
                                        Top_Buf = Top_Chk + TempData1
                                        ' Size_Buf takes the Val result directly; no check ties
                                        ' the size to the start in this branch.
                                        Size_Buf = Size_Chk
                                    Else
                                        CheckError = 1
                                    End If
                                Else
                                    CheckError = 1
                                End If
                            ElseIf Numeric_Check_Sub(Microsoft.VisualBasic.Mid(TempBuf, TempBuf.Length - 2, 1), False, &H1, &H4) = 0 Then '開始アドレス上4ビット(特殊面)
                                If Numeric_Check_Sub(Microsoft.VisualBasic.Mid(TempBuf, TempBuf.Length - 1, 1), False, &H0, &H9) = 0 Then   '開始アドレス下1ビット(特殊面)
                                    If Numeric_Check_Sub(Microsoft.VisualBasic.Mid(TempBuf, TempBuf.Length, 1), False, &H0, &HA) = 0 Then   '16進1点目
                                        TempData1 = HexToLong(TempBuf, TempBuf.Length)
                                        TempData1 = TempData1 * &H100
                                        Top_Buf = Top_Chk + TempData1
                                        Size_Buf = Size_Chk
                                    Else
                                        CheckError = 1
                                    End If
                                Else
                                    CheckError = 1
                                End If
                            Else
                                CheckError = 1
                            End If
                        Else
                            CheckError = 1
                        End If


                    ElseIf C_Type < 5 Then      'Type4
                        ' Same layout as the block above; only the normal-range middle character
                        ' limit changes, to 0..4.
                        TempBuf = "0000" & Top_Text
                        If Numeric_Check_Sub(Microsoft.VisualBasic.Right$(TempBuf, 2), True, &H0, &H5F) = 0 Then '下2桁計算
                            Top_Chk = Val(Microsoft.VisualBasic.Right$(TempBuf, 2))
                            Size_Chk = Val(Size_Text)
                            TempBuf = Microsoft.VisualBasic.Left$(TempBuf, TempBuf.Length - 2)
                            If Numeric_Check_Sub(Microsoft.VisualBasic.Mid(TempBuf, TempBuf.Length - 2, 1), False, &H0, &H0) = 0 Then  '開始アドレス上4ビット
                                If Numeric_Check_Sub(Microsoft.VisualBasic.Mid(TempBuf, TempBuf.Length - 1, 1), False, &H0, &H4) = 0 Then   '開始アドレス下1ビット
                                    If Numeric_Check_Sub(Microsoft.VisualBasic.Mid(TempBuf, TempBuf.Length, 1), False, &H0, &HA) = 0 Then      '16進1点目
                                        TempData1 = HexToLong(TempBuf, TempBuf.Length)
                                        TempData1 = TempData1 * &H100
                                        Top_Buf = Top_Chk + TempData1
                                        Size_Buf = Size_Chk
                                    Else
                                        CheckError = 1
                                    End If
                                Else
                                    CheckError = 1
                                End If
                            ElseIf Numeric_Check_Sub(Microsoft.VisualBasic.Mid(TempBuf, TempBuf.Length - 2, 1), False, &H1, &H4) = 0 Then  '開始アドレス上4ビット(特殊面)
                                If Numeric_Check_Sub(Microsoft.VisualBasic.Mid(TempBuf, TempBuf.Length - 1, 1), False, &H0, &H9) = 0 Then   '開始アドレス下1ビット(特殊面)
                                    If Numeric_Check_Sub(Microsoft.VisualBasic.Mid(TempBuf, TempBuf.Length, 1), False, &H0, &HA) = 0 Then   '16進1点目
                                        TempData1 = HexToLong(TempBuf, TempBuf.Length)
                                        TempData1 = TempData1 * &H100
                                        Top_Buf = Top_Chk + TempData1
                                        Size_Buf = Size_Chk
                                    Else
                                        CheckError = 1
                                    End If
                                Else
                                    CheckError = 1
                                End If
                            Else
                                CheckError = 1
                            End If
                        Else
                            CheckError = 1
                        End If

                    ElseIf C_Type < 6 Then      'Type5
                        ' Type 5 narrows the normal-range middle character to 0..2. The second
                        ' card range stays 1..4 followed by 0..9.
                        TempBuf = "0000" & Top_Text
                        If Numeric_Check_Sub(Microsoft.VisualBasic.Right$(TempBuf, 2), True, &H0, &H5F) = 0 Then '下2桁計算
                            Top_Chk = Val(Microsoft.VisualBasic.Right$(TempBuf, 2))
                            Size_Chk = Val(Size_Text)
                            TempBuf = Microsoft.VisualBasic.Left$(TempBuf, TempBuf.Length - 2)
                            If Numeric_Check_Sub(Microsoft.VisualBasic.Mid(TempBuf, TempBuf.Length - 2, 1), False, &H0, &H0) = 0 Then  '開始アドレス上4ビット
                                If Numeric_Check_Sub(Microsoft.VisualBasic.Mid(TempBuf, TempBuf.Length - 1, 1), False, &H0, &H2) = 0 Then   '開始アドレス下1ビット
                                    If Numeric_Check_Sub(Microsoft.VisualBasic.Mid(TempBuf, TempBuf.Length, 1), False, &H0, &HA) = 0 Then   '16進1点目
                                        TempData1 = HexToLong(TempBuf, TempBuf.Length)
                                        TempData1 = TempData1 * &H100
                                        Top_Buf = Top_Chk + TempData1
                                        Size_Buf = Size_Chk
                                    Else
                                        CheckError = 1
                                    End If
                                Else
                                    CheckError = 1
                                End If
                            ElseIf Numeric_Check_Sub(Microsoft.VisualBasic.Mid(TempBuf, TempBuf.Length - 2, 1), False, &H1, &H4) = 0 Then  '開始アドレス上4ビット(特殊面)
                                If Numeric_Check_Sub(Microsoft.VisualBasic.Mid(TempBuf, TempBuf.Length - 1, 1), False, &H0, &H9) = 0 Then   '開始アドレス下1ビット(特殊面)
                                    If Numeric_Check_Sub(Microsoft.VisualBasic.Mid(TempBuf, TempBuf.Length, 1), False, &H0, &HA) = 0 Then   '16進1点目
                                        TempData1 = HexToLong(TempBuf, TempBuf.Length)
                                        TempData1 = TempData1 * &H100
                                        Top_Buf = Top_Chk + TempData1
                                        Size_Buf = Size_Chk
                                    Else
                                        CheckError = 1
                                    End If
                                Else
                                    CheckError = 1
                                End If
                            Else
                                CheckError = 1
                            End If
                        Else
                            CheckError = 1
                        End If

                    Else    'Type6
                        ' The last variant checks the prefix characters from the end with its own
                        ' limits: last 0..7, middle 0..1, third-from-last 0. It has no second card
                        ' range, so a nonzero third-from-last character gives 1.
                        TempBuf = "0000" & Top_Text
                        If Numeric_Check_Sub(Microsoft.VisualBasic.Right$(TempBuf, 2), True, &H0, &H5F) = 0 Then '下2桁計算
                            Top_Chk = Val(Microsoft.VisualBasic.Right$(TempBuf, 2))
                            Size_Chk = Val(Size_Text)
                            TempBuf = Microsoft.VisualBasic.Left$(TempBuf, TempBuf.Length - 2)
                            ' With "1234" trimmed to "000012", this check sees "2", the next sees
                            ' "1" and the last sees "0", all inside this variant's limits.
                            If Numeric_Check_Sub(Microsoft.VisualBasic.Mid(TempBuf, TempBuf.Length, 1), False, &H0, &H7) = 0 Then  '開始アドレス上4ビット
                                If Numeric_Check_Sub(Microsoft.VisualBasic.Mid(TempBuf, TempBuf.Length - 1, 1), False, &H0, &H1) = 0 Then   '開始アドレス下1ビット
                                    If Numeric_Check_Sub(Microsoft.VisualBasic.Mid(TempBuf, TempBuf.Length - 2, 1), False, &H0, &H0) = 0 Then  '16進1点目
                                        TempData1 = HexToLong(TempBuf, TempBuf.Length)
                                        TempData1 = TempData1 * &H100
                                        Top_Buf = Top_Chk + TempData1
                                        Size_Buf = Size_Chk
                                    Else
                                        CheckError = 1
                                    End If
                                Else
                                    CheckError = 1
                                End If
                            Else
                                CheckError = 1
                            End If
                        Else
                            CheckError = 1
                        End If
                    End If
                End If

            ' Word ID area: a hex start and a decimal count. Types below 4 get a window ending at
            ' &HFFF and the others one ending at &H7FF; the count may be at most 4096 for both.
            Case 2          'ワードID点数

                ' Size is checked first here, so a bad size reports 2 even when the start is also
                ' bad.
                If Numeric_Check_Sub(Size_Text, True, 1, 4096) = 0 Then  'サイズ

                    If C_Type < 4 Then
                        If Numeric_Check_Sub(Top_Text, False, 0, &HFFF) = 0 Then '開始Adr,
                            Top_Chk = HexToLong(Top_Text, Top_Text.Length)
                            Size_Chk = Val(Size_Text)
                            ' Example: start &HFF0 with size 32 gives Next_Chk &H100F, past &HFFF,
                            ' so 3. Size 16 ends exactly at &HFFF and passes.
                            Next_Chk = Top_Chk + Size_Chk - 1
                            If Next_Chk > &HFFF Then CheckError = 3
                        Else
                            CheckError = 1
                        End If
                    Else
                        If Numeric_Check_Sub(Top_Text, False, 0, &H7FF) = 0 Then '開始Adr,
                            Top_Chk = HexToLong(Top_Text, Top_Text.Length)
                            Size_Chk = Val(Size_Text)
                            Next_Chk = Top_Chk + Size_Chk - 1
                            If Next_Chk > &H7FF Then CheckError = 3
                        Else
                            CheckError = 1
                        End If
                    End If

                    ' Outputs are written only after both the start check and the end check pass.
                    If CheckError = 0 Then
                        Top_Buf = Top_Chk
                        Size_Buf = Size_Chk
                    End If
                Else
                    CheckError = 2
                End If

            ' Word I/O area: the hex start must lie in one of several &H4000-wide windows placed
            ' &H10000 apart. Types below 4 have eight windows and the rest have two. The end check
            ' uses the top of the window the start fell in, so a range cannot run into the gap
            ' after it.
            Case 3          'ワードI/O点数

                If Numeric_Check_Sub(Size_Text, True, 1, 11632) = 0 Then  'サイズ

                    If C_Type < 4 Then
                        ' Windows are tried in ascending order, and the first one that accepts
                        ' Top_Text sets the end limit.
                        If Numeric_Check_Sub(Top_Text, False, &H0, &H3FFF) = 0 Then   '300*1部
                            Top_Chk = HexToLong(Top_Text, Top_Text.Length)
                            Size_Chk = Val(Size_Text)
                            Next_Chk = Top_Chk + Size_Chk - 1
                            If Next_Chk > &H3FFF Then CheckError = 3
                        ElseIf Numeric_Check_Sub(Top_Text, False, &H10000, &H13FFF) = 0 Then   '300*2部
                            Top_Chk = HexToLong(Top_Text, Top_Text.Length)
                            Size_Chk = Val(Size_Text)
                            Next_Chk = Top_Chk + Size_Chk - 1
                            If Next_Chk > &H13FFF Then CheckError = 3
                        ElseIf Numeric_Check_Sub(Top_Text, False, &H20000, &H23FFF) = 0 Then  '500*1部
                            Top_Chk = HexToLong(Top_Text, Top_Text.Length)
                            Size_Chk = Val(Size_Text)
                            Next_Chk = Top_Chk + Size_Chk - 1
                            If Next_Chk > &H23FFF Then CheckError = 3
                        ElseIf Numeric_Check_Sub(Top_Text, False, &H30000, &H33FFF) = 0 Then  '500*2部
                            Top_Chk = HexToLong(Top_Text, Top_Text.Length)
                            Size_Chk = Val(Size_Text)
                            Next_Chk = Top_Chk + Size_Chk - 1
                            If Next_Chk > &H33FFF Then CheckError = 3
                        ElseIf Numeric_Check_Sub(Top_Text, False, &H40000, &H43FFF) = 0 Then  '700*1部
                            Top_Chk = HexToLong(Top_Text, Top_Text.Length)
                            Size_Chk = Val(Size_Text)
                            Next_Chk = Top_Chk + Size_Chk - 1
                            If Next_Chk > &H43FFF Then CheckError = 3
                        ElseIf Numeric_Check_Sub(Top_Text, False, &H50000, &H53FFF) = 0 Then  '700*2部
                            Top_Chk = HexToLong(Top_Text, Top_Text.Length)
                            Size_Chk = Val(Size_Text)
                            Next_Chk = Top_Chk + Size_Chk - 1
                            If Next_Chk > &H53FFF Then CheckError = 3
                        ElseIf Numeric_Check_Sub(Top_Text, False, &H60000, &H63FFF) = 0 Then  '900*1部
                            Top_Chk = HexToLong(Top_Text, Top_Text.Length)
                            Size_Chk = Val(Size_Text)
                            Next_Chk = Top_Chk + Size_Chk - 1
                            If Next_Chk > &H63FFF Then CheckError = 3
                        ElseIf Numeric_Check_Sub(Top_Text, False, &H70000, &H73FFF) = 0 Then  '900*2部
                            Top_Chk = HexToLong(Top_Text, Top_Text.Length)
                            Size_Chk = Val(Size_Text)
                            Next_Chk = Top_Chk + Size_Chk - 1
                            If Next_Chk > &H73FFF Then CheckError = 3
                        Else
                            CheckError = 1
                        End If
                        If CheckError = 0 Then
                            Top_Buf = Top_Chk
                            Size_Buf = Size_Chk
                        End If
                    Else        'Type 5 6 追加
                        ' Types 4 and up accept only the first two windows, &H0..&H3FFF and
                        ' &H10000..&H13FFF.
                        If Numeric_Check_Sub(Top_Text, False, &H0, &H3FFF) = 0 Then  'RIO基板内部向けワード入出力
                            Top_Chk = HexToLong(Top_Text, Top_Text.Length)
                            Size_Chk = Val(Size_Text)
                            Next_Chk = Top_Chk + Size_Chk - 1
                            If Next_Chk > &H3FFF Then CheckError = 3
                        ElseIf Numeric_Check_Sub(Top_Text, False, &H10000, &H13FFF) = 0 Then  'RIOユニット向けワード入力
                            Top_Chk = HexToLong(Top_Text, Top_Text.Length)
                            Size_Chk = Val(Size_Text)
                            Next_Chk = Top_Chk + Size_Chk - 1
                            If Next_Chk > &H13FFF Then CheckError = 3
                        Else
                            CheckError = 1
                        End If

                        If CheckError = 0 Then
                            Top_Buf = Top_Chk
                            Size_Buf = Size_Chk
                        End If

                    End If

                Else
                    CheckError = 2
                End If

            ' t_cont area: one hex window starting at 0. It reaches &H7FFFF for types below 4 and
            ' &H3FFF for the rest, and the count is limited to 11632 in both.
            Case 4      't_cont


                ' The type split comes before the size check, but both halves test size first, so
                ' error 2 still takes priority over error 1.
                If C_Type < 4 Then      'モジュールタイプ3以下

                    If Numeric_Check_Sub(Size_Text, True, 1, 11632) = 0 Then  'サイズ
                        If Numeric_Check_Sub(Top_Text, False, 0, &H7FFFF) = 0 Then    'RIO 128*4部
                            Top_Chk = HexToLong(Top_Text, Top_Text.Length)  '開始Adr,sub
                            Size_Chk = Val(Size_Text)
                            Next_Chk = Top_Chk + Size_Chk - 1
                            ' Example: start &H7FFF0 with size 20 gives Next_Chk &H80003, past
                            ' &H7FFFF, so 3.
                            If Next_Chk > &H7FFFF Then CheckError = 3       ' - index overflow
                        Else
                            CheckError = 1
                        End If
                        If CheckError = 0 Then
                            Top_Buf = Top_Chk
                            Size_Buf = Size_Chk
                        End If
                    Else
                        CheckError = 2
                    End If

                Else    ' モジュールタイプ4以上

                    If Numeric_Check_Sub(Size_Text, True, 1, 11632) = 0 Then  'サイズ
                        If Numeric_Check_Sub(Top_Text, False, 0, &H3FFF) = 0 Then     'RIO 128*1部
                            Top_Chk = HexToLong(Top_Text, Top_Text.Length)  '開始Adr,sub
                            Size_Chk = Val(Size_Text)
                            Next_Chk = Top_Chk + Size_Chk - 1
                            If Next_Chk > &H3FFF Then CheckError = 3       ' - index overflow
                        Else
                            CheckError = 1
                        End If
                        If CheckError = 0 Then
                            Top_Buf = Top_Chk
                            Size_Buf = Size_Chk
                        End If
                    Else
                        CheckError = 2
                    End If


                End If

            ' The start here is checked with the True flag and read with Val, not with HexToLong
            ' as in the windows above.
            Case 5      'TOUCH01

                If C_Type < 4 Then      ' モジュールタイプ 3以下
                    ' Types below 4 allow a count of 1..&HA00 (2560) and a start of 0..&H9FF
                    ' (2559). Types 4 and up shrink these to 1..512 and 0..511.
                    If Numeric_Check_Sub(Size_Text, True, 1, &HA00) = 0 Then  'サイズ
                        If Numeric_Check_Sub(Top_Text, True, 0, &H9FF) = 0 Then '開始Adr 10進数
                            Top_Chk = Val(Top_Text)
                            Size_Chk = Val(Size_Text)
                            Next_Chk = Top_Chk + Size_Chk - 1
                            ' Example: start 2500 with size 100 gives Next_Chk 2599, past 2559, so
                            ' 3. Size 60 ends at 2559 and passes.
                            If Next_Chk > &H9FF Then CheckError = 3      ' - index overflow
                        Else
                            CheckError = 1
                        End If

                        If CheckError = 0 Then
                            Top_Buf = Top_Chk
                            Size_Buf = Size_Chk
                        End If
                    Else
                        CheckError = 2
                    End If

                Else        ' モジュールタイプ 4以上
                    ' Same Val-read layout with the smaller limits; a size of 512 passes only with
                    ' start 0.
                    If Numeric_Check_Sub(Size_Text, True, 1, &H200) = 0 Then  'サイズ
                        If Numeric_Check_Sub(Top_Text, True, 0, &H1FF) = 0 Then '開始Adr 10進数
                            Top_Chk = Val(Top_Text)
                            Size_Chk = Val(Size_Text)
                            Next_Chk = Top_Chk + Size_Chk - 1
                            If Next_Chk > &H1FF Then CheckError = 3      ' - index overflow
                        Else
                            CheckError = 1
                        End If

                        If CheckError = 0 Then
                            Top_Buf = Top_Chk
                            Size_Buf = Size_Chk
                        End If
                    Else
                        CheckError = 2
                    End If
                End If

            ' Same rules as area 5, kept as a separate Case.
            Case 6      'TOUCH02

                If C_Type < 4 Then      ' モジュールタイプ 3以下
                    If Numeric_Check_Sub(Size_Text, True, 1, &HA00) = 0 Then  'サイズ
                        If Numeric_Check_Sub(Top_Text, True, 0, &H9FF) = 0 Then '開始Adr 10進数
                            Top_Chk = Val(Top_Text)
                            Size_Chk = Val(Size_Text)
                            Next_Chk = Top_Chk + Size_Chk - 1
                            If Next_Chk > &H9FF Then CheckError = 3      ' - index overflow
                        Else
                            CheckError = 1
                        End If

                        If CheckError = 0 Then
                            Top_Buf = Top_Chk
                            Size_Buf = Size_Chk
                        End If
                    Else
                        CheckError = 2
                    End If
                Else        ' モジュールタイプ 4以上
                    If Numeric_Check_Sub(Size_Text, True, 1, &H200) = 0 Then  'サイズ
                        If Numeric_Check_Sub(Top_Text, True, 0, &H1FF) = 0 Then '開始Adr 10進数
                            Top_Chk = Val(Top_Text)
                            Size_Chk = Val(Size_Text)
                            Next_Chk = Top_Chk + Size_Chk - 1
                            If Next_Chk > &H1FF Then CheckError = 3      ' - index overflow
                        Else
                            CheckError = 1
                        End If

                        If CheckError = 0 Then
                            Top_Buf = Top_Chk
                            Size_Buf = Size_Chk
                        End If
                    Else
                        CheckError = 2
                    End If
                End If


            ' Both codes share one Val-read window of 0..&H1FF with counts 1..&H200 and no
            ' module-type split.
            Case 14, 15 'ANALOG-INモニター点数,アナログ入力ヘッダー
                If Numeric_Check_Sub(Size_Text, True, 1, &H200) = 0 Then  'サイズ
                    If Numeric_Check_Sub(Top_Text, True, 0, &H1FF) = 0 Then '開始Adr 10進数
                        Top_Chk = Val(Top_Text)
                        Size_Chk = Val(Size_Text)
                        Next_Chk = Top_Chk + Size_Chk - 1
                        ' Example: start 500 with size 12 ends at 511 and passes; size 13 ends at
                        ' 512 and gives 3.
                        If Next_Chk > &H1FF Then CheckError = 3      ' - index overflow
                    Else
                        CheckError = 1
                    End If

                    If CheckError = 0 Then
                        Top_Buf = Top_Chk
                        Size_Buf = Size_Chk
                    End If
                Else
                    CheckError = 2
                End If

            ' Split-address form. The last three characters are a hex start within 0..&H7FF, and
            ' the two characters before them are card characters. The end check uses only the
            ' three-character start, but on success Top_Buf receives the whole Top_Text read by
            ' HexToLong.
            Case 48, 49     'SRATモニタ点数、タイプ
                ' An empty start gives 1 before the size is checked.
                If Top_Text.Length = 0 Then
                    CheckError = 1
                ElseIf Numeric_Check_Sub(Size_Text, True, 1, 11632) <> 0 Then   'MAX=11632
                    CheckError = 2
                Else
                    '開始アドレス＆カード下位アドレス
                    TempBuf = "0000" & Top_Text '下位4桁のみ
                    ' Because of the four-zero padding, even a one-character Top_Text yields three
                    ' characters here, and at least two remain for the card checks once they are
                    ' removed.
                    If Numeric_Check_Sub(Microsoft.VisualBasic.Right$(TempBuf, 3), False, 0, &H7FF) = 0 Then
                        ' Example: Top_Text "25F0" pads to "000025F0", so this part is "5F0". The
                        ' card characters checked below are "2" and then "0".
                        Top_Chk = HexToLong(Microsoft.VisualBasic.Right$(TempBuf, 3), 3)        '開始アドレス

                        ' Leaves the card part. Its last character must be within 0..&HA and the
                        ' one before it within 0..5; only these two characters are examined.
                        TempBuf = Microsoft.VisualBasic.Left$(TempBuf, TempBuf.Length - 3)        'カード下位アドレス1桁
                        If Numeric_Check_Sub(Microsoft.VisualBasic.Mid(TempBuf, TempBuf.Length, 1), False, &H0, &HA) = 0 Then
                            ' If this inner character fails, CheckError is set to 1 and the
                            ' following test skips the outputs.
                            If Numeric_Check_Sub(Microsoft.VisualBasic.Mid(TempBuf, TempBuf.Length - 1, 1), False, &H0, &H5) = 0 Then
                                Size_Chk = Val(Size_Text)
                                Next_Chk = Top_Chk + Size_Chk - 1
                                ' Example: start part &H5F0 with size 528 ends at &H7FF and
                                ' passes; size 529 gives 3.
                                If Next_Chk > &H7FF Then CheckError = 3      ' - index overflow
                            Else
                                CheckError = 1
                            End If
                            If CheckError = 0 Then
                                ' Top_Buf is the full address text read by HexToLong, card
                                ' characters included, not Top_Chk.
                                Top_Buf = HexToLong(Top_Text, Top_Text.Length)        'レジスタタイプ
                                Size_Buf = Size_Chk
                            End If
                        Else
                            CheckError = 1
                        End If
                    Else
                        CheckError = 1
                    End If
                End If


            ' INTFLASH area: a start of 0..&H7FF (2047) read with Val and a count of 1..2048, with
            ' no module-type split.
            Case 34     'INTFLASHサイズ
                If Numeric_Check_Sub(Size_Text, True, 1, 2048) = 0 Then  'サイズチェック
                    If Numeric_Check_Sub(Top_Text, True, 0, &H7FF) = 0 Then '開始Adr 10進数
                        Top_Chk = Val(Top_Text)
                        Size_Chk = Val(Size_Text)
                        Next_Chk = Top_Chk + Size_Chk - 1
                        ' Example: start 2000 with size 48 ends at 2047 and passes; size 49 gives
                        ' 3.
                        If Next_Chk > &H7FF Then CheckError = 3      ' - index overflow
                    Else
                        CheckError = 1
                    End If
                    If CheckError = 0 Then
                        Top_Buf = Top_Chk
                        Size_Buf = Size_Chk
                    End If
                Else
                    CheckError = 2
                End If

            ' Register areas, laid out like the digital areas with a few differences. The low part
            ' is a single character within 0..7, the prefix is scaled by &H10 instead of &H100,
            ' and four prefix characters are checked. The count limit is &H2D7 (727), and there is
            ' no end-of-range check.
            Case 8, 9 'DレジスタI/O点数,LレジスタI/O点数

                ' An empty start reports 1 before the size is considered.
                If Top_Text.Length = 0 Then         '内容チェック
                    CheckError = 1
                ElseIf Numeric_Check_Sub(Size_Text, True, 1, &H2D7) <> 0 Then ' サイズ
                    CheckError = 2
                Else
                    ' Four module-type variants, as in the digital areas: below 4, exactly 4,
                    ' exactly 5, and 6 or more.
                    If C_Type < 4 Then          'Type3迄

                        ' After padding and removing one character, TempBuf has at least four
                        ' characters, so Mid at TempBuf.Length - 3 starts at 1 or later.
                        TempBuf = "0000" & Top_Text
                        ' The last character is the low part, checked with the True flag against
                        ' 0..7 and read with Val. Example: Top_Text "253" pads to "0000253" and
                        ' gives Top_Chk 3.
                        If Numeric_Check_Sub(Microsoft.VisualBasic.Right$(TempBuf, 1), True, &H0, &H7) = 0 Then '下1桁計算
                            Top_Chk = Val(Microsoft.VisualBasic.Right$(TempBuf, 1))
                            Size_Chk = Val(Size_Text)
                            ' In the example TempBuf becomes "000025". The checks below look at
                            ' "0", "0", "2" and "5", from fourth-from-last to last.
                            TempBuf = Microsoft.VisualBasic.Left$(TempBuf, TempBuf.Length - 1)
                            ' The fourth-from-last character must be 0 in every variant; any other
                            ' value goes to the outer Else and gives 1.
                            If Numeric_Check_Sub(Microsoft.VisualBasic.Mid(TempBuf, TempBuf.Length - 3, 1), False, &H0, &H0) = 0 Then
                                ' A third-from-last 0 picks the normal range, where the middle
                                ' character may be 0..5 here (0..4 for type 4, 0..2 for type 5). A
                                ' value of 1..4 picks the ElseIf range, where the middle character
                                ' may be 0..9.
                                If Numeric_Check_Sub(Microsoft.VisualBasic.Mid(TempBuf, TempBuf.Length - 2, 1), False, &H0, &H0) = 0 Then '16進下2桁目_
                                    If Numeric_Check_Sub(Microsoft.VisualBasic.Mid(TempBuf, TempBuf.Length - 1, 1), False, &H0, &H5) = 0 Then '16進下1桁目_
                                        If Numeric_Check_Sub(Microsoft.VisualBasic.Mid(TempBuf, TempBuf.Length, 1), False, &H0, &HA) = 0 Then  '16進1点目
                                            TempData1 = HexToLong(TempBuf, TempBuf.Length)
                                            ' Prefix times &H10 plus the low character. With a
                                            ' prefix value of &H25 and low character 3, Top_Buf is
                                            ' &H250 + 3 = &H253.
                                            TempData1 = TempData1 * &H10
                                            Top_Buf = Top_Chk + TempData1
                                            Size_Buf = Size_Chk
                                        Else
                                            CheckError = 1
                                        End If
                                    Else
                                        CheckError = 1
                                    End If
                                ElseIf Numeric_Check_Sub(Microsoft.VisualBasic.Mid(TempBuf, TempBuf.Length - 2, 1), False, &H1, &H4) = 0 Then '16進下2桁目(1-4)_
                                    If Numeric_Check_Sub(Microsoft.VisualBasic.Mid(TempBuf, TempBuf.Length - 1, 1), False, &H0, &H9) = 0 Then '16進下1桁目 _
                                        If Numeric_Check_Sub(Microsoft.VisualBasic.Mid(TempBuf, TempBuf.Length, 1), False, &H0, &HA) = 0 Then '16進1点目_
                                            TempData1 = HexToLong(TempBuf, TempBuf.Length)
                                            TempData1 = TempData1 * &H10
                                            Top_Buf = Top_Chk + TempData1
                                            Size_Buf = Size_Chk
                                        Else
                                            CheckError = 1
                                        End If
                                    Else
                                        CheckError = 1
                                    End If
                                Else
                                    CheckError = 1
                                End If
                            Else
                                CheckError = 1
                            End If
                        Else
                            CheckError = 1
                        End If


                    ElseIf C_Type < 5 Then      'Type4
                        ' Type 4 differs from the block above only in its normal-range middle
                        ' character limit of 0..4.
                        TempBuf = "0000" & Top_Text
                        If Numeric_Check_Sub(Microsoft.VisualBasic.Right$(TempBuf, 1), True, &H0, &H7) = 0 Then '下1桁計算
                            Top_Chk = Val(Microsoft.VisualBasic.Right$(TempBuf, 1))
                            Size_Chk = Val(Size_Text)
                            TempBuf = Microsoft.VisualBasic.Left$(TempBuf, TempBuf.Length - 1)
                            If Numeric_Check_Sub(Microsoft.VisualBasic.Mid(TempBuf, TempBuf.Length - 3, 1), False, &H0, &H0) = 0 Then
                                If Numeric_Check_Sub(Microsoft.VisualBasic.Mid(TempBuf, TempBuf.Length - 2, 1), False, &H0, &H0) = 0 Then '16進下2桁目_
                                    If Numeric_Check_Sub(Microsoft.VisualBasic.Mid(TempBuf, TempBuf.Length - 1, 1), False, &H0, &H4) = 0 Then '16進下1桁目_
                                        If Numeric_Check_Sub(Microsoft.VisualBasic.Mid(TempBuf, TempBuf.Length, 1), False, &H0, &HA) = 0 Then  '16進1点目
                                            TempData1 = HexToLong(TempBuf, TempBuf.Length)
                                            TempData1 = TempData1 * &H10
                                            Top_Buf = Top_Chk + TempData1
                                            Size_Buf = Size_Chk
                                        Else
                                            CheckError = 1
                                        End If
                                    Else
                                        CheckError = 1
                                    End If
                                ElseIf Numeric_Check_Sub(Microsoft.VisualBasic.Mid(TempBuf, TempBuf.Length - 2, 1), False, &H1, &H4) = 0 Then '16進下2桁目(1-4)_
                                    If Numeric_Check_Sub(Microsoft.VisualBasic.Mid(TempBuf, TempBuf.Length - 1, 1), False, &H0, &H9) = 0 Then '16進下1桁目 _
                                        If Numeric_Check_Sub(Microsoft.VisualBasic.Mid(TempBuf, TempBuf.Length, 1), False, &H0, &HA) = 0 Then '16進1点目_
                                            TempData1 = HexToLong(TempBuf, TempBuf.Length)
                                            TempData1 = TempData1 * &H10
                                            Top_Buf = Top_Chk + TempData1
                                            Size_Buf = Size_Chk
                                        Else
                                            CheckError = 1
                                        End If
                                    Else
                                        CheckError = 1
                                    End If
                                Else
                                    CheckError = 1
                                End If
                            Else
                                CheckError = 1
                            End If
                        Else
                            CheckError = 1
                        End If

                    ElseIf C_Type < 6 Then      'Type5
                        ' Type 5 narrows the normal-range middle character to 0..2, with the same
                        ' second range as types 3 and 4.
                        TempBuf = "0000" & Top_Text
                        If Numeric_Check_Sub(Microsoft.VisualBasic.Right$(TempBuf, 1), True, &H0, &H7) = 0 Then '下1桁計算
                            Top_Chk = Val(Microsoft.VisualBasic.Right$(TempBuf, 1))
                            Size_Chk = Val(Size_Text)
                            TempBuf = Microsoft.VisualBasic.Left$(TempBuf, TempBuf.Length - 1)
                            If Numeric_Check_Sub(Microsoft.VisualBasic.Mid(TempBuf, TempBuf.Length - 3, 1), False, &H0, &H0) = 0 Then
                                If Numeric_Check_Sub(Microsoft.VisualBasic.Mid(TempBuf, TempBuf.Length - 2, 1), False, &H0, &H0) = 0 Then '16進下2桁目_
                                    If Numeric_Check_Sub(Microsoft.VisualBasic.Mid(TempBuf, TempBuf.Length - 1, 1), False, &H0, &H2) = 0 Then '16進下1桁目_
                                        If Numeric_Check_Sub(Microsoft.VisualBasic.Mid(TempBuf, TempBuf.Length, 1), False, &H0, &HA) = 0 Then  '16進1点目
                                            TempData1 = HexToLong(TempBuf, TempBuf.Length)
                                            TempData1 = TempData1 * &H10
                                            Top_Buf = Top_Chk + TempData1
                                            Size_Buf = Size_Chk
                                        Else
                                            CheckError = 1
                                        End If
                                    Else
                                        CheckError = 1
                                    End If
                                ElseIf Numeric_Check_Sub(Microsoft.VisualBasic.Mid(TempBuf, TempBuf.Length - 2, 1), False, &H1, &H4) = 0 Then '16進下2桁目(1-4)_
                                    If Numeric_Check_Sub(Microsoft.VisualBasic.Mid(TempBuf, TempBuf.Length - 1, 1), False, &H0, &H9) = 0 Then '16進下1桁目 _
                                        If Numeric_Check_Sub(Microsoft.VisualBasic.Mid(TempBuf, TempBuf.Length, 1), False, &H0, &HA) = 0 Then '16進1点目_
                                            TempData1 = HexToLong(TempBuf, TempBuf.Length)
                                            TempData1 = TempData1 * &H10
                                            Top_Buf = Top_Chk + TempData1
                                            Size_Buf = Size_Chk
                                        Else
                                            CheckError = 1
                                        End If
                                    Else
                                        CheckError = 1
                                    End If
                                Else
                                    CheckError = 1
                                End If
                            Else
                                CheckError = 1
                            End If
                        Else
                            CheckError = 1
                        End If


                    Else    'Type6
                        ' The last variant checks prefix characters from the end: last 0..7, next
                        ' 0..1, and the two before that must both be 0. It has no second range.
                        TempBuf = "0000" & Top_Text
                        If Numeric_Check_Sub(Microsoft.VisualBasic.Right$(TempBuf, 1), True, &H0, &H7) = 0 Then '下1桁計算
                            Top_Chk = Val(Microsoft.VisualBasic.Right$(TempBuf, 1))
                            Size_Chk = Val(Size_Text)
                            TempBuf = Microsoft.VisualBasic.Left$(TempBuf, TempBuf.Length - 1)
                            If Numeric_Check_Sub(Microsoft.VisualBasic.Mid(TempBuf, TempBuf.Length, 1), False, &H0, &H7) = 0 Then  '下の下
                                If Numeric_Check_Sub(Microsoft.VisualBasic.Mid(TempBuf, TempBuf.Length - 1, 1), False, &H0, &H1) = 0 Then '16進下2桁目_
                                    If Numeric_Check_Sub(Microsoft.VisualBasic.Mid(TempBuf, TempBuf.Length - 2, 1), False, &H0, &H0) = 0 Then '16進下1桁目_
                                        If Numeric_Check_Sub(Microsoft.VisualBasic.Mid(TempBuf, TempBuf.Length - 3, 1), False, &H0, &H0) = 0 Then  '16進1点目
                                            ' Same scaling as the other variants: prefix value
                                            ' times &H10 plus the low character.
                                            TempData1 = HexToLong(TempBuf, TempBuf.Length)
                                            TempData1 = TempData1 * &H10
                                            Top_Buf = Top_Chk + TempData1
                                            Size_Buf = Size_Chk
                                        Else
                                            CheckError = 1
                                        End If
                                    Else
                                        CheckError = 1
                                    End If
                                Else
                                    CheckError = 1
                                End If
                            Else
                                CheckError = 1
                            End If
                        Else
                            CheckError = 1
                        End If
                    End If
                End If

            ' INT card I/O area: a hex start in a main window whose top depends on the module
            ' type. Only when SR_F is nonzero, a second window starting at &HF000 is also
            ' accepted. The count limit is &H2D7 (727) for every module type.
            Case 10     'INTカード入出力点数

                ' C_Type values 0 through 8 each have a Case; any other value leaves CheckError at
                ' 0 and the outputs untouched.
                Select Case C_Type

                    Case 0, 1, 2, 3     'Type 3S 4S 4A 5PR P1

                        If Numeric_Check_Sub(Size_Text, True, 1, &H2D7) = 0 Then  'サイズ
                            ' The main window for types 0..3 ends at &HEFFF. Example: start &HEFF0
                            ' with size 32 gives &HF00F, past &HEFFF, so 3, even though the second
                            ' window starts at &HF000.
                            If Numeric_Check_Sub(Top_Text, False, 0, &HEFFF) = 0 Then   'DI用開始Adr sub
                                Top_Chk = HexToLong(Top_Text, Top_Text.Length)  '開始Adr,sub
                                Size_Chk = Val(Size_Text)
                                Next_Chk = Top_Chk + Size_Chk - 1
                                If Next_Chk > &HEFFF Then CheckError = 3       ' - index overflow
                            ElseIf SR_F = 0 Then
                                CheckError = 1

                            ElseIf Numeric_Check_Sub(Top_Text, False, &HF000, &HFFFF) = 0 Then   'IIのI/O
                                Top_Chk = HexToLong(Top_Text, Top_Text.Length)  '開始Adr,sub
                                Size_Chk = Val(Size_Text)
                                Next_Chk = Top_Chk + Size_Chk - 1
                                If Next_Chk > &HFFFF Then CheckError = 3       ' - index overflow
                            Else
                                CheckError = 1
                            End If
                            If CheckError = 0 Then
                                Top_Buf = Top_Chk
                                Size_Buf = Size_Chk
                            End If
                        Else
                            CheckError = 2
                        End If

                    ' Types 4 and 6 share a main window ending at &HC3FF.
                    Case 4, 6     'Type 4T

                        If Numeric_Check_Sub(Size_Text, True, 1, &H2D7) = 0 Then  'サイズ
                            If Numeric_Check_Sub(Top_Text, False, 0, &HC3FF) = 0 Then   'DO用開始Adr sub
                                Top_Chk = HexToLong(Top_Text, Top_Text.Length)  '開始Adr,sub
                                Size_Chk = Val(Size_Text)
                                Next_Chk = Top_Chk + Size_Chk - 1
                                If Next_Chk > &HC3FF Then CheckError = 3       ' - index overflow
                            ElseIf SR_F = 0 Then
                                CheckError = 1

                            ElseIf Numeric_Check_Sub(Top_Text, False, &HF000, &HF1FF) = 0 Then   'IIのI/O
                                Top_Chk = HexToLong(Top_Text, Top_Text.Length)  '開始Adr,sub
                                Size_Chk = Val(Size_Text)
                                Next_Chk = Top_Chk + Size_Chk - 1
                                If Next_Chk > &HF1FF Then CheckError = 3       ' - index overflow
                            Else
                                CheckError = 1
                            End If
                            If CheckError = 0 Then
                                Top_Buf = Top_Chk
                                Size_Buf = Size_Chk
                            End If
                        Else
                            CheckError = 2
                        End If
                    ' Types 5 and 7 share a main window ending at &H57FF.
                    Case 5, 7     'Type 5C

                        If Numeric_Check_Sub(Size_Text, True, 1, &H2D7) = 0 Then  'サイズ
                            If Numeric_Check_Sub(Top_Text, False, 0, &H57FF) = 0 Then   '開始Adr sub
                                Top_Chk = HexToLong(Top_Text, Top_Text.Length)  '開始Adr,sub
                                Size_Chk = Val(Size_Text)
                                Next_Chk = Top_Chk + Size_Chk - 1
                                If Next_Chk > &H57FF Then CheckError = 3       ' - index overflow
                            ElseIf SR_F = 0 Then
                                CheckError = 1
                            ElseIf Numeric_Check_Sub(Top_Text, False, &HF000, &HF1FF) = 0 Then '開始Adr II_
                                Top_Chk = HexToLong(Top_Text, Top_Text.Length)  '開始Adr,sub
                                Size_Chk = Val(Size_Text)
                                Next_Chk = Top_Chk + Size_Chk - 1
                                If Next_Chk > &HF1FF Then CheckError = 3       ' - index overflow
                            Else
                                CheckError = 1
                            End If
                            If CheckError = 0 Then
                                Top_Buf = Top_Chk
                                Size_Buf = Size_Chk
                            End If
                        Else
                            CheckError = 2
                        End If
                    ' Type 8 has the smallest main window, ending at &H43FF.
                    Case 8      'Type 5CS

                        If Numeric_Check_Sub(Size_Text, True, 1, &H2D7) = 0 Then  'サイズ
                            If Numeric_Check_Sub(Top_Text, False, 0, &H43FF) = 0 Then   '開始Adr sub
                                Top_Chk = HexToLong(Top_Text, Top_Text.Length)  '開始Adr,sub
                                Size_Chk = Val(Size_Text)
                                Next_Chk = Top_Chk + Size_Chk - 1
                                If Next_Chk > &H43FF Then CheckError = 3       ' - index overflow
                            ElseIf SR_F = 0 Then
                                CheckError = 1
                            ElseIf Numeric_Check_Sub(Top_Text, False, &HF000, &HF1FF) = 0 Then '開始Adr II_
                                Top_Chk = HexToLong(Top_Text, Top_Text.Length)  '開始Adr,sub
                                Size_Chk = Val(Size_Text)
                                Next_Chk = Top_Chk + Size_Chk - 1
                                If Next_Chk > &HF1FF Then CheckError = 3       ' - index overflow
                            Else
                                CheckError = 1
                            End If
                            If CheckError = 0 Then
                                Top_Buf = Top_Chk
                                Size_Buf = Size_Chk
                            End If
                        Else
                            CheckError = 2
                        End If

                End Select

            ' INT card input area. The count of 1..727 is checked first. The hex start must fall
            ' in one of the &H400-wide windows placed &H1000 apart: eight for types below 4, two
            ' for the rest. The end check uses the top of the window the start matched.
            Case 11     'INTカード入力点数

                If Numeric_Check_Sub(Size_Text, True, 1, &H2D7) = 0 Then  'サイズ
                    If C_Type < 4 Then      'Type3迄
                        If Numeric_Check_Sub(Top_Text, False, 0, &H3FF) = 0 Then   'DI 1*1部sub
                            Top_Chk = HexToLong(Top_Text, Top_Text.Length)  '開始Adr,sub
                            Size_Chk = Val(Size_Text)
                            Next_Chk = Top_Chk + Size_Chk - 1
                            If Next_Chk > &H3FF Then CheckError = 3       ' - index overflow
                        ElseIf Numeric_Check_Sub(Top_Text, False, &H1000, &H13FF) = 0 Then   'DI 1*2部sub
                            Top_Chk = HexToLong(Top_Text, Top_Text.Length)  '開始Adr,sub
                            Size_Chk = Val(Size_Text)
                            Next_Chk = Top_Chk + Size_Chk - 1
                            If Next_Chk > &H13FF Then CheckError = 3       ' - index overflow

                        ElseIf Numeric_Check_Sub(Top_Text, False, &H2000, &H23FF) = 0 Then  'DI 1*3部sub
                            Top_Chk = HexToLong(Top_Text, Top_Text.Length)  '開始Adr,sub
                            Size_Chk = Val(Size_Text)
                            Next_Chk = Top_Chk + Size_Chk - 1
                            If Next_Chk > &H23FF Then CheckError = 3       ' - index overflow
                        ElseIf Numeric_Check_Sub(Top_Text, False, &H3000, &H33FF) = 0 Then  'DI 1*4部sub
                            Top_Chk = HexToLong(Top_Text, Top_Text.Length)  '開始Adr,sub
                            Size_Chk = Val(Size_Text)
                            Next_Chk = Top_Chk + Size_Chk - 1
                            If Next_Chk > &H33FF Then CheckError = 3       ' - index overflow

                        ElseIf Numeric_Check_Sub(Top_Text, False, &H4000, &H43FF) = 0 Then  'DI 1*5部sub
                            Top_Chk = HexToLong(Top_Text, Top_Text.Length)  '開始Adr,sub
                            Size_Chk = Val(Size_Text)
                            Next_Chk = Top_Chk + Size_Chk - 1
                            If Next_Chk > &H43FF Then CheckError = 3       ' - index overflow
                        ElseIf Numeric_Check_Sub(Top_Text, False, &H5000, &H53FF) = 0 Then  'DI 1*6部sub
                            Top_Chk = HexToLong(Top_Text, Top_Text.Length)  '開始Adr,sub
                            Size_Chk = Val(Size_Text)
                            Next_Chk = Top_Chk + Size_Chk - 1
                            If Next_Chk > &H53FF Then CheckError = 3       ' - index overflow

                        ElseIf Numeric_Check_Sub(Top_Text, False, &H6000, &H63FF) = 0 Then  'DI 1*7部sub
                            Top_Chk = HexToLong(Top_Text, Top_Text.Length)  '開始Adr,sub
                            Size_Chk = Val(Size_Text)
                            Next_Chk = Top_Chk + Size_Chk - 1
                            If Next_Chk > &H63FF Then CheckError = 3       ' - index overflow

                        ElseIf Numeric_Check_Sub(Top_Text, False, &H7000, &H73FF) = 0 Then  'DI 1*8部sub
                            Top_Chk = HexToLong(Top_Text, Top_Text.Length)  '開始Adr,sub
                            Size_Chk = Val(Size_Text)
                            Next_Chk = Top_Chk + Size_Chk - 1
                            If Next_Chk > &H73FF Then CheckError = 3       ' - index overflow

                        Else
                            CheckError = 1
                        End If
                        If CheckError = 0 Then
                            Top_Buf = Top_Chk
                            Size_Buf = Size_Chk
                        End If

                    Else
                        ' Types 4 and up accept only the first two windows, &H0..&H3FF and
                        ' &H1000..&H13FF.
                        If Numeric_Check_Sub(Top_Text, False, 0, &H3FF) = 0 Then   'DI 1*1部sub
                            Top_Chk = HexToLong(Top_Text, Top_Text.Length)  '開始Adr,sub
                            Size_Chk = Val(Size_Text)
                            Next_Chk = Top_Chk + Size_Chk - 1
                            If Next_Chk > &H3FF Then CheckError = 3       ' - index overflow
                        ElseIf Numeric_Check_Sub(Top_Text, False, &H1000, &H13FF) = 0 Then   'DI 1*2部sub
                            Top_Chk = HexToLong(Top_Text, Top_Text.Length)  '開始Adr,sub
                            Size_Chk = Val(Size_Text)
                            Next_Chk = Top_Chk + Size_Chk - 1
                            If Next_Chk > &H13FF Then CheckError = 3       ' - index overflow

                        Else
                            CheckError = 1
                        End If
                        If CheckError = 0 Then
                            Top_Buf = Top_Chk
                            Size_Buf = Size_Chk
                        End If
                    End If
                Else
                    CheckError = 2
                End If

            ' LOCAL INT input area: a single hex window starting at 0, up to &H7FFF for types
            ' below 4 and &H3FF for the rest, with a count of 1..727.
            Case 12     'INTカード入力点数(LOCAL INT)


                If C_Type < 4 Then      ' Type 3以下
                    If Numeric_Check_Sub(Size_Text, True, 1, &H2D7) = 0 Then  'サイズ

                        If Numeric_Check_Sub(Top_Text, False, 0, &H7FFF) = 0 Then   'DI 1*1部sub
                            Top_Chk = HexToLong(Top_Text, Top_Text.Length)  '開始Adr,sub
                            Size_Chk = Val(Size_Text)
                            Next_Chk = Top_Chk + Size_Chk - 1
                            If Next_Chk > &H7FFF Then CheckError = 3       ' - index overflow
                        Else
                            CheckError = 1
                        End If
                        If CheckError = 0 Then
                            Top_Buf = Top_Chk
                            Size_Buf = Size_Chk
                        End If
                    Else
                        CheckError = 2
                    End If

                Else            ' Type 3以外(通常のRIO対応)
                    If Numeric_Check_Sub(Size_Text, True, 1, &H2D7) = 0 Then  'サイズ
                        If Numeric_Check_Sub(Top_Text, False, 0, &H3FF) = 0 Then   'DI 1*1部sub
                            Top_Chk = HexToLong(Top_Text, Top_Text.Length)  '開始Adr,sub
                            Size_Chk = Val(Size_Text)
                            Next_Chk = Top_Chk + Size_Chk - 1
                            ' Example: start &H3F0 with size 16 ends at &H3FF and passes in the
                            ' smaller window; size 17 gives 3.
                            If Next_Chk > &H3FF Then CheckError = 3       ' - index overflow

                        Else
                            CheckError = 1
                        End If
                        If CheckError = 0 Then
                            Top_Buf = Top_Chk
                            Size_Buf = Size_Chk
                        End If
                    Else
                        CheckError = 2
                    End If

                End If


            ' INT card output area, with the start read with Val. Types below 4 allow a start of
            ' 0..&H9FF with a count of 1..727. Types 4 and up allow a start of 0..&H1FF with a
            ' count of 1..512.
            Case 13     'INTカード出力点数
                If C_Type < 4 Then   'タイプ3以前

                    If Numeric_Check_Sub(Size_Text, True, 1, &H2D7) = 0 Then  'サイズ

                        If Numeric_Check_Sub(Top_Text, True, 0, &H9FF) = 0 Then   '開始Adr 10進数
                            Top_Chk = Val(Top_Text)
                            Size_Chk = Val(Size_Text)
                            Next_Chk = Top_Chk + Size_Chk - 1
                            ' &HA00 - 1 equals &H9FF, the same top as the start check. Example:
                            ' start 2000 with size 560 ends at 2559 and passes; size 561 gives 3.
                            If Next_Chk > &HA00 - 1 Then CheckError = 3       ' - index overflow
                        Else
                            CheckError = 1
                        End If
                        If CheckError = 0 Then
                            Top_Buf = Top_Chk
                            Size_Buf = Size_Chk
                        End If
                    Else
                        CheckError = 2
                    End If

                Else
                    If Numeric_Check_Sub(Size_Text, True, 1, &H200) = 0 Then  'サイズ

                        If Numeric_Check_Sub(Top_Text, True, 0, &H1FF) = 0 Then   '開始Adr 10進数
                            Top_Chk = Val(Top_Text)
                            Size_Chk = Val(Size_Text)
                            Next_Chk = Top_Chk + Size_Chk - 1
                            If Next_Chk > &H1FF Then CheckError = 3       ' - index overflow
                        Else
                            CheckError = 1
                        End If
                        If CheckError = 0 Then
                            Top_Buf = Top_Chk
                            Size_Buf = Size_Chk
                        End If
                    Else
                        CheckError = 2
                    End If

                End If

            ' INT analog input area with a hex start. Type 0 allows 0..&H1FFFF and every other
            ' type 0..&H7FFF, both with a count of 1..727.
            Case 32     'INTアナログ 入力点数

                Select Case C_Type

                    Case 0 '56A,66L
                        If Numeric_Check_Sub(Size_Text, True, 1, &H2D7) = 0 Then  'サイズ
                            If Numeric_Check_Sub(Top_Text, False, 0, &H1FFFF) = 0 Then   '開始Adr Hex
                                Top_Chk = HexToLong(Top_Text, Top_Text.Length)  '開始Adr,sub
                                Size_Chk = Val(Size_Text)
                                Next_Chk = Top_Chk + Size_Chk - 1
                                ' Example: start &H1FFF0 with size 16 ends at &H1FFFF and passes;
                                ' size 17 gives 3.
                                If Next_Chk > &H1FFFF Then CheckError = 3       ' - index overflow
                            Else
                                CheckError = 1
                            End If
                            If CheckError = 0 Then
                                Top_Buf = Top_Chk
                                Size_Buf = Size_Chk
                            End If
                        Else
                            CheckError = 2
                        End If
                    Case Else
                        If Numeric_Check_Sub(Size_Text, True, 1, &H2D7) = 0 Then  'サイズ
                            If Numeric_Check_Sub(Top_Text, False, 0, &H7FFF) = 0 Then   '開始Adr Hex
                                Top_Chk = HexToLong(Top_Text, Top_Text.Length)  '開始Adr,sub
                                Size_Chk = Val(Size_Text)
                                Next_Chk = Top_Chk + Size_Chk - 1
                                If Next_Chk > &H7FFF Then CheckError = 3       ' - index overflow
                            Else
                                CheckError = 1
                            End If
                            If CheckError = 0 Then
                                Top_Buf = Top_Chk
                                Size_Buf = Size_Chk
                            End If
                        Else
                            CheckError = 2
                        End If

                End Select

            ' Split-address form with a two-character hex start in 0..&H7F and three card
            ' characters before it. The end check uses only the two-character start. On success,
            ' Top_Buf is the whole Top_Text read by HexToLong.
            Case 56, 57

                ' An empty start reports 1 ahead of the size check, which uses the 1..727 limit.
                If Top_Text.Length = 0 Then       '内容チェック
                    CheckError = 1
                ElseIf Numeric_Check_Sub(Size_Text, True, 1, &H2D7) <> 0 Then   'サイズ
                    CheckError = 2
                Else
                    ' Padding leaves at least five characters, so after the two-character start is
                    ' removed, Mid at TempBuf.Length - 2 still starts at 1 or later.
                    TempBuf = "0000" & Top_Text
                    ' Example: Top_Text "2540" gives "40" here, so Top_Chk is &H40. The card
                    ' characters checked below are "5", "2" and "0", from last to third-from-last.
                    If Numeric_Check_Sub(Microsoft.VisualBasic.Right$(TempBuf, 2), False, 0, &H7F) = 0 Then
                        Top_Chk = HexToLong(Microsoft.VisualBasic.Right$(TempBuf, 2), 2)        '開始アドレス
                        TempBuf = Microsoft.VisualBasic.Left$(TempBuf, TempBuf.Length - 2)        'カード下位アドレス1桁

                        ' Card characters: the last must be 0..&HA, the next 0..5, and the
                        ' third-from-last must be 0.
                        If Numeric_Check_Sub(Microsoft.VisualBasic.Mid(TempBuf, TempBuf.Length, 1), False, &H0, &HA) = 0 Then
                            If Numeric_Check_Sub(Microsoft.VisualBasic.Mid(TempBuf, TempBuf.Length - 1, 1), False, &H0, &H5) = 0 Then
                                If Numeric_Check_Sub(Microsoft.VisualBasic.Mid(TempBuf, TempBuf.Length - 2, 1), False, &H0, &H0) = 0 Then
                                    Size_Chk = Val(Size_Text)
                                    Next_Chk = Top_Chk + Size_Chk - 1
                                    ' Example: start &H40 with size 64 ends at &H7F and passes;
                                    ' size 65 gives 3.
                                    If Next_Chk > &H7F Then CheckError = 3  ' - index overflow
                                Else
                                    CheckError = 1
                                End If
                                If CheckError = 0 Then
                                    ' Top_Buf carries the full text value, card characters
                                    ' included, not Top_Chk.
                                    Top_Buf = HexToLong(Top_Text, Top_Text.Length)        'レジスタタイプ
                                    Size_Buf = Size_Chk
                                End If
                            Else
                                CheckError = 1
                            End If
                        Else
                            CheckError = 1
                        End If
                    Else
                        CheckError = 1
                    End If
                End If

            ' IO-Link area: a start of 0..&H7FF read with Val and a count of 1..727, with no
            ' module-type split.
            Case 35     'IOLINKサイズ

                If Numeric_Check_Sub(Size_Text, True, 1, &H2D7) = 0 Then  'サイズ
                    If Numeric_Check_Sub(Top_Text, True, 0, &H7FF) = 0 Then   '開始Adr 10進数
                        Top_Chk = Val(Top_Text)
                        Size_Chk = Val(Size_Text)
                        Next_Chk = Top_Chk + Size_Chk - 1
                        ' Example: start 2040 with size 8 ends at 2047 and passes; size 9 gives 3.
                        If Next_Chk > &H7FF Then CheckError = 3       ' - index overflow
                    Else
                        CheckError = 1
                    End If
                    If CheckError = 0 Then
                        Top_Buf = Top_Chk
                        Size_Buf = Size_Chk
                    End If
                Else
                    CheckError = 2
                End If

        End Select


        ' The result byte is the only sign of which check failed: 1 for the start, 2 for the size,
        ' 3 for an end past the window. A 0 does not guarantee the outputs were written if the
        ' area code or module type had no Case.
        IO_RangeCK = CheckError

    End Function
End Class
