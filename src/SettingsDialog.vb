''' <summary>
''' Account > Settings... and the tray's Settings...: the user, password and country of the web
''' player, guest login, station order and window border. OK saves them; Cancel changes nothing.
''' </summary>
Public Class SettingsDialog
    Inherits System.Windows.Forms.Form

    Friend TextBoxUser As New TextBox
    Friend TextBoxPass As New TextBox With {.UseSystemPasswordChar = True}
    Friend ComboBoxCountry As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}
    Friend CheckBoxGuest As New CheckBox With {.Text = "Guest login", .AutoSize = True}
    Friend CheckBoxSortByName As New CheckBox With {.Text = "Sort stations by name", .AutoSize = True}
    Friend CheckBoxNoBorder As New CheckBox With {.Text = "Window without border", .AutoSize = True}
    ''' <summary>
    ''' Because the button's DialogResult is OK, clicking it runs OKButton_Click and then closes the
    ''' dialog; Main's Settings handler sees OK and reapplies the border and window heights.
    ''' </summary>
    Friend WithEvents OKButton As New Button With {.Text = "OK", .DialogResult = Windows.Forms.DialogResult.OK}
    ''' <summary>
    ''' Cancel only closes the dialog, since OKButton_Click is the only place that writes the
    ''' settings.
    ''' </summary>
    Friend CancelTheButton As New Button With {.Text = "Cancel", .DialogResult = Windows.Forms.DialogResult.Cancel}

    Public Sub New()
        Me.Text = "- SiNet Settings -"
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.ShowInTaskbar = False
        Me.StartPosition = FormStartPosition.CenterParent
        Me.ClientSize = New Size(260, 215)
        ' These are the only country values saved; theCountryURL picks Canada's player for "ca"
        ' and the US player for anything else.
        ComboBoxCountry.Items.AddRange(New Object() {"us", "ca"})
        Dim rows As New TableLayoutPanel With {.Dock = DockStyle.Fill, .ColumnCount = 2, .Padding = New Padding(6)}
        rows.Controls.Add(New Label With {.Text = "User", .AutoSize = True}, 0, 0)
        rows.Controls.Add(TextBoxUser, 1, 0)
        rows.Controls.Add(New Label With {.Text = "Password", .AutoSize = True}, 0, 1)
        rows.Controls.Add(TextBoxPass, 1, 1)
        rows.Controls.Add(New Label With {.Text = "Country", .AutoSize = True}, 0, 2)
        rows.Controls.Add(ComboBoxCountry, 1, 2)
        rows.Controls.Add(CheckBoxGuest, 1, 3)
        rows.Controls.Add(CheckBoxSortByName, 1, 4)
        rows.Controls.Add(CheckBoxNoBorder, 1, 5)
        rows.Controls.Add(OKButton, 0, 6)
        rows.Controls.Add(CancelTheButton, 1, 6)
        Me.Controls.Add(rows)
        ' Enter presses OK, so it saves through the same Click handler; Escape presses Cancel.
        Me.AcceptButton = OKButton
        Me.CancelButton = CancelTheButton
    End Sub

    Private Sub SettingsDialog_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TextBoxUser.Text = My.Settings.sinetUser
        TextBoxPass.Text = My.Settings.sinetPass
        ' Any stored country other than "ca" shows as "us", matching theCountryURL, so the list
        ' always has a selection for OK to write back.
        ComboBoxCountry.SelectedItem = If(My.Settings.sinetCountry = "ca", "ca", "us")
        CheckBoxGuest.Checked = My.Settings.sinetGuest
        CheckBoxSortByName.Checked = My.Settings.sinetSortByName
        ' The box is ticked for any stored style except FixedSingle. OK writes back only None or
        ' FixedSingle, so a stored Sizable, for example, is saved as None.
        CheckBoxNoBorder.Checked = My.Settings.sinetWinBorder <> Windows.Forms.FormBorderStyle.FixedSingle
    End Sub

    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        My.Settings.sinetUser = TextBoxUser.Text
        My.Settings.sinetPass = TextBoxPass.Text
        My.Settings.sinetCountry = ComboBoxCountry.SelectedItem
        My.Settings.sinetGuest = CheckBoxGuest.Checked
        My.Settings.sinetSortByName = CheckBoxSortByName.Checked
        My.Settings.sinetWinBorder = If(CheckBoxNoBorder.Checked, Windows.Forms.FormBorderStyle.None, Windows.Forms.FormBorderStyle.FixedSingle)
        ' This is MySettings' Save, which first sets each setting to its own value so that Mono
        ' keeps settings that still hold their defaults.
        My.Settings.Save()
    End Sub

End Class
