<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AppLogForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AppLogForm))
        Me.TextBoxWebInfo = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'TextBoxWebInfo
        '
        Me.TextBoxWebInfo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxWebInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBoxWebInfo.Location = New System.Drawing.Point(0, 0)
        Me.TextBoxWebInfo.Multiline = True
        Me.TextBoxWebInfo.Name = "TextBoxWebInfo"
        Me.TextBoxWebInfo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBoxWebInfo.Size = New System.Drawing.Size(484, 214)
        Me.TextBoxWebInfo.TabIndex = 7
        '
        'AppLogForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(484, 214)
        Me.ControlBox = False
        Me.Controls.Add(Me.TextBoxWebInfo)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "AppLogForm"
        Me.Text = "- SiNet Log -"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TextBoxWebInfo As System.Windows.Forms.TextBox
End Class
