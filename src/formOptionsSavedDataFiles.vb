Imports System.IO
''' <summary>
''' Dialog that edits the folder in which the Saved Data files are kept.
''' </summary>
Public Class formOptionsSavedDataFiles

    ''' <summary>
    ''' The box starts with the saved folder for Saved Data files, and the error arrow stays hidden.
    ''' </summary>
    Private Sub formOptionsSavedDataFiles_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.icon12
        If My.Settings.ToolTipsEnabled = False Then
            ToolTip1.Active = False
        End If
        ToolTip1.AutoPopDelay = My.Settings.ToolTipsDuration * 1000
        ToolTip1.InitialDelay = My.Settings.ToolTipInitialDelay * 1000
        PictureBox1.Visible = False
        TextBox1.Text = My.Settings.SavedDataPath
    End Sub

    ''' <summary>
    ''' Cancel closes the dialog and leaves SavedDataPath unchanged. The start page takes this
    ''' dialog's position.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Form1.Top = Me.Top
        Form1.Left = Me.Left
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        PictureBox1.Visible = False
        ' An empty box also fails this test.
        If Directory.Exists(TextBox1.Text) = False Then
            ' With DialogResult set to None the dialog stays open, and the focus moves to Browse
            ' so a valid folder can be picked.
            Me.DialogResult = Windows.Forms.DialogResult.None
            PictureBox1.Visible = True
            Button3.Focus()
            MsgBox("The path you specified does not exist. Use the Browse button to find the correct path.")
            Exit Sub
        End If
        Form1.Top = Me.Top
        Form1.Left = Me.Left
        Me.DialogResult = Windows.Forms.DialogResult.OK
        ' SavedDataPath changes only after Directory.Exists has confirmed the folder.
        My.Settings.SavedDataPath = TextBox1.Text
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
