' Stand-in for the EH-ETH2 module, for running and testing the configurator without the device.
' Usage: EHModule.exe <port> [version, 4 hex digits, e.g. 0100] [MAC, e.g. 02-00-00-00-00-01]
Option Strict On
Option Explicit On

Imports System.Globalization
Imports System.Threading

Module Program

    Sub Main(ByVal args As String())
        Dim port As Integer
        If args.Length < 1 OrElse Not Integer.TryParse(args(0), port) OrElse port < 0 OrElse port > 65535 Then
            Usage() : Return
        End If
        Dim server As New ModuleServer(port)
        If args.Length >= 2 Then
            Dim version As Byte() = ParseHex(args(1), 2)
            If version Is Nothing Then Usage() : Return
            server.Version = version
        End If
        If args.Length >= 3 Then
            Dim mac As Byte() = ParseHex(args(2), 6)
            If mac Is Nothing Then Usage() : Return
            server.Mac = mac
        End If

        server.Start()
        Console.WriteLine("EHModule listening on 127.0.0.1:" & server.Port.ToString(CultureInfo.InvariantCulture))
        Thread.Sleep(Timeout.Infinite)   ' serve until killed
    End Sub

    ' Hex digits, optionally separated by '-' or ':', giving exactly count bytes; Nothing if not.
    Private Function ParseHex(ByVal text As String, ByVal count As Integer) As Byte()
        Dim digits As String = text.Replace("-", "").Replace(":", "")
        If digits.Length <> count * 2 Then Return Nothing
        Dim result(count - 1) As Byte
        For i As Integer = 0 To count - 1
            If Not Byte.TryParse(digits.Substring(i * 2, 2), NumberStyles.AllowHexSpecifier, CultureInfo.InvariantCulture, result(i)) Then Return Nothing
        Next
        Return result
    End Function

    Private Sub Usage()
        Console.Error.WriteLine("usage: EHModule.exe <port> [version hex, e.g. 0100] [MAC, e.g. 02-00-00-00-00-01]")
        Environment.ExitCode = 2
    End Sub

End Module
