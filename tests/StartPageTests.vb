''' <summary>The start page: opening, first use, missing folders, the options list and the MRU links.</summary>
Public Class StartPageTests

    <Fact>
    Public Sub StartPage_ShowsAnMruLinkOnlyForAFilledEntry()
        Run(Sub()
                ' Only MRU1 is filled, so LinkLabel3 must show it and LinkLabel4, for the empty
                ' entry, must stay hidden.
                Settings.MRU1 = "KSEA_16R_34L"
                Dim start = OpenStartPage()
                Assert.True(start.LinkLabel3.Visible)
                Assert.Equal("KSEA_16R_34L", start.LinkLabel3.Text)
                Assert.False(start.LinkLabel4.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub FirstUse_AsksForTheSceneryFoldersThenTheFileNames()
        Run(Sub()
                ' A FirstTimeUse of 0 must open formOptionsFSPath and then formOptionsFileNames.
                ' The folder typed in TextBox1 becomes FSPath1.
                Settings.FirstTimeUse = 0
                Dim scenery = Folder("Scenery")
                OnDialog = Sub(dialog)
                               If TypeOf dialog Is formOptionsFSPath Then
                                   Forms.formOptionsFSPath.TextBox1.Text = scenery
                                   Press(Forms.formOptionsFSPath.Button4)
                               End If
                           End Sub
                OpenStartPage()
                Assert.IsType(Of formOptionsFSPath)(Dialogs(0))
                Assert.IsType(Of formOptionsFileNames)(Dialogs(1))
                Assert.Equal(scenery, Settings.FSPath1)
                Forms.Form1.Close()
                OpenStartPage()
                ' Dialogs is not cleared between the two openings, so a count still at 2 shows
                ' that the second opening asked for nothing.
                Assert.Equal(2, Dialogs.Count)
            End Sub)
    End Sub

    <Fact>
    Public Sub FirstUse_WithOnlyFsxFound_CancelStillOpensTheStartPage()
        Run(Sub()
                Settings.FirstTimeUse = 0
                Settings.MRU1 = "KSEA_16R_34L"
                Dim fsx = Folder("FSX")
                ' SetupPath is written under the tests' own registry folder. The Finally block
                ' removes it because Fresh never resets the registry.
                Dim key = "SOFTWARE\Microsoft\Microsoft Games\Flight Simulator\10.0"
                Microsoft.Win32.Registry.LocalMachine.CreateSubKey(key).SetValue("SetupPath", fsx)
                OnDialog = Sub(dialog)
                               If TypeOf dialog Is formOptionsFSPath Then Press(Forms.formOptionsFSPath.Button3)
                           End Sub
                Try
                    OpenStartPage()
                Finally
                    Microsoft.Win32.Registry.LocalMachine.DeleteSubKeyTree(key)
                End Try
                ' Even after the Cancel answer, FSPath1 is expected to be derived from SetupPath,
                ' for example "…\FSX" becomes "…\FSX\scenery\global\scenery". The file-names
                ' dialog must still follow, and the MRU link must still appear.
                Assert.Equal(fsx & "\scenery\global\scenery", Settings.FSPath1)
                Assert.IsType(Of formOptionsFileNames)(Dialogs(1))
                Assert.Equal("KSEA_16R_34L", Forms.Form1.LinkLabel3.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub Start_WithTheBackupFolderGone_SendsTheUserToItsDialog()
        Run(Sub()
                ' A missing backup folder at startup must give the message first and then
                ' formOptionsBackupBGLFiles as the only dialog.
                Settings.BGLBackupPath = Path.Combine(Root, "gone")
                OpenStartPage()
                Assert.Contains("Backup BGL Folder appears to no longer exist", Messages(0))
                Assert.IsType(Of formOptionsBackupBGLFiles)(Dialogs.Single())
            End Sub)
    End Sub

    <Fact>
    Public Sub OptionsLink_ShowsTheOptionLinksInPlaceOfTheMruLinks_AndBack()
        Run(Sub()
                Settings.MRU1 = "KSEA_16R_34L"
                Dim start = OpenStartPage()
                ' LinkLabel23 toggles the view. The first press shows the option links and hides
                ' LinkLabel1; the second hides them again and restores the MRU links, showing only
                ' the filled entries.
                Press(start.LinkLabel23)
                Assert.True(start.LinkLabel24.Visible)
                Assert.False(start.LinkLabel1.Visible)
                Press(start.LinkLabel23)
                Assert.False(start.LinkLabel32.Visible)
                Assert.True(start.LinkLabel3.Visible)
                Assert.False(start.LinkLabel4.Visible)
            End Sub)
    End Sub

End Class
