''' <summary>The option dialogs and the About box, each through its own OK, and what reads their settings.</summary>
Public Class OptionsTests

    <Fact>
    Public Sub SceneryFolders_OkRefusesAMissingPathAndSavesExistingOnes()
        Run(Sub()
                Dim second = Folder("FSX scenery")
                ' The answer runs inside the dialog's own message loop. The first OK, with a
                ' missing second path, must show PictureBox2 and leave FSPath2 empty. Its message
                ' box is captured in Messages, and then OK with a real folder saves it.
                OnDialog = Sub(d)
                               Dim dialog = DirectCast(d, formOptionsFSPath)
                               dialog.TextBox2.Text = Path.Combine(Root, "gone")
                               Press(dialog.Button4)
                               Assert.True(dialog.PictureBox2.Visible)
                               Assert.Equal("", Settings.FSPath2)
                               dialog.TextBox2.Text = second
                               Press(dialog.Button4)
                           End Sub
                Press(OpenStartPage().LinkLabel24)
                ' Exactly one message is expected, the refusal of the missing second path.
                Assert.Contains("second box does not exist", Messages.Single())
                Assert.Equal(second, Settings.FSPath2)
            End Sub)
    End Sub

    <Fact>
    Public Sub SceneryFolders_CopyPutsEveryBackedUpBglIntoTheFolder_AndDetectSaysWhenNoSimulatorIsFound()
        Run(Sub()
                ' Two .bgl files in the backup folder give Button12 something to copy.
                File.WriteAllText(Path.Combine(Settings.BGLBackupPath, "KSEA_16R_34L.bgl"), "BGLS")
                File.WriteAllText(Path.Combine(Settings.BGLBackupPath, "EGLL_09L_27R.bgl"), "BGLS")
                OnDialog = Sub(d)
                               ' With BGLs in the backup folder, Button12 is expected enabled and
                               ' Button13 disabled. The dialog is closed unanswered so that its
                               ' buttons can be pressed afterwards through
                               ' Forms.formOptionsFSPath.
                               Assert.True(DirectCast(d, formOptionsFSPath).Button12.Enabled)
                               Assert.False(DirectCast(d, formOptionsFSPath).Button13.Enabled)
                               d.Close()
                           End Sub
                Press(OpenStartPage().LinkLabel24)
                Dim dialog = Forms.formOptionsFSPath
                Press(dialog.Button12)
                Assert.Equal({"EGLL_09L_27R.bgl", "KSEA_16R_34L.bgl"}, Names(Settings.FSPath1, "*.bgl"))
                ' The count in the message, 2, must match the files found in the backup folder.
                Assert.Equal("2 BGL files have been copied from the backup folder to the location specified in the first box", Messages(0))
                ' Button2 and then Button6 must give, in that order, the FS9 and FSX "Unable to
                ' detect" messages, since the tests' registry folder holds no simulator key here.
                Press(dialog.Button2)
                Press(dialog.Button6)
                Assert.Contains("Unable to detect your FS9 path", Messages(1))
                Assert.Contains("Unable to detect your FSX path", Messages(2))
            End Sub)
    End Sub

    <Fact>
    Public Sub FileNames_PreviewAndSavedPrefixAndSuffixNameTheFiles()
        Run(Sub()
                Settings.FileNamePrefix = "OLD"
                Settings.FileNameSuffix = "V1"
                OnDialog = Sub(d)
                               Dim dialog = DirectCast(d, formOptionsFileNames)
                               ' On opening, the preview is expected to show the stored prefix and
                               ' suffix. It must also follow the text boxes at once, before OK:
                               ' "MY" + "_KSEA_16R_34L_" + "V2" + ".BGL".
                               Assert.Equal("OLD_KSEA_16R_34L_V1.BGL", dialog.Label4.Text)
                               dialog.TextBox1.Text = "MY"
                               dialog.TextBox2.Text = "V2"
                               Assert.Equal("MY_KSEA_16R_34L_V2.BGL", dialog.Label4.Text)
                               Press(dialog.Button2)
                           End Sub
                Press(OpenStartPage().LinkLabel27)
                ' After OK, the next approach's XML, its saved-data file and MRU1 all take the
                ' prefixed and suffixed name.
                CreateApproaches()
                Assert.True(File.Exists(Path.Combine(AppFolder, "BGLComp", "MY_KSEA_16R_34L_V2.xml")))
                Assert.Contains("AirportICAO=KSEA", SavedData("MY_KSEA_16R_34L_V2"))
                Assert.Equal("MY_KSEA_16R_34L_V2", Settings.MRU1)
            End Sub)
    End Sub

    <Fact>
    Public Sub BackupBglFolder_OkRefusesAMissingPath_AndCompileBacksUpIntoTheNewOne()
        Run(Sub()
                Dim backup = Folder("New BGL backup")
                OnDialog = Sub(d)
                               Dim dialog = DirectCast(d, formOptionsBackupBGLFiles)
                               ' The dialog opens on the current backup path. A missing path must
                               ' show PictureBox1 and one "does not exist" message before a real
                               ' folder is accepted.
                               Assert.Equal(Settings.BGLBackupPath, dialog.TextBox1.Text)
                               dialog.TextBox1.Text = Path.Combine(Root, "gone")
                               Press(dialog.Button2)
                               Assert.True(dialog.PictureBox1.Visible)
                               dialog.TextBox1.Text = backup
                               Press(dialog.Button2)
                           End Sub
                Press(OpenStartPage().LinkLabel25)
                Assert.Contains("does not exist", Messages.Single())
                Assert.Equal(backup, Settings.BGLBackupPath)
                CreateApproaches()
                Press(Forms.formAnotherRunway.Button3)
                ' Button1 is pressed without checking any copy box, yet the BGL must still be
                ' backed up into the new folder.
                Press(Forms.formCompile.Button1)
                Assert.Equal({"KSEA_16R_34L.bgl"}, Names(backup, "*.bgl"))
            End Sub)
    End Sub

    <Fact>
    Public Sub BackupXmlFolder_ChecksThePathOnlyWhileCopiesAreKept()
        Run(Sub()
                Dim gone = Path.Combine(Root, "gone")
                OnDialog = Sub(d)
                               Dim dialog = DirectCast(d, formOptionsBackupXMLFiles)
                               ' The path is checked only while CheckBox1 keeps copies. With it
                               ' checked, the missing path shows PictureBox1 and the one message;
                               ' with it cleared, the same missing path is accepted and saved.
                               dialog.CheckBox1.Checked = True
                               dialog.TextBox1.Text = gone
                               Press(dialog.Button2)
                               Assert.True(dialog.PictureBox1.Visible)
                               dialog.CheckBox1.Checked = False
                               Press(dialog.Button2)
                           End Sub
                Press(OpenStartPage().LinkLabel26)
                Assert.Equal(1, Messages.Count)
                Assert.False(Settings.KeepXMLFiles)
                Assert.Equal(gone, Settings.KeepXMLFilesPath)
            End Sub)
    End Sub

    <Fact>
    Public Sub SavedDataFolder_IsWhereTheNextApproachIsSaved()
        Run(Sub()
                Dim saved = Folder("New saved data")
                OnDialog = Sub(d)
                               Dim dialog = DirectCast(d, formOptionsSavedDataFiles)
                               ' The pattern is the same as for the backup folder: refuse a
                               ' missing path, accept a real one, then expect the next approach's
                               ' .txt to be written there.
                               dialog.TextBox1.Text = Path.Combine(Root, "gone")
                               Press(dialog.Button2)
                               Assert.True(dialog.PictureBox1.Visible)
                               dialog.TextBox1.Text = saved
                               Press(dialog.Button2)
                           End Sub
                Press(OpenStartPage().LinkLabel32)
                Assert.Contains("does not exist", Messages.Single())
                CreateApproaches()
                Assert.Equal({"KSEA_16R_34L.txt"}, Names(saved, "*.txt"))
            End Sub)
    End Sub

    <Fact>
    Public Sub FormBehaviour_OpensTheStartPageWhereExitLeftIt()
        Run(Sub()
                ' RadioButton1 is expected checked at first. Choosing RadioButton2 must clear
                ' StartLocationReset, so that the reopened start page sits at the stored 123, 45.
                Settings.StartLocationTop = 123
                Settings.StartLocationLeft = 45
                OnDialog = Sub(d)
                               Dim dialog = DirectCast(d, formOptionsFormBehaviour)
                               Assert.True(dialog.RadioButton1.Checked)
                               dialog.RadioButton2.Checked = True
                               Press(dialog.Button2)
                           End Sub
                Press(OpenStartPage().LinkLabel28)
                Assert.False(Settings.StartLocationReset)
                Forms.Form1.Close()
                Dim start = OpenStartPage()
                Assert.Equal(123, start.Top)
                Assert.Equal(45, start.Left)
            End Sub)
    End Sub

    <Fact>
    Public Sub ToolTipsAndHelp_TurnOffTheToolTipsAndHideTheHelpOnTheWizardPages()
        Run(Sub()
                OnDialog = Sub(d)
                               Dim dialog = DirectCast(d, formOptionsToolTipsAndHelp)
                               ' The tool-tip delays are expected at 1000 times the numeric values
                               ' (20 becomes 20000 and 2 becomes 2000). CheckBox1 off must
                               ' deactivate ToolTip1, and CheckBox2 on must hide Label2 on the
                               ' airport page.
                               dialog.CheckBox1.Checked = False
                               dialog.NumericUpDown1.Value = 20
                               dialog.NumericUpDown2.Value = 2
                               dialog.CheckBox2.Checked = True
                               Press(dialog.Button2)
                           End Sub
                Press(OpenStartPage().LinkLabel29)
                Press(Forms.Form1.LinkLabel1)
                Dim airport = Forms.formAirportInformation
                Assert.False(airport.ToolTip1.Active)
                Assert.Equal(20000, airport.ToolTip1.AutoPopDelay)
                Assert.Equal(2000, airport.ToolTip1.InitialDelay)
                Assert.False(airport.Label2.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub GpsWaypoints_GiveStepFourItsDefaultNameAndDistance_AndTheRButtonARandomName()
        Run(Sub()
                OnDialog = Sub(d)
                               Dim dialog = DirectCast(d, formOptionsGPSWaypoints)
                               ' "five" must fail the number check, showing PictureBox1 and the
                               ' "as a number" message. Then "5" with ComboBox1 index 2 is saved.
                               dialog.TextBox1.Text = "GP"
                               dialog.TextBox2.Text = "five"
                               Press(dialog.Button2)
                               Assert.True(dialog.PictureBox1.Visible)
                               dialog.TextBox2.Text = "5"
                               dialog.ComboBox1.SelectedIndex = 2
                               Press(dialog.Button2)
                           End Sub
                Press(OpenStartPage().LinkLabel31)
                Assert.Contains("as a number", Messages.Single())
                Press(Forms.Form1.LinkLabel1)
                EnterAirport()
                EnterRunway()
                EnterRegion()
                Dim approaches = Forms.formChooseApproaches
                ' Step 4 is expected to join the prefix and runway, "GP" + "16R" = "GP16R", and to
                ' propose 5 km. Button4 must replace the name with exactly five capital letters.
                Assert.Equal("GP16R", approaches.TextBox1.Text)
                Assert.Equal("5", approaches.TextBox3.Text)
                Assert.Equal("km", approaches.ComboBox1.Text)
                Press(approaches.Button4)
                Assert.Matches("^[A-Z]{5}$", approaches.TextBox1.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub About_ShowsTheProgramAndOkReturnsToTheStartPage()
        Run(Sub()
                OnDialog = Sub(d)
                               Dim about = DirectCast(d, formAbout)
                               Assert.Equal("ILS and GPS Approach Creator", about.Label1.Text)
                               ' The About box is moved to Top 77 before OK. The start page is
                               ' then expected at Top 77, and About is the only dialog recorded.
                               about.Top = 77
                               Press(about.Button1)
                           End Sub
                Dim start = OpenStartPage()
                Press(start.LinkLabel22)
                Assert.IsType(Of formAbout)(Dialogs.Single())
                Assert.Equal(77, start.Top)
            End Sub)
    End Sub

End Class
