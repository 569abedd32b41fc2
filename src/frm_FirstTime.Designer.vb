<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_FirstTime
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btnDone = New System.Windows.Forms.Button()
        Me.GLabel2 = New gLabel.gLabel()
        Me.GLabel1 = New gLabel.gLabel()
        Me.SuspendLayout()
        '
        'btnDone
        '
        Me.btnDone.BackColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.btnDone.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDone.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnDone.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDone.ForeColor = System.Drawing.Color.White
        Me.btnDone.Location = New System.Drawing.Point(29, 219)
        Me.btnDone.Name = "btnDone"
        Me.btnDone.Size = New System.Drawing.Size(184, 28)
        Me.btnDone.TabIndex = 5
        Me.btnDone.Text = "done"
        Me.btnDone.UseVisualStyleBackColor = False
        '
        'GLabel2
        '
        Me.GLabel2.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.GLabel2.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.GLabel2.GlowState = False
        Me.GLabel2.Location = New System.Drawing.Point(25, 73)
        Me.GLabel2.Name = "GLabel2"
        Me.GLabel2.Size = New System.Drawing.Size(405, 116)
        Me.GLabel2.TabIndex = 7
        Me.GLabel2.Text = "Right click anywhere for the menu: open an image, or drop images on the window. " & _
            "The arrow keys step through the folder, a double click shows it full screen and Esc closes."
        Me.GLabel2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'GLabel1
        '
        Me.GLabel1.Font = New System.Drawing.Font("Arial", 14.0!)
        Me.GLabel1.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.GLabel1.GlowState = False
        Me.GLabel1.Location = New System.Drawing.Point(24, 29)
        Me.GLabel1.Name = "GLabel1"
        Me.GLabel1.Size = New System.Drawing.Size(405, 31)
        Me.GLabel1.TabIndex = 6
        Me.GLabel1.Text = "Welcome to RetinaPhoto Viewer"
        Me.GLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frm_FirstTime
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(458, 282)
        Me.Controls.Add(Me.GLabel2)
        Me.Controls.Add(Me.GLabel1)
        Me.Controls.Add(Me.btnDone)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frm_FirstTime"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_FirstTime"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnDone As System.Windows.Forms.Button
    Friend WithEvents GLabel2 As gLabel.gLabel
    Friend WithEvents GLabel1 As gLabel.gLabel
End Class
