<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Browser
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Browser))
        Me.WebBrowserForm = New System.Windows.Forms.WebBrowser
        Me.SuspendLayout()
        '
        'WebBrowserForm
        '
        Me.WebBrowserForm.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WebBrowserForm.IsWebBrowserContextMenuEnabled = False
        Me.WebBrowserForm.Location = New System.Drawing.Point(0, 0)
        Me.WebBrowserForm.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowserForm.Name = "WebBrowserForm"
        Me.WebBrowserForm.ScriptErrorsSuppressed = True
        Me.WebBrowserForm.Size = New System.Drawing.Size(692, 544)
        Me.WebBrowserForm.TabIndex = 0
        Me.WebBrowserForm.WebBrowserShortcutsEnabled = False
        '
        'Browser
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(692, 544)
        Me.ControlBox = False
        Me.Controls.Add(Me.WebBrowserForm)
        Me.Cursor = System.Windows.Forms.Cursors.No
        Me.Enabled = False
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Browser"
        Me.Text = "- SiNet Browser -"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents WebBrowserForm As System.Windows.Forms.WebBrowser
End Class
