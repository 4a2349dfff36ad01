''' <summary>
''' Writes a throwaway "lng\DE" file under a temporary working directory, loads it, and restores the
''' directory. Ids in the file return their text, while an absent id such as 6 reads back as "[#6]".
''' </summary>
Public Class LanguageFileTests

    <Fact>
    Public Sub CustomFileLoadsFromWorkingDirectoryAndUnknownIdShowsIt()
        Dim Before As String = Directory.GetCurrentDirectory()
        Dim Work As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(Path.Combine(Work, "lng"))
        File.WriteAllLines(Path.Combine(Work, "lng", "DE"), {"[2]Quellordner", "[12]Info {0}"})
        ' LoadLanguage finds "lng" relative to the current directory.
        Directory.SetCurrentDirectory(Work)
        Try
            LoadLanguage("DE")
        Finally
            Directory.SetCurrentDirectory(Before)
            Directory.Delete(Work, True)
        End Try
        Assert.Equal({"Quellordner", "Info {0}", "[#6]"}, {GetString(2), GetString(12), GetString(6)})
    End Sub

End Class
