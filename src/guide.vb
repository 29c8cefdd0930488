Imports System.ComponentModel

Public Class Guide


    Private Sub Guide_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim oXmlData As New Xml.XmlDataDocument()

            ' The relative path resolves against the working directory, and the grid's DataMember
            ' expects the file to hold a "channel" table.
            oXmlData.DataSet.ReadXml("station_info.xml")

            DataGridView1.DataSource = oXmlData.DataSet
            ' Mono binds the grid to the "channel" table only when DataMember is set after DataSource.
            DataGridView1.DataMember = "channel"

            ' more_info is bound to service_id, so the guide opens sorted by service_id.
            DataGridView1.Sort(more_info, ListSortDirection.Ascending)

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error!", MessageBoxButtons.OK)
        End Try
    End Sub

    'this procedure will handle the response if either link is clicked on the datagridview
    Private Sub DataGridView1_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick
        Dim url As String = Nothing

        If e.ColumnIndex = DataGridView1.Columns("more_info").Index Then
            url = Convert.ToString(DataGridView1.Rows(e.RowIndex).Cells("youwillhear").Value)

            If url = "" Then                'no url
                Exit Sub
            End If

            MessageBox.Show(url, "- SiNet Station Info -", MessageBoxButtons.OK)
        ElseIf e.ColumnIndex = DataGridView1.Columns("url_link").Index Then
            'find the appropriate real_name and go to it's page
            url = DataGridView1.Rows(e.RowIndex).Cells("url").Value.ToString

            If url.Contains("http://") Then                'so it's a valid url, load the page
                Main.openWebPage(url)
            Else                'otherwise inform user that the URL was corrupted
                MessageBox.Show("Sorry, Invalid URL.", "- SiNet Error -", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        ElseIf e.ColumnIndex = DataGridView1.Columns("listen").Index Then

            Dim real_name As String = DataGridView1.Rows(e.RowIndex).Cells("station_name").Value.ToString
            Dim loc As Integer = -1                 'location in combo box
            Dim item As String = Nothing            'an item currently in combo box
            Dim c As Integer = 0

            'now we have to see if the channel is in the stream selection combobox in the main form, then select it if it is
            If Main.ComboStreamBox.Items.Count > 1 Then
                ' A count above one is what the message below treats as logged in.
                For Each item In Main.ComboStreamBox.Items
                    ' Matching is by substring, and a later match overwrites an earlier one.
                    If item.Contains(real_name) Then
                        loc = c
                    End If
                    c += 1
                Next

                If loc >= 0 Then
                    Main.ComboStreamBox.SelectedIndex = loc
                Else
                    MessageBox.Show("Sorry, I couldn't find " & real_name & " in the stream selection box. " & c, "- SiNet Info -", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            Else
                MessageBox.Show("You must log-in before you can listen to " & real_name & ".", "- SiNet Info -", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If
    End Sub

    'change the logo file path into a pic
    Private Sub DataGridView1_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles DataGridView1.CellFormatting
        ' Both image columns hold strings in the data and are turned into images here.
        If (DataGridView1.Columns(e.ColumnIndex).Name.Equals("logo")) Or (DataGridView1.Columns(e.ColumnIndex).Name.Equals("sirca")) Then     'format logo converting the file path to a pic
            Dim data As String = TryCast(e.Value, String)
            ' A missing value or "No" becomes a 1x1 bitmap, so the image cell always gets an
            ' Image.
            If (data Is Nothing) Or (data = "No") Then              'default picture of 1x1

                e.Value = New System.Drawing.Bitmap(1, 1)
                Exit Sub
            ElseIf data = "Yes" Then            'assume that I'm using a sirca flag
                data = "http://www.siriuscanada.ca/en/img/img_cad_lef.gif"
            End If

            ' Any other string is fetched as a web address each time this cell is formatted.
            ' The download ends each response, so repeated formatting never waits for a connection.
            e.Value = Drawing.Image.FromStream(New System.IO.MemoryStream(New System.Net.WebClient().DownloadData(data)))        ' get the pic formatted.
        End If
        ' For the us setting, the Listen Now link is blanked on rows whose sirca value is "Yes".
        If (DataGridView1.Columns(e.ColumnIndex).Name.Equals("listen") AndAlso (Convert.ToString(DataGridView1.Rows(e.RowIndex).Cells("sirca").Value) = "Yes") And (My.Settings.sinetCountry = "us")) Then          ' we must remove listen now button from sirca channels if the site is US ones for now till we figure out how to make censorship work with jabber awake/back/away etc.
            e.Value = Nothing            ' if the row is a StationName of a Sirca, then make the listen link "blank".

        End If

    End Sub
End Class
