' Wraps a UDP socket for a request-and-reply exchange: ConnectSocket creates the socket and the
' remote endpoint, SocketSend_Receive sends a packet and waits for a reply, and CloseSocket closes
' the socket. The public fields soc and enp hold the state the send method needs, so ConnectSocket
' must run before any send. Replies land in a 2048-byte buffer and are then copied to the caller's
' array.
Option Compare Text
Option Strict Off
Option Explicit On
Imports System.Net
Imports System.Net.Sockets

Public Class GetSocket

   
    Public soc As Socket            '通信に使用するソケット
    Public enp As IPEndPoint        '相手先エンドポイント
    Public ReceiveBuffer() As Byte  '受信バッファ

    Public Sub New(ByVal Connetc_soc As Socket)

        '受信バッファの設定
        soc = Connetc_soc
        ' Indices 0 to 2047 give 2048 bytes. The RBin array passed to SocketSend_Receive must hold
        ' as many bytes as arrive.
        ReDim ReceiveBuffer(2047)

    End Sub

    '==============================================================================
    '　機能：UDPソケットの作成　クライント側
    '　引数：ipadr   接続先ipみてきす
    '　　　：port=5001
    '　戻値：True/False  False時=機能失敗　TrueのときUDPソケットあり
    '==============================================================================
    Public Function ConnectSocket(ByVal Ipadr As String, ByVal port As Integer) As Boolean

        ' IPAddress.Parse throws on an address it cannot parse, so that failure appears as an
        ' exception rather than a False result.
        Dim enp As IPEndPoint : enp = New IPEndPoint(IPAddress.Parse(Ipadr), port)

        Dim soc As Socket : soc = New Socket(enp.AddressFamily, SocketType.Dgram, ProtocolType.Udp)

        Me.enp = enp
        Me.soc = soc

        ConnectSocket = True

    End Function

    '==============================================================================
    '　機能：パケット送信
    '　引数：SBin()　　 送信データバイト配列
    '　　　：RBin()　　 受信データ格納バイト配列(参照)
    '　戻値：受信データ数  0のとき機能失敗
    '==============================================================================
    Public Function SocketSend_Receive(ByVal SBin() As Byte, ByRef RBin() As Byte) As Integer

        Dim i As Integer
        Dim Rnum As Integer = 0
        Dim trycnt As Byte = 3
        Dim OKfg As Boolean = False

        ' Integer division splits the total across the three tries; for example, 6 gives 2000 ms
        ' for each Receive.
        soc.ReceiveTimeout = (TimeOutMstD * 1000) \ 3

        Do

            Try

                soc.SendTo(SBin, enp)                           '送信

                ' When the second byte is &H60, no reply is awaited and the function returns 1
                ' right after sending.
                If SBin(1) = &H60 Then
                    SocketSend_Receive = 1
                    Exit Function
                End If

                Rnum = soc.Receive(ReceiveBuffer)               '受信

                For i = 0 To Rnum - 1
                    RBin(i) = ReceiveBuffer(i)
                Next

                If (Rnum > 0) Then
                    OKfg = True
                    Exit Do
                End If

            Catch ex As Exception
                If trycnt <= 1 Then
                    MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "EH-ETH2 Configurator")
                End If
            Finally
                ' Finally also runs on Exit Do and Exit Function, so each pass counts as one try.
                trycnt = trycnt - 1
                Application.DoEvents()
            End Try

        Loop Until ((Rnum > 0) Or (trycnt <= 0))

        If OKfg = True Then
            SocketSend_Receive = Rnum
        Else
            SocketSend_Receive = 0
        End If

    End Function

    '==============================================================================
    '　機能：ソケットのクローズ
    '==============================================================================
    Public Sub CloseSocket()

        soc.Close()

    End Sub


End Class
