' Opens a PDF document stored in the application folder with the system's default handler.
' Speech_F selects the language: 0 means the Japanese file and messages, and any other value means
' English. On Unix the path is handed to xdg-open instead. Failures are shown in a critical
' message box rather than raised, and the Process object is disposed on every path.
Option Compare Text

Public Class PDF_DClass
    '*************************************************************************************
    '  PDFファイルの起動
    '
    '	名称：PDF_Sub
    '	機能：PDFファイルを起動する
    '	引数：なし
    ' 戻値：なし
    '
    '*************************************************************************************
    Public Shared Sub PDF_Sub()
        Dim ERROR_MSG As String
        Dim objProcessStartInfo As New System.Diagnostics.ProcessStartInfo()
        Dim objProcess As New System.Diagnostics.Process()
        Dim strFileName As String
        'PDFファイルが存在しない場合はエラー
        Dim intNoexistFiles As New System.Collections.ArrayList()

        If Speech_F = 0 Then
            strFileName = System.IO.Path.Combine(My.Application.Info.DirectoryPath, "EH_ETH2_J.pdf")
        Else
            strFileName = System.IO.Path.Combine(My.Application.Info.DirectoryPath, "EH_ETH2_E.pdf")
        End If

        Try '起動に成功した時
            With objProcessStartInfo                    'ProcessStartInfoオブジェクトを作成する
                .FileName = strFileName                 'ファイル(url)を開く
                ' Mono cannot shell-open a document on Unix, so the desktop's opener opens it there.
                If Environment.OSVersion.Platform = PlatformID.Unix Then
                    .FileName = "xdg-open"
                    ' The path is wrapped in double quotes so that a folder name containing spaces
                    ' reaches xdg-open as a single argument.
                    .Arguments = """" & strFileName & """"
                End If
                .CreateNoWindow = False                 '新しいウィンドウを作成しない
                .WindowStyle = ProcessWindowStyle.Normal    '通常ウィンドウで開く
            End With

            objProcess.StartInfo = objProcessStartInfo  '起動
            ' Start returns False when no new process was started, for example when the document
            ' goes to a viewer that is already running; that case also shows the failure message.
            If objProcess.Start() = True Then '何も起こらず
            Else
                If Speech_F = 0 Then
                    ERROR_MSG = "PDFファイル起動に失敗しました"
                Else
                    ERROR_MSG = "Failed in PDF file start."
                End If
                MsgBox(ERROR_MSG, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "EH-ETH2 Configurator")
            End If
            ' Exceptionが発生した時
        Catch e As InvalidOperationException
            ' InvalidOperationException comes from a missing file name, while Win32Exception
            ' typically means the file is absent or no program is associated with it.
            MsgBox(e.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "EH-ETH2 Configurator")
        Catch ex As System.ComponentModel.Win32Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "EH-ETH2 Configurator")
        Finally
            objProcess.Dispose()
        End Try
    End Sub
End Class
