''' <summary>
''' Closes the About dialog when its OK button is clicked.
''' </summary>
Friend Class frmAbout
    Private Sub btn_Click(ByVal sender As System.Windows.Forms.Button, ByVal e As System.EventArgs) Handles btn.Click
        Me.Close()
    End Sub
End Class
