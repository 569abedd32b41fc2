Public Class frm_FirstTime

    Private Sub btnDone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDone.Click
        Me.Close() 'Closes only the current form (this window)
    End Sub

End Class
