''' <summary>
''' About box showing the program's name, purpose and version.
''' </summary>
Public Class formAbout

    Private Sub formAbout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.icon12
        Label3.Text = "Version " & My.Application.Info.Version.ToString
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Form1.Top = Me.Top
        Form1.Left = Me.Left
        Me.Close()
    End Sub

End Class
