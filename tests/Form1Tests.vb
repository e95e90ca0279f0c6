' Drives Form1 as the program shows it: controls by name, Save To List by PerformClick.
Public Class Form1Tests
    Implements IDisposable

    ''' <summary>
    ''' Each test gets its own folder under a random name, so tests never share a list file.
    ''' </summary>
    Private ReadOnly dir As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Private ReadOnly list As String = Path.Combine(dir, "list.txt")
    Private ReadOnly form As New YouTubeDownloader.Form1

    Public Sub New()
        Directory.CreateDirectory(dir)
        form.Show()
        ' Points the list-path box at a file that does not exist yet, so File.Exists shows whether
        ' any save wrote to it.
        form.Controls("TextBox2").Text = list
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
        ' Deleting recursively also removes list.txt and anything else written into the folder.
        Directory.Delete(dir, True)
    End Sub

    ''' <summary>
    ''' Follows the user's path: choose the mode's radio button, fill the URL and name boxes, then
    ''' click Save To List.
    ''' </summary>
    Private Sub Save(type As String, url As String, name As String)
        DirectCast(form.Controls(type), RadioButton).Checked = True
        form.Controls("TextBox1").Text = url
        form.Controls("TextBox3").Text = name
        DirectCast(form.Controls("Button1"), Button).PerformClick()
    End Sub

    <Fact>
    Public Sub VideoAppendsIdAndNameKeepingOldLines()
        ' A pre-existing line proves that saving appends instead of overwriting.
        File.WriteAllText(list, "vi OLD old.mp4" & vbLf)
        Save("RadioButton1", "https://youtu.be/ID1?t=5", "my clip.mp4")
        ' Trace: youtu.be/ID1?t=5 gives ID1, the space in the name becomes "*", the line is
        ' prefixed "vi" and ends with LF.
        Assert.Equal("vi OLD old.mp4" & vbLf & "vi ID1 my*clip.mp4" & vbLf, File.ReadAllText(list))
        ' After a save only the URL box is cleared; the name and list path stay.
        Assert.Equal("", form.Controls("TextBox1").Text)
        Assert.Equal("my clip.mp4", form.Controls("TextBox3").Text)
        Assert.Equal(list, form.Controls("TextBox2").Text)
    End Sub

    <Fact>
    Public Sub PlaylistWritesListId()
        Save("RadioButton2", "https://www.youtube.com/playlist?list=PL123&index=2", "mix.mp4")
        Assert.Equal("pl PL123 mix.mp4" & vbLf, File.ReadAllText(list))
    End Sub

    <Fact>
    Public Sub InternetFileKeepsUrlAndMarksName()
        Save("RadioButton3", "http://example.com/a/file.mp4", "clip.mp4")
        Save("RadioButton3", "http://example.com/b", "name")
        ' "(%s)" goes before the extension, or at the end when the name has none.
        Assert.Equal("dl http://example.com/a/file.mp4 clip(%s).mp4" & vbLf & "dl http://example.com/b name(%s)" & vbLf, File.ReadAllText(list))
    End Sub

    <Fact>
    Public Sub ThumbnailNeedsNoName()
        Save("RadioButton4", "https://www.youtube.com/watch?v=VID9", "")
        ' An empty name is accepted here and NONEED is written in its place.
        Assert.Equal("tn VID9 NONEED" & vbLf, File.ReadAllText(list))
    End Sub

    <Fact>
    Public Sub UnknownOrEmptyUrlWritesNothing()
        ' A playlist save with no list= in the URL and an internet-file save with an empty URL
        ' both write nothing.
        Save("RadioButton2", "https://youtu.be/ID1", "a.mp4")
        Save("RadioButton3", "", "a.mp4")
        Assert.False(File.Exists(list))
    End Sub

    <Fact>
    Public Sub SurlTakesVideoId()
        Assert.Equal("ID1", form.SURL("https://youtu.be/ID1?t=5"))
        Assert.Equal("ID2", form.SURL("https://www.youtube.com/embed/ID2?autoplay=1"))
        Assert.Equal("ID3", form.SURL("https://www.youtube.com/watch?v=ID3&list=PL1"))
        ' A watch URL on a non-YouTube host yields an empty ID.
        Assert.Equal("", form.SURL("https://example.com/watch?v=ID4"))
    End Sub

    <Fact>
    Public Sub PurlTakesListId()
        Assert.Equal("PL1", form.PURL("https://www.youtube.com/playlist?list=PL1"))
        Assert.Equal("PL2", form.PURL("https://www.youtube.com/watch?v=ID&list=PL2&index=3"))
        Assert.Equal("", form.PURL("https://www.youtube.com/watch?v=ID"))
    End Sub
End Class
