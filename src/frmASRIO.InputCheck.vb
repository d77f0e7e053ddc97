' Checks the ASR I/O settings entered on the form for six connections and copies them into the
' shared IO_Send array. The result is True only when every check passes. For each connection, the
' receive area goes into slot 0 and each of ten send rows goes into the slot named by that row's
' area number. IOCK_Sub turns the chosen I/O text into a type code, and IO_RangeCK checks the top
' and size text for that slot. The first failure stops all checking and optionally shows a
' numbered message through Error_Disp. Text compare is on, so string equality tests here ignore
' letter case.
Option Compare Text
Option Strict Off
Option Explicit On
Partial Public Class frmASRIO
    Inherits System.Windows.Forms.Form
#Region "Inpデータチェック"
    ''' <summary>
    ''' ED_F only decides whether a failing check also calls Error_Disp. Passing False gives a
    ''' silent check with the same result and the same IO_Send contents. A False return leaves
    ''' connections after the failing one as Initialize left them, and the failing connection only
    ''' partly filled, so callers reading IO_Send should rely on it only after a True result.
    ''' </summary>
    Private Function InpData_Check_Sub(ByVal ED_F As Boolean) As Boolean
        ' Holds the code returned by IO_RangeCK. Zero lets the row pass and 1 to 3 each select a
        ' message. Any other nonzero value still fails the check but shows no message.
        Dim ErrCode As Integer
        ' Zero-based connection index, used both for the IO_Send element and, as SetNo + 1, for
        ' choosing which numbered control set to read.
        Dim SetNo As Integer
        ' Loop index reused by the reset loop, the outer side of the pairwise duplicate test and
        ' both row loops of each connection.
        Dim P As Short
        ' Inner index of the duplicate test; it always starts one past P, so each pair of rows is
        ' compared exactly once.
        Dim RS As Short
        ' Message prefix, built only when ED_F is True; for example, connection 3's receive area
        ' gives ASR I/O Area3. Receive Area.
        Dim ErrPrefix As String
        ' Running total for the send size limit, reset to 0 for each connection just before its
        ' tally.
        Dim Wk_Point As Long
        ' Slot index taken from a row's area number text. Val of blank text is 0, and with Option
        ' Strict Off the Double result is converted to Byte implicitly, so a value outside 0 to
        ' 255 raises an overflow at run time.
        Dim Area_No As Byte

        ' Success is assumed up front; every failure path sets False before jumping to the exit
        ' label, so reaching the end of the loops means all six connections passed.
        InpData_Check_Sub = True

        ' Initialize runs on all six entries before any connection is checked, so it also covers
        ' connections that a later failure never reaches.
        For P = 0 To 5
            IO_Send(P).Initialize()
        Next P

        ' Connections are checked in order 1 to 6 and the first failure ends the whole method, so
        ' a bad entry on connection 2 hides any errors on connections 3 to 6.
        For SetNo = 0 To 5
            ' Dotted members inside this With refer to IO_Send(SetNo); the size tally further down
            ' names IO_Send(SetNo) directly, which is the same element.
            With IO_Send(SetNo)
                ' Connect_No is the one-based number shown in every message; SetNo 0 gives 1, and
                ' Format(1, "0") turns it into the text 1.
                .Connect_No = SetNo + 1
                ' Each case reads its own numbered set of controls: Rec_IOCombo_n, RecTop_n,
                ' RecSize_n and the SendNo_n, SendIO_n, SendTop_n and SendSize_n arrays. All six
                ' branches run the same steps, so a change to one branch has to be made in all
                ' six.
                Select Case SetNo + 1
                    Case 1
                        ' The receive area always uses slot 0. A blank I/O selection marks the
                        ' slot unused with type 255 and zero size and top, and range checking is
                        ' skipped.
                        If Rec_IOCombo_1.Text = "" Then
                            .IO_Type(0) = 255
                            .IO_Size(0) = 0
                            .IO_TopNo(0) = 0
                        Else
                            ' IOCK_Sub turns the selected I/O text into the numeric type code that
                            ' both IO_RangeCK and the send size tally work from.
                            .IO_Type(0) = IOCK_Sub(Rec_IOCombo_1.Text)
                            ' IO_RangeCK gets the CPU type, the type code and the raw top and size
                            ' text, along with the slot's top and size members. The last argument
                            ' is 0 here for the receive area and 1 for send rows.
                            ErrCode = IO_RangeCK(CPU_Type, .IO_Type(0), RecTop_1.Text, RecSize_1.Text, .IO_TopNo(0), .IO_Size(0), 0)
                            If ErrCode <> 0 Then
                                If ED_F = True Then
                                    ErrPrefix = "ASR I/O Area" & Format(.Connect_No, "0") & ". Receive Area."
                                    ' Codes 1, 2 and 3 map to messages 8706, 8707 and 8708 for the
                                    ' receive area; the connection number goes both inside the
                                    ' prefix and as a separate argument.
                                    Select Case ErrCode
                                        Case 1
                                            Error_Disp(224, 8706, ErrPrefix, Format(.Connect_No, "0"))
                                        Case 2
                                            Error_Disp(224, 8707, ErrPrefix, Format(.Connect_No, "0"))
                                        Case 3
                                            Error_Disp(224, 8708, ErrPrefix, Format(.Connect_No, "0"))
                                    End Select
                                End If
                                ' The result is cleared even when ED_F is False, so a silent check
                                ' still reports failure.
                                InpData_Check_Sub = False
                                GoTo InpData_Check_Sub_Exit
                            End If
                        End If

                        'I/O Range Check(Send)
                        'I/O Range Duplication Check(0～9)
                        For P = 0 To 8
                            ' Pairwise test of the ten area number fields, comparing P from 0 to 8
                            ' against every later row (45 comparisons). It runs before any send
                            ' row is stored, so duplicate numbers are rejected before two rows
                            ' could write the same slot.
                            For RS = P + 1 To 9
                                ' The comparison is on the raw text and ignores case under Option
                                ' Compare Text; two blank area number fields are equal and also
                                ' fail here.
                                If SendNo_1(P).Text = SendNo_1(RS).Text Then
                                    If ED_F = True Then
                                        ErrPrefix = "ASR I/O Area" & Format(.Connect_No, "0") & ". Send Area."
                                        ' Message 8966 takes only the prefix, without the separate
                                        ' connection number argument that the other messages get.
                                        Error_Disp(224, 8966, ErrPrefix)
                                    End If
                                    InpData_Check_Sub = False
                                    GoTo InpData_Check_Sub_Exit
                                End If
                            Next RS
                        Next P

                        For P = 0 To 9
                            ' The slot comes from the row's area number, not from P, so the order
                            ' of rows on the form does not decide where a send area is stored.
                            Area_No = Val(SendNo_1(P).Text)
                            ' A blank I/O selection marks the slot unused, just as for the receive
                            ' area, and the row's top and size text is then ignored.
                            If SendIO_1(P).Text = "" Then
                                .IO_Type(Area_No) = 255
                                .IO_Size(Area_No) = 0
                                .IO_TopNo(Area_No) = 0
                            Else
                                .IO_Type(Area_No) = IOCK_Sub(SendIO_1(P).Text)
                                ' Same range check as the receive area but with 1 as the last
                                ' argument; the results go to the slot chosen by Area_No.
                                ErrCode = IO_RangeCK(CPU_Type, .IO_Type(Area_No), SendTop_1(P).Text, SendSize_1(P).Text, .IO_TopNo(Area_No), .IO_Size(Area_No), 1)
                                If ErrCode <> 0 Then
                                    If ED_F = True Then
                                        ' Send messages name the slot; connection 1 with area
                                        ' number 4 gives ASR I/O Area1. Send Area No.4.
                                        ErrPrefix = "ASR I/O Area" & Format(.Connect_No, "0") & ". Send Area No." & Format(Area_No, "0")
                                        ' Codes 1 to 3 map to messages 8962 to 8964 for send rows;
                                        ' other nonzero codes fail without a message.
                                        Select Case ErrCode
                                            Case 1
                                                Error_Disp(224, 8962, ErrPrefix, Format(.Connect_No, "0"))
                                            Case 2
                                                Error_Disp(224, 8963, ErrPrefix, Format(.Connect_No, "0"))
                                            Case 3
                                                Error_Disp(224, 8964, ErrPrefix, Format(.Connect_No, "0"))
                                        End Select
                                    End If
                                    InpData_Check_Sub = False
                                    GoTo InpData_Check_Sub_Exit
                                End If
                            End If

                        Next P

                        'ASR Send 16 Check
                        Wk_Point = 0

                        ' Second pass over the same ten rows, run only after every row has been
                        ' stored, so the tally reads the type and size just set by the loop above.
                        For P = 0 To 9
                            Area_No = Val(SendNo_1(P).Text)
                            ' Rows with a blank I/O selection add nothing, and the receive area in
                            ' slot 0 is never part of this total.
                            If SendIO_1(P).Text = "" Then
                            Else
                                ' Type codes fall into two groups that are counted differently;
                                ' any code outside both lists adds nothing to the total.
                                Select Case IO_Send(SetNo).IO_Type(Area_No)
                                    Case 0, 1, 2, 3, 4, 5, 6, 14, 15, 34, 48, 49
                                        ' First group: size divided by 8, rounded up by the Mod
                                        ' test below. A size of 20 gives 20 \ 8 = 2 and 20 Mod 8 =
                                        ' 4, so 3 is added; a size of 16 adds exactly 2.
                                        Wk_Point = Wk_Point + IO_Send(SetNo).IO_Size(Area_No) \ 8
                                        If IO_Send(SetNo).IO_Size(Area_No) Mod 8 > 0 Then
                                            Wk_Point = Wk_Point + 1
                                        End If
                                    Case 8, 9, 10, 11, 12, 13, 32, 35, 56, 57
                                        ' Second group: two per size unit with no rounding, so a
                                        ' size of 100 adds 200.
                                        Wk_Point = Wk_Point + IO_Send(SetNo).IO_Size(Area_No) * 2
                                    Case Else
                                End Select
                            End If
                        Next P

                        ' The limit is checked only after all ten rows are summed, so 1454 passes
                        ' and 1455 fails. For example, a second-group size of 700 adds 1400 and a
                        ' first-group size of 432 adds 54, giving exactly 1454; a size of 433
                        ' instead adds 55 and fails.
                        If Wk_Point > 1454 Then
                            If ED_F = True Then
                                ErrPrefix = "ASR I/O Area" & Format(.Connect_No, "0") & ". Send Area."
                                ' Message 8965 names only the connection, not which row pushed the
                                ' total over the limit.
                                Error_Disp(224, 8965, ErrPrefix, Format(.Connect_No, "0"))
                            End If
                            InpData_Check_Sub = False
                            GoTo InpData_Check_Sub_Exit
                        End If

                    ' Connection 2 runs the same four steps as connection 1: receive check,
                    ' duplicate test, row storage and size tally, reading the controls that end in
                    ' _2.
                    Case 2
                        ' An empty receive selection leaves connection 2's slot 0 unused but still
                        ' lets its send rows be checked.
                        If Rec_IOCombo_2.Text = "" Then
                            .IO_Type(0) = 255
                            .IO_Size(0) = 0
                            .IO_TopNo(0) = 0
                        Else
                            .IO_Type(0) = IOCK_Sub(Rec_IOCombo_2.Text)
                            ' The receive check finishes before the send duplicates are examined,
                            ' so when both are wrong only the receive message appears.
                            ErrCode = IO_RangeCK(CPU_Type, .IO_Type(0), RecTop_2.Text, RecSize_2.Text, .IO_TopNo(0), .IO_Size(0), 0)
                            If ErrCode <> 0 Then
                                If ED_F = True Then
                                    ErrPrefix = "ASR I/O Area" & Format(.Connect_No, "0") & ". Receive Area."
                                    Select Case ErrCode
                                        Case 1
                                            Error_Disp(224, 8706, ErrPrefix, Format(.Connect_No, "0"))
                                        Case 2
                                            Error_Disp(224, 8707, ErrPrefix, Format(.Connect_No, "0"))
                                        Case 3
                                            Error_Disp(224, 8708, ErrPrefix, Format(.Connect_No, "0"))
                                    End Select
                                End If
                                InpData_Check_Sub = False
                                GoTo InpData_Check_Sub_Exit
                            End If
                        End If

                        'I/O Range Check(Send)
                        'I/O Range Duplication Check(0～9)
                        For P = 0 To 8
                            For RS = P + 1 To 9
                                ' Only SendNo_2 fields are compared with each other; the same
                                ' numbers on different connections are allowed, since each
                                ' connection fills its own IO_Send element.
                                If SendNo_2(P).Text = SendNo_2(RS).Text Then
                                    If ED_F = True Then
                                        ErrPrefix = "ASR I/O Area" & Format(.Connect_No, "0") & ". Send Area."
                                        Error_Disp(224, 8966, ErrPrefix)
                                    End If
                                    InpData_Check_Sub = False
                                    GoTo InpData_Check_Sub_Exit
                                End If
                            Next RS
                        Next P

                        For P = 0 To 9
                            Area_No = Val(SendNo_2(P).Text)
                            ' Blank rows are still written, so the slot named by the row gets 255,
                            ' 0, 0 over whatever Initialize left there.
                            If SendIO_2(P).Text = "" Then
                                .IO_Type(Area_No) = 255
                                .IO_Size(Area_No) = 0
                                .IO_TopNo(Area_No) = 0
                            Else
                                .IO_Type(Area_No) = IOCK_Sub(SendIO_2(P).Text)
                                ' A failure here stops at this row; later rows of connection 2 and
                                ' all of connections 3 to 6 keep what Initialize left.
                                ErrCode = IO_RangeCK(CPU_Type, .IO_Type(Area_No), SendTop_2(P).Text, SendSize_2(P).Text, .IO_TopNo(Area_No), .IO_Size(Area_No), 1)
                                If ErrCode <> 0 Then
                                    If ED_F = True Then
                                        ErrPrefix = "ASR I/O Area" & Format(.Connect_No, "0") & ". Send Area No." & Format(Area_No, "0")
                                        Select Case ErrCode
                                            Case 1
                                                Error_Disp(224, 8962, ErrPrefix, Format(.Connect_No, "0"))
                                            Case 2
                                                Error_Disp(224, 8963, ErrPrefix, Format(.Connect_No, "0"))
                                            Case 3
                                                Error_Disp(224, 8964, ErrPrefix, Format(.Connect_No, "0"))
                                        End Select
                                    End If
                                    InpData_Check_Sub = False
                                    GoTo InpData_Check_Sub_Exit
                                End If
                            End If

                        Next P

                        'ASR Send 16 Check
                        Wk_Point = 0

                        For P = 0 To 9
                            Area_No = Val(SendNo_2(P).Text)
                            If SendIO_2(P).Text = "" Then
                            Else
                                Select Case IO_Send(SetNo).IO_Type(Area_No)
                                    Case 0, 1, 2, 3, 4, 5, 6, 14, 15, 34, 48, 49
                                        ' With a first-group size of 1, 1 \ 8 is 0 and the Mod
                                        ' test adds 1, so any nonzero size in this group counts at
                                        ' least 1.
                                        Wk_Point = Wk_Point + IO_Send(SetNo).IO_Size(Area_No) \ 8
                                        If IO_Send(SetNo).IO_Size(Area_No) Mod 8 > 0 Then
                                            Wk_Point = Wk_Point + 1
                                        End If
                                    Case 8, 9, 10, 11, 12, 13, 32, 35, 56, 57
                                        Wk_Point = Wk_Point + IO_Send(SetNo).IO_Size(Area_No) * 2
                                    Case Else
                                End Select
                            End If
                        Next P

                        ' Each connection has its own total, reset before its tally, so the limit
                        ' applies per connection rather than across all six.
                        If Wk_Point > 1454 Then
                            If ED_F = True Then
                                ErrPrefix = "ASR I/O Area" & Format(.Connect_No, "0") & ". Send Area."
                                Error_Disp(224, 8965, ErrPrefix, Format(.Connect_No, "0"))
                            End If
                            InpData_Check_Sub = False
                            GoTo InpData_Check_Sub_Exit
                        End If

                    ' Connection 3 mirrors connection 1, reading the controls that end in _3.
                    Case 3
                        If Rec_IOCombo_3.Text = "" Then
                            .IO_Type(0) = 255
                            .IO_Size(0) = 0
                            .IO_TopNo(0) = 0
                        Else
                            .IO_Type(0) = IOCK_Sub(Rec_IOCombo_3.Text)
                            ' A receive failure here can only happen after connections 1 and 2
                            ' have fully passed and been stored.
                            ErrCode = IO_RangeCK(CPU_Type, .IO_Type(0), RecTop_3.Text, RecSize_3.Text, .IO_TopNo(0), .IO_Size(0), 0)
                            If ErrCode <> 0 Then
                                If ED_F = True Then
                                    ErrPrefix = "ASR I/O Area" & Format(.Connect_No, "0") & ". Receive Area."
                                    Select Case ErrCode
                                        Case 1
                                            Error_Disp(224, 8706, ErrPrefix, Format(.Connect_No, "0"))
                                        Case 2
                                            Error_Disp(224, 8707, ErrPrefix, Format(.Connect_No, "0"))
                                        Case 3
                                            Error_Disp(224, 8708, ErrPrefix, Format(.Connect_No, "0"))
                                    End Select
                                End If
                                InpData_Check_Sub = False
                                GoTo InpData_Check_Sub_Exit
                            End If
                        End If

                        'I/O Range Check(Send)
                        'I/O Range Duplication Check(0～9)
                        For P = 0 To 8
                            For RS = P + 1 To 9
                                ' The first equal pair found ends the test, searching lowest P
                                ' first and then lowest RS.
                                If SendNo_3(P).Text = SendNo_3(RS).Text Then
                                    If ED_F = True Then
                                        ErrPrefix = "ASR I/O Area" & Format(.Connect_No, "0") & ". Send Area."
                                        Error_Disp(224, 8966, ErrPrefix)
                                    End If
                                    InpData_Check_Sub = False
                                    GoTo InpData_Check_Sub_Exit
                                End If
                            Next RS
                        Next P

                        For P = 0 To 9
                            Area_No = Val(SendNo_3(P).Text)
                            If SendIO_3(P).Text = "" Then
                                .IO_Type(Area_No) = 255
                                .IO_Size(Area_No) = 0
                                .IO_TopNo(Area_No) = 0
                            Else
                                .IO_Type(Area_No) = IOCK_Sub(SendIO_3(P).Text)
                                ' ErrCode is overwritten by each call, so only the current row's
                                ' result is tested.
                                ErrCode = IO_RangeCK(CPU_Type, .IO_Type(Area_No), SendTop_3(P).Text, SendSize_3(P).Text, .IO_TopNo(Area_No), .IO_Size(Area_No), 1)
                                If ErrCode <> 0 Then
                                    If ED_F = True Then
                                        ErrPrefix = "ASR I/O Area" & Format(.Connect_No, "0") & ". Send Area No." & Format(Area_No, "0")
                                        Select Case ErrCode
                                            Case 1
                                                Error_Disp(224, 8962, ErrPrefix, Format(.Connect_No, "0"))
                                            Case 2
                                                Error_Disp(224, 8963, ErrPrefix, Format(.Connect_No, "0"))
                                            Case 3
                                                Error_Disp(224, 8964, ErrPrefix, Format(.Connect_No, "0"))
                                        End Select
                                    End If
                                    InpData_Check_Sub = False
                                    GoTo InpData_Check_Sub_Exit
                                End If
                            End If

                        Next P

                        'ASR Send 16 Check
                        Wk_Point = 0

                        For P = 0 To 9
                            Area_No = Val(SendNo_3(P).Text)
                            If SendIO_3(P).Text = "" Then
                            Else
                                Select Case IO_Send(SetNo).IO_Type(Area_No)
                                    Case 0, 1, 2, 3, 4, 5, 6, 14, 15, 34, 48, 49
                                        Wk_Point = Wk_Point + IO_Send(SetNo).IO_Size(Area_No) \ 8
                                        If IO_Send(SetNo).IO_Size(Area_No) Mod 8 > 0 Then
                                            Wk_Point = Wk_Point + 1
                                        End If
                                    Case 8, 9, 10, 11, 12, 13, 32, 35, 56, 57
                                        ' Second-group sizes are doubled as they are, so a single
                                        ' row of size 727 adds 1454 and alone reaches the limit
                                        ' exactly.
                                        Wk_Point = Wk_Point + IO_Send(SetNo).IO_Size(Area_No) * 2
                                    Case Else
                                End Select
                            End If
                        Next P

                        If Wk_Point > 1454 Then
                            If ED_F = True Then
                                ErrPrefix = "ASR I/O Area" & Format(.Connect_No, "0") & ". Send Area."
                                Error_Disp(224, 8965, ErrPrefix, Format(.Connect_No, "0"))
                            End If
                            InpData_Check_Sub = False
                            GoTo InpData_Check_Sub_Exit
                        End If

                    ' Connection 4 mirrors connection 1, reading the controls that end in _4.
                    Case 4
                        If Rec_IOCombo_4.Text = "" Then
                            .IO_Type(0) = 255
                            .IO_Size(0) = 0
                            .IO_TopNo(0) = 0
                        Else
                            .IO_Type(0) = IOCK_Sub(Rec_IOCombo_4.Text)
                            ' The receive result for connection 4 goes to IO_Send(3), slot 0,
                            ' because SetNo is 3 in this branch.
                            ErrCode = IO_RangeCK(CPU_Type, .IO_Type(0), RecTop_4.Text, RecSize_4.Text, .IO_TopNo(0), .IO_Size(0), 0)
                            If ErrCode <> 0 Then
                                If ED_F = True Then
                                    ErrPrefix = "ASR I/O Area" & Format(.Connect_No, "0") & ". Receive Area."
                                    Select Case ErrCode
                                        Case 1
                                            Error_Disp(224, 8706, ErrPrefix, Format(.Connect_No, "0"))
                                        Case 2
                                            Error_Disp(224, 8707, ErrPrefix, Format(.Connect_No, "0"))
                                        Case 3
                                            Error_Disp(224, 8708, ErrPrefix, Format(.Connect_No, "0"))
                                    End Select
                                End If
                                InpData_Check_Sub = False
                                GoTo InpData_Check_Sub_Exit
                            End If
                        End If

                        'I/O Range Check(Send)
                        'I/O Range Duplication Check(0～9)
                        For P = 0 To 8
                            For RS = P + 1 To 9
                                ' Duplicate numbers stop connection 4 before any of its send rows
                                ' are written, so its send slots keep what Initialize left.
                                If SendNo_4(P).Text = SendNo_4(RS).Text Then
                                    If ED_F = True Then
                                        ErrPrefix = "ASR I/O Area" & Format(.Connect_No, "0") & ". Send Area."
                                        Error_Disp(224, 8966, ErrPrefix)
                                    End If
                                    InpData_Check_Sub = False
                                    GoTo InpData_Check_Sub_Exit
                                End If
                            Next RS
                        Next P

                        For P = 0 To 9
                            Area_No = Val(SendNo_4(P).Text)
                            If SendIO_4(P).Text = "" Then
                                .IO_Type(Area_No) = 255
                                .IO_Size(Area_No) = 0
                                .IO_TopNo(Area_No) = 0
                            Else
                                .IO_Type(Area_No) = IOCK_Sub(SendIO_4(P).Text)
                                ' The type code stored just above is passed straight into the
                                ' range check, so a blank or unknown selection mapping from
                                ' IOCK_Sub is handled inside IO_RangeCK.
                                ErrCode = IO_RangeCK(CPU_Type, .IO_Type(Area_No), SendTop_4(P).Text, SendSize_4(P).Text, .IO_TopNo(Area_No), .IO_Size(Area_No), 1)
                                If ErrCode <> 0 Then
                                    If ED_F = True Then
                                        ErrPrefix = "ASR I/O Area" & Format(.Connect_No, "0") & ". Send Area No." & Format(Area_No, "0")
                                        Select Case ErrCode
                                            Case 1
                                                Error_Disp(224, 8962, ErrPrefix, Format(.Connect_No, "0"))
                                            Case 2
                                                Error_Disp(224, 8963, ErrPrefix, Format(.Connect_No, "0"))
                                            Case 3
                                                Error_Disp(224, 8964, ErrPrefix, Format(.Connect_No, "0"))
                                        End Select
                                    End If
                                    InpData_Check_Sub = False
                                    GoTo InpData_Check_Sub_Exit
                                End If
                            End If

                        Next P

                        'ASR Send 16 Check
                        Wk_Point = 0

                        For P = 0 To 9
                            Area_No = Val(SendNo_4(P).Text)
                            If SendIO_4(P).Text = "" Then
                            Else
                                Select Case IO_Send(SetNo).IO_Type(Area_No)
                                    Case 0, 1, 2, 3, 4, 5, 6, 14, 15, 34, 48, 49
                                        Wk_Point = Wk_Point + IO_Send(SetNo).IO_Size(Area_No) \ 8
                                        If IO_Send(SetNo).IO_Size(Area_No) Mod 8 > 0 Then
                                            Wk_Point = Wk_Point + 1
                                        End If
                                    Case 8, 9, 10, 11, 12, 13, 32, 35, 56, 57
                                        ' The same doubling applies here: two second-group rows of
                                        ' size 400 each add 800, giving 1600, which fails the
                                        ' limit below.
                                        Wk_Point = Wk_Point + IO_Send(SetNo).IO_Size(Area_No) * 2
                                    Case Else
                                End Select
                            End If
                        Next P

                        If Wk_Point > 1454 Then
                            If ED_F = True Then
                                ErrPrefix = "ASR I/O Area" & Format(.Connect_No, "0") & ". Send Area."
                                Error_Disp(224, 8965, ErrPrefix, Format(.Connect_No, "0"))
                            End If
                            InpData_Check_Sub = False
                            GoTo InpData_Check_Sub_Exit
                        End If

                    ' Connection 5 mirrors connection 1, reading the controls that end in _5.
                    Case 5
                        If Rec_IOCombo_5.Text = "" Then
                            .IO_Type(0) = 255
                            .IO_Size(0) = 0
                            .IO_TopNo(0) = 0
                        Else
                            .IO_Type(0) = IOCK_Sub(Rec_IOCombo_5.Text)
                            ' Failing here leaves connections 1 to 4 fully stored and connection 5
                            ' with only the reset from Initialize.
                            ErrCode = IO_RangeCK(CPU_Type, .IO_Type(0), RecTop_5.Text, RecSize_5.Text, .IO_TopNo(0), .IO_Size(0), 0)
                            If ErrCode <> 0 Then
                                If ED_F = True Then
                                    ErrPrefix = "ASR I/O Area" & Format(.Connect_No, "0") & ". Receive Area."
                                    Select Case ErrCode
                                        Case 1
                                            Error_Disp(224, 8706, ErrPrefix, Format(.Connect_No, "0"))
                                        Case 2
                                            Error_Disp(224, 8707, ErrPrefix, Format(.Connect_No, "0"))
                                        Case 3
                                            Error_Disp(224, 8708, ErrPrefix, Format(.Connect_No, "0"))
                                    End Select
                                End If
                                InpData_Check_Sub = False
                                GoTo InpData_Check_Sub_Exit
                            End If
                        End If

                        'I/O Range Check(Send)
                        'I/O Range Duplication Check(0～9)
                        For P = 0 To 8
                            For RS = P + 1 To 9
                                ' A field left blank on two rows of connection 5 counts as a
                                ' duplicate, just like two equal numbers.
                                If SendNo_5(P).Text = SendNo_5(RS).Text Then
                                    If ED_F = True Then
                                        ErrPrefix = "ASR I/O Area" & Format(.Connect_No, "0") & ". Send Area."
                                        Error_Disp(224, 8966, ErrPrefix)
                                    End If
                                    InpData_Check_Sub = False
                                    GoTo InpData_Check_Sub_Exit
                                End If
                            Next RS
                        Next P

                        For P = 0 To 9
                            Area_No = Val(SendNo_5(P).Text)
                            If SendIO_5(P).Text = "" Then
                                .IO_Type(Area_No) = 255
                                .IO_Size(Area_No) = 0
                                .IO_TopNo(Area_No) = 0
                            Else
                                .IO_Type(Area_No) = IOCK_Sub(SendIO_5(P).Text)
                                ' Failing here names the slot number in the prefix, taken from
                                ' Area_No rather than from the row position P.
                                ErrCode = IO_RangeCK(CPU_Type, .IO_Type(Area_No), SendTop_5(P).Text, SendSize_5(P).Text, .IO_TopNo(Area_No), .IO_Size(Area_No), 1)
                                If ErrCode <> 0 Then
                                    If ED_F = True Then
                                        ErrPrefix = "ASR I/O Area" & Format(.Connect_No, "0") & ". Send Area No." & Format(Area_No, "0")
                                        Select Case ErrCode
                                            Case 1
                                                Error_Disp(224, 8962, ErrPrefix, Format(.Connect_No, "0"))
                                            Case 2
                                                Error_Disp(224, 8963, ErrPrefix, Format(.Connect_No, "0"))
                                            Case 3
                                                Error_Disp(224, 8964, ErrPrefix, Format(.Connect_No, "0"))
                                        End Select
                                    End If
                                    InpData_Check_Sub = False
                                    GoTo InpData_Check_Sub_Exit
                                End If
                            End If

                        Next P

                        'ASR Send 16 Check
                        Wk_Point = 0

                        For P = 0 To 9
                            Area_No = Val(SendNo_5(P).Text)
                            If SendIO_5(P).Text = "" Then
                            Else
                                Select Case IO_Send(SetNo).IO_Type(Area_No)
                                    Case 0, 1, 2, 3, 4, 5, 6, 14, 15, 34, 48, 49
                                        Wk_Point = Wk_Point + IO_Send(SetNo).IO_Size(Area_No) \ 8
                                        If IO_Send(SetNo).IO_Size(Area_No) Mod 8 > 0 Then
                                            Wk_Point = Wk_Point + 1
                                        End If
                                    Case 8, 9, 10, 11, 12, 13, 32, 35, 56, 57
                                        ' Types in neither list, such as code 7, are skipped by
                                        ' Case Else and add nothing.
                                        Wk_Point = Wk_Point + IO_Send(SetNo).IO_Size(Area_No) * 2
                                    Case Else
                                End Select
                            End If
                        Next P

                        If Wk_Point > 1454 Then
                            If ED_F = True Then
                                ErrPrefix = "ASR I/O Area" & Format(.Connect_No, "0") & ". Send Area."
                                Error_Disp(224, 8965, ErrPrefix, Format(.Connect_No, "0"))
                            End If
                            InpData_Check_Sub = False
                            GoTo InpData_Check_Sub_Exit
                        End If

                    ' Connection 6 is the last branch and mirrors connection 1, reading the
                    ' controls that end in _6.
                    Case 6
                        If Rec_IOCombo_6.Text = "" Then
                            .IO_Type(0) = 255
                            .IO_Size(0) = 0
                            .IO_TopNo(0) = 0
                        Else
                            .IO_Type(0) = IOCK_Sub(Rec_IOCombo_6.Text)
                            ' The receive top and size for the last connection land in IO_Send(5),
                            ' slot 0.
                            ErrCode = IO_RangeCK(CPU_Type, .IO_Type(0), RecTop_6.Text, RecSize_6.Text, .IO_TopNo(0), .IO_Size(0), 0)
                            If ErrCode <> 0 Then
                                If ED_F = True Then
                                    ErrPrefix = "ASR I/O Area" & Format(.Connect_No, "0") & ". Receive Area."
                                    Select Case ErrCode
                                        Case 1
                                            Error_Disp(224, 8706, ErrPrefix, Format(.Connect_No, "0"))
                                        Case 2
                                            Error_Disp(224, 8707, ErrPrefix, Format(.Connect_No, "0"))
                                        Case 3
                                            Error_Disp(224, 8708, ErrPrefix, Format(.Connect_No, "0"))
                                    End Select
                                End If
                                InpData_Check_Sub = False
                                GoTo InpData_Check_Sub_Exit
                            End If
                        End If

                        'I/O Range Check(Send)
                        'I/O Range Duplication Check(0～9)
                        For P = 0 To 8
                            For RS = P + 1 To 9
                                ' As on every connection, only text equality is tested; the
                                ' duplicate check does not look at the I/O type or size of the
                                ' rows.
                                If SendNo_6(P).Text = SendNo_6(RS).Text Then
                                    If ED_F = True Then
                                        ErrPrefix = "ASR I/O Area" & Format(.Connect_No, "0") & ". Send Area."
                                        Error_Disp(224, 8966, ErrPrefix)
                                    End If
                                    InpData_Check_Sub = False
                                    GoTo InpData_Check_Sub_Exit
                                End If
                            Next RS
                        Next P

                        For P = 0 To 9
                            Area_No = Val(SendNo_6(P).Text)
                            If SendIO_6(P).Text = "" Then
                                .IO_Type(Area_No) = 255
                                .IO_Size(Area_No) = 0
                                .IO_TopNo(Area_No) = 0
                            Else
                                .IO_Type(Area_No) = IOCK_Sub(SendIO_6(P).Text)
                                ' A failure on this last connection still returns False, even
                                ' though connections 1 to 5 passed and were stored.
                                ErrCode = IO_RangeCK(CPU_Type, .IO_Type(Area_No), SendTop_6(P).Text, SendSize_6(P).Text, .IO_TopNo(Area_No), .IO_Size(Area_No), 1)
                                If ErrCode <> 0 Then
                                    If ED_F = True Then
                                        ErrPrefix = "ASR I/O Area" & Format(.Connect_No, "0") & ". Send Area No." & Format(Area_No, "0")
                                        Select Case ErrCode
                                            Case 1
                                                Error_Disp(224, 8962, ErrPrefix, Format(.Connect_No, "0"))
                                            Case 2
                                                Error_Disp(224, 8963, ErrPrefix, Format(.Connect_No, "0"))
                                            Case 3
                                                Error_Disp(224, 8964, ErrPrefix, Format(.Connect_No, "0"))
                                        End Select
                                    End If
                                    InpData_Check_Sub = False
                                    GoTo InpData_Check_Sub_Exit
                                End If
                            End If

                        Next P

                        'ASR Send 16 Check
                        Wk_Point = 0

                        For P = 0 To 9
                            Area_No = Val(SendNo_6(P).Text)
                            If SendIO_6(P).Text = "" Then
                            Else
                                Select Case IO_Send(SetNo).IO_Type(Area_No)
                                    Case 0, 1, 2, 3, 4, 5, 6, 14, 15, 34, 48, 49
                                        Wk_Point = Wk_Point + IO_Send(SetNo).IO_Size(Area_No) \ 8
                                        If IO_Send(SetNo).IO_Size(Area_No) Mod 8 > 0 Then
                                            Wk_Point = Wk_Point + 1
                                        End If
                                    Case 8, 9, 10, 11, 12, 13, 32, 35, 56, 57
                                        Wk_Point = Wk_Point + IO_Send(SetNo).IO_Size(Area_No) * 2
                                    Case Else
                                End Select
                            End If
                        Next P

                        ' Passing this check on connection 6 is the final test; the loop then ends
                        ' and the method returns True.
                        If Wk_Point > 1454 Then
                            If ED_F = True Then
                                ErrPrefix = "ASR I/O Area" & Format(.Connect_No, "0") & ". Send Area."
                                Error_Disp(224, 8965, ErrPrefix, Format(.Connect_No, "0"))
                            End If
                            InpData_Check_Sub = False
                            GoTo InpData_Check_Sub_Exit
                        End If

                End Select

            End With

        Next SetNo

' Single exit point: each failure jumps here after setting False, and the normal path falls
' through after the sixth connection with the result still True.
InpData_Check_Sub_Exit:

    End Function
#End Region

End Class
