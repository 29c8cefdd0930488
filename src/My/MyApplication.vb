' Reacts to two Visual Basic application-framework events with message boxes: a warning when the
' network drops, and an error when a second copy of the program is launched.
Namespace My

    Partial Friend Class MyApplication
        Private Sub MyApplication_NetworkAvailabilityChanged(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.Devices.NetworkAvailableEventArgs) Handles Me.NetworkAvailabilityChanged
            ' The Yes/No answer is ignored, so both buttons just close the dialog.
            If Not e.IsNetworkAvailable Then MessageBox.Show("Did your internet connection just go away?", "- SiNet Special Event -", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        End Sub

        ''' <summary>
        ''' This event is raised in the instance that is already running when another launch is
        ''' attempted.
        ''' </summary>
        Private Sub MyApplication_StartupNextInstance(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupNextInstanceEventArgs) Handles Me.StartupNextInstance
            MessageBox.Show("SiNet can only be opened once. If you have a reason why it should open more then once please contact the developer.", "- SiNet Special Event -", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Sub
    End Class

End Namespace
