''' <summary>
''' A splash form whose four methods each set its status label to a fixed message naming the current
''' startup step.
''' </summary>
Public NotInheritable Class SplashScreen

    ''' <summary>
    ''' Takes no arguments and returns nothing, like the label methods below, so any of them can be
    ''' bound to it.
    ''' </summary>
    Delegate Sub UpdateStatusLabel()

#Region "Public Functions"

    Public Sub UpdateLabelTextInternetConnection()
        Me.LabelLoadStatus.Text = "Checking internet connection..."
    End Sub

    Public Sub UpdateLabelTextUpdates()
        Me.LabelLoadStatus.Text = "Checking for updates..."
    End Sub

    Public Sub UpdateLabelTextUserSettings()
        Me.LabelLoadStatus.Text = "Loading user settings..."
    End Sub

    Public Sub UpdateLabelTextSinetSiren()
        Me.LabelLoadStatus.Text = "Starting SiNet Siren..."
    End Sub

#End Region

End Class
