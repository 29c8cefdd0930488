''' <summary>
''' A list in a small window: Features > Song Alerts... (the sirens, where Remove takes the
''' selected one out of its collection) and Features > Song Archive... (the songs heard).
''' </summary>
Public Class ListDialog
    Inherits System.Windows.Forms.Form

    Friend ListBoxItems As New ListBox With {.Dock = DockStyle.Fill, .IntegralHeight = False}
    Friend WithEvents ButtonRemove As New Button With {.Text = "Remove", .Dock = DockStyle.Bottom}

    Private ReadOnly removable As System.Collections.IList

    ''' <summary>Lists items; with removable, Remove takes the selected one out of it too.</summary>
    Public Sub New(ByVal title As String, ByVal items As System.Collections.IEnumerable, Optional ByVal removable As System.Collections.IList = Nothing)
        Me.Text = title
        Me.ClientSize = New Size(420, 240)
        Me.StartPosition = FormStartPosition.CenterParent
        Me.ShowInTaskbar = False
        Me.removable = removable
        If items IsNot Nothing Then
            For Each item As Object In items
                ListBoxItems.Items.Add(item)
            Next
        End If
        Me.Controls.Add(ListBoxItems)
        If removable IsNot Nothing Then Me.Controls.Add(ButtonRemove)
    End Sub

    Private Sub ButtonRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonRemove.Click
        If ListBoxItems.SelectedItem Is Nothing Then Exit Sub
        removable.Remove(ListBoxItems.SelectedItem)
        ListBoxItems.Items.Remove(ListBoxItems.SelectedItem)
    End Sub

End Class
