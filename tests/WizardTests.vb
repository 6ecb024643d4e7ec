''' <summary>The wizard's steps 1 to 5: new approaches, reopened ones, another runway, Back and Cancel.</summary>
Public Class WizardTests

    ''' <summary>
    ''' Drives one whole new approach through the wizard and checks each output. The expected
    ''' numbers agree with each other. 131.9784 m is 433 ft × 0.3048. 2433F and 3433F are those 433
    ''' ft plus 2000 and plus 3000. N47.449833 is 47 + 26.99/60, using the "N47 26.99" form the
    ''' airport box shows on reopening.
    ''' </summary>
    <Fact>
    Public Sub NewApproach_WritesTheXmlTheSavedDataAndTheMruEntry()
        Run(Sub()
                OpenStartPage()
                CreateApproaches()
                ' Reaching the Another Runway form is the sign that step 4 accepted its input and
                ' wrote the files.
                Assert.True(Forms.formAnotherRunway.Visible)
                Dim xml = File.ReadAllText(Path.Combine(AppFolder, "BGLComp", "KSEA_16R_34L.xml"))
                Assert.Contains("ident=""KSEA""", xml)
                Assert.Contains("lat=""N47.449833""", xml)
                Assert.Contains("lon=""W122.308333""", xml)
                Assert.Contains("alt=""131.9784""", xml)
                Assert.Contains("altitude=""2433F""", xml)
                Assert.Contains("missedAltitude=""3433F""", xml)
                Assert.Contains("fixRegion=""K1""", xml)
                ' The match includes vbCrLf and a three-space indent, so any change to the XML's
                ' line breaks or indentation fails this assertion even if the attribute values
                ' stay the same.
                Assert.Contains("<Approach type=""ILS""" & vbCrLf & "   gpsOverlay=""FALSE""" & vbCrLf & "   runway=""16""" & vbCrLf & "   designator=""R""", xml)
                Assert.Contains("waypointIdent=""WP34L""", xml)
                Dim saved = SavedData("KSEA_16R_34L")
                ' The trailing vbCrLf pins the whole value, so a saved "MagVar=18.5" would not
                ' pass.
                Assert.Contains("MagVar=18" & vbCrLf, saved)
                Assert.Contains("ReciprocalName=34" & vbCrLf & "ReciprocalDesignator=L", saved)
                ' The newest entry goes into MRU1, and LinkLabel3 on the start page shows it;
                ' later tests press LinkLabel3 to reopen it.
                Assert.Equal("KSEA_16R_34L", Settings.MRU1)
                Assert.Equal("KSEA_16R_34L", Forms.Form1.LinkLabel3.Text)
            End Sub)
    End Sub

    ''' <summary>
    ''' Reopens a saved approach and checks that every step is pre-filled from the saved data file.
    ''' </summary>
    <Fact>
    Public Sub MruLink_ReopensTheWizardWithTheSavedValues_AndAnEmptyNumberAsZero()
        Run(Sub()
                OpenStartPage()
                CreateApproaches()
                ' Button5 leaves the Another Runway form so that the start page's link can be
                ' pressed.
                Press(Forms.formAnotherRunway.Button5)
                Press(Forms.Form1.LinkLabel3)
                Dim airport = Forms.formAirportInformation
                Assert.True(airport.Visible)
                Assert.Equal("KSEA", airport.TextBox1.Text)
                Assert.Equal("N47 26.99", airport.TextBox2.Text)
                Assert.Equal("18", airport.TextBox5.Text)
                Press(airport.Button2)
                Assert.Equal("16", Forms.formRunwayInformation.ComboBox1.Text)
                Assert.Equal("11901", Forms.formRunwayInformation.TextBox2.Text)
                Press(Forms.formRunwayInformation.Button2)
                Assert.StartsWith("K1 ", Forms.form_ICAO_Region_Code.ComboBox1.Text)
                Press(Forms.form_ICAO_Region_Code.Button2)
                Assert.True(Forms.formChooseApproaches.CheckBox1.Checked)
                Assert.Equal("WP34L", Forms.formChooseApproaches.TextBox2.Text)
                ' The saved file and the airport box hold 18, but the global holds -18, so the
                ' sign flips between the stored value and the value used in calculations.
                Assert.Equal(-18.0, intMagVar)
                Dim saved = Path.Combine(Settings.SavedDataPath, "KSEA_16R_34L.txt")
                ' Blanking the saved value, rather than deleting the line, checks that an empty
                ' number reloads as "0" instead of failing.
                File.WriteAllText(saved, File.ReadAllText(saved).Replace("MagVar=18", "MagVar="))
                Press(Forms.Form1.LinkLabel3)
                Assert.Equal("0", Forms.formAirportInformation.TextBox5.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub MruLink_ForAMissingFile_SaysSoAndStaysOnTheStartPage()
        Run(Sub()
                ' MRU1 names an entry whose saved data file was never written in this run, so
                ' reopening must find nothing.
                Settings.MRU1 = "KSEA_16R_34L"
                Dim start = OpenStartPage()
                Press(start.LinkLabel3)
                ' Single() requires exactly one message, so a second popup would also fail the
                ' test.
                Assert.Contains("Unable to find the Saved Data file", Messages.Single())
                Assert.True(start.Visible)
                Assert.False(Forms.formAirportInformation.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub LoadLink_OpensTheChosenSavedDataFile()
        Run(Sub()
                OpenStartPage()
                CreateApproaches()
                Press(Forms.formAnotherRunway.Button5)
                Dim chosen = Path.Combine(Settings.SavedDataPath, "KSEA_16R_34L.txt")
                OnDialog = Sub(dialog) ChooseFile(dialog, chosen)
                ' Clearing the global first means the KSEA seen below can only come from the
                ' chosen file, not from the approach just created.
                strAirportICAO = ""
                Press(Forms.Form1.LinkLabel2)
                Assert.True(Forms.formAirportInformation.Visible)
                Assert.Equal("KSEA", Forms.formAirportInformation.TextBox1.Text)
            End Sub)
    End Sub

    ''' <summary>
    ''' Another runway at the same airport goes straight from the runway step to the approach step,
    ''' reusing the region already entered.
    ''' </summary>
    <Fact>
    Public Sub AnotherRunway_SkipsTheRegionAndWritesItsOwnFiles()
        Run(Sub()
                OpenStartPage()
                CreateApproaches()
                Press(Forms.formAnotherRunway.Button1)
                EnterRunway("09", 0)
                Assert.True(Forms.formChooseApproaches.Visible)
                Assert.False(Forms.form_ICAO_Region_Code.Visible)
                Forms.formChooseApproaches.CheckBox2.Checked = True
                Press(Forms.formChooseApproaches.Button2)
                ' Both files are expected, in this order, so adding a runway keeps the earlier
                ' XML.
                Assert.Equal({"KSEA_09_27.xml", "KSEA_16R_34L.xml"}, Names(Path.Combine(AppFolder, "BGLComp"), "*.xml"))
                Dim xml = File.ReadAllText(Path.Combine(AppFolder, "BGLComp", "KSEA_09_27.xml"))
                Assert.Contains("waypointIdent=""WP09""", xml)
                ' A runway with no side letter is written as designator NONE.
                Assert.Contains("designator=""NONE""", xml)
                Assert.Contains("BaseName=09" & vbCrLf, SavedData("KSEA_09_27"))
                ' The earlier entry moves down to MRU2 when the new one takes MRU1.
                Assert.Equal("KSEA_16R_34L", Settings.MRU2)
                ' Going back to the start page and starting a new airport brings the region step
                ' back; the skip applies only inside the Another Runway path.
                Press(Forms.formAnotherRunway.Button1)
                Press(Forms.formRunwayInformation.Button3)
                Press(Forms.Form1.LinkLabel1)
                EnterAirport()
                EnterRunway()
                Assert.True(Forms.form_ICAO_Region_Code.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub BackAndCancel_ReturnToThePreviousStepAndTheStartPage()
        Run(Sub()
                OpenStartPage()
                Press(Forms.Form1.LinkLabel1)
                EnterAirport()
                Press(Forms.formRunwayInformation.Button1)
                Assert.True(Forms.formAirportInformation.Visible)
                Assert.Equal("KSEA", Forms.formAirportInformation.TextBox1.Text)
                Press(Forms.formAirportInformation.Button2)
                EnterRunway()
                Press(Forms.form_ICAO_Region_Code.Button3)
                Assert.True(Forms.Form1.Visible)
                Assert.False(Forms.form_ICAO_Region_Code.Visible)
                ' In the first test CreateApproaches leaves KSEA_16R_34L.xml in BGLComp. Here the
                ' folder must be empty after Back from step 5.
                CreateApproaches()
                Press(Forms.formAnotherRunway.Button4)
                Assert.True(Forms.formChooseApproaches.Visible)
                Assert.Empty(Names(Path.Combine(AppFolder, "BGLComp"), "*.xml"))
            End Sub)
    End Sub

    ''' <summary>
    ''' Drives the runway form directly, without the start page. The reciprocal label updates on
    ''' selection alone, without pressing Next.
    ''' </summary>
    <Fact>
    Public Sub RunwayStep_ShowsTheReciprocalEnd()
        Run(Sub()
                Dim runway = Forms.formRunwayInformation
                runway.ComboBox1.SelectedItem = "19"
                runway.ComboBox2.SelectedItem = "L"
                ' The reciprocal is the runway number + 18, wrapped past 36, with L and R swapped.
                ' 19 + 18 = 37, which wraps to 01, so 19L gives 01R. 18 + 18 = 36 stays 36, not
                ' 00, and C stays C.
                Assert.Equal("Other end: Runway 01R", runway.Label3.Text)
                runway.ComboBox1.SelectedItem = "18"
                runway.ComboBox2.SelectedItem = "C"
                Assert.Equal("Other end: Runway 36C", runway.Label3.Text)
                runway.ComboBox1.SelectedItem = "16"
                runway.ComboBox2.SelectedItem = "R"
                Assert.Equal("Other end: Runway 34L", runway.Label3.Text)
                ' Index 0 is expected to give a number with no letter.
                runway.ComboBox2.SelectedIndex = 0
                Assert.Equal("Other end: Runway 34", runway.Label3.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub MetreEntries_AreKeptInMetresAndTheAltitudesInFeet()
        Run(Sub()
                OpenStartPage()
                Press(Forms.Form1.LinkLabel1)
                ' Altitude 100 with unit index 1 is kept as 100 m. The approach altitudes are in
                ' feet: 100 m ≈ 328 ft, plus 2000 gives 2328 and plus 3000 gives 3328.
                EnterAirport("100", 1)
                Assert.Equal(100.0, intAirportAltitude)
                Assert.Equal(2328.0, intApproachAltitude)
                Assert.Equal(3328.0, intGoAroundAltitude)
                Dim runway = Forms.formRunwayInformation
                ' Index 1 sets the unit for TextBox3, so the 300 displaced threshold stays 300 m.
                runway.ComboBox4.SelectedIndex = 1
                runway.TextBox3.Text = "300"
                EnterRunway()
                ' The runway length entered in feet is stored in metres: 11901 × 0.3048 =
                ' 3627.4248, compared to six decimal places.
                Assert.Equal(11901 * 0.3048, intRunwayLength, 6)
                Assert.Equal(300.0, intBaseDisplacedThreshold)
                Assert.Equal(0.0, intReciprocalTrueHeading)
            End Sub)
    End Sub

    <Fact>
    Public Sub BlankOrNonNumericBox_StopsNext()
        Run(Sub()
                OpenStartPage()
                Press(Forms.Form1.LinkLabel1)
                Dim airport = Forms.formAirportInformation
                Press(airport.Button2)
                ' Pressing Next with every box empty marks the first box and does not advance.
                Assert.True(airport.PictureBox1.Visible)
                EnterAirport("four hundred")
                Assert.False(airport.PictureBox1.Visible)
                Assert.True(airport.PictureBox4.Visible)
                ' One message comes from the empty press and one from the non-numeric altitude, so
                ' each refused Next adds exactly one.
                Assert.Equal(2, Messages.Count)
                Assert.True(airport.Visible)
                Assert.False(Forms.formRunwayInformation.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub ApproachStep_RefusesNoApproachAndAGpsNameTakenByTheIlsApproachOfTheSameEnd()
        Run(Sub()
                OpenStartPage()
                Press(Forms.Form1.LinkLabel1)
                EnterAirport()
                EnterRunway()
                EnterRegion()
                Dim approaches = Forms.formChooseApproaches
                Press(approaches.Button2)
                ' Compared for exact equality, so any change to this message's wording fails the
                ' test.
                Assert.Equal("You must choose at least one appoach to continue", Messages(0))
                approaches.CheckBox1.Checked = True
                approaches.CheckBox2.Checked = True
                approaches.TextBox1.Text = "FI16R"
                Press(approaches.Button2)
                ' With both ILS and GPS ticked, a GPS waypoint name that the same end's ILS
                ' approach uses is refused.
                Assert.Contains("You cannot use FI16R as the GPS waypoint name for Runway 16R", Messages(1))
                approaches.TextBox1.Text = "GPS16"
                approaches.TextBox3.Text = ""
                Press(approaches.Button2)
                ' Each refused press appends a message, so index 2 belongs to the blank TextBox3.
                Assert.Contains("as a number", Messages(2))
                Assert.False(Forms.formAnotherRunway.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub SouthernAndEasternCoordinates_PutTheWaypointsOnTheApproachSide_AndPastTheDateLineInTheWest()
        Run(Sub()
                OpenStartPage()
                Press(Forms.Form1.LinkLabel1)
                Dim airport = Forms.formAirportInformation
                airport.TextBox1.Text = "YSSY"
                airport.TextBox2.Text = "S33:56:46"
                airport.TextBox3.Text = "E151 10.63"
                airport.TextBox4.Text = "21"
                airport.TextBox5.Text = "12.8"
                Press(airport.Button2)
                ' 33 + 56/60 + 46/3600 = 33.946111. The longitude is 151 + 10.63/60 = 151.1771666.
                ' Since 151.177166 is expected, not 151.177167, the value is cut to six decimals
                ' rather than rounded.
                Assert.Equal("S33.946111", strAirportReferenceLatitude)
                Assert.Equal("E151.177166", strAirportReferenceLongitude)
                Press(Forms.formRunwayInformation.Button1)
                ' A leading space and a minus sign are accepted, and the sign is kept in place of
                ' a hemisphere letter.
                airport.TextBox2.Text = " -33:56:46"
                Press(airport.Button2)
                Assert.Equal("-33.946111", strAirportReferenceLatitude)
                Dim runway = Forms.formRunwayInformation
                runway.ComboBox1.SelectedItem = "16"
                runway.TextBox1.Text = "167"
                runway.TextBox2.Text = "12999"
                runway.TextBox5.Text = "S33 57"
                runway.TextBox6.Text = "E151 10.8"
                Press(runway.Button2)
                EnterRegion("YS")
                Forms.formChooseApproaches.CheckBox2.Checked = True
                Press(Forms.formChooseApproaches.Button2)
                Dim xml = File.ReadAllText(Path.Combine(AppFolder, "BGLComp", "YSSY_16_34.xml"))
                Dim waypoint = Text.RegularExpressions.Regex.Match(xml, "waypointIdent=""WP16""\s+lat=""S([\d.]+)""\s+lon=""E([\d.]+)""")
                Assert.True(waypoint.Success, xml)
                ' The runway 16 threshold is at about S33.95, E151.18 with true heading 167.
                ' Aircraft arrive from the north-northwest, so the waypoint must lie nearer the
                ' equator (below 33.94) and west of the threshold.
                Assert.InRange(CDbl(waypoint.Groups(1).Value), 33.8, 33.94)
                Assert.InRange(CDbl(waypoint.Groups(2).Value), 151.14, 151.16)
                Press(Forms.formAnotherRunway.Button1)
                runway = Forms.formRunwayInformation
                runway.ComboBox1.SelectedItem = "27"
                runway.TextBox1.Text = "270"
                runway.TextBox2.Text = "9000"
                runway.TextBox5.Text = "S16 41"
                runway.TextBox6.Text = "E179 58.5"
                Press(runway.Button2)
                Forms.formChooseApproaches.CheckBox2.Checked = True
                Press(Forms.formChooseApproaches.Button2)
                xml = File.ReadAllText(Path.Combine(AppFolder, "BGLComp", "YSSY_27_09.xml"))
                Dim pastTheDateLine = Text.RegularExpressions.Regex.Match(xml, "waypointIdent=""WP27""\s+lat=""S[\d.]+""\s+lon=""W([\d.]+)""")
                Assert.True(pastTheDateLine.Success, xml)
                ' The runway 27 threshold is at E179.975 with heading 270. Aircraft arrive from
                ' the east, so the waypoint crosses 180 and is written as a W longitude near
                ' 179.9.
                Assert.InRange(CDbl(pastTheDateLine.Groups(1).Value), 179.85, 179.95)
            End Sub)
    End Sub

    <Fact>
    Public Sub SameApproachAgain_MovesItsMruEntryToTheTopWithoutADuplicate()
        Run(Sub()
                Settings.MRU1 = "EGLL_09L_27R"
                Settings.MRU2 = "KSEA_16R_34L"
                Settings.MRU3 = "LFPG_08L_26R"
                OpenStartPage()
                CreateApproaches()
                ' The repeated entry moves from MRU2 to MRU1 and the one above it shifts down, so
                ' three distinct names remain and MRU4 stays empty.
                Assert.Equal({"KSEA_16R_34L", "EGLL_09L_27R", "LFPG_08L_26R", ""}, {Settings.MRU1, Settings.MRU2, Settings.MRU3, Settings.MRU4})
                ' With only three entries, the start page's LinkLabel6 is expected to stay hidden.
                Assert.False(Forms.Form1.LinkLabel6.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub CreateLink_WithASceneryFolderGone_SendsTheUserToTheSceneryFolders()
        Run(Sub()
                Settings.FSPath1 = Path.Combine(Root, "gone")
                ' The callback checks the scenery folder dialog it is given, then closes it so the
                ' run can continue.
                OnDialog = Sub(dialog)
                               Assert.True(DirectCast(dialog, formOptionsFSPath).PictureBox1.Visible)
                               dialog.Close()
                           End Sub
                Dim start = OpenStartPage()
                Press(start.LinkLabel1)
                Assert.Contains("Scenery Folders appears to no longer exist", Messages.Single())
                ' Exactly one dialog opened, and it was the scenery folder options, not step 1.
                Assert.IsType(Of formOptionsFSPath)(Dialogs.Single())
                Assert.False(Forms.formAirportInformation.Visible)
            End Sub)
    End Sub

End Class
