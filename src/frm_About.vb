Public Class frm_About

    ''' <summary>
    ''' Closes the dialog; the default instance is kept, so About opens it again.
    ''' </summary>
    Private Sub btn00_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn00.Click
        Me.Close()
    End Sub

End Class
