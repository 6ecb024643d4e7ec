Imports System.IO
''' <summary>
''' Dialog that sets whether copies of the XML files are kept, and the folder that holds them.
''' </summary>
Public Class formOptionsBackupXMLFiles

    Private Sub formOptionsBackupXMLFiles_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.icon12
        If My.Settings.ToolTipsEnabled = False Then
            ToolTip1.Active = False
        End If
        ToolTip1.AutoPopDelay = My.Settings.ToolTipsDuration * 1000
        ToolTip1.InitialDelay = My.Settings.ToolTipInitialDelay * 1000
        PictureBox1.Visible = False
        CheckBox1.Checked = My.Settings.KeepXMLFiles
        TextBox1.Text = My.Settings.KeepXMLFilesPath
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Form1.Top = Me.Top
        Form1.Left = Me.Left
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        PictureBox1.Visible = False
        ' The folder must exist only while copies are to be kept.
        If CheckBox1.Checked = True And Directory.Exists(TextBox1.Text) = False Then
            Me.DialogResult = Windows.Forms.DialogResult.None
            PictureBox1.Visible = True
            Button3.Focus()
            MsgBox("The path you specified does not exist. Use the Browse button to find the correct path.")
            Exit Sub
        End If
        Form1.Top = Me.Top
        Form1.Left = Me.Left
        Me.DialogResult = Windows.Forms.DialogResult.OK
        My.Settings.KeepXMLFiles = CheckBox1.Checked
        My.Settings.KeepXMLFilesPath = TextBox1.Text
        My.Settings.Save()
        Me.Close()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Browse only fills the box; the setting changes on OK.
        If FolderBrowserDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            TextBox1.Text = FolderBrowserDialog1.SelectedPath
        End If
    End Sub

End Class
