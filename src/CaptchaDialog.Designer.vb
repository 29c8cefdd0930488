<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CaptchaDialog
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
        Me.components = New System.ComponentModel.Container
        Me.ButtonVerify = New System.Windows.Forms.Button
        Me.TextBoxCaptchaCode = New System.Windows.Forms.TextBox
        Me.CaptchaBox = New System.Windows.Forms.PictureBox
        Me.CancelTheButton = New System.Windows.Forms.Button
        Me.PictureBoxCapListen = New System.Windows.Forms.PictureBox
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.CaptchaBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxCapListen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ButtonVerify
        '
        Me.ButtonVerify.BackColor = System.Drawing.SystemColors.Control
        Me.ButtonVerify.Enabled = False
        Me.ButtonVerify.Location = New System.Drawing.Point(197, 39)
        Me.ButtonVerify.Name = "ButtonVerify"
        Me.ButtonVerify.Size = New System.Drawing.Size(47, 23)
        Me.ButtonVerify.TabIndex = 20
        Me.ButtonVerify.Text = "Verify"
        Me.ButtonVerify.UseVisualStyleBackColor = False
        '
        'TextBoxCaptchaCode
        '
        Me.TextBoxCaptchaCode.BackColor = System.Drawing.Color.White
        Me.TextBoxCaptchaCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxCaptchaCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxCaptchaCode.Location = New System.Drawing.Point(222, 13)
        Me.TextBoxCaptchaCode.MaxLength = 4
        Me.TextBoxCaptchaCode.Name = "TextBoxCaptchaCode"
        Me.TextBoxCaptchaCode.Size = New System.Drawing.Size(52, 20)
        Me.TextBoxCaptchaCode.TabIndex = 19
        Me.TextBoxCaptchaCode.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CaptchaBox
        '
        Me.CaptchaBox.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CaptchaBox.ImageLocation = ""
        Me.CaptchaBox.Location = New System.Drawing.Point(35, 18)
        Me.CaptchaBox.Name = "CaptchaBox"
        Me.CaptchaBox.Size = New System.Drawing.Size(131, 39)
        Me.CaptchaBox.TabIndex = 18
        Me.CaptchaBox.TabStop = False
        '
        'CancelTheButton
        '
        Me.CancelTheButton.BackColor = System.Drawing.SystemColors.Control
        Me.CancelTheButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelTheButton.Location = New System.Drawing.Point(248, 39)
        Me.CancelTheButton.Name = "CancelTheButton"
        Me.CancelTheButton.Size = New System.Drawing.Size(48, 23)
        Me.CancelTheButton.TabIndex = 21
        Me.CancelTheButton.Text = "Cancel"
        Me.CancelTheButton.UseVisualStyleBackColor = False
        '
        'PictureBoxCapListen
        '
        Me.PictureBoxCapListen.ImageLocation = "http://www.sirius.com/mp/captcha/accessibility.gif"
        Me.PictureBoxCapListen.Location = New System.Drawing.Point(193, 9)
        Me.PictureBoxCapListen.Name = "PictureBoxCapListen"
        Me.PictureBoxCapListen.Size = New System.Drawing.Size(23, 24)
        Me.PictureBoxCapListen.TabIndex = 22
        Me.PictureBoxCapListen.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBoxCapListen, "Click here for audio code")
        '
        'CaptchaDialog
        '
        Me.AcceptButton = Me.ButtonVerify
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.ClientSize = New System.Drawing.Size(300, 75)
        Me.Controls.Add(Me.PictureBoxCapListen)
        Me.Controls.Add(Me.CancelTheButton)
        Me.Controls.Add(Me.ButtonVerify)
        Me.Controls.Add(Me.TextBoxCaptchaCode)
        Me.Controls.Add(Me.CaptchaBox)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "CaptchaDialog"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "- SiNet Captcha -"
        Me.TopMost = True
        CType(Me.CaptchaBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxCapListen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ButtonVerify As System.Windows.Forms.Button
    Friend WithEvents TextBoxCaptchaCode As System.Windows.Forms.TextBox
    Friend WithEvents CaptchaBox As System.Windows.Forms.PictureBox
    Friend WithEvents CancelTheButton As System.Windows.Forms.Button
    Friend WithEvents PictureBoxCapListen As System.Windows.Forms.PictureBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
