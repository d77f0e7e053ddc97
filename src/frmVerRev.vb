''' <summary>
''' Form whose OK button closes it; no other logic is defined here.
''' </summary>
Friend Class frmVerRev
    Inherits System.Windows.Forms.Form

    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        
        Me.Close()
        
    End Sub
End Class
