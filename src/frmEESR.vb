''' <summary>
''' Shows 1024 status register values in a grid and refreshes them from a device. On the first Load
''' the grid is numbered and filled from StReg_Value. Online_Command reads 32 blocks over the serial
''' or Ethernet path, chosen by Ser_Ins_F, and passes each block to R_Disp_Sub, which writes both
''' StReg_Value and the grid. The form stays disabled while reading, and the port is closed after a
''' full read or when the form closes.
''' </summary>
Public Class frmEESR
    Inherits System.Windows.Forms.Form
    Dim IsInitializing As Boolean = True

    Private Sub frmEESR_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim LP_CNT As Short

        ' The 1024 rows are numbered on the first Load only; later opens show the last values read.
        If IsInitializing = True Then
            DataGridView1.RowCount = 1024
            For LP_CNT = 0 To 1023
                DataGridView1(0, LP_CNT).Value = ZeroMsk(Format(LP_CNT + 1, "0"), 4)
                DataGridView1(1, LP_CNT).Value = StReg_Value(LP_CNT)
            Next LP_CNT
        End If

        IsInitializing = False
    End Sub

    Private Sub frmEESR_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Port_Close()
    End Sub

    Private Sub Online_Command_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Online_Command.Click
        ' One 256-byte buffer is reused for every block, so each read overwrites the previous
        ' block's bytes.
        Dim R_Dat(255) As Byte
        Dim Blk As Byte
        Dim Ret As Boolean

        ' Disabling the whole form stops another click from starting a second read while blocks
        ' are still being fetched.
        Me.Enabled = False
        If InitComm() = False Then
            Me.Enabled = True
            Exit Sub
        End If

        '====== ステータスレジスタ読込み処理 (32ブロック x 32レジスタ) ======
        For Blk = 0 To &H1F
            If Ser_Ins_F = 0 Then
                Ret = Receive_STREG(Blk, R_Dat)
            Else
                Ret = Receive_STREG_ETH(Blk, R_Dat)
            End If
            ' A failed read has already closed the port and shown its message.
            If Ret = False Then
                Me.Enabled = True
                Exit Sub
            End If
            R_Disp_Sub(Blk, R_Dat)
        Next Blk
        ' The port is closed here only after all 32 blocks have been read.
        Port_Close()
        Me.Enabled = True
    End Sub

    Private Sub Exit_Command_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Exit_Command.Click
        Me.Close()
    End Sub

    '-----------------------------------------------------------------------------
    '  表示 : block Blk holds registers Blk * 32 + 1 to Blk * 32 + 32
    '-----------------------------------------------------------------------------
    Private Sub R_Disp_Sub(ByVal Blk As Byte, ByVal R_Data() As Byte)
        ' R_Pointer restarts at zero for each block and is passed to every ChangeRecvData call for
        ' that block.
        Dim R_Pointer As Short = 0
        Dim WKNU As Short

        ' For Blk = 3 this covers indices 96 to 127, shown as rows 0097 to 0128; the largest
        ' index, 31 * 32 + 31 = 1023, still fits the grid.
        For WKNU = Blk * &H20S To Blk * &H20S + &H1FS
            StReg_Value(WKNU) = ZeroMsk(ChangeRecvData(R_Data, 4, 0, R_Pointer), 8)
            DataGridView1(1, WKNU).Value = StReg_Value(WKNU)
        Next WKNU
    End Sub

End Class
