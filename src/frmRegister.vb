''' <summary>
''' Shows a grid of 35 named registers and, on request, reads their values and displays them. Load
''' puts the names from ComReg_Name into columns 0 and 2. The read button calls InitComm, and then a
''' serial or Ethernet read, chosen by Ser_Ins_F, fills a 256-byte buffer. R_Disp_Sub writes that
''' buffer into the value columns 1 and 3. The port is closed after a successful read and again when
''' the form closes.
''' </summary>
Public Class frmRegister
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Guards the Load setup so that the grid is filled only on the first Load of this form
    ''' instance.
    ''' </summary>
    Dim IsInitializing As Boolean = True

    '******************************************************************************
    '
    '       イベント処理
    '
    '******************************************************************************
    Private Sub frmRegister_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim LP_CNT As Short

        If IsInitializing = True Then
            ' The twenty rows hold two halves side by side: names 0–19 in column 0 and names 20–34
            ' in column 2, leaving rows 15–19 of column 2 blank.
            DataGridView1.RowCount = 20

            ' Columns 2 and 3, which hold the second half, get an ivory background to set them
            ' apart from columns 0 and 1.
            For LP_CNT = 2 To 3
                DataGridView1.Columns(LP_CNT).DefaultCellStyle.BackColor = Color.Ivory
            Next LP_CNT
            DataGridView1(0, 0).Value = ComReg_Name(0)
            DataGridView1(0, 1).Value = ComReg_Name(1)
            DataGridView1(0, 2).Value = ComReg_Name(2)
            DataGridView1(0, 3).Value = ComReg_Name(3)
            DataGridView1(0, 4).Value = ComReg_Name(4)
            DataGridView1(0, 5).Value = ComReg_Name(5)
            DataGridView1(0, 6).Value = ComReg_Name(6)
            DataGridView1(0, 7).Value = ComReg_Name(7)
            DataGridView1(0, 8).Value = ComReg_Name(8)
            DataGridView1(0, 9).Value = ComReg_Name(9)
            DataGridView1(0, 10).Value = ComReg_Name(10)
            DataGridView1(0, 11).Value = ComReg_Name(11)
            DataGridView1(0, 12).Value = ComReg_Name(12)
            DataGridView1(0, 13).Value = ComReg_Name(13)
            DataGridView1(0, 14).Value = ComReg_Name(14)
            DataGridView1(0, 15).Value = ComReg_Name(15)
            DataGridView1(0, 16).Value = ComReg_Name(16)
            DataGridView1(0, 17).Value = ComReg_Name(17)
            DataGridView1(0, 18).Value = ComReg_Name(18)
            DataGridView1(0, 19).Value = ComReg_Name(19)

            DataGridView1(2, 0).Value = ComReg_Name(20)
            DataGridView1(2, 1).Value = ComReg_Name(21)
            DataGridView1(2, 2).Value = ComReg_Name(22)
            DataGridView1(2, 3).Value = ComReg_Name(23)
            DataGridView1(2, 4).Value = ComReg_Name(24)
            DataGridView1(2, 5).Value = ComReg_Name(25)
            DataGridView1(2, 6).Value = ComReg_Name(26)
            DataGridView1(2, 7).Value = ComReg_Name(27)
            DataGridView1(2, 8).Value = ComReg_Name(28)
            DataGridView1(2, 9).Value = ComReg_Name(29)
            DataGridView1(2, 10).Value = ComReg_Name(30)
            DataGridView1(2, 11).Value = ComReg_Name(31)
            DataGridView1(2, 12).Value = ComReg_Name(32)
            DataGridView1(2, 13).Value = ComReg_Name(33)
            DataGridView1(2, 14).Value = ComReg_Name(34)
            DataGridView1(2, 15).Value = ""
            DataGridView1(2, 16).Value = ""
            DataGridView1(2, 17).Value = ""
            DataGridView1(2, 18).Value = ""
            DataGridView1(2, 19).Value = ""
        End If

        IsInitializing = False
    End Sub

    Private Sub frmRegister_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Port_Close()
    End Sub

    Private Sub Online_Command_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Online_Command.Click
        Dim R_Dat(255) As Byte

        ' The form stays disabled for the whole exchange so the button cannot be pressed again
        ' during a read; each return path re-enables it.
        Me.Enabled = False
        If InitComm() = False Then
            Me.Enabled = True
            Exit Sub
        End If

        '====== レジスタ読込み処理 ======
        If Ser_Ins_F = 0 Then
            If Receive_CONREG(R_Dat) = True Then
                R_Disp_Sub(R_Dat)
                ' DoEvents lets the grid repaint before the port is closed.
                System.Windows.Forms.Application.DoEvents()
            Else
                Me.Enabled = True
                Exit Sub
            End If
        Else
            If Receive_CONREG_ETH(R_Dat) = True Then
                R_Disp_Sub(R_Dat)
                System.Windows.Forms.Application.DoEvents()
            Else
                Me.Enabled = True
                Exit Sub
            End If
        End If
        Port_Close()
        Me.Enabled = True
    End Sub

    Private Sub Exit_Command_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Exit_Command.Click
        Me.Close()
    End Sub
    '*****************************************************************************
    '
    '       データ表示
    '
    '*****************************************************************************
    '-----------------------------------------------------------------------------
    '  表示
    '-----------------------------------------------------------------------------
    Private Sub R_Disp_Sub(ByVal R_Data() As Byte)
		Dim INT_R As Integer
		Dim Row_Pos As Short
		Dim CNT_POS As Short = 0
		Dim LP_CNT As Integer
        Dim WK_Value As String

        Row_Pos = 0
        WK_Value = ""
        ' Clears the value cells in rows 0–16 of columns 1 and 3 before the new values are
        ' written.
        For LP_CNT = 0 To 16
            DataGridView1(1, LP_CNT).Value = ""
            DataGridView1(3, LP_CNT).Value = ""
        Next LP_CNT

        Do
            ' On each pass, CNT_POS is handed to ChangeRecvData along with R_Data, and this method
            ' never changes CNT_POS itself. The result is formatted by ZeroMsk with width 8.
            WK_Value = ZeroMsk(ChangeRecvData(R_Data, 4, 0, CNT_POS), 8)
            ' Each register index lands beside its name. For Row_Pos 23, 23 \ 20 = 1 gives column
            ' 1*2+1 = 3, and 23 Mod 20 = 3 gives row 3, next to ComReg_Name(23). Indexes 0–19 go
            ' to column 1, and the loop ends after index 34.
            INT_R = ((Row_Pos \ 20) * 2) + 1
            LP_CNT = Row_Pos Mod 20
            DataGridView1(INT_R, LP_CNT).Value = WK_Value
            ' 最終行なら処理を中断する
            Row_Pos = Row_Pos + 1
        Loop Until Row_Pos >= 35
    End Sub

End Class
