Public NotInheritable Class AboutBox

    Public Sub New()
        InitializeComponent()
        ' MouseDown is attached here instead of with Handles, and it must fire before MouseMove so
        ' that ptOffset holds the offset from this press.
        AddHandler PanelDrag.MouseDown, AddressOf PanelDrag_MouseDown
    End Sub

    Private Sub AboutBox_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Application.DoEvents()

        ' The same test in the Paint handler draws the outline, so the custom controls and the
        ' outline always appear together.
        If My.Settings.sinetWinBorder <> FormBorderStyle.FixedSingle Then

            PictureBoxClose.Visible = True
            PanelDrag.Visible = True

        End If

        ' Set the title of the form.
        Dim applicationTitle As String
        If My.Application.Info.Title <> "" Then
            applicationTitle = My.Application.Info.Title
        Else
            ' An empty Title falls back to the assembly name without its extension, so "Tool.exe"
            ' gives "Tool".
            applicationTitle = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        End If
        Me.Text = String.Format("About {0}", applicationTitle)
        ' Initialize all of the text displayed on the About Box.
        Me.LabelProductName.Text = My.Application.Info.ProductName
        Me.LabelVersion.Text = String.Format("Version {0}", My.Application.Info.Version.ToString)
        Me.LabelCopyright.Text = My.Application.Info.Copyright
        Me.TextBoxDescription.Text = My.Application.Info.Description

    End Sub

    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        Me.Close()
    End Sub

    Private Sub LinkLabelMinotroRenvirio_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabelMinotroRenvirio.LinkClicked
        Main.openWebPage("mailto:contributor@mail.example")
    End Sub

    Private Sub PictureBoxClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxClose.Click

        Me.Dispose()

    End Sub

    Private Sub PanelDrag_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelDrag.MouseMove

        If e.Button = Windows.Forms.MouseButtons.Left Then

            Dim pt As Point = Control.MousePosition
            ' Example: with the window at (100,50) and a press at (130,60), the offset is
            ' (-30,-10). Moving the cursor to (200,90) then puts the window at (170,80), so the
            ' grabbed point stays under the cursor.
            pt.Offset(ptOffset.X, ptOffset.Y)
            Me.Location = pt

        End If

    End Sub

    Private Sub AboutBox_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint

        If My.Settings.sinetWinBorder <> FormBorderStyle.FixedSingle Then

            Dim border As Graphics = e.Graphics
            border.FillRectangle(Brushes.Transparent, Me.ClientRectangle)
            Dim borderPen As New Pen(Color.Black, 1)
            ' Subtracting one from the width and height keeps the right and bottom edges of the
            ' outline inside the drawn area.
            border.DrawRectangle(borderPen, 0, 0, Me.Width - 1, Me.Height - 1)
            borderPen.Dispose()

        End If

    End Sub

    ''' <summary>
    ''' Set on each press of the drag panel and read on every left-button move.
    ''' </summary>
    Private ptOffset As Point

    Private Sub PanelDrag_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)

        ' The offset from the cursor to the window's top-left corner, kept while dragging.
        ptOffset = New Point(Me.Location.X - Control.MousePosition.X, Me.Location.Y - Control.MousePosition.Y)

    End Sub

    Private Sub LinkLabelBoomy_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabelBoomy.LinkClicked

        ' openWebPage logs a failed browser launch, so the click does nothing else.
        Try

            ' Any exception from the launch is caught here and ignored.
            Main.openWebPage("http://iconartist.example")

        Catch ex As Exception

        End Try

    End Sub

End Class
