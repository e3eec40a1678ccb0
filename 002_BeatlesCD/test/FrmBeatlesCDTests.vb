Imports System.Drawing
Imports System.IO
Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' Drives the CD form and checks its song list, moving band pictures, album cover, counting,
''' saving, search and clearing. The constructor writes the songs and albums files and one cover
''' image into a fresh temporary folder, makes it the current directory and shows the form. Actions
''' that can open a message box or the save dialog go through Click, which uses Answer to close or
''' fill them and returns any message texts. Dispose closes the form and removes the folder.
''' </summary>
Public Class FrmBeatlesCDTests
    Implements IDisposable

    Private ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Private ReadOnly Form As BeatlesCD.FrmBeatlesCD

    Public Sub New()
        Directory.CreateDirectory(Folder)
        Directory.SetCurrentDirectory(Folder)
        File.WriteAllText("BeatlesSongs.txt", "Love Me Do,PPM" & vbCrLf & "All You Need Is Love,MMT" & vbCrLf & "Penny Lane,MMT" & vbCrLf)
        File.WriteAllText("BeatlesAlbums.txt", "PPM,Please Please Me,PleasePleaseMe.png" & vbCrLf & "MMT,Magical Mystery Tour,MagicalMysteryTour.png" & vbCrLf)
        ' A 3 by 2 bitmap is saved under the Magical Mystery Tour cover name, so the select test
        ' can recognise the shown image by its size.
        Using cover As New Bitmap(3, 2)
            cover.Save(Path.Combine(Folder, "MagicalMysteryTour.png"), Imaging.ImageFormat.Png)
        End Using
        Form = New BeatlesCD.FrmBeatlesCD()
        ' An empty list means showing the form raised no message box.
        Assert.Empty(Answer(AddressOf Form.Show))
    End Sub

    Private Function Click(button As String, Optional saveAs As String = Nothing) As List(Of String)
        Return Answer(AddressOf Find(Of Button)(Form, button).PerformClick, saveAs)
    End Function

    Private Sub AddTen()
        Find(Of ListBox)(Form, "lstSongs").SelectedIndex = 2
        For i As Integer = 1 To 10
            Click("btnAdd")
        Next
    End Sub

    ''' <summary>Lets the timer run for a while and returns the way John and George moved across and Paul and Ringo down.</summary>
    Private Function Moves() As Integer()
        ' The order is John, Paul, George, Ringo, and before keeps Left for John and George and
        ' Top for Paul and Ringo in that same order.
        Dim band As PictureBox() = {"picJohn", "picPaul", "picGeorge", "picRingo"}.Select(Function(name) Find(Of PictureBox)(Form, name)).ToArray()
        Dim before As Integer() = {band(0).Left, band(1).Top, band(2).Left, band(3).Top}
        Dim watch As Stopwatch = Stopwatch.StartNew()
        ' Application.DoEvents lets queued timer ticks run on the test thread for about 200 ms,
        ' and Sleep keeps the loop from spinning without pause.
        Do While watch.ElapsedMilliseconds < 200
            Application.DoEvents()
            Threading.Thread.Sleep(5)
        Loop
        ' Math.Sign keeps only the direction: a Left going from 10 to 40 gives 1, from 40 to 10
        ' gives -1, and no move gives 0.
        Return {Math.Sign(band(0).Left - before(0)), Math.Sign(band(1).Top - before(1)), Math.Sign(band(2).Left - before(2)), Math.Sign(band(3).Top - before(3))}
    End Function

    <Fact>
    Public Sub Start_ListsEverySongAndShowsTheBand()
        Assert.Equal({"Love Me Do", "All You Need Is Love", "Penny Lane"}, Find(Of ListBox)(Form, "lstSongs").Items.Cast(Of String)())
        Assert.All({"picJohn", "picPaul", "picGeorge", "picRingo"}, Sub(name) Assert.NotNull(Find(Of PictureBox)(Form, name).Image))
    End Sub

    <Fact>
    Public Sub Animation_MovesTheBandAndTurnsAtTheEdges()
        Assert.Equal({1, 1, -1, -1}, Moves())
        ' John is placed near the right edge and Paul near the bottom, measured from the form
        ' size, and the next Moves expects every direction reversed.
        Find(Of PictureBox)(Form, "picJohn").Left = Form.Width - 84 - 14
        Find(Of PictureBox)(Form, "picPaul").Top = Form.Height - 74 - 29
        Assert.Equal({-1, -1, 1, 1}, Moves())
        ' Putting them back at zero checks the turn at the left and top edges.
        Find(Of PictureBox)(Form, "picJohn").Left = 0
        Find(Of PictureBox)(Form, "picPaul").Top = 0
        Assert.Equal({1, 1, -1, -1}, Moves())
    End Sub

    <Fact>
    Public Sub Select_ShowsTheAlbumCoverAndTitle()
        Find(Of ListBox)(Form, "lstSongs").SelectedIndex = 2
        Assert.Equal("Magical Mystery Tour", Find(Of Label)(Form, "lblTitle").Text)
        Assert.Equal(New Size(3, 2), Find(Of PictureBox)(Form, "picAlbum").Image.Size)
    End Sub

    <Fact>
    Public Sub Add_CountsTheChosenSongsAndTurnsToSaveAtTen()
        Find(Of ListBox)(Form, "lstSongs").SelectedIndex = 2
        Click("btnAdd")
        ' Each added title is followed by vbCrLf in the album box.
        Assert.Equal("Penny Lane" & vbCrLf, Find(Of TextBox)(Form, "txtAlbum").Text)
        Assert.Equal("1 songs chosen.", Find(Of Label)(Form, "lblCount").Text)
        Assert.False(Find(Of Button)(Form, "btnSave").Enabled)
        AddTen()
        Assert.Equal("10 songs chosen.", Find(Of Label)(Form, "lblCount").Text)
        Assert.False(Find(Of Button)(Form, "btnAdd").Enabled)
        Assert.True(Find(Of Button)(Form, "btnSave").Enabled)
    End Sub

    <Fact>
    Public Sub Save_WritesTheAlbumToTheChosenFileAndNothingOnCancel()
        AddTen()
        Dim chosen As String = Path.Combine(Folder, "album.txt")
        ' Passing the path makes Answer type it into the save dialog and accept it, and the single
        ' message names that file.
        Assert.Equal({"File written to " & chosen}, Click("btnSave", chosen))
        Assert.Equal(String.Concat(Enumerable.Repeat("Penny Lane" & vbCrLf, 10)), File.ReadAllText(chosen))
        File.WriteAllText(chosen, "kept")
        ' Without a name the dialog is cancelled, and no message plus the unchanged text in the
        ' file show that nothing was written.
        Assert.Empty(Click("btnSave"))
        Assert.Equal("kept", File.ReadAllText(chosen))
    End Sub

    <Fact>
    Public Sub Search_ShowsEveryTitleThatHoldsTheWordInAnyCaseOrSaysNoneDoes()
        Find(Of TextBox)(Form, "txtKey").Text = "love"
        Assert.Equal({"Love Me Do" & vbCrLf & "All You Need Is Love" & vbCrLf}, Click("btnOK"))
        Find(Of TextBox)(Form, "txtKey").Text = "yesterday"
        Assert.Equal({"No songs found with that word."}, Click("btnOK"))
    End Sub

    <Fact>
    Public Sub Clear_EmptiesTheAlbumAndStartsTheCountAgain()
        AddTen()
        Find(Of TextBox)(Form, "txtKey").Text = "love"
        ' After clearing, AddTen is expected to reach ten again, so the count starts over instead
        ' of carrying on from ten.
        Click("btnClear")
        Assert.Equal("", Find(Of TextBox)(Form, "txtKey").Text)
        Assert.Equal("", Find(Of TextBox)(Form, "txtAlbum").Text)
        Assert.True(Find(Of Button)(Form, "btnAdd").Enabled)
        Assert.False(Find(Of Button)(Form, "btnSave").Enabled)
        AddTen()
        Assert.Equal("10 songs chosen.", Find(Of Label)(Form, "lblCount").Text)
        Assert.True(Find(Of Button)(Form, "btnSave").Enabled)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Form.Dispose()
        Directory.SetCurrentDirectory(Path.GetTempPath())
        Directory.Delete(Folder, True)
    End Sub
End Class
