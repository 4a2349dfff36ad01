Module Module1

    Public CurrentLanguage As String

    Private lngStrings As New Collection ' Collection des chaines de caractères traduites

    Public Sub LoadLanguage(ByVal Language As String)
        CurrentLanguage = Language

        ' Needed before reloading, because AddString throws on a key already present.
        lngStrings.Clear()

        If Language = "FR" Then
            LoadFrench()
            Exit Sub
        End If

        If Language = "EN" Then
            LoadEnglish()
            Exit Sub
        End If

        ' Charge un fichier de langage personnalisé
        Dim sLine As String
        Dim iLine As Integer
        Dim sString As String

        ' Other codes read lng\<code> relative to the working directory, always on file number 1.
        FileOpen(1, "lng\" + Language, OpenMode.Input)

        ' The file is closed even when a line cannot be read, so file number 1 is free for the next load.
        Try
            Do Until EOF(1)
                sLine = LineInput(1)
                sString = Mid(sLine, InStr(sLine, "]") + 1)
                iLine = CInt(Mid(sLine, 2, InStr(sLine, "]") - 2))
                AddString(iLine, sString)
            Loop
        Finally
            FileClose(1)
        End Try
    End Sub

    Public Function GetLanguages() As Collection
        Dim Ret As New Collection

        ' Charge la lsite des langages disponibles
        ' Entrées en dur :
        Ret.Add("FR,Français")
        Ret.Add("EN,English")

        Return Ret
    End Function

    ' Retourne la chaine de caratère traduite
    Public Function GetString(ByVal StringID As Integer) As String
        Try
            ' Passing the ID as a String makes Item look it up by key. An Integer would be taken
            ' as a 1-based position.
            GetString = lngStrings.Item(StringID.ToString)
        Catch ex As Exception
            ' An unknown ID gives "[#ID]", for example "[#42]", instead of an exception.
            GetString = "[#" + StringID.ToString + "]"
        End Try
    End Function

    ' Ajoute une chaine de caractère traduite 
    Public Sub AddString(ByVal ID As Integer, ByVal lngString As String)
        lngStrings.Add(lngString, ID.ToString)
    End Sub

End Module
