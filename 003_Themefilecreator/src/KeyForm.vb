Public Class KeyForm

    Private Sub btnAccept_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAccept.Click
        ' main checks the key with validateKey and keeps it only when it passes.
        main.registerKey(txtKey.Text)
    End Sub

End Class
