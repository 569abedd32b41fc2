<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Update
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
        Me.GLabel1 = New gLabel.gLabel()
        Me.lblInfo = New gLabel.gLabel()
        Me.btnUpdate = New System.Windows.Forms.Button()
        Me.btnLater = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'GLabel1
        '
        Me.GLabel1.Font = New System.Drawing.Font("Arial", 14.0!)
        Me.GLabel1.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.GLabel1.GlowState = False
        Me.GLabel1.Location = New System.Drawing.Point(21, 18)
        Me.GLabel1.Name = "GLabel1"
        Me.GLabel1.Size = New System.Drawing.Size(273, 31)
        Me.GLabel1.TabIndex = 2
        Me.GLabel1.Text = "An update is available"
        Me.GLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblInfo
        '
        Me.lblInfo.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.lblInfo.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblInfo.GlowState = False
        Me.lblInfo.Location = New System.Drawing.Point(22, 62)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Size = New System.Drawing.Size(405, 57)
        Me.lblInfo.TabIndex = 3
        Me.lblInfo.Text = "A newer, better, mandatory version of RetinaPhoto Viewer is available for you to " & _
            "download. Please ensure you get the latest version for better performance and se" & _
            "curity"
        Me.lblInfo.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'btnUpdate
        '
        Me.btnUpdate.BackColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.btnUpdate.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnUpdate.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnUpdate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnUpdate.ForeColor = System.Drawing.Color.White
        Me.btnUpdate.Location = New System.Drawing.Point(26, 141)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Size = New System.Drawing.Size(184, 28)
        Me.btnUpdate.TabIndex = 4
        Me.btnUpdate.Text = "update"
        Me.btnUpdate.UseVisualStyleBackColor = False
        '
        'btnLater
        '
        Me.btnLater.BackColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.btnLater.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnLater.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnLater.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnLater.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLater.ForeColor = System.Drawing.Color.White
        Me.btnLater.Location = New System.Drawing.Point(243, 141)
        Me.btnLater.Name = "btnLater"
        Me.btnLater.Size = New System.Drawing.Size(184, 28)
        Me.btnLater.TabIndex = 5
        Me.btnLater.Text = "later "
        Me.btnLater.UseVisualStyleBackColor = False
        '
        'frm_Update
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.CancelButton = Me.btnLater
        Me.ClientSize = New System.Drawing.Size(468, 204)
        Me.Controls.Add(Me.btnLater)
        Me.Controls.Add(Me.btnUpdate)
        Me.Controls.Add(Me.lblInfo)
        Me.Controls.Add(Me.GLabel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frm_Update"
        Me.Opacity = 0.97R
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "frm_Update"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GLabel1 As gLabel.gLabel
    Friend WithEvents lblInfo As gLabel.gLabel
    Friend WithEvents btnUpdate As System.Windows.Forms.Button
    Friend WithEvents btnLater As System.Windows.Forms.Button
End Class
