Public Class frm_Update
    Public UpdURL As String 'Defines UpdURL as a public variable
    ''' <summary>
    ''' CreateParams is only read when the window handle is created, so changing this afterwards has
    ''' no visible effect.
    ''' </summary>
    Public CS_DROPSHADOW As Integer = &H20000 'To enable drop shadow API code vb.net 
    '(Used in function CreateParams)
    Protected Overrides ReadOnly Property CreateParams() As  _
    System.Windows.Forms.CreateParams 'Enable drop shadow
        Get
            Dim cp As CreateParams = MyBase.CreateParams
            cp.ClassStyle = cp.ClassStyle + CS_DROPSHADOW
            Return cp
        End Get
    End Property

    Private Sub frm_Update_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.CenterToParent() '<--- If window opened from another window, center that 
        '                    <--- window not the center of the screen
        If Me.Location = (New Point(0, 0)) Then 'If location not set center window to screen
            Me.CenterToScreen()
        End If

    End Sub

    ''' <summary>
    ''' Esc also lands here, since this button is the form's CancelButton.
    ''' </summary>
    Private Sub btnLater_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLater.Click
        Me.Dispose() 'Dispose window
    End Sub

    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdate.Click
        Dim DLLocation As String
        ' UpdURL must be assigned before this click; the End below then quits the whole
        ' application.
        DLLocation = UpdURL.ToString
        System.Diagnostics.Process.Start(DLLocation) 'Begin process
        End 'Kill parent app (RetinaPhoto Viewer)
    End Sub

End Class
