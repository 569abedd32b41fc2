<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Transparency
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
        Me.TrackBar1 = New System.Windows.Forms.TrackBar()
        Me.GLabel2 = New gLabel.gLabel()
        Me.GLabel1 = New gLabel.gLabel()
        Me.btnDone = New System.Windows.Forms.Button()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TrackBar1
        '
        Me.TrackBar1.Location = New System.Drawing.Point(16, 150)
        Me.TrackBar1.Maximum = 50
        Me.TrackBar1.Minimum = 25
        Me.TrackBar1.Name = "TrackBar1"
        Me.TrackBar1.Size = New System.Drawing.Size(382, 56)
        Me.TrackBar1.TabIndex = 0
        Me.TrackBar1.Value = 50
        '
        'GLabel2
        '
        Me.GLabel2.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.GLabel2.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.GLabel2.GlowState = False
        Me.GLabel2.Location = New System.Drawing.Point(12, 81)
        Me.GLabel2.Name = "GLabel2"
        Me.GLabel2.Size = New System.Drawing.Size(405, 51)
        Me.GLabel2.TabIndex = 10
        Me.GLabel2.Text = "Select the level of transparency for this window. This setting is only valid for " & _
            "this window, & resets upon closing"
        Me.GLabel2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'GLabel1
        '
        Me.GLabel1.Font = New System.Drawing.Font("Arial", 14.0!)
        Me.GLabel1.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.GLabel1.GlowState = False
        Me.GLabel1.Location = New System.Drawing.Point(12, 25)
        Me.GLabel1.Name = "GLabel1"
        Me.GLabel1.Size = New System.Drawing.Size(273, 31)
        Me.GLabel1.TabIndex = 9
        Me.GLabel1.Text = "Transparency"
        Me.GLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnDone
        '
        Me.btnDone.BackColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.btnDone.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDone.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnDone.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDone.ForeColor = System.Drawing.Color.White
        Me.btnDone.Location = New System.Drawing.Point(101, 232)
        Me.btnDone.Name = "btnDone"
        Me.btnDone.Size = New System.Drawing.Size(184, 28)
        Me.btnDone.TabIndex = 8
        Me.btnDone.Text = "done"
        Me.btnDone.UseVisualStyleBackColor = False
        '
        'frm_Transparency
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(428, 292)
        Me.Controls.Add(Me.GLabel2)
        Me.Controls.Add(Me.GLabel1)
        Me.Controls.Add(Me.btnDone)
        Me.Controls.Add(Me.TrackBar1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frm_Transparency"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Transparency"
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TrackBar1 As System.Windows.Forms.TrackBar
    Friend WithEvents GLabel2 As gLabel.gLabel
    Friend WithEvents GLabel1 As gLabel.gLabel
    Friend WithEvents btnDone As System.Windows.Forms.Button
End Class
