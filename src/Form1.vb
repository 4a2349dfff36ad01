' Copies every file under a source folder tree into a destination folder and names each copy from
' its EXIF original date, using a template of tokens such as <YYYY> and <hh>; backslashes in the
' resulting name become subfolders. StartCopy fills the shared FilesToCopy collection through the
' recursive BrowseDir. It then passes each path to CopyAndRename, which reads the date with
' EXIFData, builds the name with Compute, copies the file and can stamp the copy with that date.
' Source, destination, template, language and the re-date option are kept under a current-user
' registry key, read at load and written by Button5. Interface text comes from GetString and
' SetStrings reapplies it when the language changes.
Imports System.IO

Public Class Form1

    ''' <summary>
    ''' Holds one date and turns its parts into strings for the template tokens, using VB Format
    ''' with the current culture. Each long getter and its short twin differ by leading zeros, or by
    ''' full versus abbreviated names.
    ''' </summary>
    Private Structure EXIFData

        Public OriginalDate As DateTime

        ''' <summary>
        ''' CopyAndRename fills the date through this method before calling Compute, while
        ''' TextBox1_TextChanged sets OriginalDate directly to the current time.
        ''' </summary>
        Sub GetInfoFromFile(ByVal FileName As String)
            Dim Exif As New ExifWorks(FileName)
            OriginalDate = Exif.DateTimeOriginal
            Exif.Dispose()
        End Sub
        Function GetYear() As String
            Return Format(OriginalDate, "yyyy")
        End Function
        Function GetShortYear() As String
            Return Format(OriginalDate, "yy")
        End Function
        Function GetMonthName() As String
            ' Only the first letter is uppercased, so a culture with lowercase names gives, for
            ' example, French "mars" as "Mars". The short month name and both day names use the
            ' same pattern.
            Dim MonthName As String = Format(OriginalDate, "MMMM")
            Return Mid(MonthName, 1, 1).ToUpper & Mid(MonthName, 2)
        End Function
        Function GetShortMonthName() As String
            Dim MonthName As String = Format(OriginalDate, "MMM")
            Return Mid(MonthName, 1, 1).ToUpper & Mid(MonthName, 2)
        End Function
        Function GetMonth() As String
            Return Format(OriginalDate, "MM")
        End Function
        Function GetShortMonth() As String
            ' The % prefix lets a single custom specifier stand alone, so March gives "3" here and
            ' "03" from GetMonth. Each short day, hour, minute and second getter uses the same
            ' prefix.
            Return Format(OriginalDate, "%M")
        End Function
        Function GetDayName() As String
            Dim DayName As String = Format(OriginalDate, "dddd")
            Return Mid(DayName, 1, 1).ToUpper & Mid(DayName, 2)
        End Function
        Function GetShortDayName() As String
            Dim DayName As String = Format(OriginalDate, "ddd")
            Return Mid(DayName, 1, 1).ToUpper & Mid(DayName, 2)
        End Function
        Function GetDay() As String
            Return Format(OriginalDate, "dd")
        End Function
        Function GetShortDay() As String
            Return Format(OriginalDate, "%d")
        End Function
        Function GetHour() As String
            Return Format(OriginalDate, "HH")
        End Function
        Function GetShortHour() As String
            Return Format(OriginalDate, "%H")
        End Function
        Function GetMinute() As String
            Return Format(OriginalDate, "mm")
        End Function
        Function GetShortMinute() As String
            Return Format(OriginalDate, "%m")
        End Function
        Function GetSecond() As String
            Return Format(OriginalDate, "ss")
        End Function
        Function GetShortSecond() As String
            Return Format(OriginalDate, "%s")
        End Function
        Function Compute(ByVal FormatString As String) As String


            ' Tokens keep their angle brackets, so <YY> never matches inside <YYYY> and the order
            ' of replacements does not matter. Matching is case-sensitive, so <HH> is left as
            ' typed. For 7 March 2009 14:05:09 under an English culture, the default template from
            ' LoadPrefs gives "2009\March\Photo 2009.03.07 14-05-09".
            FormatString = FormatString.Replace("<YY>", GetShortYear())
            FormatString = FormatString.Replace("<YYYY>", GetYear())
            FormatString = FormatString.Replace("<M>", GetShortMonth())
            FormatString = FormatString.Replace("<MM>", GetMonth())
            FormatString = FormatString.Replace("<MMM>", GetShortMonthName())
            FormatString = FormatString.Replace("<MMMM>", GetMonthName())
            FormatString = FormatString.Replace("<D>", GetShortDay())
            FormatString = FormatString.Replace("<DD>", GetDay())
            FormatString = FormatString.Replace("<DDD>", GetShortDayName())
            FormatString = FormatString.Replace("<DDDD>", GetDayName())
            FormatString = FormatString.Replace("<h>", GetShortHour())
            FormatString = FormatString.Replace("<hh>", GetHour())
            FormatString = FormatString.Replace("<m>", GetShortMinute())
            FormatString = FormatString.Replace("<mm>", GetMinute())
            FormatString = FormatString.Replace("<s>", GetShortSecond())
            FormatString = FormatString.Replace("<ss>", GetSecond())

            ' Colons are not allowed in Windows file names, so all colons become dashes, including
            ' the time separators of the default template and any the user typed as literal text.
            FormatString = FormatString.Replace(":", "-")
            Return FormatString

        End Function

    End Structure

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Opens the token menu at the button's right edge, level with its top.
        ContextMenuStrip1.Show(Button3, Button3.Width, 0)
    End Sub

    Private Sub YYToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles YYToolStripMenuItem.Click, ToolStripMenuItem2.Click, ToolStripMenuItem3.Click, ToolStripMenuItem4.Click, JanToolStripMenuItem.Click, JanvierToolStripMenuItem.Click, ToolStripMenuItem5.Click, ToolStripMenuItem6.Click, LunToolStripMenuItem.Click, LundiToolStripMenuItem.Click, ToolStripMenuItem7.Click, ToolStripMenuItem8.Click, ToolStripMenuItem9.Click, ToolStripMenuItem10.Click, ToolStripMenuItem11.Click, ToolStripMenuItem12.Click
        ' Inserts the clicked item's Tag, read late-bound, at the caret of the template box and
        ' replaces any selected text. The change raises TextChanged, which refreshes the preview.
        TextBox3.SelectedText = sender.tag.ToString
    End Sub

    Private Sub Label3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label3.Click

    End Sub

    ''' <summary>
    ''' With no saved key, OpenSubKey returns Nothing, GetValue throws, and the Catch applies the
    ''' first-run defaults, English among them.
    ''' </summary>
    Private Sub LoadPrefs()
        Try
            Dim MyKey As Microsoft.Win32.RegistryKey = My.Computer.Registry.CurrentUser.OpenSubKey("Software\Torbevik\EXIF Sorter", False)
            Dim Value As Object
            Value = MyKey.GetValue("SourceDir")
            ' A key that exists but lacks a value leaves the box empty, because only the Catch
            ' supplies the default template.
            If Value Is Nothing Then
                TextBox1.Text = ""
            Else
                TextBox1.Text = Value
            End If
            Value = MyKey.GetValue("DestinationDir")
            If Value Is Nothing Then
                TextBox2.Text = ""
            Else
                TextBox2.Text = Value
            End If
            Value = MyKey.GetValue("Format")
            If Value Is Nothing Then
                TextBox3.Text = ""
            Else
                TextBox3.Text = Value
            End If
            Value = MyKey.GetValue("Language")
            If Value Is Nothing Then
                CurrentLanguage = "EN"
            Else
                CurrentLanguage = Value
            End If
            Value = MyKey.GetValue("DateReplace")
            If Value Is Nothing Then
                CheckBox1.Checked = False
            Else
                ' SavePrefs writes DateReplace as 1 or 0, and any other stored number leaves the
                ' box unchecked.
                CheckBox1.Checked = Value = 1
            End If
            MyKey.Close()
        Catch
            ' A failure partway through resets every field, including those already read.
            TextBox1.Text = ""
            TextBox2.Text = ""
            TextBox3.Text = "<YYYY>\<MMMM>\Photo <YYYY>.<MM>.<DD> <hh>:<mm>:<ss>"
            CurrentLanguage = "EN"
            CheckBox1.Checked = False
        End Try
    End Sub

    Private Sub SavePrefs()
        ' CreateSubKey makes the key on the first save, so the writable OpenSubKey below finds it.
        Dim MyKey As Microsoft.Win32.RegistryKey = My.Computer.Registry.CurrentUser.CreateSubKey("Software\Torbevik\EXIF Sorter")
        MyKey.Close()
        MyKey = My.Computer.Registry.CurrentUser.OpenSubKey("Software\Torbevik\EXIF Sorter", True)
        MyKey.SetValue("SourceDir", TextBox1.Text)
        MyKey.SetValue("DestinationDir", TextBox2.Text)
        MyKey.SetValue("Format", TextBox3.Text)
        MyKey.SetValue("Language", CurrentLanguage)
        If CheckBox1.Checked Then MyKey.SetValue("DateReplace", 1) Else MyKey.SetValue("DateReplace", 0)
        MyKey.Close()
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Application.Info.Title
        ' The order matters: LoadPrefs sets CurrentLanguage, which LoadLanguage needs and which
        ' LoadLanguages uses to tick the matching item. SetStrings then applies the loaded text.
        ' Filling the text boxes also raises TextChanged, which sets the preview and enables or
        ' disables Button4.
        LoadPrefs()
        LoadLanguage(CurrentLanguage)
        LoadLanguages()
        SetStrings()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        FolderBrowserDialog1.SelectedPath = TextBox1.Text
        If FolderBrowserDialog1.ShowDialog(Me) = DialogResult.OK Then TextBox1.Text = FolderBrowserDialog1.SelectedPath
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        FolderBrowserDialog1.SelectedPath = TextBox2.Text
        If FolderBrowserDialog1.ShowDialog(Me) = DialogResult.OK Then TextBox2.Text = FolderBrowserDialog1.SelectedPath
    End Sub

    Private Sub ToolStripMenuItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem7.Click

    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        StartCopy(TextBox1.Text, TextBox2.Text, TextBox3.Text, CheckBox1.Checked)
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ' This button saves before closing, while the Quit menu item below closes without calling
        ' SavePrefs.
        SavePrefs()
        Close()
    End Sub

    ''' <summary>
    ''' State for one run, shared by StartCopy, BrowseDir and CopyAndRename. StartCopy creates both
    ''' before the other two use them, and each new run replaces them.
    ''' </summary>
    Private FilesToCopy As Collection
    Private ProgBox As Progression

    ''' <summary>
    ''' Runs on the UI thread. The Application.DoEvents calls here and in the helpers keep both
    ''' windows painting and let the progress box's stop flag be set between files.
    ''' </summary>
    Private Sub StartCopy(ByVal SourceDir As String, ByVal DestinationDir As String, ByVal FormatString As String, ByVal ReDate As Boolean)

        Dim FileName As String
        Dim NumFile As Integer = 0

        ProgBox = New Progression
        ProgBox.Show(Me)

        FilesToCopy = New Collection

        ' Top-level controls are disabled and the control box hidden for the run. Both are
        ' restored after the Try, whether the run ended normally, by the stop flag or by an error.
        For Each cnt As Control In Me.Controls
            cnt.Enabled = False
        Next

        ControlBox = False

        ' A folder that cannot be listed or a file that cannot be read or copied ends the run with
        ' its error, and the form is given back below.
        Try
            BrowseDir(SourceDir)

            ProgBox.ProgressBar1.Minimum = 0
            ProgBox.ProgressBar1.Value = 0
            ' An empty source tree gives a maximum of 0, skips the loop and goes straight to the
            ' completion message.
            ProgBox.ProgressBar1.Maximum = FilesToCopy.Count

            For Each FileName In FilesToCopy
                NumFile += 1
                ProgBox.ProgressBar1.Value = NumFile
                ProgBox.Label1.Text = GetString(14) & " " & FileName
                ProgBox.Label3.Text = NumFile.ToString & "/" & FilesToCopy.Count.ToString
                Application.DoEvents()
                CopyAndRename(FileName, DestinationDir, FormatString, ReDate)
                ' The stop flag is read only after a copy returns, so the current file is always
                ' finished first.
                If ProgBox.STOPRUN Then Exit For
            Next

            If ProgBox.STOPRUN Then MsgBox(GetString(17)) Else MsgBox(GetString(18))
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try

        For Each cnt As Control In Me.Controls
            cnt.Enabled = True
        Next

        ControlBox = True
        ProgBox.Close()
        Me.BringToFront()

    End Sub

    ''' <summary>
    ''' The walk is depth-first: a folder's own files are queued before any of its subfolders is
    ''' entered, and files are later copied in that order. Files are added whatever their type.
    ''' </summary>
    Private Sub BrowseDir(ByVal SourceDir As String)

        Dim Files() As String = Directory.GetFiles(SourceDir)
        Dim Dirs() As String = Directory.GetDirectories(SourceDir)
        Dim DirName As String
        Dim FileName As String

        For Each FileName In Files
            FilesToCopy.Add(FileName, FileName)
            ' While the scan runs, the counter shows 0 over the number of files found so far.
            ProgBox.Label3.Text = "0/" & FilesToCopy.Count.ToString
            Application.DoEvents()
        Next

        For Each DirName In Dirs
            BrowseDir(DirName)
        Next

    End Sub

    Private Sub CopyAndRename(ByVal FileName As String, ByVal Root As String, ByVal FormatString As String, ByVal ReDate As Boolean)

        Dim Infos As New EXIFData()
        Infos.GetInfoFromFile(FileName)
        Dim Arr As String()
        Dim NewName As String
        Dim NewShortName As String
        Dim Extension As String
        Dim TmpDir As String
        Dim i As Integer

        ' The extension is taken from the last dot of the file name and lowercased, so
        ' "IMG_01.JPG" gives ".jpg". A name with no dot uses the whole name, so "README" gives
        ' ".readme".
        Arr = FileName.Split("\")
        TmpDir = Arr(Arr.GetUpperBound(0))
        Arr = TmpDir.Split(".")
        Extension = "." & Arr(Arr.GetUpperBound(0)).ToLower

        NewName = Infos.Compute(FormatString)

        Arr = NewName.Split("\")
        TmpDir = Root

        ' Every segment but the last is a folder under Root, created one level at a time, and the
        ' last segment is the file name. For "2009\March\Photo ..." this creates Root\2009 and
        ' then Root\2009\March, and a template with no backslash copies straight into Root.
        If Arr.GetUpperBound(0) > 0 Then
            For i = 0 To Arr.GetUpperBound(0) - 1
                TmpDir = TmpDir & "\" & Arr(i)
                If Not Directory.Exists(TmpDir) Then
                    Directory.CreateDirectory(TmpDir)
                End If
            Next
        End If

        ProgBox.Label2.Text = GetString(15) & " " & Root & "\" & NewName & Extension
        Application.DoEvents()

        ' Overwrite is on, so when several files compute the same name, only the last one copied
        ' remains. Under the default template, two photos taken within the same second collide
        ' this way.
        File.Copy(FileName, Root & "\" & NewName & Extension, True)

        If ReDate Then
            ' Creation, access and write times of the copy all become the EXIF date instead of the
            ' time of copying.
            File.SetCreationTime(Root & "\" & NewName & Extension, Infos.OriginalDate)
            File.SetLastAccessTime(Root & "\" & NewName & Extension, Infos.OriginalDate)
            File.SetLastWriteTime(Root & "\" & NewName & Extension, Infos.OriginalDate)
        End If

    End Sub

    Private Sub QuitterToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QuitterToolStripMenuItem.Click
        Close()
    End Sub

    Private Sub AProposDePhotoSorterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AProposDePhotoSorterToolStripMenuItem.Click
        Dim About As New AboutBox1
        About.ShowDialog(Me)
    End Sub

    Private Sub SiteWEBToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SiteWEBToolStripMenuItem.Click
        Dim P As Process
        P = New Process
        ' Shell execution lets the system's default handler open the address.
        P.StartInfo.UseShellExecute = True
        P.StartInfo.FileName = "http://photo-tools.example/home"
        P.Start()
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged, TextBox3.TextChanged, TextBox2.TextChanged
        ' The copy button is enabled only when source, destination and template are all non-empty.
        If TextBox1.Text = "" Or TextBox2.Text = "" Or TextBox3.Text = "" Then Button4.Enabled = False Else Button4.Enabled = True
        Dim Infos As New EXIFData()
        ' No file is involved here, so the preview uses the current time and a fixed .jpg
        ' extension.
        Infos.OriginalDate = Now
        Label4.Text = TextBox2.Text & "\" & Infos.Compute(TextBox3.Text) & ".jpg"
    End Sub

    Sub LoadLanguages()

        Dim Langs As Collection = GetLanguages()
        Dim NewLanguage As ToolStripMenuItem
        Dim LanguageFile As String

        For Each LanguageFile In Langs
            ' The item text is the entry from its fourth character on, and the Tag is its first
            ' two characters uppercased. For example, "fr_Francais" shows "Francais" with Tag
            ' "FR", the form that is compared with CurrentLanguage.
            NewLanguage = New ToolStripMenuItem(Mid(LanguageFile, 4))
            NewLanguage.Tag = Mid(LanguageFile, 1, 2).ToUpper
            If NewLanguage.Tag = CurrentLanguage Then NewLanguage.Checked = True Else NewLanguage.Checked = False
            ToolStripDropDownButton1.DropDownItems.Add(NewLanguage)
            AddHandler NewLanguage.Click, AddressOf ChangeLanguage
        Next

    End Sub

    Sub ChangeLanguage(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim obj As ToolStripMenuItem

        ' Only items whose Tag matches the clicked item stay checked.
        For Each obj In ToolStripDropDownButton1.DropDownItems
            If obj.Tag = sender.tag Then
                obj.Checked = True
            Else
                obj.Checked = False
            End If
        Next

        ' LoadLanguage runs before SetStrings so that GetString returns the new language's text.
        LoadLanguage(sender.tag)
        SetStrings()

    End Sub

    ''' <summary>
    ''' Each control takes its text from a fixed numeric string ID, and Button5 and the Quit item
    ''' share ID 7. Label4 is not set here because TextBox1_TextChanged builds it.
    ''' </summary>
    Private Sub SetStrings()

        FichierToolStripMenuItem.Text = GetString(9)

        ToolStripDropDownButton1.Text = GetString(10)

        Label1.Text = GetString(2)
        Label2.Text = GetString(3)
        Label3.Text = GetString(5)
        GroupBox1.Text = GetString(4)
        CheckBox1.Text = GetString(8)
        Button4.Text = GetString(6)
        Button5.Text = GetString(7)

        'Menu
        AProposDePhotoSorterToolStripMenuItem.Text = GetString(1)
        SiteWEBToolStripMenuItem.Text = GetString(11)
        QuitterToolStripMenuItem.Text = GetString(7)

        'ContextMenu
        DateOriginaleToolStripMenuItem.Text = GetString(25)
        AnnéeToolStripMenuItem.Text = GetString(19)
        MoisToolStripMenuItem.Text = GetString(20)
        JourToolStripMenuItem.Text = GetString(21)
        HeureToolStripMenuItem.Text = GetString(22)
        MinuteToolStripMenuItem.Text = GetString(23)
        SecondeToolStripMenuItem.Text = GetString(24)
        ToolStripMenuItem7.Text = GetString(26)
        ToolStripMenuItem8.Text = GetString(27)
        JanToolStripMenuItem.Text = GetString(200)
        JanvierToolStripMenuItem.Text = GetString(220)
        LunToolStripMenuItem.Text = GetString(100)
        LundiToolStripMenuItem.Text = GetString(110)

    End Sub

End Class
