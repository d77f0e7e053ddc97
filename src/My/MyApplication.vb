' Before startup, sets speech on or off and the thread's culture from the S_SPEECH line in
' CommSet.ini.
Namespace My
    
    Partial Friend Class MyApplication

        Protected Overrides Function OnInitialize(ByVal commandLineArgs As System.Collections.ObjectModel.ReadOnlyCollection(Of String)) As Boolean
            '言語ファイルの読込み(文字化け対策)
            Dim e As EventArgs = Nothing
            Dim inputf As IO.StreamReader
            Dim buf As String
            ' Speech on and English stay as the defaults if the file is missing or has no S_SPEECH
            ' line, since any error is swallowed.
            Public_Renamed.Speech_F = 1     '音声
            Dim Lang As String = "en"          '言語
            Try
                inputf = New IO.StreamReader(My.Application.Info.DirectoryPath & "\CommSet.ini", System.Text.Encoding.Default)
                While inputf.Peek >= 0
                    buf = inputf.ReadLine
                    If Mid(buf, 1, 10) = "S_SPEECH =" Then
                        ' Only the one character after "=" counts, and Val gives 0 for a non-digit
                        ' or empty one. So "S_SPEECH =0" or "S_SPEECH =" selects Japanese without
                        ' speech, while "S_SPEECH =1" keeps English.
                        Dim sw As Short = Val(Mid(buf, 11, 1))
                        If sw = 0 Then
                            Public_Renamed.Speech_F = 0
                            Lang = "ja"
                        End If
                        ' Only the first S_SPEECH line counts.
                        Exit While
                    End If
                End While
                inputf.Close()
            Catch ex As Exception
            End Try
            Threading.Thread.CurrentThread.CurrentCulture = Globalization.CultureInfo.CreateSpecificCulture(Lang)
            Threading.Thread.CurrentThread.CurrentUICulture = Threading.Thread.CurrentThread.CurrentCulture
            Return MyBase.OnInitialize(commandLineArgs)
        End Function

    End Class

End Namespace
