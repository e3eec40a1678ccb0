Imports System.IO

Public Class FrmBeatlesCD
    ''' <summary>
    ''' Each tick moves one pixel. George uses the negated value, so he turns only when John does.
    ''' </summary>
    Dim JohnMove As Integer = 1   'change direction of move
    Dim PaulMove As Integer = 1
    Dim SongTitle() As String
    Dim SongAlbumCode() As String
    Dim AlbumAlbumCode() As String
    Dim AlbumTitle() As String
    Dim AlbumImage() As String
    Dim SongCount As Integer = 0
    Dim ThePath As String
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        'Have the Beatles moving
        'John moves horizontally, direction is switched
        'when he gets to the edge of the form or back to the left
        picJohn.Location = New Point(picJohn.Location.X + JohnMove, picJohn.Location.Y)

        'determine where he needs to turn around
        If picJohn.Location.X > Me.Width - picJohn.Width - 15 Then
            ' Me.Width is the outer width including the border, while Location is measured inside
            ' it, so a margin is subtracted.
            JohnMove = -1
        End If
        If picJohn.Location.X < 0 Then
            JohnMove = 1
        End If

        'Paul moves vertically
        picPaul.Location = New Point(picPaul.Location.X, picPaul.Location.Y + PaulMove)

        'determine where he needs to turn around
        If picPaul.Location.Y > Me.Height - picPaul.Height - 30 Then
            PaulMove = -1
        End If
        If picPaul.Location.Y < 0 Then
            PaulMove = 1
        End If

        'George will go the opposite direction of John
        picGeorge.Location = New Point(picGeorge.Location.X - JohnMove, picGeorge.Location.Y)

        'Ringo will go the opposite direction of Paul
        picRingo.Location = New Point(picRingo.Location.X, picRingo.Location.Y - PaulMove)
    End Sub

    Private Sub FrmBeatlesCD_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        'initialize array to hold song information and album codes
        Dim AllSongs As String
        Try
            ' Data and image files are read from the current directory, which need not be the
            ' program's folder.
            ThePath = Directory.GetCurrentDirectory

            Dim objReader As New StreamReader(ThePath & "\BeatlesSongs.txt")
            AllSongs = objReader.ReadToEnd

            ' Trimming drops a trailing line break, which would otherwise leave an empty last line
            ' with no comma for the split below.
            AllSongs = AllSongs.Trim
            objReader.Close()
        Catch
            ' End stops the program here, so the parsing below never runs without file text.
            MsgBox("Problem reading file.")
            End     'end program
        End Try

        'break the big string into an array based on carriage return/line feed
        Dim strOneSong() As String = AllSongs.Split(New Char() {ControlChars.CrLf})

        'resize arrays based on number of songs
        ReDim SongTitle(strOneSong.GetUpperBound(0))
        ReDim SongAlbumCode(strOneSong.GetUpperBound(0))

        'loop through the array of all songs, split on comma.
        For i As Integer = 0 To strOneSong.GetUpperBound(0)
            Dim strSplit() As String
            ' The split above breaks only on the carriage return, because the CrLf string becomes
            ' its first character. Every line after the first still starts with a line feed, and
            ' this Trim removes it.
            strOneSong(i) = strOneSong(i).Trim
            strSplit = strOneSong(i).Split(New Char() {","c})
            SongTitle(i) = strSplit(0).Trim
            ' Each song line must hold a title, a comma and an album code, so a title cannot
            ' contain a comma.
            SongAlbumCode(i) = strSplit(1).Trim

            'put title in the listbox
            lstSongs.Items.Add(SongTitle(i))

        Next


        'read in the file for the albums
        Dim AllAlbums As String
        Try
            Dim objReader As New StreamReader(ThePath & "\BeatlesAlbums.txt")
            AllAlbums = objReader.ReadToEnd

            AllAlbums = AllAlbums.Trim
            objReader.Close()
        Catch
            MsgBox("Problem reading file.")
            End     'end program        
        End Try

        'break the big string into an array based on carriage return/line feed
        Dim strOneAlbum() As String = AllAlbums.Split(New Char() {ControlChars.CrLf})

        'resize arrays based on number of albums
        ReDim AlbumAlbumCode(strOneAlbum.GetUpperBound(0))
        ReDim AlbumTitle(strOneAlbum.GetUpperBound(0))
        ReDim AlbumImage(strOneAlbum.GetUpperBound(0))

        'loop through the array of all albums, split on comma.
        For i As Integer = 0 To strOneAlbum.GetUpperBound(0)
            Dim strSplit() As String
            strOneAlbum(i) = strOneAlbum(i).Trim
            strSplit = strOneAlbum(i).Split(New Char() {","c})
            AlbumAlbumCode(i) = strSplit(0).Trim
            AlbumTitle(i) = strSplit(1).Trim
            ' Each album line is code, title and image file name, and the image is loaded relative
            ' to ThePath.
            AlbumImage(i) = strSplit(2).Trim
        Next

    End Sub

    Private Sub lstSongs_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstSongs.SelectedIndexChanged
        'get the album title and image for an album the 
        'selected song
        Dim SongIndex As Integer
        Dim AlbumIndex As Integer
        SongIndex = Array.IndexOf(SongTitle, lstSongs.SelectedItem)
        ' Both lookups take the first match, so a duplicate title or album code resolves to its
        ' earliest line. Each set of arrays is parallel, indexed by file line.
        AlbumIndex = Array.IndexOf(AlbumAlbumCode, SongAlbumCode(SongIndex))
        picAlbum.Image = Image.FromFile(Path.Combine(ThePath, AlbumImage(AlbumIndex)))
        lblTitle.Text = AlbumTitle(AlbumIndex)


    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        If lstSongs.SelectedItem Is Nothing Then Exit Sub

        'add to album textbox
        txtAlbum.Text &= lstSongs.SelectedItem & vbCrLf

        'increase song count
        SongCount += 1

        'change label
        lblCount.Text = SongCount & " songs chosen."

        'if you hit 10 songs, fire the save button
        If SongCount = 10 Then
            ' After ten songs, only Clear re-enables Add and resets the count.
            btnAdd.Enabled = False
            btnSave.Enabled = True
        End If

    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        'Save the txtAlbum textbox to a file
        Try
            If sfdAlbum.ShowDialog() <> DialogResult.OK Then Exit Sub
            Dim objWriter As New StreamWriter(sfdAlbum.FileName)
            objWriter.Write(txtAlbum.Text)
            objWriter.Flush()           '"flush" the output stream. 
            objWriter.Close()
            MsgBox("File written to " & sfdAlbum.FileName)
        Catch ex As Exception
            MsgBox("Problem writing to file.")
        End Try
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim x As Integer
        Dim SearchResults As String = ""
        'loop through Songs array to find titles that contain the given text
        For x = 0 To lstSongs.Items.Count - 1
            ' This is a case-insensitive substring match, resolved by late binding on the list
            ' items. An empty key matches every title.
            If lstSongs.Items(x).tolower.indexof(txtKey.Text.ToLower) <> -1 Then
                SearchResults &= lstSongs.Items(x) & vbCrLf
            End If
        Next
        If SearchResults = "" Then
            MsgBox("No songs found with that word.")
        Else
            MsgBox(SearchResults)
        End If
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        txtKey.Clear()
        txtAlbum.Clear()
        btnAdd.Enabled = True
        btnSave.Enabled = False
        SongCount = 0
        lblCount.Text = ""
    End Sub
End Class
