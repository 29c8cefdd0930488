''' <summary>
''' Collects a typed captcha answer, fitting the image box and answer length to the stored country
''' setting on load. Each edit recolors the box and enables Verify only for a fitting length. Verify
''' copies the text to Main.captchaCode and closes with OK. The listen picture plays matching audio
''' through Main's player and loosens the length check.
''' </summary>
Public Class CaptchaDialog

    ''' <summary>
    ''' Set once audio is played; after that any answer of four or more characters enables Verify.
    ''' </summary>
    Private enableVoice As Boolean = False
    Private Sub CaptchaDialog_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If My.Settings.sinetCountry = "ca" Then
            CaptchaBox.Width = 184
            CaptchaBox.Height = 65
            CaptchaBox.Location = New Point(7, 5)
            TextBoxCaptchaCode.MaxLength = 6
        ElseIf My.Settings.sinetCountry = "us" Then
            CaptchaBox.Location = New Point(35, 18)
            CaptchaBox.Width = 131
            CaptchaBox.Height = 39
            TextBoxCaptchaCode.MaxLength = 4
        End If
        TextBoxCaptchaCode.Text = Nothing
        TextBoxCaptchaCode.Focus()
        Me.AcceptButton = ButtonVerify
        Me.CancelButton = CancelTheButton
    End Sub

    Private Sub TextBoxCaptchaCode_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxCaptchaCode.TextChanged
        ' And binds tighter than Or, so this reads as (us and 4) or (ca and 6); for any other
        ' country only the voice branch can enable Verify.
        If (My.Settings.sinetCountry = "us" And TextBoxCaptchaCode.TextLength = 4) Or My.Settings.sinetCountry = "ca" And TextBoxCaptchaCode.TextLength = 6 Then
            TextBoxCaptchaCode.BackColor = Color.GreenYellow
            ButtonVerify.Enabled = True
        ElseIf enableVoice And TextBoxCaptchaCode.TextLength > 3 Then
            TextBoxCaptchaCode.BackColor = Color.WhiteSmoke
            ButtonVerify.Enabled = True
        Else
            TextBoxCaptchaCode.BackColor = Color.Red
            ButtonVerify.Enabled = False
        End If
    End Sub

    Private Sub CancelButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub ButtonVerify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonVerify.Click
        Main.captchaCode = TextBoxCaptchaCode.Text
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub PictureBoxCapListen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxCapListen.Click
        ' Builds the audio address from the image address, e.g. ".../image/a.jpg" becomes
        ' ".../voice/a.wav"; every occurrence of each substring is replaced.
        Main.AxWindowsMediaPlayer1.URL = CaptchaBox.ImageLocation.Replace("jpg", "wav").Replace("image", "voice")
        Main.AxWindowsMediaPlayer1.Ctlcontrols.play()
        ' Voice answers may run to five characters, so the length limit is raised here.
        TextBoxCaptchaCode.MaxLength = 5
        enableVoice = True
    End Sub
End Class
