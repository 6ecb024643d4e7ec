''' <summary>Step 6: compiling, copying the BGL files and keeping the choices with the saved data.</summary>
Public Class CompileTests

    ''' <summary>
    ''' Shared setup for these tests: walks the wizard to the 16R and 34L approaches, then requires
    ''' formAnotherRunway.Button3 to bring up formCompile, so each test starts at the compile step
    ''' with KSEA_16R_34L.xml already in the BGLComp folder.
    ''' </summary>
    Private Shared Sub GoToCompile()
        OpenStartPage()
        CreateApproaches()
        Press(Forms.formAnotherRunway.Button3)
        Assert.True(Forms.formCompile.Visible)
    End Sub

    <Fact>
    Public Sub Compile_CopiesTheBglIntoTheChosenFoldersAndKeepsTheChoicesWithTheSavedData()
        Run(Sub()
                ' KeepXMLFiles is switched on before the wizard runs, so an XML copy is expected
                ' in KeepXMLFilesPath; FSPath2 is given a real folder so the second check box has
                ' somewhere to copy to.
                Settings.KeepXMLFiles = True
                Dim own = Folder("Own scenery")
                Settings.FSPath2 = Folder("FSX scenery")
                GoToCompile()
                Dim compile = Forms.formCompile
                ' The saved-data ending asserted below expects these choices as
                ' CopyToFSInstallation1 and 2 True, 3 and 4 False, and the TextBox1 folder as
                ' UserDefinedSceneryFolder.
                compile.CheckBox1.Checked = True
                compile.CheckBox2.Checked = True
                compile.CheckBox5.Checked = True
                compile.TextBox1.Text = own
                Press(compile.Button1)
                Assert.Contains("successfully compiled into one BGL file", compile.TextBox2.Text)
                ' The single BGL must reach FSPath1, the custom folder and the backup folder,
                ' while the BGLComp working folder must be left with no XML files.
                Assert.Equal({"KSEA_16R_34L.bgl"}, Names(Settings.FSPath1, "*.bgl"))
                Assert.Equal({"KSEA_16R_34L.bgl"}, Names(own, "*.bgl"))
                Assert.Equal({"KSEA_16R_34L.bgl"}, Names(Settings.BGLBackupPath, "*.bgl"))
                Assert.Equal({"KSEA_16R_34L.xml"}, Names(Settings.KeepXMLFilesPath, "*.xml"))
                Assert.Empty(Directory.GetFiles(Path.Combine(AppFolder, "BGLComp"), "*.xml"))
                ' EndsWith fixes both the key order and the CRLF after each line, so these five
                ' lines must be the last ones written to the saved-data file.
                Assert.EndsWith("CopyToFSInstallation1=True" & vbCrLf & "CopyToFSInstallation2=True" & vbCrLf & "CopyToFSInstallation3=False" & vbCrLf & "CopyToFSInstallation4=False" & vbCrLf & "UserDefinedSceneryFolder=" & own & vbCrLf, SavedData("KSEA_16R_34L"))
                Assert.Equal(0, intNumberOfApproaches)
                ' TextBox2 is then expected to show the compiler's own output, which includes the
                ' "compiled to" line that bglcomp prints for a file that passes.
                Press(compile.Button5)
                Assert.Contains("compiled to KSEA_16R_34L.bgl", compile.TextBox2.Text)

                ' In this second half the same approach is reloaded through LinkLabel3 with
                ' FSPath2 cleared. CheckBox1 and the folder are expected back from the saved data,
                ' while CheckBox2 is expected unchecked even though the saved data says True.
                Press(compile.Button6)
                Settings.FSPath2 = ""
                Press(Forms.Form1.LinkLabel3)
                Press(Forms.formAirportInformation.Button2)
                Press(Forms.formRunwayInformation.Button2)
                Press(Forms.form_ICAO_Region_Code.Button2)
                Press(Forms.formChooseApproaches.Button2)
                Press(Forms.formAnotherRunway.Button3)
                Assert.True(Forms.formCompile.CheckBox1.Checked)
                Assert.False(Forms.formCompile.CheckBox2.Checked)
                Assert.Equal(own, Forms.formCompile.TextBox1.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub Compile_OfAnXmlWhoseLegNamesAnUnknownWaypoint_GivesNoBglAndTheFailureSummary()
        Run(Sub()
                GoToCompile()
                Dim xmlFile = Path.Combine(AppFolder, "BGLComp", "KSEA_16R_34L.xml")
                ' Every fixIdent="CI16R" becomes CX16R. bglcomp reports any TERMINAL_WAYPOINT
                ' fixIdent that is not among the file's Waypoint idents, so this file fails and no
                ' .bgl is written.
                File.WriteAllText(xmlFile, File.ReadAllText(xmlFile).Replace("fixIdent=""CI16R""", "fixIdent=""CX16R"""))
                Forms.formCompile.CheckBox1.Checked = True
                Press(Forms.formCompile.Button1)
                Assert.Contains("none were successfully compiled", Forms.formCompile.TextBox2.Text)
                Assert.Empty(Names(Settings.FSPath1, "*.bgl"))
                Press(Forms.formCompile.Button5)
                ' The message is bglcomp's own ("fixIdent "CX16R" names no Waypoint in this
                ' file"), and it reaches TextBox2 only through Button5.
                Assert.Contains("""CX16R"" names no Waypoint", Forms.formCompile.TextBox2.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub Compile_WithOneOfTwoFilesFailing_CopiesTheOtherAndNamesTheFailedOne()
        Run(Sub()
                OpenStartPage()
                CreateApproaches()
                ' A second runway, 09 with designator index 0, yields a second file,
                ' KSEA_09_27.xml, next to KSEA_16R_34L.xml.
                Press(Forms.formAnotherRunway.Button1)
                EnterRunway("09", 0)
                Forms.formChooseApproaches.CheckBox2.Checked = True
                Press(Forms.formChooseApproaches.Button2)
                Dim xmlFile = Path.Combine(AppFolder, "BGLComp", "KSEA_09_27.xml")
                ' Tracing the new value "X47.4498…" through ReadCoordinate: it starts with a
                ' letter, and X is neither N nor S for a latitude, so the result is NaN. This one
                ' file then fails, while KSEA_16R_34L still compiles.
                File.WriteAllText(xmlFile, File.ReadAllText(xmlFile).Replace("lat=""N47.4498", "lat=""X47.4498"))
                Press(Forms.formAnotherRunway.Button3)
                Forms.formCompile.CheckBox1.Checked = True
                Press(Forms.formCompile.Button1)
                ' The summary is expected to count 2 XML files, 1 compiled and 1 failed, and to
                ' list the failed one by name.
                Assert.Contains("combined into 2 XML files. Of these, 1 were successfully compiled into BGL files, and 1 failed to compile", Forms.formCompile.TextBox2.Text)
                Assert.Contains("failed to compile are as follows:" & vbCrLf & vbCrLf & "   KSEA_09_27", Forms.formCompile.TextBox2.Text)
                Assert.Equal({"KSEA_16R_34L.bgl"}, Names(Settings.FSPath1, "*.bgl"))
                ' Only the passing BGL is copied, and the failed approach's saved data gets no
                ' CopyToFSInstallation lines.
                Assert.DoesNotContain("CopyToFSInstallation1", SavedData("KSEA_09_27"))
            End Sub)
    End Sub

End Class
