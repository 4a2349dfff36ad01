''' <summary>
''' Drives a shown Form1 through its controls and checks the texts, folder choice, format menu,
''' language switch, saved preferences and About box. Each test gets its own form, and the registry
''' preferences are cleared around it, so settings saved by one test cannot reach the next. Modal
''' dialogs block the click that opens them. Those tests queue a WhenShown handler before the click,
''' and the handler reads or answers the dialog and closes it so the click can return.
''' </summary>
Public Class Form1Tests
    Implements IDisposable

    ''' <summary>
    ''' Expected format on a first start. Per SortTests, its colons come out as dashes in file
    ''' names, giving "hh-mm-ss".
    ''' </summary>
    Private Const DefaultFormat As String = "<YYYY>\<MMMM>\Photo <YYYY>.<MM>.<DD> <hh>:<mm>:<ss>"
    Private ReadOnly Main As New Form1

    ''' <summary>
    ''' xUnit builds a new instance for each test. Clearing before Show makes the form load defaults
    ''' rather than earlier saved preferences.
    ''' </summary>
    Public Sub New()
        ClearPrefs()
        Main.Show()
    End Sub

    ''' <summary>
    ''' Clears again because the exit-button test saves preferences that the next test's fresh form
    ''' would otherwise load.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Main.Dispose()
        ClearPrefs()
    End Sub

    ''' <summary>
    ''' The cast throws if any drop-down item is not a ToolStripMenuItem. Index 0 is French and
    ''' index 1 is English.
    ''' </summary>
    Private Function Languages() As ToolStripMenuItem()
        Return Main.ToolStripDropDownButton1.DropDownItems.Cast(Of ToolStripMenuItem)().ToArray()
    End Function

    <Fact>
    Public Sub FirstStartShowsDefaultFormatInEnglish()
        Assert.Equal(DefaultFormat, Main.TextBox3.Text)
        ' Concatenating the two boxes checks that both are empty with one assertion.
        Assert.Equal("", Main.TextBox1.Text & Main.TextBox2.Text)
        Assert.Equal("Start", Main.Button4.Text)
        Assert.Equal({"Français", "English"}, Languages().Select(Function(Item) Item.Text))
        Assert.Equal({False, True}, Languages().Select(Function(Item) Item.Checked))
    End Sub

    <Fact>
    Public Sub FolderButtonOpensAtBoxFolderAndTakesChoice()
        ' Trimming a trailing "/" lets the expected path compare equal to the path the dialog
        ' reports.
        Dim Start As String = Path.GetTempPath().TrimEnd("/"c)
        Dim Chosen As String = Directory.CreateDirectory(Path.Combine(Start, Path.GetRandomFileName())).FullName
        Dim OpenedAt As String = Nothing
        Main.TextBox2.Text = Start
        ' Registered before the click because PerformClick blocks until the dialog closes. The
        ' handler records where the dialog opened, sets the choice, then sets DialogResult, which
        ' ends the modal loop.
        WhenShown(AddressOf IsModal,
                  Sub(Dialog)
                      OpenedAt = Main.FolderBrowserDialog1.SelectedPath
                      Main.FolderBrowserDialog1.SelectedPath = Chosen
                      Dialog.DialogResult = DialogResult.OK
                  End Sub)
        Main.Button2.PerformClick()
        ' Removed before the asserts so a failing assert does not leave the folder behind.
        Directory.Delete(Chosen)
        Assert.Equal(Start, OpenedAt)
        Assert.Equal(Chosen, Main.TextBox2.Text)
    End Sub

    <Fact>
    Public Sub TokenItemInsertsItsTagAtCaret()
        Main.Button3.PerformClick()
        Assert.True(Main.ContextMenuStrip1.Visible)
        ' Button3 only pops the menu up. It is closed so the item can then be clicked directly.
        Main.ContextMenuStrip1.Close()
        Main.TextBox3.Text = "ab"
        ' Collapsed selection at index 1, so the tag lands between "a" and "b".
        Main.TextBox3.Select(1, 0)
        Main.ToolStripMenuItem2.PerformClick()
        Assert.Equal("a<YYYY>b", Main.TextBox3.Text)
    End Sub

    <Fact>
    Public Sub ExampleFollowsBoxesAndStartNeedsAllThree()
        Main.TextBox2.Text = "dest"
        ' The example swaps the colon for a dash, prefixes the destination and adds ".jpg", so
        ' "<YYYY>:x" shows as "dest\" plus the current year plus "-x.jpg".
        Main.TextBox3.Text = "<YYYY>:x"
        Assert.Equal("dest\" & Now.Year & "-x.jpg", Main.Label4.Text)
        ' Start stays disabled until source, destination and format are all non-empty, and
        ' emptying any one of them disables it again.
        Assert.False(Main.Button4.Enabled)
        Main.TextBox1.Text = "source"
        Assert.True(Main.Button4.Enabled)
        Main.TextBox3.Text = ""
        Assert.False(Main.Button4.Enabled)
    End Sub

    <Fact>
    Public Sub LanguageMenuSwitchesTextsAtOnce()
        Languages()(0).PerformClick()
        Assert.Equal({True, False}, Languages().Select(Function(Item) Item.Checked))
        Assert.Equal("Démarrer", Main.Button4.Text)
        Assert.Equal("Répertoire source", Main.Label1.Text)
        Assert.Equal("Année", Main.AnnéeToolStripMenuItem.Text)
        Languages()(1).PerformClick()
        Assert.Equal({False, True}, Languages().Select(Function(Item) Item.Checked))
        Assert.Equal("Start", Main.Button4.Text)
        Assert.Equal("Source directory", Main.Label1.Text)
        Assert.Equal("Year", Main.AnnéeToolStripMenuItem.Text)
    End Sub

    <Fact>
    Public Sub ExitButtonSavesPrefsAndFileExitDoesNot()
        Main.TextBox1.Text = "source"
        Main.TextBox2.Text = "dest"
        Main.TextBox3.Text = "<YY>"
        Main.CheckBox1.Checked = True
        Languages()(0).PerformClick()
        Main.Button5.PerformClick()
        Using Again As New Form1
            Again.Show()
            Assert.Equal({"source", "dest", "<YY>"}, {Again.TextBox1.Text, Again.TextBox2.Text, Again.TextBox3.Text})
            Assert.True(Again.CheckBox1.Checked)
            Assert.Equal("Démarrer", Again.Button4.Text)
            Again.TextBox1.Text = "other"
            Again.QuitterToolStripMenuItem.PerformClick()
        End Using
        Using Third As New Form1
            Third.Show()
            Assert.Equal("source", Third.TextBox1.Text)
        End Using
    End Sub

    <Fact>
    Public Sub AboutShowsTitleVersionAndNotice()
        Dim Texts As String() = Nothing
        ' The About box opens modally, and Button1 closes it so the menu click returns.
        WhenShown(AddressOf IsModal,
                  Sub(About)
                      Dim Box As AboutBox1 = About
                      Texts = {Box.Text, Box.Label1.Text, Box.Label2.Text}
                      Box.Button1.PerformClick()
                  End Sub)
        Main.AProposDePhotoSorterToolStripMenuItem.PerformClick()
        Assert.Equal("About " & My.Application.Info.Title, Texts(0))
        Assert.Equal("Version " & My.Application.Info.Version.ToString(), Texts(1))
        ' StartsWith, because the notice text goes on past this opening.
        Assert.StartsWith("Torbevik EXIF Sorter contain module under LGPL", Texts(2))
    End Sub

End Class
