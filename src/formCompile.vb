''' <summary>
''' Step 6 of the wizard. CheckBox1 to CheckBox4 stand for FSPath1 to FSPath4, and CheckBox5 with
''' TextBox1 for a folder of the user's own. Compile runs the BGL compiler on every XML file in the
''' BGLComp folder and copies the BGL files into the ticked folders.
''' </summary>
Public Class formCompile

    Private Sub formCompile_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.icon12
        If My.Settings.ToolTipsEnabled = False Then
            ToolTip1.Active = False
        End If
        ToolTip1.AutoPopDelay = My.Settings.ToolTipsDuration * 1000
        ToolTip1.InitialDelay = My.Settings.ToolTipInitialDelay * 1000
        If My.Settings.HelpText = True Then
            Label2.Visible = False
        End If

        ' A check box is shown only for a scenery folder that is set in Options.
        CheckBox1.Text = My.Settings.FSPath1
        CheckBox2.Text = My.Settings.FSPath2
        CheckBox3.Text = My.Settings.FSPath3
        CheckBox4.Text = My.Settings.FSPath4
        CheckBox1.Visible = (My.Settings.FSPath1 <> Nothing)
        CheckBox2.Visible = (My.Settings.FSPath2 <> Nothing)
        CheckBox3.Visible = (My.Settings.FSPath3 <> Nothing)
        CheckBox4.Visible = (My.Settings.FSPath4 <> Nothing)

        ' Choices saved with a loaded approach are ticked again, while their folder is still set.
        If boolSavedDataExtraIsLoaded = True Then
            CheckBox1.Checked = boolCopyToFSInstallation1 And My.Settings.FSPath1 <> Nothing
            CheckBox2.Checked = boolCopyToFSInstallation2 And My.Settings.FSPath2 <> Nothing
            CheckBox3.Checked = boolCopyToFSInstallation3 And My.Settings.FSPath3 <> Nothing
            CheckBox4.Checked = boolCopyToFSInstallation4 And My.Settings.FSPath4 <> Nothing
            TextBox1.Text = strUserDefinedSceneryFolder
            CheckBox5.Checked = (strUserDefinedSceneryFolder <> "")
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        boolCopyToFSInstallation1 = CheckBox1.Checked
        boolCopyToFSInstallation2 = CheckBox2.Checked
        boolCopyToFSInstallation3 = CheckBox3.Checked
        boolCopyToFSInstallation4 = CheckBox4.Checked
        FSPath1IsChosen = If(CheckBox1.Checked, 1, 0)
        FSPath2IsChosen = If(CheckBox2.Checked, 1, 0)
        FSPath3IsChosen = If(CheckBox3.Checked, 1, 0)
        FSPath4IsChosen = If(CheckBox4.Checked, 1, 0)
        If CheckBox5.Checked = True And Trim(TextBox1.Text) <> "" Then
            strUserDefinedSceneryFolder = TextBox1.Text
            FSPath5IsChosen = 1
        Else
            strUserDefinedSceneryFolder = ""
            FSPath5IsChosen = 0
        End If

        RunBGLComp()
        DistributeFiles()
        SaveDataExtra()
        TextBox2.Text = strSummary

        ' The summary above has used the count, so the next wizard run starts again from zero.
        intNumberOfApproaches = 0
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        TextBox2.Text = strBGLOutput
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        If FolderBrowserDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            TextBox1.Text = FolderBrowserDialog1.SelectedPath
            CheckBox5.Checked = True
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        formAnotherRunway.Top = Me.Top
        formAnotherRunway.Left = Me.Left
        formAnotherRunway.Visible = True
        formAnotherRunway.Button1.Focus()
        Me.Visible = False
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        DeleteXMLFiles()
        Form1.Top = Me.Top
        Form1.Left = Me.Left
        Me.Visible = False
        Form1.Visible = True
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Form1.Top = Me.Top
        Form1.Left = Me.Left
        Form1.Visible = True
        Me.Visible = False
    End Sub
End Class
