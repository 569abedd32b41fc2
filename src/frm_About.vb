Public Class frm_About

    ''' <summary>
    ''' Tries the parent first; a location left at 0,0 is taken to mean no parent, so the screen is
    ''' used instead.
    ''' </summary>
    Private Sub frm_About_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.CenterToParent() '<--- If window opened from another window, center that 
        '                    <--- window not the center of the screen
        If Me.Location = (New Point(0, 0)) Then 'If location not set center window to screen
            Me.CenterToScreen()
        End If

    End Sub

    Private Sub btnDone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDone.Click
        Me.Close() 'Closes only the current form (this window)
    End Sub

    Private Sub btnDonate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDonate.Click
        Dim URL As String
        URL = "http://donate.viewer.example"
        ' The End that follows quits the whole application once the page is launched.
        System.Diagnostics.Process.Start(URL) 'Begin process
        End 'Kill parent app (RetinaPhoto Viewer)
    End Sub
End Class
