Imports System.IO
Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' Drives the song-list form through its buttons and checks what it lists, reports and writes. Each
''' test works in its own temporary folder that holds an albums file and, through Start, a songs
''' file. Every action that may raise a message box goes through Answer, so the texts it returns can
''' be compared with what the form should say. Start must run before the other helpers, because they
''' look up controls on a shown form. Dispose closes the form and removes the folder.
''' </summary>
Public Class FrmBeatlesStartTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test gets its own folder and form.
    ''' </summary>
    Private ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Private Form As New BeatlesStart.FrmBeatlesStart()

    Public Sub New()
        Directory.CreateDirectory(Path.Combine(Folder, "Beatles"))
        ' With the new folder as the current directory, any relative path the form uses resolves
        ' inside it.
        Directory.SetCurrentDirectory(Folder)
        File.WriteAllText(Path.Combine(Folder, "Beatles", "BeatlesAlbums.txt"),
                          "PPM,Please Please Me,PleasePleaseMe.png" & vbCrLf & "MMT,Magical Mystery Tour,MagicalMysteryTour.png" & vbCrLf)
    End Sub

    ''' <summary>Writes the songs file, unless it is Nothing, and shows the form; returns what Load said.</summary>
    Private Function Start(Optional songs As String = "Love Me Do,PPM" & vbCrLf & "All You Need Is Love,MMT" & vbCrLf & "Penny Lane,MMT" & vbCrLf) As List(Of String)
        ' Passing Nothing leaves the songs file absent, which the missing-file test relies on.
        If songs IsNot Nothing Then File.WriteAllText(Path.Combine(Folder, "Beatles", "BeatlesSongs.txt"), songs)
        Return Answer(AddressOf Form.Show)
    End Function

    Private Function Songs() As ListBox
        Return Find(Of ListBox)(Form, "lstSongs")
    End Function

    Private Function Search(word As String) As List(Of String)
        Find(Of TextBox)(Form, "txtSearchString").Text = word
        ' The button is found before Answer runs, and the delegate then clicks that same button
        ' while the dialogs are answered.
        Return Answer(AddressOf Find(Of Button)(Form, "btnSearch").PerformClick)
    End Function

    Private Sub AddTen()
        ' Index 2 is Penny Lane in the default songs file.
        Songs().SelectedIndex = 2
        For i As Integer = 1 To 10
            Find(Of Button)(Form, "btnAddToAlbum").PerformClick()
        Next
    End Sub

    <Fact>
    Public Sub Start_ListsEverySongAndReadsTheAlbums()
        Assert.Empty(Start())
        Assert.Equal({"Love Me Do", "All You Need Is Love", "Penny Lane"}, Songs().Items.Cast(Of String)())
    End Sub

    <Fact>
    Public Sub Start_ReportsAMissingSongsFileAndSearchStillAnswers()
        Assert.Equal({"Problem reading file with songs."}, Start(Nothing))
        Assert.Empty(Songs().Items)
        Assert.Equal({"Sorry I didn't find any matches."}, Search("love"))
    End Sub

    <Fact>
    Public Sub Start_SkipsASongLineWithoutAComma()
        ' Only the comma-less Penny Lane line is expected to be dropped, and Something stays
        ' listed even though its album code AR is not in the albums file.
        Assert.Equal({"Problem parsing songs."}, Start("Love Me Do,PPM" & vbCrLf & "Penny Lane" & vbCrLf & "Something,AR" & vbCrLf))
        Assert.Equal({"Love Me Do", "Something"}, Songs().Items.Cast(Of String)())
    End Sub

    <Fact>
    Public Sub Search_ShowsEveryTitleThatHoldsTheWordInAnyCase()
        Start()
        ' Both matches arrive in one message, each followed by vbNewLine, and Penny Lane, which
        ' lacks the word, is left out.
        Assert.Equal({"Love Me Do" & vbNewLine & "All You Need Is Love" & vbNewLine}, Search("love"))
    End Sub

    <Fact>
    Public Sub Search_ReportsNoMatchAndAnEmptyWord()
        Start()
        Assert.Equal({"Sorry I didn't find any matches."}, Search("yesterday"))
        Assert.Equal({"Please enter a search word."}, Search("  "))
    End Sub

    <Fact>
    Public Sub Add_AppendsTheSelectedSongAndTurnsToSaveAtTen()
        Start()
        Dim album As ListBox = Find(Of ListBox)(Form, "lstAlbum")
        Find(Of Button)(Form, "btnAddToAlbum").PerformClick()
        Assert.Empty(album.Items)
        Songs().SelectedIndex = 2
        Find(Of Button)(Form, "btnAddToAlbum").PerformClick()
        Assert.Equal({"Penny Lane"}, album.Items.Cast(Of String)())
        Assert.False(Find(Of Button)(Form, "btnSaveAlbum").Enabled)
        ' One song is already on the album, so AddTen makes eleven clicks in all, yet the count is
        ' expected to stop at ten.
        AddTen()
        Assert.Equal(10, album.Items.Count)
        Assert.False(Find(Of Button)(Form, "btnAddToAlbum").Enabled)
        Assert.True(Find(Of Button)(Form, "btnSaveAlbum").Enabled)
    End Sub

    <Fact>
    Public Sub Save_WritesTheTenTitlesToTheChosenFile()
        Start()
        AddTen()
        Dim chosen As String = Path.Combine(Folder, "album.txt")
        Assert.Equal({"Your list was saved to " & chosen}, Answer(AddressOf Find(Of Button)(Form, "btnSaveAlbum").PerformClick, chosen))
        Assert.Equal(Enumerable.Repeat("Penny Lane", 10), File.ReadAllLines(chosen))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Form.Dispose()
        ' The folder is moved off as the current directory first, since Windows will not delete a
        ' directory that is in use that way.
        Directory.SetCurrentDirectory(Path.GetTempPath())
        Directory.Delete(Folder, True)
    End Sub
End Class
