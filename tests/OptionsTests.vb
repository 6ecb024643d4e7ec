''' <summary>The option dialogs and the About box, each through its own OK, and what reads their settings.</summary>
Public Class OptionsTests

    <Fact>
    Public Sub SceneryFolders_OkRefusesAMissingPathAndSavesExistingOnes()
        Run(Sub()
                Dim second = Folder("FSX scenery")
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
                Assert.Contains("second box does not exist", Messages.Single())
                Assert.Equal(second, Settings.FSPath2)
            End Sub)
    End Sub

    <Fact>
    Public Sub SceneryFolders_CopyPutsEveryBackedUpBglIntoTheFolder_AndDetectSaysWhenNoSimulatorIsFound()
        Run(Sub()
                File.WriteAllText(Path.Combine(Settings.BGLBackupPath, "KSEA_16R_34L.bgl"), "BGLS")
                File.WriteAllText(Path.Combine(Settings.BGLBackupPath, "EGLL_09L_27R.bgl"), "BGLS")
                Dim dialog = Forms.formOptionsFSPath
                Press(dialog.Button12)
                Assert.Equal({"EGLL_09L_27R.bgl", "KSEA_16R_34L.bgl"}, Names(Settings.FSPath1, "*.bgl"))
                Assert.Equal("2 BGL files have been copied from the backup folder to the location specified in the first box", Messages(0))
                Press(dialog.Button2)
                Press(dialog.Button6)
                Assert.Contains("Unable to detect your FS9 path", Messages(1))
                Assert.Contains("Unable to detect your FSX path", Messages(2))
            End Sub)
    End Sub

    <Fact>
    Public Sub FileNames_PreviewAndSavedPrefixAndSuffixNameTheFiles()
        Run(Sub()
                OnDialog = Sub(d)
                               Dim dialog = DirectCast(d, formOptionsFileNames)
                               dialog.TextBox1.Text = "MY"
                               dialog.TextBox2.Text = "V2"
                               Assert.Equal("MY_KSEA_16R_34L_V2.BGL", dialog.Label4.Text)
                               Press(dialog.Button2)
                           End Sub
                Press(OpenStartPage().LinkLabel27)
                CreateApproaches()
                Assert.True(File.Exists(Path.Combine(AppFolder, "BGLComp", "MY_KSEA_16R_34L_V2.xml")))
                Assert.Contains("AirportICAO=KSEA", SavedData("MY_KSEA_16R_34L_V2"))
                Assert.Equal("MY_KSEA_16R_34L_V2", Settings.MRU1)
            End Sub)
    End Sub

End Class
