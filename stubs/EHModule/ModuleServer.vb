' Stand-in for the EH-ETH2 module, for running and testing the configurator without the device.
' It speaks the module's UDP protocol (shared/protocol.md) on 127.0.0.1 and keeps real state:
' what is written is stored and read back; registers and logs come from its own traffic.
Option Strict On
Option Explicit On

Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

Public Class ModuleServer

    ' Error codes sent in place of the command byte (protocol.md §1.4).
    Private Const ERR_LENGTH As Byte = &H80      ' data length error
    Private Const ERR_SIZE As Byte = &H85        ' data size error: status block number > 31
    Private Const ERR_CONN_NO As Byte = &H87     ' ASR connection No. error: n outside 1..6

    ' Logs: tasks 1..17; every UDP exchange is logged under task 1 ("Task code task1").
    Private Const LOG_TASK_UDP As Integer = 1
    Private Const LOG_TASKS As Integer = 17
    Private Const LOG_CAP As Integer = 256       ' records kept per task, oldest dropped
    Private Const LOG_MAX_REPLY As Integer = 41  ' records per 0x43 reply (5 + 41*6 = 251 bytes)

    ' Settings (set before Start): reply to 0x01 (2 bytes) and 0x30 (6 bytes).
    Public Property Version As Byte() = New Byte() {&H1, &H0}
    Public Property Mac As Byte() = New Byte() {&H2, &H0, &H0, &H0, &H0, &H1}

    Private _port As Integer
    Private _client As UdpClient
    Private _thread As Thread
    Private _running As Boolean

    ' Stored blocks (kept across 0x60, like flash). Index 1..6 for connections and I/O areas.
    Private _ip As Byte() = DefaultIp()
    Private _task As Byte() = DefaultTask()
    Private _asr As Byte() = DefaultAsr()
    Private ReadOnly _conn(6)() As Byte
    Private ReadOnly _io(6)() As Byte

    ' Control registers (0x61), 35 values; only these are used, the rest stay 0:
    '   0 datagrams received   1 bytes received   2 replies sent   3 bytes sent
    '   4 error replies sent   5 seconds since the stand-in started (filled in on read)
    Private ReadOnly _ctl(34) As UInteger
    ' Status registers (0x62 b), 32 blocks of 32: register b*32+i+1 for b = 0..7 is the number of
    ' requests received with CMD = b*32+i (all 256 command values); blocks 8..31 stay 0.
    Private ReadOnly _cmdCount(1023) As UInteger
    ' 0x60 zeroes _ctl and _cmdCount; blocks, logs and the clock are kept.

    ' Logs: per task a list of 6-byte records status(2) event(2) time(2):
    ' status 0 = ok or the error code sent, event = command byte, time = seconds since start mod 65536.
    ' The record is added before the command runs, so 0x42 copies its own record and 0x44 clears its own.
    Private ReadOnly _logs(LOG_TASKS) As List(Of Byte())
    Private ReadOnly _buffer(LOG_TASKS) As List(Of Byte())   ' filled by 0x42, read by 0x43
    Private ReadOnly _clock As Stopwatch = Stopwatch.StartNew()

    Public Sub New(ByVal Port As Integer)
        _port = Port
        For n As Integer = 1 To 6
            _conn(n) = DefaultConn(n)
            _io(n) = DefaultIo()
        Next
        For t As Integer = 1 To LOG_TASKS
            _logs(t) = New List(Of Byte())
            _buffer(t) = New List(Of Byte())
        Next
    End Sub

    ''' <summary>The bound port once started (the requested one before).</summary>
    Public ReadOnly Property Port As Integer
        Get
            Return _port
        End Get
    End Property

    ''' <summary>Binds to 127.0.0.1 and serves on a background thread.</summary>
    Public Sub Start()
        _client = New UdpClient(New IPEndPoint(IPAddress.Loopback, _port))
        _client.Client.ReceiveTimeout = 200   ' lets the loop notice Stop
        _port = CType(_client.Client.LocalEndPoint, IPEndPoint).Port
        Volatile.Write(_running, True)
        _thread = New Thread(AddressOf Serve) With {.IsBackground = True, .Name = "EHModule"}
        _thread.Start()
    End Sub

    Public Sub [Stop]()
        If _client Is Nothing Then Return
        Volatile.Write(_running, False)
        _thread.Join()
        _client.Close()
        _client = Nothing
    End Sub

    Private Sub Serve()
        Dim remote As New IPEndPoint(IPAddress.Any, 0)
        Do While Volatile.Read(_running)
            Dim request As Byte()
            Try
                request = _client.Receive(remote)
            Catch ex As SocketException
                Continue Do   ' receive timeout (or an ICMP reset): look at _running again
            End Try
            Dim reply As Byte() = Handle(request)
            If reply IsNot Nothing Then
                Try
                    _client.Send(reply, reply.Length, remote)
                    _ctl(2) += 1UI
                    _ctl(3) += CUInt(reply.Length)
                    If reply(1) >= &H80 Then _ctl(4) += 1UI
                Catch ex As SocketException
                End Try
            End If
        Loop
    End Sub

    ' Answers one datagram: CNT | CMD | payload. Returns Nothing when there is no reply.
    Private Function Handle(ByVal req As Byte()) As Byte()
        _ctl(0) += 1UI
        _ctl(1) += CUInt(req.Length)
        If req.Length = 0 Then Return Nothing

        Dim cmd As Byte = If(req.Length >= 2, req(1), CByte(0))
        If req.Length >= 2 Then _cmdCount(cmd) += 1UI

        Dim coNo As Byte = 0
        Dim err As Byte = Check(req, coNo)
        AddLog(LOG_TASK_UDP, err, cmd)
        If err <> 0 Then Return New Byte() {5, err, 0, 0, coNo, 0}

        Select Case cmd
            Case &H1 : Return Reply(cmd, Version)
            Case &H10 : Return Reply(cmd, _ip)
            Case &H11 : _ip = Payload(req, 2) : Return Ack(cmd)
            Case &H12 : Return Reply(cmd, _task)
            Case &H13 : _task = Payload(req, 2) : Return Ack(cmd)
            Case &H14 : _ip = DefaultIp() : _task = DefaultTask() : Return Ack(cmd)
            Case &H20 : Return Reply(cmd, _asr)
            Case &H21 : _asr = Payload(req, 2) : Return Ack(cmd)
            Case &H22 : Return Reply(cmd, Join(req(2), _conn(req(2))))
            Case &H23 : _conn(req(2)) = Payload(req, 3) : Return Ack(cmd)
            Case &H24 : Return Reply(cmd, Join(req(2), _io(req(2))))
            Case &H25 : _io(req(2)) = Payload(req, 3) : Return Ack(cmd)
            Case &H26
                ' ASR defaults, plainest reading of protocol.md: ASR info and the six connection
                ' blocks go back to their defaults (which hold own port 1024+n-1). I/O areas are kept.
                _asr = DefaultAsr()
                For n As Integer = 1 To 6 : _conn(n) = DefaultConn(n) : Next
                Return Ack(cmd)
            Case &H30 : Return Reply(cmd, Mac)
            Case &H42
                For t As Integer = 1 To LOG_TASKS : _buffer(t) = New List(Of Byte())(_logs(t)) : Next
                Return Ack(cmd)
            Case &H43 : Return LogRead(req)
            Case &H44
                For t As Integer = 1 To LOG_TASKS : _logs(t).Clear() : Next
                Return Ack(cmd)
            Case &H45
                For t As Integer = 1 To LOG_TASKS : _buffer(t).Clear() : Next
                Return Ack(cmd)
            Case &H60
                Array.Clear(_ctl, 0, _ctl.Length)
                Array.Clear(_cmdCount, 0, _cmdCount.Length)
                Return Nothing   ' reset is never answered
            Case &H61
                _ctl(5) = CUInt(_clock.ElapsedMilliseconds \ 1000)
                Return Reply(cmd, Registers(_ctl, 0, 35))
            Case Else   ' &H62: 32 registers of block b, no echo of b
                Return Reply(cmd, Registers(_cmdCount, req(2) * 32, 32))
        End Select
    End Function

    ' Returns 0 if the request is well formed, else the error code (coNo = the bad number for 0x87).
    Private Shared Function Check(ByVal req As Byte(), ByRef coNo As Byte) As Byte
        If req.Length < 2 OrElse req(0) <> req.Length - 1 Then Return ERR_LENGTH
        Dim expected As Integer = PayloadLength(req(1))
        If expected < 0 Then Return &H81   ' command error
        If req.Length - 2 <> expected Then Return ERR_LENGTH
        Select Case req(1)
            Case &H22 To &H25
                If req(2) < 1 OrElse req(2) > 6 Then coNo = req(2) : Return ERR_CONN_NO
            Case &H62
                If req(2) > 31 Then Return ERR_SIZE
        End Select
        Return 0
    End Function

    ' Request payload size (after CMD) of each command; -1 = unknown command.
    Private Shared Function PayloadLength(ByVal cmd As Byte) As Integer
        Select Case cmd
            Case &H1, &H10, &H12, &H14, &H20, &H26, &H30, &H42, &H44, &H45, &H60, &H61 : Return 0
            Case &H11, &H13 : Return 20
            Case &H21 : Return 12
            Case &H22, &H24, &H62 : Return 1
            Case &H23 : Return 31
            Case &H25 : Return 89
            Case &H43 : Return 4
            Case Else : Return -1
        End Select
    End Function

    ' 0x43 t hi lo cnt: reply echoes t hi lo, then up to cnt records from the buffer from record start.
    Private Function LogRead(ByVal req As Byte()) As Byte()
        Dim task As Integer = req(2)
        Dim start As Integer = req(3) * 256 + req(4)
        Dim records As List(Of Byte()) = If(task >= 1 AndAlso task <= LOG_TASKS, _buffer(task), New List(Of Byte()))
        Dim n As Integer = Math.Max(0, Math.Min(Math.Min(CInt(req(5)), LOG_MAX_REPLY), records.Count - start))
        Dim data As New List(Of Byte) From {req(2), req(3), req(4)}
        For i As Integer = start To start + n - 1
            data.AddRange(records(i))
        Next
        Return Reply(&H43, data.ToArray())
    End Function

    Private Sub AddLog(ByVal task As Integer, ByVal status As Integer, ByVal evt As Integer)
        Dim time As Integer = CInt((_clock.ElapsedMilliseconds \ 1000) Mod 65536)
        Dim log As List(Of Byte()) = _logs(task)
        log.Add(New Byte() {CByte(status >> 8), CByte(status And &HFF), CByte(evt >> 8), CByte(evt And &HFF),
                            CByte(time >> 8), CByte(time And &HFF)})
        If log.Count > LOG_CAP Then log.RemoveAt(0)
    End Sub

    ' count registers from index first as big-endian 32-bit values.
    Private Shared Function Registers(ByVal regs As UInteger(), ByVal first As Integer, ByVal count As Integer) As Byte()
        Dim data(count * 4 - 1) As Byte
        For i As Integer = 0 To count - 1
            Dim v As UInteger = regs(first + i)
            data(i * 4) = CByte(v >> 24)
            data(i * 4 + 1) = CByte((v >> 16) And &HFFUI)
            data(i * 4 + 2) = CByte((v >> 8) And &HFFUI)
            data(i * 4 + 3) = CByte(v And &HFFUI)
        Next
        Return data
    End Function

    Private Shared Function Ack(ByVal cmd As Byte) As Byte()
        Return New Byte() {1, cmd}
    End Function

    ' CNT | CMD | data, with CNT = 1 + data length.
    Private Shared Function Reply(ByVal cmd As Byte, ByVal data As Byte()) As Byte()
        Dim r(data.Length + 1) As Byte
        r(0) = CByte(data.Length + 1)
        r(1) = cmd
        data.CopyTo(r, 2)
        Return r
    End Function

    Private Shared Function Payload(ByVal req As Byte(), ByVal from As Integer) As Byte()
        Dim p(req.Length - from - 1) As Byte
        Array.Copy(req, from, p, 0, p.Length)
        Return p
    End Function

    Private Shared Function Join(ByVal n As Byte, ByVal block As Byte()) As Byte()
        Dim r(block.Length) As Byte
        r(0) = n
        block.CopyTo(r, 1)
        Return r
    End Function

    ' Module defaults = the form defaults (protocol.md §3).
    Private Shared Function DefaultIp() As Byte()
        ' 192.168.0.1 / 255.255.255.0 / diagnosis 192.168.0.254:4000 / gateway 0.0.0.0 / Auto
        Return New Byte() {&HC0, &HA8, 0, 1, &HFF, &HFF, &HFF, 0, &HC0, &HA8, 0, &HFE, &HF, &HA0, 0, 0, 0, 0, 0, 0}
    End Function

    Private Shared Function DefaultTask() As Byte()
        ' task ports 3004..3007 TCP, timeout enabled, 30
        Return New Byte() {&HB, &HBC, 0, 0, &HB, &HBD, 0, 0, &HB, &HBE, 0, 0, &HB, &HBF, 0, 0, 0, 1, 0, &H1E}
    End Function

    Private Shared Function DefaultAsr() As Byte()
        ' mode 1, wait 4.0 s, timeout disabled 0 s, CPU type 7
        Return New Byte() {0, 1, 0, 8, 0, 0, 0, 0, 0, 0, 0, 7}
    End Function

    Private Shared Function DefaultConn(ByVal n As Integer) As Byte()
        ' unused, own port 1023+n, other station 192.168.0.240:3004, retry 10, interval 1
        Return New Byte() {0, 0, 0, 0, 0, 0, 4, CByte(n - 1), &HC0, &HA8, 0, &HF0, &HB, &HBC, 0, 0,
                           0, 1, 0, 0, 0, 0, 0, 0, 0, 0, 0, &HA, 0, 1}
    End Function

    Private Shared Function DefaultIo() As Byte()
        ' 11 rows of 8 bytes: index (0 = receive area, 1..10 = send rows), type FF = unused
        Dim b(87) As Byte
        For k As Integer = 0 To 10
            b(k * 8) = CByte(k)
            b(k * 8 + 1) = &HFF
        Next
        Return b
    End Function

End Class
