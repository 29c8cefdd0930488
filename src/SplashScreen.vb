Public NotInheritable Class SplashScreen

    ''' <summary>
    ''' Matches the parameterless setters below, which write the label directly, so calls from other
    ''' threads must go through Invoke.
    ''' </summary>
    Delegate Sub UpdateStatusLabel()

#Region "Public Functions"

    Public Sub UpdateLabelTextInternetConnection()
        Dim labelText As String = "Checking internet connection..."
        Me.LabelLoadStatus.Text = labelText
    End Sub

    Public Sub UpdateLabelTextUpdates()
        Dim labelText As String = "Checking for updates..."
        Me.LabelLoadStatus.Text = labelText
    End Sub

    Public Sub UpdateLabelTextUserSettings()
        Dim labelText As String = "Loading user settings..."
        Me.LabelLoadStatus.Text = labelText
    End Sub

    Public Sub UpdateLabelTextSinetSiren()
        Dim labelText As String = "Starting SiNet Siren..."
        Me.LabelLoadStatus.Text = labelText
    End Sub

#End Region

End Class
