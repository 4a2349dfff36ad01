''' <summary>
''' A form whose Load handler sets the button caption to translated string 16 through GetString.
''' Clicking the button only sets the public STOPRUN flag to True, for other code to read.
''' </summary>
Public Class Progression
#Region "Déclarations"

    Public STOPRUN As Boolean = False

#End Region

#Region "Load Form"

    Private Sub Progression_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SetStrings()
    End Sub

#End Region

#Region "Procedures"

    Private Sub SetStrings()
        Me.Button1.Text = GetString(16)
    End Sub

#End Region

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        STOPRUN = True
    End Sub
End Class
