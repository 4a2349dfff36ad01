''' <summary>
''' Runs whole sorts from Form1 over a temporary tree holding two sample photos. The photos are
''' copied from a "photos" folder beside the test run. Every test owns a random Work folder, which
''' Dispose deletes along with the preferences. Sort clicks Start and waits on the closing message
''' box. It reads the still-open progress window and the message text, then closes the box so the
''' click returns.
''' </summary>
Public Class SortTests
    Implements IDisposable

    ''' <summary>
    ''' A random name gives every test instance its own tree.
    ''' </summary>
    Private ReadOnly Work As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Private ReadOnly Source As String = Path.Combine(Work, "source")
    Private ReadOnly Destination As String = Path.Combine(Work, "destination")
    Private ReadOnly Main As New Form1

    ''' <summary>
    ''' The source tree holds a.JPG (2009-03-14 14:05:09) at its top and b.jpg (2010-12-05
    ''' 08:30:00) in a subfolder.
    ''' </summary>
    Public Sub New()
        ' Invariant culture makes month and day names come out in English, such as "March" and
        ' "Saturday", as the expected file names need.
        Threading.Thread.CurrentThread.CurrentCulture = Globalization.CultureInfo.InvariantCulture
        Directory.CreateDirectory(Path.Combine(Source, "sub"))
        Directory.CreateDirectory(Destination)
        File.Copy(Path.Combine("photos", "a.JPG"), Path.Combine(Source, "a.JPG"))
        File.Copy(Path.Combine("photos", "b.jpg"), Path.Combine(Source, "sub", "b.jpg"))
        ClearPrefs()
        Main.Show()
        ' The format box keeps its default because preferences were just cleared.
        Main.TextBox1.Text = Source
        Main.TextBox2.Text = Destination
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Main.Dispose()
        ClearPrefs()
        Directory.Delete(Work, True)
    End Sub

    ''' <summary>
    ''' Clicks Start and returns the closing message, once the progress window has been read.
    ''' </summary>
    Private Function Sort(Optional ByRef Progress As String() = Nothing) As String
        Dim Message As String = Nothing
        Dim Seen As String() = Nothing
        WhenShown(AddressOf IsModal,
                  Sub(Box)
                      ' Single throws unless exactly one progress window is visible while the
                      ' message box is up.
                      Dim Window As Progression = Application.OpenForms.OfType(Of Progression)().Single(Function(p) p.Visible)
                      Seen = {Window.Label1.Text, Window.Label2.Text, Window.Label3.Text, Window.Button1.Text}
                      Message = MessageText(Box)
                      Box.Close()
                  End Sub)
        Main.Button4.PerformClick()
        ' Stays Nothing if no modal box appeared.
        Progress = Seen
        Return Message
    End Function

    Private Function Target(ParamArray Parts As String()) As String
        Return Path.Combine(Destination, Path.Combine(Parts))
    End Function

    <Fact>
    Public Sub StartCopiesTreeUnderExifDates()
        Dim Progress As String() = Nothing
        ' Without an EXIF date, the file is named from DateTime's default value, 0001-01-01
        ' 00:00:00. Its extension is lowercased, so ".TXT" becomes ".txt".
        File.WriteAllText(Path.Combine(Source, "notes.TXT"), "no photo")
        Assert.Equal("Finished", Sort(Progress))
        Assert.True(File.Exists(Target("2009", "March", "Photo 2009.03.14 14-05-09.jpg")))
        Assert.True(File.Exists(Target("2010", "December", "Photo 2010.12.05 08-30-00.jpg")))
        Assert.True(File.Exists(Target("0001", "January", "Photo 0001.01.01 00-00-00.txt")))
        ' The source still exists, so files are copied rather than moved.
        Assert.True(File.Exists(Path.Combine(Source, "a.JPG")))
        Assert.NotEqual(New DateTime(2009, 3, 14, 14, 5, 9), File.GetLastWriteTime(Target("2009", "March", "Photo 2009.03.14 14-05-09.jpg")))
        ' The labels hold the last file handled, sub\b.jpg, and the count 3/3 includes notes.TXT.
        Assert.Equal("Source : " & Path.Combine(Source, "sub", "b.jpg"), Progress(0))
        Assert.Equal("Destination : " & Destination & "\2010\December\Photo 2010.12.05 08-30-00.jpg", Progress(1))
        Assert.Equal({"3/3", "Stop"}, Progress.Skip(2))
    End Sub

    <Fact>
    Public Sub TickedBoxGivesCopyTheExifDate()
        ' The ticked box sets both the write time and the access time of the copy to the EXIF
        ' date.
        Main.CheckBox1.Checked = True
        Sort()
        Dim Copy As String = Target("2009", "March", "Photo 2009.03.14 14-05-09.jpg")
        Dim Taken As New DateTime(2009, 3, 14, 14, 5, 9)
        Assert.Equal({Taken, Taken}, {File.GetLastWriteTime(Copy), File.GetLastAccessTime(Copy)})
    End Sub

    <Fact>
    Public Sub StopEndsRunAfterCurrentFile()
        ' Four more copies whose extensions keep their targets apart.
        For Copy As Integer = 1 To 4
            ' a.1 to a.4 share a.JPG's date, so only their extensions keep their targets apart.
            File.Copy(Path.Combine(Source, "a.JPG"), Path.Combine(Source, "a." & Copy))
        Next
        ' A 1 ms interval clicks Stop as early as possible.
        WhenShown(Function(Shown) TypeOf Shown Is Progression, Sub(Window) CType(Window, Progression).Button1.PerformClick(), 1)
        Assert.Equal("Stopped by user !", Sort())
        ' Stop finishes the current file, so at least one copy exists, and at most five of the six
        ' files.
        Assert.InRange(Directory.GetFiles(Destination, "*", SearchOption.AllDirectories).Length, 1, 5)
    End Sub

    <Fact>
    Public Sub MissingSourceEndsRunWithErrorAndFreesForm()
        Directory.Delete(Source, True)
        Assert.Contains("source", Sort())
        ' After the error, both the ControlBox and Start are enabled again.
        Assert.True(Main.ControlBox And Main.Button4.Enabled)
    End Sub

    <Fact>
    Public Sub FormatTokensShortAndLongAndColons()
        ' Each token maps to its date part, for example <M> gives 3 and <MM> gives 03. The
        ' trailing ":x" becomes "-x".
        Main.TextBox3.Text = "<YY> <YYYY> <M> <MM> <MMM> <MMMM> <D> <DD> <DDD> <DDDD> <h> <hh> <m> <mm> <s> <ss>:x"
        Sort()
        Assert.True(File.Exists(Target("09 2009 3 03 Mar March 14 14 Sat Saturday 14 14 5 05 9 09-x.jpg")))
        Assert.True(File.Exists(Target("10 2010 12 12 Dec December 5 05 Sun Sunday 8 08 30 30 0 00-x.jpg")))
    End Sub

End Class
