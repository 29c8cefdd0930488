<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AboutBox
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
    Friend WithEvents TableLayoutPanel As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LabelProductName As System.Windows.Forms.Label
    Friend WithEvents LabelVersion As System.Windows.Forms.Label
    Friend WithEvents TextBoxDescription As System.Windows.Forms.TextBox
    Friend WithEvents OKButton As System.Windows.Forms.Button
    Friend WithEvents LabelCopyright As System.Windows.Forms.Label

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AboutBox))
        Me.TableLayoutPanel = New System.Windows.Forms.TableLayoutPanel
        Me.LogoPictureBox = New System.Windows.Forms.PictureBox
        Me.LabelProductName = New System.Windows.Forms.Label
        Me.LabelVersion = New System.Windows.Forms.Label
        Me.LabelCopyright = New System.Windows.Forms.Label
        Me.TextBoxDescription = New System.Windows.Forms.TextBox
        Me.OKButton = New System.Windows.Forms.Button
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.LinkLabelMinotroRenvirio = New System.Windows.Forms.LinkLabel
        Me.LabelContrib = New System.Windows.Forms.Label
        Me.LabelGaldezo = New System.Windows.Forms.Label
        Me.PanelDrag = New System.Windows.Forms.Panel
        Me.PictureBoxClose = New System.Windows.Forms.PictureBox
        Me.LinkLabelZalvitixTalribex = New System.Windows.Forms.LinkLabel
        Me.LinkLabelBoomy = New System.Windows.Forms.LinkLabel
        Me.TableLayoutPanel.SuspendLayout()
        CType(Me.LogoPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxClose, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel
        '
        Me.TableLayoutPanel.ColumnCount = 2
        Me.TableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.70281!))
        Me.TableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 74.29719!))
        Me.TableLayoutPanel.Controls.Add(Me.LogoPictureBox, 0, 0)
        Me.TableLayoutPanel.Controls.Add(Me.LabelProductName, 1, 0)
        Me.TableLayoutPanel.Controls.Add(Me.LabelVersion, 1, 1)
        Me.TableLayoutPanel.Controls.Add(Me.LabelCopyright, 1, 2)
        Me.TableLayoutPanel.Controls.Add(Me.TextBoxDescription, 1, 3)
        Me.TableLayoutPanel.Controls.Add(Me.OKButton, 1, 4)
        Me.TableLayoutPanel.Location = New System.Drawing.Point(9, 27)
        Me.TableLayoutPanel.Name = "TableLayoutPanel"
        Me.TableLayoutPanel.RowCount = 5
        Me.TableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 15.93047!))
        Me.TableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 15.93047!))
        Me.TableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.76285!))
        Me.TableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 32.82443!))
        Me.TableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.61069!))
        Me.TableLayoutPanel.Size = New System.Drawing.Size(301, 131)
        Me.TableLayoutPanel.TabIndex = 0
        '
        'LogoPictureBox
        '
        Me.LogoPictureBox.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.LogoPictureBox.BackColor = System.Drawing.Color.Transparent
        Me.LogoPictureBox.Image = My.Resources.Resources.sinet_logo_small
        Me.LogoPictureBox.Location = New System.Drawing.Point(6, 3)
        Me.LogoPictureBox.Name = "LogoPictureBox"
        Me.TableLayoutPanel.SetRowSpan(Me.LogoPictureBox, 5)
        Me.LogoPictureBox.Size = New System.Drawing.Size(64, 97)
        Me.LogoPictureBox.TabIndex = 0
        Me.LogoPictureBox.TabStop = False
        '
        'LabelProductName
        '
        Me.LabelProductName.BackColor = System.Drawing.Color.Transparent
        Me.LabelProductName.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "MainForeColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.LabelProductName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelProductName.ForeColor = My.MySettings.Default.MainForeColor
        Me.LabelProductName.Location = New System.Drawing.Point(83, 0)
        Me.LabelProductName.Margin = New System.Windows.Forms.Padding(6, 0, 3, 0)
        Me.LabelProductName.MaximumSize = New System.Drawing.Size(0, 17)
        Me.LabelProductName.Name = "LabelProductName"
        Me.LabelProductName.Size = New System.Drawing.Size(215, 17)
        Me.LabelProductName.TabIndex = 0
        Me.LabelProductName.Text = "Product Name"
        Me.LabelProductName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelVersion
        '
        Me.LabelVersion.BackColor = System.Drawing.Color.Transparent
        Me.LabelVersion.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "MainForeColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.LabelVersion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelVersion.ForeColor = My.MySettings.Default.MainForeColor
        Me.LabelVersion.Location = New System.Drawing.Point(83, 20)
        Me.LabelVersion.Margin = New System.Windows.Forms.Padding(6, 0, 3, 0)
        Me.LabelVersion.MaximumSize = New System.Drawing.Size(0, 17)
        Me.LabelVersion.Name = "LabelVersion"
        Me.LabelVersion.Size = New System.Drawing.Size(215, 17)
        Me.LabelVersion.TabIndex = 0
        Me.LabelVersion.Text = "Version"
        Me.LabelVersion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelCopyright
        '
        Me.LabelCopyright.BackColor = System.Drawing.Color.Transparent
        Me.LabelCopyright.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "MainForeColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.LabelCopyright.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelCopyright.ForeColor = My.MySettings.Default.MainForeColor
        Me.LabelCopyright.Location = New System.Drawing.Point(83, 40)
        Me.LabelCopyright.Margin = New System.Windows.Forms.Padding(6, 0, 3, 0)
        Me.LabelCopyright.MaximumSize = New System.Drawing.Size(0, 17)
        Me.LabelCopyright.Name = "LabelCopyright"
        Me.LabelCopyright.Size = New System.Drawing.Size(215, 17)
        Me.LabelCopyright.TabIndex = 0
        Me.LabelCopyright.Text = "Copyright"
        Me.LabelCopyright.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBoxDescription
        '
        Me.TextBoxDescription.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBoxDescription.Location = New System.Drawing.Point(83, 64)
        Me.TextBoxDescription.Margin = New System.Windows.Forms.Padding(6, 3, 3, 3)
        Me.TextBoxDescription.Multiline = True
        Me.TextBoxDescription.Name = "TextBoxDescription"
        Me.TextBoxDescription.ReadOnly = True
        Me.TextBoxDescription.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TextBoxDescription.Size = New System.Drawing.Size(215, 36)
        Me.TextBoxDescription.TabIndex = 0
        Me.TextBoxDescription.TabStop = False
        Me.TextBoxDescription.Text = resources.GetString("TextBoxDescription.Text")
        '
        'OKButton
        '
        Me.OKButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OKButton.BackColor = My.MySettings.Default.ButtonBackColor
        Me.OKButton.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "ButtonBackColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.OKButton.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "ButtonForeColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.OKButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.OKButton.ForeColor = My.MySettings.Default.ButtonForeColor
        Me.OKButton.Location = New System.Drawing.Point(223, 106)
        Me.OKButton.Name = "OKButton"
        Me.OKButton.Size = New System.Drawing.Size(75, 22)
        Me.OKButton.TabIndex = 0
        Me.OKButton.Text = "&OK"
        Me.OKButton.UseVisualStyleBackColor = False
        '
        'TextBox1
        '
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1.Location = New System.Drawing.Point(9, 188)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(298, 72)
        Me.TextBox1.TabIndex = 2
        Me.TextBox1.Text = resources.GetString("TextBox1.Text")
        '
        'LinkLabelMinotroRenvirio
        '
        Me.LinkLabelMinotroRenvirio.AutoSize = True
        Me.LinkLabelMinotroRenvirio.BackColor = System.Drawing.Color.Transparent
        Me.LinkLabelMinotroRenvirio.Location = New System.Drawing.Point(78, 165)
        Me.LinkLabelMinotroRenvirio.Name = "LinkLabelMinotroRenvirio"
        Me.LinkLabelMinotroRenvirio.Size = New System.Drawing.Size(57, 13)
        Me.LinkLabelMinotroRenvirio.TabIndex = 3
        Me.LinkLabelMinotroRenvirio.TabStop = True
        Me.LinkLabelMinotroRenvirio.Text = "Minotro Renvirio"
        Me.LinkLabelMinotroRenvirio.VisitedLinkColor = System.Drawing.Color.Blue
        '
        'LabelContrib
        '
        Me.LabelContrib.AutoSize = True
        Me.LabelContrib.BackColor = System.Drawing.Color.Transparent
        Me.LabelContrib.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "MainForeColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.LabelContrib.ForeColor = My.MySettings.Default.MainForeColor
        Me.LabelContrib.Location = New System.Drawing.Point(6, 165)
        Me.LabelContrib.Name = "LabelContrib"
        Me.LabelContrib.Size = New System.Drawing.Size(72, 13)
        Me.LabelContrib.TabIndex = 4
        Me.LabelContrib.Text = "Contributor(s):"
        '
        'LabelGaldezo
        '
        Me.LabelGaldezo.AutoSize = True
        Me.LabelGaldezo.BackColor = System.Drawing.Color.Transparent
        Me.LabelGaldezo.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "MainForeColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.LabelGaldezo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGaldezo.ForeColor = My.MySettings.Default.MainForeColor
        Me.LabelGaldezo.Location = New System.Drawing.Point(49, 289)
        Me.LabelGaldezo.Name = "LabelGaldezo"
        Me.LabelGaldezo.Size = New System.Drawing.Size(220, 13)
        Me.LabelGaldezo.TabIndex = 5
        Me.LabelGaldezo.Text = "A Special Thank You To Galdezo ;-)"
        '
        'PanelDrag
        '
        Me.PanelDrag.BackColor = System.Drawing.Color.Transparent
        Me.PanelDrag.Cursor = System.Windows.Forms.Cursors.SizeAll
        Me.PanelDrag.Location = New System.Drawing.Point(9, 4)
        Me.PanelDrag.Name = "PanelDrag"
        Me.PanelDrag.Size = New System.Drawing.Size(282, 16)
        Me.PanelDrag.TabIndex = 54
        '
        'PictureBoxClose
        '
        Me.PictureBoxClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBoxClose.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxClose.Image = My.Resources.Resources.close16
        Me.PictureBoxClose.Location = New System.Drawing.Point(294, 4)
        Me.PictureBoxClose.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBoxClose.Name = "PictureBoxClose"
        Me.PictureBoxClose.Size = New System.Drawing.Size(16, 16)
        Me.PictureBoxClose.TabIndex = 53
        Me.PictureBoxClose.TabStop = False
        Me.PictureBoxClose.Visible = False
        '
        'LinkLabelZalvitixTalribex
        '
        Me.LinkLabelZalvitixTalribex.AutoSize = True
        Me.LinkLabelZalvitixTalribex.Location = New System.Drawing.Point(135, 165)
        Me.LinkLabelZalvitixTalribex.Name = "LinkLabelZalvitixTalribex"
        Me.LinkLabelZalvitixTalribex.Size = New System.Drawing.Size(90, 13)
        Me.LinkLabelZalvitixTalribex.TabIndex = 55
        Me.LinkLabelZalvitixTalribex.TabStop = True
        Me.LinkLabelZalvitixTalribex.Text = "Zalvitix Talribex"
        '
        'LinkLabelBoomy
        '
        Me.LinkLabelBoomy.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LinkLabelBoomy.AutoSize = True
        Me.LinkLabelBoomy.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LinkLabelBoomy.Location = New System.Drawing.Point(49, 263)
        Me.LinkLabelBoomy.Name = "LinkLabelBoomy"
        Me.LinkLabelBoomy.Size = New System.Drawing.Size(211, 13)
        Me.LinkLabelBoomy.TabIndex = 56
        Me.LinkLabelBoomy.TabStop = True
        Me.LinkLabelBoomy.Text = "Default Icon Set ""Boomy"" By Obmetia Zalraren"
        '
        'AboutBox
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = My.MySettings.Default.FormBackColor
        Me.CancelButton = Me.OKButton
        Me.ClientSize = New System.Drawing.Size(320, 313)
        Me.Controls.Add(Me.LinkLabelBoomy)
        Me.Controls.Add(Me.LinkLabelZalvitixTalribex)
        Me.Controls.Add(Me.PanelDrag)
        Me.Controls.Add(Me.PictureBoxClose)
        Me.Controls.Add(Me.LabelGaldezo)
        Me.Controls.Add(Me.LabelContrib)
        Me.Controls.Add(Me.LinkLabelMinotroRenvirio)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.TableLayoutPanel)
        Me.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "FormBackColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "MainForeColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.DataBindings.Add(New System.Windows.Forms.Binding("FormBorderStyle", My.MySettings.Default, "sinetWinBorder", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ForeColor = My.MySettings.Default.MainForeColor
        Me.FormBorderStyle = My.MySettings.Default.sinetWinBorder
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AboutBox"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "AboutBox"
        Me.TableLayoutPanel.ResumeLayout(False)
        Me.TableLayoutPanel.PerformLayout()
        CType(Me.LogoPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxClose, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LogoPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents LinkLabelMinotroRenvirio As System.Windows.Forms.LinkLabel
    Friend WithEvents LabelContrib As System.Windows.Forms.Label
    Friend WithEvents LabelGaldezo As System.Windows.Forms.Label
    Friend WithEvents PanelDrag As System.Windows.Forms.Panel
    Friend WithEvents PictureBoxClose As System.Windows.Forms.PictureBox
    Friend WithEvents LinkLabelZalvitixTalribex As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabelBoomy As System.Windows.Forms.LinkLabel

End Class
