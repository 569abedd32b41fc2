''' <summary>
''' Sets the home window's opacity from a slider while this form is open, and closing this form
''' leaves that opacity as it is.
''' </summary>
Public Class frm_Transparency

    Private Sub btnDone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDone.Click
        Me.Close() 'Closes only the current form (this window)
    End Sub

    Private Sub TrackBar1_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar1.Scroll
        ' The slider value is doubled and divided by 100, so a value of 40 gives an opacity of
        ' 0.8.
        frm_Home.Opacity = (Me.TrackBar1.Value * 2) / 100
        frm_Home.Refresh()
        Me.GLabel1.Text = CStr(Me.TrackBar1.Value / 100 * 2)
    End Sub

End Class
