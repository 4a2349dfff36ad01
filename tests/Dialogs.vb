Imports System.Reflection

' Windows Forms wants one thread, so the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Module Dialogs

    Public Const PrefsKey As String = "Software\Torbevik\EXIF Sorter"

    Sub ClearPrefs()
        Microsoft.Win32.Registry.CurrentUser.DeleteSubKeyTree(PrefsKey, False)
    End Sub

    ''' <summary>
    ''' ShowDialog and MsgBox block the test, so a timer hands the first open form that Wanted
    ''' accepts to Handle, once.
    ''' </summary>
    Sub WhenShown(ByVal Wanted As Func(Of Form, Boolean), ByVal Handle As Action(Of Form), Optional ByVal Interval As Integer = 50)
        Dim Tick As New Timer With {.Interval = Interval}
        AddHandler Tick.Tick,
            Sub()
                Dim Shown As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Visible AndAlso Wanted(f))
                If Shown Is Nothing Then Return
                Tick.Dispose()
                Handle(Shown)
            End Sub
        Tick.Start()
    End Sub

    Function IsModal(ByVal Shown As Form) As Boolean
        Return Shown.Modal
    End Function

    ' Mono's message box keeps its text in a private field.
    Function MessageText(ByVal Box As Form) As String
        Return Box.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(Box)
    End Function

End Module
