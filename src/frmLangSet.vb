Option Compare Text

Public Class frmLangSet

    Private Sub frmLangSet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Speech_F = 0 is Japanese; any other value is English.
        If Speech_F = 0 Then
            Lang_Button_0.Checked = True
        Else
            Lang_Button_1.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Messages follow Speech_F at once. Window captions follow the culture that
    ''' MyApplication chooses from "S_SPEECH =" at the next start.
    ''' </summary>
    Private Sub OK_Command_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Command.Click
        If Lang_Button_0.Checked Then
            Speech_F = 0
        Else
            Speech_F = 1
        End If
        Me.Close()
    End Sub

    Private Sub Cancel_Command_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Command.Click
        Me.Close()
    End Sub
End Class
