''' <summary>
''' Loads songs and albums from two comma-separated text files in a Beatles folder under the current
''' directory into parallel arrays, and lists the song titles in lstSongs. Search scans those titles
''' for a case-insensitive substring and shows the matches in a message box. The user builds a list
''' by adding selected songs to lstAlbum; at ten entries adding is disabled and saving is enabled.
''' Saving writes the list to the file chosen in sfdAlbum. If the song file cannot be read,
''' SongTitle is set to an empty array and loading stops, so search finds nothing.
''' </summary>
Public Class FrmBeatlesStart

    Private myPath As String
    ''' <summary>
    ''' Parallel arrays: index i of SongTitle and SongAlbumCode describe one song, and index i of
    ''' the three Album arrays describe one album.
    ''' </summary>
    Private SongTitle(), SongAlbumCode(), AlbumAlbumCode(), AlbumTitle(), AlbumImage() As String

    Private Sub FrmBeatlesStart_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        myPath = IO.Directory.GetCurrentDirectory
        Dim FileData, Records(), Fields() As String
        Dim SongReader As IO.StreamReader
        Dim AlbumReader As IO.StreamReader

        Try
            SongReader = New IO.StreamReader(myPath & "\Beatles\BeatlesSongs.txt")
            FileData = SongReader.ReadToEnd
            ' Trimming drops trailing line breaks, so the split below yields no empty final
            ' record.
            FileData = FileData.Trim
            SongReader.Close()
        Catch ex As Exception
            MsgBox("Problem reading file with songs.")
            SongTitle = New String() {}
            Return
        End Try

        ' Splitting on carriage return alone leaves the line feed at the start of each later
        ' record, and the Trim in the loop removes it; for example "Help,H\r\nYesterday,Y" gives
        ' "Help,H" and "\nYesterday,Y".
        Records = FileData.Split(Chr(13))
        ReDim SongTitle(0 To Records.Length - 1)
        ReDim SongAlbumCode(0 To Records.Length - 1)

        For i As Integer = 0 To Records.Length - 1
            Try
                ' A line with fewer than two fields throws at Fields(1), so that song is reported
                ' and never added to lstSongs.
                Fields = Records(i).Trim.Split(","c)
                SongTitle(i) = Fields(0)
                SongAlbumCode(i) = Fields(1)
                lstSongs.Items.Add(SongTitle(i))
            Catch ex As Exception
                MsgBox("Problem parsing songs.")
            End Try
        Next

        Try
            AlbumReader = New IO.StreamReader(myPath & "\Beatles\BeatlesAlbums.txt")
            FileData = AlbumReader.ReadToEnd
            FileData = FileData.Trim
            AlbumReader.Close()
        Catch ex As Exception
            MsgBox("Problem reading file with albums.")
            Return
        End Try

        Records = FileData.Split(Chr(13))
        ReDim AlbumAlbumCode(0 To Records.Length - 1)
        ReDim AlbumTitle(0 To Records.Length - 1)
        ReDim AlbumImage(0 To Records.Length - 1)

        For i As Integer = 0 To Records.Length - 1
            Try
                Fields = Records(i).Trim.Split(","c)
                AlbumAlbumCode(i) = Fields(0)
                AlbumTitle(i) = Fields(1)
                AlbumImage(i) = Fields(2)
            Catch ex As Exception
                MsgBox("Problem parsing albums.")
            End Try
        Next


    End Sub

    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        Dim s As String
        Dim msg As String = ""
        Dim SearchString As String = txtSearchString.Text.Trim.ToLower
        If SearchString = "" Then
            MsgBox("Please enter a search word.")
            Return
        End If
        For i As Integer = 0 To SongTitle.Length - 1
            s = SongTitle(i).ToLower
            If s.IndexOf(SearchString) <> -1 Then
                msg &= SongTitle(i) & vbNewLine
            End If
        Next

        If msg <> "" Then
            MsgBox(msg)
        Else
            MsgBox("Sorry I didn't find any matches.")
        End If

    End Sub

    Private Sub btnAddToAlbum_Click(sender As Object, e As EventArgs) Handles btnAddToAlbum.Click
        Dim SongName As String
        SongName = CType(lstSongs.SelectedItem, String)
        If SongName Is Nothing Then
            Return
        End If
        lstAlbum.Items.Add(SongName)

        ' The count is checked after every single add, so equality catches the tenth song and
        ' locks further adds.
        If lstAlbum.Items.Count = 10 Then
            btnAddToAlbum.Enabled = False
            btnSaveAlbum.Enabled = True
        End If


    End Sub

    Private Sub btnSaveAlbum_Click(sender As Object, e As EventArgs) Handles btnSaveAlbum.Click
        If sfdAlbum.ShowDialog() <> DialogResult.OK Then
            Return
        End If
        Dim AlbumWriter As IO.StreamWriter

        Try
            AlbumWriter = New IO.StreamWriter(sfdAlbum.FileName)
        Catch ex As Exception
            MsgBox("problem writing to file.")
            Return
        End Try
        For i As Integer = 0 To lstAlbum.Items.Count - 1
            ' Songs are written in list order, one title per line.
            AlbumWriter.WriteLine(lstAlbum.Items.Item(i))
        Next
        AlbumWriter.Flush()
        AlbumWriter.Close()
        MsgBox("Your list was saved to " & sfdAlbum.FileName)
    End Sub
End Class
