Public Class AboutBox1

    Private Sub AboutBox1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Strings 12 and 28 hold a {0} that is filled in here.
        Me.Text = String.Format(GetString(12), My.Application.Info.Title)
        Label1.Text = String.Format(GetString(28), My.Application.Info.Version)
        Label2.Text = GetString(13)
    End Sub

End Class
