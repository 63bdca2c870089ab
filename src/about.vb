''' <summary>
''' A form with one button, SimpleButton1, that closes the form.
''' </summary>
Public Class about

    Private Sub SimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton1.Click
        Me.Close()
    End Sub
End Class
