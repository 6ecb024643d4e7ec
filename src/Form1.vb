Public Class Form1


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)


    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Set before anything else runs. The numbers written to saved data later in this session
        ' then use "." as the decimal separator, which Val reads back, whatever the Windows region
        ' setting is.
        System.Threading.Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo("en-us")

        'Set the form's icon
        Me.Icon = My.Resources.icon12

        'Only run the following on FirstTimeUse
        If My.Settings.FirstTimeUse = 0 Then
            Dim sGetFSPath9 As String
            Dim sGetFSPath10 As String
            ' True once a registry path has gone into FSPath1. It decides whether the FS10 path goes
            ' into FSPath1 or FSPath2, and whether Cancel on the paths dialog may stop loading.
            Dim boolFSPath1HasData As Boolean
            boolFSPath1HasData = False

            'Check the registry for the locations of possible Flight Simulator installations
            sGetFSPath9 = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Microsoft Games\Flight Simulator\9.0", "EXE Path", Nothing)
            sGetFSPath10 = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Microsoft Games\Flight Simulator\10.0", "SetupPath", Nothing)

            ' Registry.GetValue returns the default Nothing when the key or value is absent.
            ' Because the comparison with Nothing also treats an empty string as missing, both
            ' cases skip this block.
            If sGetFSPath9 <> Nothing Then
                'Locate the scenery folder
                My.Settings.FSPath1 = sGetFSPath9 & "\scenery\generic\scenery"
                My.Settings.FirstTimeUse = 1
                ' Saved straight away so that the found path is kept even if loading stops at the
                ' Cancel check below.
                My.Settings.Save()
                boolFSPath1HasData = True
            End If

            If sGetFSPath10 <> Nothing Then
                'Locate the scenery folder
                If boolFSPath1HasData = True Then
                    ' When both versions are found, FS9 keeps FSPath1 and FS10 goes to FSPath2.
                    ' When only FS10 is found, it takes FSPath1.
                    My.Settings.FSPath2 = sGetFSPath10 & "\scenery\global\scenery"
                Else
                    My.Settings.FSPath1 = sGetFSPath10 & "\scenery\global\scenery"
                    boolFSPath1HasData = True
                End If
                ' FirstTimeUse becomes 1 here when a registry path was found. When neither key
                ' exists, it becomes 1 once the user has chosen the folders below.
                My.Settings.FirstTimeUse = 1
                My.Settings.Save()
            End If

            'Ask the user to input the FS file path for scenery installation
            If formOptionsFSPath.ShowDialog() = DialogResult.Cancel And boolFSPath1HasData = False Then
                'Stop loading the start page if the user clicks Cancel + no path to FS installation found
                Exit Sub
            End If
            'Set the file names with which data-extra files will be stored and referred back
            formOptionsFileNames.ShowDialog()
            My.Settings.FirstTimeUse = 1
            My.Settings.Save()
        End If

        'Set the visibility of the original options LabelLinks
        Me.LinkLabel24.Visible = False 'FSPaths
        Me.LinkLabel25.Visible = False 'Backup BGL folder
        Me.LinkLabel26.Visible = False 'Backup XML folder
        Me.LinkLabel27.Visible = False 'File Names
        Me.LinkLabel28.Visible = False 'Form Behaviour
        Me.LinkLabel29.Visible = False 'Tooltips & Help
        Me.LinkLabel31.Visible = False 'Gps waypoints
        Me.LinkLabel32.Visible = False 'Saved data files


        'Set the labels on the start page
        Me.LinkLabel24.Text = "Choose the FS scenery folders in which to keep the BGL files"
        Me.LinkLabel25.Text = "Choose the folder in which to store your backed-up BGL files"
        Me.LinkLabel26.Text = "Choose the folder in which, to store your backed-up XML files"
        Me.LinkLabel27.Text = "Choose the file-naming convention for the BGL, XML and TXT files"
        Me.LinkLabel28.Text = "Choose where on the screen the program appears"
        Me.LinkLabel29.Text = "Choose whether to display ToolTips and Help"
        Me.LinkLabel31.Text = "Choose the name and position for GPS waypoints"
        Me.LinkLabel32.Text = "Choose the folder in which, to store your Saved Data files"

        'Load the MRU list
        UpdateLinkLabels()

        'Delete any data-extra files from the data-extra folder (which have already been copied to the Saved Data folder
        DeleteXMLFiles()

        'Set the value of the application path as parent folder of current executable
        strAppPath = My.Computer.FileSystem.GetParentPath(Application.ExecutablePath)

        'Re-asssure the user that the chosen bgl-backup/saved-data/data-extra file path still exists
        'Saved paths may have been deleted, or may be on a drive that is not visible this particular session)

        'BGL Backup Path- if this setting is NULL then make a folder in the application path 'Backup BGL Files'
        If My.Settings.BGLBackupPath = Nothing Then
            ' Only the setting is filled in here. No folder is created and no Save call is made.
            My.Settings.BGLBackupPath = strAppPath & "\Backup BGL Files"

            'If the setting has a Path in place then check that the directory still exists
            'If it does exist then no action is needed
        Else
            ' Checked only when a path was already stored. A freshly defaulted path is not tested
            ' for existence.
            If IO.Directory.Exists(My.Settings.BGLBackupPath) = False Then
                'If the directory doesn't exist, warn the user and give them the chance to change the setting
                MsgBox("The path you specified in Options > Backup BGL Folder appears to no longer exist. Use the Browse buttons on that form to choose a new path.")
                ' The option dialog opens at the start page's top-left corner, the same placement
                ' every option link uses.
                formOptionsBackupBGLFiles.Top = Me.Top
                formOptionsBackupBGLFiles.Left = Me.Left
                formOptionsBackupBGLFiles.ShowDialog()
            End If
        End If

        'Saved Data Path
        If My.Settings.SavedDataPath = Nothing Then
            My.Settings.SavedDataPath = strAppPath & "\Saved Data"
        Else
            ' Same rule as the BGL backup folder: a missing folder only prompts the user, and the
            ' stored value stays until the dialog changes it.
            If IO.Directory.Exists(My.Settings.SavedDataPath) = False Then
                'If the directory doesn't exist, warn the user and give them the chance to change the setting
                MsgBox("The path you specified in Options > Caved Data Folder appears to no longer exist. Use the Browse buttons on that form to cchoose a new path.")
                formOptionsSavedDataFiles.Top = Me.Top
                formOptionsSavedDataFiles.Left = Me.Left
                formOptionsSavedDataFiles.ShowDialog()
            End If
        End If

        'Keep XML Files
        If My.Settings.KeepXMLFilesPath = Nothing Then
            My.Settings.KeepXMLFilesPath = strAppPath & "\Backup XML Files"
        Else
            ' A missing Backup XML folder only matters when KeepXMLFiles is on. With it off, the
            ' stale path is left untouched and no message appears.
            If My.Settings.KeepXMLFiles = True Then
                If IO.Directory.Exists(My.Settings.KeepXMLFilesPath) = False And My.Settings.KeepXMLFiles = True Then
                    'If the directory doesn't exist, warn the user and give them the chance to change the setting
                    'Keep XML files Checkbox needs to be ticked
                    MsgBox("The path you specified in Options > Backup XML Folder appears to no longer exist. Use the Browse buttons on that form to cchoose a new path.")
                    formOptionsBackupXMLFiles.Top = Me.Top
                    formOptionsBackupXMLFiles.Left = Me.Left
                    formOptionsBackupXMLFiles.ShowDialog()
                End If
            End If
        End If

        'Set the location of the form as previously recorded in formsettings, if required
        If My.Settings.StartLocationReset = False Then
            ' These values are written by the Exit link. When StartLocationReset is True the
            ' designer position is used instead.
            Me.Left = My.Settings.StartLocationLeft
            Me.Top = My.Settings.StartLocationTop
        End If

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Me.Visible = False
        formAirportInformation.Visible = True

    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked

        'Clear any MRUVariables that stray from the currently chosen MRU
        If CheckPathsAreStillValid() > 0 Then
            ' Any non-zero result leaves the start page unchanged. No variable or form has been
            ' touched yet.
            Exit Sub
        End If

        ' 0 marks a new approach, against 1 after a load. Only the flag is reset here; the
        ' approach variables keep whatever an earlier load put in them.
        intSavedDataIsLoadedFlag = 0

        'Close and reopen the relevant forms so that they will open with the right MRU configuration
        RefreshForms()

        Me.Visible = False
        formAirportInformation.Visible = True

    End Sub

    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked

        'Clear any MRUVariables that stray from the currently chosen MRU
        If CheckPathsAreStillValid() > 0 Then
            Exit Sub
        End If

        'Open a dialog box to choose the file name
        OpenFileDialog1.Filter = "Saved Data (*.txt)|*.txt"
        ' Clears the designer default "OpenFileDialog1" so that the dialog opens with an empty
        ' file name box.
        OpenFileDialog1.FileName = ""
        ' Starts in the default Saved Data folder under the application path, not in the folder
        ' held in My.Settings.SavedDataPath.
        OpenFileDialog1.InitialDirectory = strAppPath & "\Saved Data"

        'Was the file name found?
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim strFileString As String = ""
            strFileString = OpenFileDialog1.FileName

            ' Cancelling the dialog skips this block, so the flag and the variables keep their
            ' earlier values.
            intSavedDataIsLoadedFlag = 1

            'Read the data into the variables
            ReadDataIntoTheVariables(strFileString)

            'Close and reopen the relevant forms so that they will open with the right MRU configuration
            RefreshForms()

            Me.Visible = False
            formAirportInformation.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Maps MRU1 to MRU18 onto LinkLabel3 to LinkLabel20 in order, so MRUn is shown by
    ''' LinkLabel(n+2). An entry that is Nothing or an empty string hides its link. The label text
    ''' is later used as a file name, so entries are Saved Data file names without ".txt".
    ''' </summary>
    Public Function UpdateLinkLabels()

        If My.Settings.MRU1 <> Nothing Then
            LinkLabel3.Text = My.Settings.MRU1
            LinkLabel3.Visible = True
        Else
            LinkLabel3.Visible = False
        End If

        If My.Settings.MRU2 <> Nothing Then
            LinkLabel4.Text = My.Settings.MRU2
            LinkLabel4.Visible = True
        Else
            LinkLabel4.Visible = False
        End If

        If My.Settings.MRU3 <> Nothing Then
            LinkLabel5.Text = My.Settings.MRU3
            LinkLabel5.Visible = True
        Else
            LinkLabel5.Visible = False
        End If

        If My.Settings.MRU4 <> Nothing Then
            LinkLabel6.Text = My.Settings.MRU4
            LinkLabel6.Visible = True
        Else
            LinkLabel6.Visible = False
        End If

        If My.Settings.MRU5 <> Nothing Then
            LinkLabel7.Text = My.Settings.MRU5
            LinkLabel7.Visible = True
        Else
            LinkLabel7.Visible = False
        End If

        If My.Settings.MRU6 <> Nothing Then
            LinkLabel8.Text = My.Settings.MRU6
            LinkLabel8.Visible = True
        Else
            LinkLabel8.Visible = False
        End If

        If My.Settings.MRU7 <> Nothing Then
            LinkLabel9.Text = My.Settings.MRU7
            LinkLabel9.Visible = True
        Else
            LinkLabel9.Visible = False
        End If

        If My.Settings.MRU8 <> Nothing Then
            LinkLabel10.Text = My.Settings.MRU8
            LinkLabel10.Visible = True
        Else
            LinkLabel10.Visible = False
        End If

        If My.Settings.MRU9 <> Nothing Then
            LinkLabel11.Text = My.Settings.MRU9
            LinkLabel11.Visible = True
        Else
            LinkLabel11.Visible = False
        End If

        If My.Settings.MRU10 <> Nothing Then
            LinkLabel12.Text = My.Settings.MRU10
            LinkLabel12.Visible = True
        Else
            LinkLabel12.Visible = False
        End If

        If My.Settings.MRU11 <> Nothing Then
            LinkLabel13.Text = My.Settings.MRU11
            LinkLabel13.Visible = True
        Else
            LinkLabel13.Visible = False
        End If

        If My.Settings.MRU12 <> Nothing Then
            LinkLabel14.Text = My.Settings.MRU12
            LinkLabel14.Visible = True
        Else
            LinkLabel14.Visible = False
        End If

        If My.Settings.MRU13 <> Nothing Then
            LinkLabel15.Text = My.Settings.MRU13
            LinkLabel15.Visible = True
        Else
            LinkLabel15.Visible = False
        End If

        If My.Settings.MRU14 <> Nothing Then
            LinkLabel16.Text = My.Settings.MRU14
            LinkLabel16.Visible = True
        Else
            LinkLabel16.Visible = False
        End If

        If My.Settings.MRU15 <> Nothing Then
            LinkLabel17.Text = My.Settings.MRU15
            LinkLabel17.Visible = True
        Else
            LinkLabel17.Visible = False
        End If

        If My.Settings.MRU16 <> Nothing Then
            LinkLabel18.Text = My.Settings.MRU16
            LinkLabel18.Visible = True
        Else
            LinkLabel18.Visible = False
        End If

        If My.Settings.MRU17 <> Nothing Then
            LinkLabel19.Text = My.Settings.MRU17
            LinkLabel19.Visible = True
        Else
            LinkLabel19.Visible = False
        End If

        If My.Settings.MRU18 <> Nothing Then
            LinkLabel20.Text = My.Settings.MRU18
            LinkLabel20.Visible = True
        Else
            LinkLabel20.Visible = False
        End If

    End Function

    ''' <summary>
    ''' Loads a Saved Data text file into the shared approach variables. Each of the 38 lines is
    ''' expected as "name=value", and fields 33 to 37 are optional extras.
    ''' </summary>
    Sub ReadDataIntoTheVariables(ByVal FileString As String)

        Dim i As Integer = 0
        Dim j As Integer = 0
        Dim k As Integer = 0

        Dim TextLine As String
        ' The upper bound 37 gives 38 slots, 0 to 37. It must stay one below the loop limit of 38
        ' further down, or the last field is lost or the array overflows.
        Dim myString(37) As String 'Change to += 1 for every field added to Saved Data.txt file

        Dim objReader As New System.IO.StreamReader(FileString)

        'Keep reading lines until all fields have been read
        k = 0
        ' Reads exactly 38 lines whatever the file holds. Any line after the 38th is ignored.
        Do
            TextLine = objReader.ReadLine()

            'Calculates the length and position of the equals marker
            i = Len(TextLine)
            ' InStr is 1-based and returns 0 when there is no "=", so a line without "=" is kept
            ' whole. A value that contains "=" is split at the first one only.
            j = InStr(TextLine, "=")

            'Loads the field into the myString() array
            myString(k) = Mid(TextLine, j + 1, i - j)
            k = k + 1
        Loop Until k = 38 'Change for every field added to Saved Data.txt file

        objReader.Close()

        'AirportICAO
        strAirportICAO = myString(0)
        'Reference Latitude (as entered)
        strAirportReferenceLatitudeAsEntered = myString(1)
        'Reference Longitude (as entered)
        strAirportReferenceLongitudeAsEntered = myString(2)
        'Known airport elevation
        intAirportAltitudeAsEntered = Val(myString(3))
        'Units of Measurement for Altitude
        intUnitsOfMeasurementAA = Val(myString(4))
        'Magnetic Variation
        intMagVar = Val(myString(5))
        'Region AsEntered name
        strRegionAsEntered = myString(6)
        'Region Index
        intRegionIndex = Val(myString(7))
        '1st Runway Name
        strReciprocalName = myString(8)
        '1st Runway Designator
        strReciprocalDesignator = myString(9)
        '2nd Runway Name
        strBaseName = myString(10)
        '2nd Runway Designator
        strBaseDesignator = myString(11)
        ' Runway Length (as entered)
        intRunwayLengthAsEntered = Val(myString(12))
        ' Unit of measurement for runway length
        intUnitsOfMeasurementRW = Val(myString(13))
        ' Reciprocal Displaced Threshold (as entered)
        intReciprocalDisplacedThresholdAsEntered = Val(myString(14))
        ' Unit of measurement for Reciprocal Displaced Threshold
        intUnitsOfMeasurementReciprocalDT = Val(myString(15))
        ' Base Displaced Threshold (as entered)
        intBaseDisplacedThresholdAsEntered = Val(myString(16))
        ' Unit of measurement for Base Displaced Threshold
        intUnitsOfMeasurementBaseDT = Val(myString(17))
        'Heading
        intBaseTrueHeading = Val(myString(18))
        'Runway Latitude (as entered)
        strRunwayLatitudeAsEntered = myString(19)
        'Runway Longitude (as entered)
        strRunwayLongitudeAsEntered = myString(20)
        'Deviators
        strBaseDeviator = myString(21)
        strReciprocalDeviator = myString(22)
        'GPS variables
        strUserFixNameBaseEnd = myString(23)
        intGPSWaypointDistanceBase = Val(myString(24))
        intGPSWaypointDistanceBaseUnitsOfMeasurement = Val(myString(25))
        strUserFixNameReciprocalEnd = myString(26)
        intGPSWaypointDistanceReciprocal = Val(myString(27))
        intGPSWaypointDistanceReciprocalUnitsOfMeasurement = Val(myString(28))
        'ILS GPS chosen flags
        intILSBaseEndIsChosen = Val(myString(29))
        intGPSBaseEndIsChosen = Val(myString(30))
        intILSReciprocalEndIsChosen = Val(myString(31))
        intGPSReciprocalEndIsChosen = Val(myString(32))

        'Set the UserFixes flag to True when the UserFixes setting is True
        If My.Settings.UserFixes = True Then
            ' Only ever sets boolUserFixes to True. When the setting is False the variable keeps
            ' whatever value it already had.
            boolUserFixes = True
        End If

        'Depending on the value of the CopyToFSInstallation flags (whether they are Nothing) and whether the user has been asked this question before,
        'the CopyToFSInstallation flags are carried forward to the new path AND are made true, without asking the question of the user again (for this XML data file)
        'No further asking of the question will occur at the point of compilation

        If myString(33) <> Nothing Then 'CopyToFSInstallation flags were used in the recorded data
            ' Only reached when the 34th line has text after "=". In VB an empty string compares
            ' equal to Nothing, so an empty value there sends the file to the Else branch.
            boolCopyToFSInstallation1 = myString(33)
            boolCopyToFSInstallation2 = myString(34)
            boolCopyToFSInstallation3 = myString(35)
            boolCopyToFSInstallation4 = myString(36)
            strUserDefinedSceneryFolder = myString(37)
            boolSavedDataExtraIsLoaded = True
        Else
            ' Resets all five extra values so that values from an earlier load in the same session
            ' are not carried into this approach.
            boolCopyToFSInstallation1 = False
            boolCopyToFSInstallation2 = False
            boolCopyToFSInstallation3 = False
            boolCopyToFSInstallation4 = False
            strUserDefinedSceneryFolder = ""
            boolSavedDataExtraIsLoaded = False
        End If
        ' Set here as well as by the browse link, so the MRU links, which do not set the flag
        ' themselves, also mark the data as loaded.
        intSavedDataIsLoadedFlag = 1
    End Sub


    ''' <summary>
    ''' Handles Click rather than LinkClicked. Opens the approach named by MRU1 from
    ''' My.Settings.SavedDataPath with a ".txt" extension added. The path check runs before the file
    ''' is looked up, so an invalid setup stops even an existing file from loading.
    ''' </summary>
    Private Sub LinkLabel3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkLabel3.Click

        'Clear any MRUVariables that stray from the currently chosen MRU

        If CheckPathsAreStillValid() > 0 Then
            Exit Sub
        End If

        'First check that the file still exists
        If IO.File.Exists(My.Settings.SavedDataPath & "\" & LinkLabel3.Text & ".txt") Then
            'Read the data into the variables
            ReadDataIntoTheVariables(My.Settings.SavedDataPath & "\" & LinkLabel3.Text & ".txt")
        Else
            'Otherwise notify the user 
            MsgBox("Unable to find the Saved Data file for this approach. If you know where the Saved Data file for this approach is stored on your computer, then click ‘Load data from previously created approaches (browse)’ and navigate to the file. Otherwise, you will need to create the approaches from scratch.")
            ' Nothing has been read and no form has been closed at this point. The start page
            ' stays as it was and the MRU entry remains in the list.
            Exit Sub
        End If

        'Close and reopen the relevant forms so that they will open with the right MRU configuration
        RefreshForms()

        ' The start page is hidden, not closed, so its settings, labels and strAppPath stay
        ' available for the rest of the session.
        Me.Visible = False
        formAirportInformation.Visible = True

    End Sub

    ''' <summary>
    ''' Same steps as LinkLabel3_Click, for the MRU2 entry.
    ''' </summary>
    Private Sub LinkLabel4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkLabel4.Click

        'Clear any MRUVariables that stray from the currently chosen MRU
        If CheckPathsAreStillValid() > 0 Then
            Exit Sub
        End If

        'First check that the file still exists
        If IO.File.Exists(My.Settings.SavedDataPath & "\" & LinkLabel4.Text & ".txt") Then
            'Read the data into the variables
            ReadDataIntoTheVariables(My.Settings.SavedDataPath & "\" & LinkLabel4.Text & ".txt")
        Else
            'Otherwise notify the user 
            MsgBox("Unable to find the Saved Data file for this approach. If you know where the Saved Data file for this approach is stored on your computer, then click ‘Load data from previously created approaches (browse)’ and navigate to the file. Otherwise, you will need to create the approaches from scratch.")
            Exit Sub
        End If

        'Close and reopen the relevant forms so that they will open with the right MRU configuration
        RefreshForms()

        Me.Visible = False
        formAirportInformation.Visible = True

    End Sub

    ''' <summary>
    ''' Same steps as LinkLabel3_Click, for the MRU3 entry.
    ''' </summary>
    Private Sub LinkLabel5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkLabel5.Click

        'Clear any MRUVariables that stray from the currently chosen MRU
        If CheckPathsAreStillValid() > 0 Then
            Exit Sub
        End If

        'First check that the file still exists
        If IO.File.Exists(My.Settings.SavedDataPath & "\" & LinkLabel5.Text & ".txt") Then
            'Read the data into the variables
            ReadDataIntoTheVariables(My.Settings.SavedDataPath & "\" & LinkLabel5.Text & ".txt")
        Else
            'Otherwise notify the user 
            MsgBox("Unable to find the Saved Data file for this approach. If you know where the Saved Data file for this approach is stored on your computer, then click ‘Load data from previously created approaches (browse)’ and navigate to the file. Otherwise, you will need to create the approaches from scratch.")
            Exit Sub
        End If

        'Close and reopen the relevant forms so that they will open with the right MRU configuration
        RefreshForms()

        Me.Visible = False
        formAirportInformation.Visible = True

    End Sub

    ''' <summary>
    ''' Same steps as LinkLabel3_Click, for the MRU4 entry.
    ''' </summary>
    Private Sub LinkLabel6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkLabel6.Click

        'Clear any MRUVariables that stray from the currently chosen MRU
        If CheckPathsAreStillValid() > 0 Then
            Exit Sub
        End If

        'First check that the file still exists
        If IO.File.Exists(My.Settings.SavedDataPath & "\" & LinkLabel6.Text & ".txt") Then
            'Read the data into the variables
            ReadDataIntoTheVariables(My.Settings.SavedDataPath & "\" & LinkLabel6.Text & ".txt")
        Else
            'Otherwise notify the user 
            MsgBox("Unable to find the Saved Data file for this approach. If you know where the Saved Data file for this approach is stored on your computer, then click ‘Load data from previously created approaches (browse)’ and navigate to the file. Otherwise, you will need to create the approaches from scratch.")
            Exit Sub
        End If

        'Close and reopen the relevant forms so that they will open with the right MRU configuration
        RefreshForms()

        Me.Visible = False
        formAirportInformation.Visible = True

    End Sub

    ''' <summary>
    ''' Same steps as LinkLabel3_Click, for the MRU5 entry.
    ''' </summary>
    Private Sub LinkLabel7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkLabel7.Click

        'Clear any MRUVariables that stray from the currently chosen MRU
        If CheckPathsAreStillValid() > 0 Then
            Exit Sub
        End If

        'First check that the file still exists
        If IO.File.Exists(My.Settings.SavedDataPath & "\" & LinkLabel7.Text & ".txt") Then
            'Read the data into the variables
            ReadDataIntoTheVariables(My.Settings.SavedDataPath & "\" & LinkLabel7.Text & ".txt")
        Else
            'Otherwise notify the user 
            MsgBox("Unable to find the Saved Data file for this approach. If you know where the Saved Data file for this approach is stored on your computer, then click ‘Load data from previously created approaches (browse)’ and navigate to the file. Otherwise, you will need to create the approaches from scratch.")
            Exit Sub
        End If

        'Close and reopen the relevant forms so that they will open with the right MRU configuration
        RefreshForms()

        Me.Visible = False
        formAirportInformation.Visible = True

    End Sub

    ''' <summary>
    ''' Same steps as LinkLabel3_Click, for the MRU6 entry.
    ''' </summary>
    Private Sub LinkLabel8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkLabel8.Click

        'Clear any MRUVariables that stray from the currently chosen MRU
        If CheckPathsAreStillValid() > 0 Then
            Exit Sub
        End If

        'First check that the file still exists
        If IO.File.Exists(My.Settings.SavedDataPath & "\" & LinkLabel8.Text & ".txt") Then
            'Read the data into the variables
            ReadDataIntoTheVariables(My.Settings.SavedDataPath & "\" & LinkLabel8.Text & ".txt")
        Else
            'Otherwise notify the user 
            MsgBox("Unable to find the Saved Data file for this approach. If you know where the Saved Data file for this approach is stored on your computer, then click ‘Load data from previously created approaches (browse)’ and navigate to the file. Otherwise, you will need to create the approaches from scratch.")
            Exit Sub
        End If

        'Close and reopen the relevant forms so that they will open with the right MRU configuration
        RefreshForms()

        Me.Visible = False
        formAirportInformation.Visible = True

    End Sub

    ''' <summary>
    ''' Same steps as LinkLabel3_Click, for the MRU7 entry.
    ''' </summary>
    Private Sub LinkLabel9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkLabel9.Click

        'Clear any MRUVariables that stray from the currently chosen MRU
        If CheckPathsAreStillValid() > 0 Then
            Exit Sub
        End If

        'First check that the file still exists
        If IO.File.Exists(My.Settings.SavedDataPath & "\" & LinkLabel9.Text & ".txt") Then
            'Read the data into the variables
            ReadDataIntoTheVariables(My.Settings.SavedDataPath & "\" & LinkLabel9.Text & ".txt")
        Else
            'Otherwise notify the user 
            MsgBox("Unable to find the Saved Data file for this approach. If you know where the Saved Data file for this approach is stored on your computer, then click ‘Load data from previously created approaches (browse)’ and navigate to the file. Otherwise, you will need to create the approaches from scratch.")
            Exit Sub
        End If

        'Close and reopen the relevant forms so that they will open with the right MRU configuration
        RefreshForms()

        Me.Visible = False
        formAirportInformation.Visible = True
    End Sub

    ''' <summary>
    ''' Same steps as LinkLabel3_Click, for the MRU8 entry.
    ''' </summary>
    Private Sub LinkLabel10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkLabel10.Click

        'Clear any MRUVariables that stray from the currently chosen MRU
        If CheckPathsAreStillValid() > 0 Then
            Exit Sub
        End If

        'First check that the file still exists
        If IO.File.Exists(My.Settings.SavedDataPath & "\" & LinkLabel10.Text & ".txt") Then
            'Read the data into the variables
            ReadDataIntoTheVariables(My.Settings.SavedDataPath & "\" & LinkLabel10.Text & ".txt")
        Else
            'Otherwise notify the user 
            MsgBox("Unable to find the Saved Data file for this approach. If you know where the Saved Data file for this approach is stored on your computer, then click ‘Load data from previously created approaches (browse)’ and navigate to the file. Otherwise, you will need to create the approaches from scratch.")
            Exit Sub
        End If

        'Close and reopen the relevant forms so that they will open with the right MRU configuration
        RefreshForms()

        Me.Visible = False
        formAirportInformation.Visible = True
    End Sub

    ''' <summary>
    ''' Same steps as LinkLabel3_Click, for the MRU9 entry.
    ''' </summary>
    Private Sub LinkLabel11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkLabel11.Click

        'Clear any MRUVariables that stray from the currently chosen MRU
        If CheckPathsAreStillValid() > 0 Then
            Exit Sub
        End If

        'First check that the file still exists
        If IO.File.Exists(My.Settings.SavedDataPath & "\" & LinkLabel11.Text & ".txt") Then
            'Read the data into the variables
            ReadDataIntoTheVariables(My.Settings.SavedDataPath & "\" & LinkLabel11.Text & ".txt")
        Else
            'Otherwise notify the user 
            MsgBox("Unable to find the Saved Data file for this approach. If you know where the Saved Data file for this approach is stored on your computer, then click ‘Load data from previously created approaches (browse)’ and navigate to the file. Otherwise, you will need to create the approaches from scratch.")
            Exit Sub
        End If

        'Close and reopen the relevant forms so that they will open with the right MRU configuration
        RefreshForms()

        Me.Visible = False
        formAirportInformation.Visible = True
    End Sub

    ''' <summary>
    ''' Same steps as LinkLabel3_Click, for the MRU10 entry.
    ''' </summary>
    Private Sub LinkLabel12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkLabel12.Click

        'Clear any MRUVariables that stray from the currently chosen MRU
        If CheckPathsAreStillValid() > 0 Then
            Exit Sub
        End If

        'First check that the file still exists
        If IO.File.Exists(My.Settings.SavedDataPath & "\" & LinkLabel12.Text & ".txt") Then
            'Read the data into the variables
            ReadDataIntoTheVariables(My.Settings.SavedDataPath & "\" & LinkLabel12.Text & ".txt")
        Else
            'Otherwise notify the user 
            MsgBox("Unable to find the Saved Data file for this approach. If you know where the Saved Data file for this approach is stored on your computer, then click ‘Load data from previously created approaches (browse)’ and navigate to the file. Otherwise, you will need to create the approaches from scratch.")
            Exit Sub
        End If

        'Close and reopen the relevant forms so that they will open with the right MRU configuration
        RefreshForms()

        Me.Visible = False
        formAirportInformation.Visible = True
    End Sub

    ''' <summary>
    ''' Same steps as LinkLabel3_Click, for the MRU11 entry.
    ''' </summary>
    Private Sub LinkLabel13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkLabel13.Click

        'Clear any MRUVariables that stray from the currently chosen MRU
        If CheckPathsAreStillValid() > 0 Then
            Exit Sub
        End If

        'First check that the file still exists
        If IO.File.Exists(My.Settings.SavedDataPath & "\" & LinkLabel13.Text & ".txt") Then
            'Read the data into the variables
            ReadDataIntoTheVariables(My.Settings.SavedDataPath & "\" & LinkLabel13.Text & ".txt")
        Else
            'Otherwise notify the user 
            MsgBox("Unable to find the Saved Data file for this approach. If you know where the Saved Data file for this approach is stored on your computer, then click ‘Load data from previously created approaches (browse)’ and navigate to the file. Otherwise, you will need to create the approaches from scratch.")
            Exit Sub
        End If

        'Close and reopen the relevant forms so that they will open with the right MRU configuration
        RefreshForms()

        Me.Visible = False
        formAirportInformation.Visible = True
    End Sub

    ''' <summary>
    ''' Same steps as LinkLabel3_Click, for the MRU12 entry.
    ''' </summary>
    Private Sub LinkLabel14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkLabel14.Click

        'Clear any MRUVariables that stray from the currently chosen MRU
        If CheckPathsAreStillValid() > 0 Then
            Exit Sub
        End If

        'First check that the file still exists
        If IO.File.Exists(My.Settings.SavedDataPath & "\" & LinkLabel14.Text & ".txt") Then
            'Read the data into the variables
            ReadDataIntoTheVariables(My.Settings.SavedDataPath & "\" & LinkLabel14.Text & ".txt")
        Else
            'Otherwise notify the user 
            MsgBox("Unable to find the Saved Data file for this approach. If you know where the Saved Data file for this approach is stored on your computer, then click ‘Load data from previously created approaches (browse)’ and navigate to the file. Otherwise, you will need to create the approaches from scratch.")
            Exit Sub
        End If

        'Close and reopen the relevant forms so that they will open with the right MRU configuration
        RefreshForms()

        Me.Visible = False
        formAirportInformation.Visible = True
    End Sub

    ''' <summary>
    ''' Same steps as LinkLabel3_Click, for the MRU13 entry.
    ''' </summary>
    Private Sub LinkLabel15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkLabel15.Click

        'Clear any MRUVariables that stray from the currently chosen MRU
        If CheckPathsAreStillValid() > 0 Then
            Exit Sub
        End If

        'First check that the file still exists
        If IO.File.Exists(My.Settings.SavedDataPath & "\" & LinkLabel15.Text & ".txt") Then
            'Read the data into the variables
            ReadDataIntoTheVariables(My.Settings.SavedDataPath & "\" & LinkLabel15.Text & ".txt")
        Else
            'Otherwise notify the user 
            MsgBox("Unable to find the Saved Data file for this approach. If you know where the Saved Data file for this approach is stored on your computer, then click ‘Load data from previously created approaches (browse)’ and navigate to the file. Otherwise, you will need to create the approaches from scratch.")
            Exit Sub
        End If

        'Close and reopen the relevant forms so that they will open with the right MRU configuration
        RefreshForms()

        Me.Visible = False
        formAirportInformation.Visible = True
    End Sub

    ''' <summary>
    ''' Same steps as LinkLabel3_Click, for the MRU14 entry.
    ''' </summary>
    Private Sub LinkLabel16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkLabel16.Click

        'Clear any MRUVariables that stray from the currently chosen MRU
        If CheckPathsAreStillValid() > 0 Then
            Exit Sub
        End If

        'First check that the file still exists
        If IO.File.Exists(My.Settings.SavedDataPath & "\" & LinkLabel16.Text & ".txt") Then
            'Read the data into the variables
            ReadDataIntoTheVariables(My.Settings.SavedDataPath & "\" & LinkLabel16.Text & ".txt")
        Else
            'Otherwise notify the user 
            MsgBox("Unable to find the Saved Data file for this approach. If you know where the Saved Data file for this approach is stored on your computer, then click ‘Load data from previously created approaches (browse)’ and navigate to the file. Otherwise, you will need to create the approaches from scratch.")
            Exit Sub
        End If

        'Close and reopen the relevant forms so that they will open with the right MRU configuration
        RefreshForms()

        Me.Visible = False
        formAirportInformation.Visible = True
    End Sub

    ''' <summary>
    ''' Same steps as LinkLabel3_Click, for the MRU15 entry.
    ''' </summary>
    Private Sub LinkLabel17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkLabel17.Click

        'Clear any MRUVariables that stray from the currently chosen MRU
        If CheckPathsAreStillValid() > 0 Then
            Exit Sub
        End If

        'First check that the file still exists
        If IO.File.Exists(My.Settings.SavedDataPath & "\" & LinkLabel17.Text & ".txt") Then
            'Read the data into the variables
            ReadDataIntoTheVariables(My.Settings.SavedDataPath & "\" & LinkLabel17.Text & ".txt")
        Else
            'Otherwise notify the user 
            MsgBox("Unable to find the Saved Data file for this approach. If you know where the Saved Data file for this approach is stored on your computer, then click ‘Load data from previously created approaches (browse)’ and navigate to the file. Otherwise, you will need to create the approaches from scratch.")
            Exit Sub
        End If

        'Close and reopen the relevant forms so that they will open with the right MRU configuration
        RefreshForms()

        Me.Visible = False
        formAirportInformation.Visible = True
    End Sub

    ''' <summary>
    ''' Same steps as LinkLabel3_Click, for the MRU16 entry.
    ''' </summary>
    Private Sub LinkLabel18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkLabel18.Click

        'Clear any MRUVariables that stray from the currently chosen MRU
        If CheckPathsAreStillValid() > 0 Then
            Exit Sub
        End If

        'First check that the file still exists
        If IO.File.Exists(My.Settings.SavedDataPath & "\" & LinkLabel18.Text & ".txt") Then
            'Read the data into the variables
            ReadDataIntoTheVariables(My.Settings.SavedDataPath & "\" & LinkLabel18.Text & ".txt")
        Else
            'Otherwise notify the user 
            MsgBox("Unable to find the Saved Data file for this approach. If you know where the Saved Data file for this approach is stored on your computer, then click ‘Load data from previously created approaches (browse)’ and navigate to the file. Otherwise, you will need to create the approaches from scratch.")
            Exit Sub
        End If

        'Close and reopen the relevant forms so that they will open with the right MRU configuration
        RefreshForms()

        Me.Visible = False
        formAirportInformation.Visible = True
    End Sub

    ''' <summary>
    ''' Same steps as LinkLabel3_Click, for the MRU17 entry.
    ''' </summary>
    Private Sub LinkLabel19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkLabel19.Click

        'Clear any MRUVariables that stray from the currently chosen MRU
        If CheckPathsAreStillValid() > 0 Then
            Exit Sub
        End If

        'First check that the file still exists
        If IO.File.Exists(My.Settings.SavedDataPath & "\" & LinkLabel19.Text & ".txt") Then
            'Read the data into the variables
            ReadDataIntoTheVariables(My.Settings.SavedDataPath & "\" & LinkLabel19.Text & ".txt")
        Else
            'Otherwise notify the user 
            MsgBox("Unable to find the Saved Data file for this approach. If you know where the Saved Data file for this approach is stored on your computer, then click ‘Load data from previously created approaches (browse)’ and navigate to the file. Otherwise, you will need to create the approaches from scratch.")
            Exit Sub
        End If

        'Close and reopen the relevant forms so that they will open with the right MRU configuration
        RefreshForms()

        Me.Visible = False
        formAirportInformation.Visible = True
    End Sub

    ''' <summary>
    ''' Same steps as LinkLabel3_Click, for the MRU18 entry.
    ''' </summary>
    Private Sub LinkLabel20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkLabel20.Click

        'Clear any MRUVariables that stray from the currently chosen MRU
        If CheckPathsAreStillValid() > 0 Then
            Exit Sub
        End If

        'First check that the file still exists
        If IO.File.Exists(My.Settings.SavedDataPath & "\" & LinkLabel20.Text & ".txt") Then
            'Read the data into the variables
            ReadDataIntoTheVariables(My.Settings.SavedDataPath & "\" & LinkLabel20.Text & ".txt")
        Else
            'Otherwise notify the user 
            MsgBox("Unable to find the Saved Data file for this approach. If you know where the Saved Data file for this approach is stored on your computer, then click ‘Load data from previously created approaches (browse)’ and navigate to the file. Otherwise, you will need to create the approaches from scratch.")
            Exit Sub
        End If

        'Close and reopen the relevant forms so that they will open with the right MRU configuration
        RefreshForms()

        Me.Visible = False
        formAirportInformation.Visible = True
    End Sub

    ''' <summary>
    ''' Closes each approach form that has been created, so that the next reference builds a fresh
    ''' default instance whose Load runs again with the current variables. The Created test avoids
    ''' calling Close on a form that was never shown.
    ''' </summary>
    Public Function RefreshForms()
        ' A new wizard run starts with the first runway, even after one cancelled while adding another.
        intAnotherRunwayFlag = 0

        If formAirportInformation.Created = True Then
            ' Closed before the caller sets formAirportInformation.Visible, so the form the user
            ' then sees is a new instance.
            formAirportInformation.Close()
        End If

        If formRunwayInformation.Created = True Then
            formRunwayInformation.Close()
        End If

        If form_ICAO_Region_Code.Created = True Then
            form_ICAO_Region_Code.Close()
        End If

        If formChooseApproaches.Created = True Then
            formChooseApproaches.Close()
        End If

        If formCompile.Created = True Then
            formCompile.Close()
        End If

    End Function

    ''' <summary>
    ''' Of the option links, only the scenery folders one is gated. Its dialog opens only when
    ''' CheckPathsAreStillValid returns 0.
    ''' </summary>
    Private Sub LinkLabel24_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel24.LinkClicked
        'Open formFSPath
        'Only show the form if all of the setup paths are valid
        If CheckPathsAreStillValid() = 0 Then
            formOptionsFSPath.Top = Me.Top
            formOptionsFSPath.Left = Me.Left
            formOptionsFSPath.Refresh()
            formOptionsFSPath.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Hides the whole right-hand column (create, browse and all eighteen MRU links) while the
    ''' options list is shown.
    ''' </summary>
    Public Function ClearRHS()

        LinkLabel1.Visible = False
        LinkLabel2.Visible = False
        LinkLabel3.Visible = False
        LinkLabel4.Visible = False
        LinkLabel5.Visible = False
        LinkLabel6.Visible = False
        LinkLabel7.Visible = False
        LinkLabel8.Visible = False
        LinkLabel9.Visible = False
        LinkLabel10.Visible = False
        LinkLabel11.Visible = False
        LinkLabel12.Visible = False
        LinkLabel13.Visible = False
        LinkLabel14.Visible = False
        LinkLabel15.Visible = False
        LinkLabel16.Visible = False
        LinkLabel17.Visible = False
        LinkLabel18.Visible = False
        LinkLabel19.Visible = False
        LinkLabel20.Visible = False

    End Function

    ''' <summary>
    ''' Shows all twenty right-hand links, including MRU links with no entry. Callers must run
    ''' UpdateLinkLabels afterwards to hide the empty ones.
    ''' </summary>
    Public Function ReinstateRHS()

        LinkLabel1.Visible = True
        LinkLabel2.Visible = True
        LinkLabel3.Visible = True
        LinkLabel4.Visible = True
        LinkLabel5.Visible = True
        LinkLabel6.Visible = True
        LinkLabel7.Visible = True
        LinkLabel8.Visible = True
        LinkLabel9.Visible = True
        LinkLabel10.Visible = True
        LinkLabel11.Visible = True
        LinkLabel12.Visible = True
        LinkLabel13.Visible = True
        LinkLabel14.Visible = True
        LinkLabel15.Visible = True
        LinkLabel16.Visible = True
        LinkLabel17.Visible = True
        LinkLabel18.Visible = True
        LinkLabel19.Visible = True
        LinkLabel20.Visible = True

    End Function

    Private Sub LinkLabel25_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel25.LinkClicked
        formOptionsBackupBGLFiles.Top = Me.Top
        formOptionsBackupBGLFiles.Left = Me.Left
        formOptionsBackupBGLFiles.ShowDialog()

    End Sub

    Private Sub LinkLabel26_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel26.LinkClicked
        formOptionsBackupXMLFiles.Top = Me.Top
        formOptionsBackupXMLFiles.Left = Me.Left
        formOptionsBackupXMLFiles.ShowDialog()
    End Sub

    Private Sub Form1_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Resize

    End Sub

    Private Sub LinkLabel3_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel3.LinkClicked

    End Sub

    Private Sub LinkLabel28_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel28.LinkClicked
        formOptionsFormBehaviour.Top = Me.Top
        formOptionsFormBehaviour.Left = Me.Left
        formOptionsFormBehaviour.ShowDialog()
    End Sub

    ''' <summary>
    ''' Exit link. The position must be saved before End, because nothing placed after End ever
    ''' runs.
    ''' </summary>
    Private Sub LinkLabel30_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel30.LinkClicked

        'Output new top and left coordinates for the form
        My.Settings.StartLocationTop = Me.Top
        My.Settings.StartLocationLeft = Me.Left
        ' Saved explicitly, because End stops the process at once without the normal form closing
        ' and disposal sequence.
        My.Settings.Save()

        End

    End Sub

    Private Sub LinkLabel23_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel23.LinkClicked
        ' The toggle state is read from LinkLabel24 alone. All eight option links are assumed to
        ' be shown or hidden together.
        If LinkLabel24.Visible = True Then
            LinkLabel24.Visible = False 'FSPaths
            LinkLabel25.Visible = False 'Backup BGL folder
            LinkLabel26.Visible = False 'Backup XML folder
            LinkLabel27.Visible = False 'File Names
            LinkLabel28.Visible = False 'Form Behaviour
            LinkLabel29.Visible = False 'Tooltips & Help
            LinkLabel31.Visible = False 'Gps waypoints
            LinkLabel32.Visible = False 'Saved data files
            ReinstateRHS()
            ' Must follow ReinstateRHS, which shows all twenty right-hand links. This call hides
            ' the MRU links whose setting is empty again.
            UpdateLinkLabels()
        Else
            LinkLabel24.Visible = True 'FSPaths
            LinkLabel25.Visible = True 'Backup BGL folder
            LinkLabel26.Visible = True 'Backup XML folder
            LinkLabel27.Visible = True 'File Names
            LinkLabel28.Visible = True 'Form Behaviour
            LinkLabel29.Visible = True 'Tooltips & Help
            LinkLabel31.Visible = True 'Gps waypoints
            LinkLabel32.Visible = True 'Saved data files
            ClearRHS()
        End If
    End Sub

    Private Sub LinkLabel29_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel29.LinkClicked
        formOptionsToolTipsAndHelp.Top = Me.Top
        formOptionsToolTipsAndHelp.Left = Me.Left
        formOptionsToolTipsAndHelp.ShowDialog()

    End Sub

    Private Sub LinkLabel22_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel22.LinkClicked
        formAbout.Top = Me.Top
        formAbout.Left = Me.Left
        formAbout.ShowDialog()

    End Sub

    Private Sub LinkLabel21_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel21.LinkClicked
        'Launch the readme file
        Dim TheReadmeFile As New Diagnostics.Process
        ' Depends on strAppPath, which is set in Form1_Load. The .htm file opens with whatever
        ' program Windows associates with that extension.
        TheReadmeFile.StartInfo.FileName = strAppPath & "\Readme.htm"
        TheReadmeFile.Start()
    End Sub


    ''' <summary>
    ''' Sets only LinkColor on the listed links. Visited and active link colours are left unchanged.
    ''' </summary>
    Public Function LinkLabelsBlack()
        Me.LinkLabel1.LinkColor = System.Drawing.Color.Black 'Create new approaches
        Me.LinkLabel2.LinkColor = System.Drawing.Color.Black 'Load data from previously created approaches
        Me.LinkLabel3.LinkColor = System.Drawing.Color.Black 'MRUs
        Me.LinkLabel4.LinkColor = System.Drawing.Color.Black
        Me.LinkLabel5.LinkColor = System.Drawing.Color.Black
        Me.LinkLabel6.LinkColor = System.Drawing.Color.Black
        Me.LinkLabel7.LinkColor = System.Drawing.Color.Black
        Me.LinkLabel8.LinkColor = System.Drawing.Color.Black
        Me.LinkLabel9.LinkColor = System.Drawing.Color.Black
        Me.LinkLabel10.LinkColor = System.Drawing.Color.Black
        Me.LinkLabel11.LinkColor = System.Drawing.Color.Black
        Me.LinkLabel12.LinkColor = System.Drawing.Color.Black
        Me.LinkLabel13.LinkColor = System.Drawing.Color.Black
        Me.LinkLabel14.LinkColor = System.Drawing.Color.Black
        Me.LinkLabel15.LinkColor = System.Drawing.Color.Black
        Me.LinkLabel16.LinkColor = System.Drawing.Color.Black
        Me.LinkLabel17.LinkColor = System.Drawing.Color.Black
        Me.LinkLabel18.LinkColor = System.Drawing.Color.Black
        Me.LinkLabel19.LinkColor = System.Drawing.Color.Black
        Me.LinkLabel20.LinkColor = System.Drawing.Color.Black
        Me.LinkLabel21.LinkColor = System.Drawing.Color.Black
        Me.LinkLabel22.LinkColor = System.Drawing.Color.Black
        Me.LinkLabel23.LinkColor = System.Drawing.Color.Black
        Me.LinkLabel24.LinkColor = System.Drawing.Color.Black
        Me.LinkLabel25.LinkColor = System.Drawing.Color.Black
        Me.LinkLabel26.LinkColor = System.Drawing.Color.Black
        Me.LinkLabel27.LinkColor = System.Drawing.Color.Black
        Me.LinkLabel28.LinkColor = System.Drawing.Color.Black
        Me.LinkLabel29.LinkColor = System.Drawing.Color.Black
        Me.LinkLabel30.LinkColor = System.Drawing.Color.Black
        Me.LinkLabel31.LinkColor = System.Drawing.Color.Black
        Me.LinkLabel32.LinkColor = System.Drawing.Color.Black
    End Function

    Public Function LinkLabelsWhite()
        Me.LinkLabel1.LinkColor = System.Drawing.Color.White
        Me.LinkLabel2.LinkColor = System.Drawing.Color.White
        Me.LinkLabel3.LinkColor = System.Drawing.Color.White
        Me.LinkLabel4.LinkColor = System.Drawing.Color.White
        Me.LinkLabel5.LinkColor = System.Drawing.Color.White
        Me.LinkLabel6.LinkColor = System.Drawing.Color.White
        Me.LinkLabel7.LinkColor = System.Drawing.Color.White
        Me.LinkLabel8.LinkColor = System.Drawing.Color.White
        Me.LinkLabel9.LinkColor = System.Drawing.Color.White
        Me.LinkLabel10.LinkColor = System.Drawing.Color.White
        Me.LinkLabel11.LinkColor = System.Drawing.Color.White
        Me.LinkLabel12.LinkColor = System.Drawing.Color.White
        Me.LinkLabel13.LinkColor = System.Drawing.Color.White
        Me.LinkLabel14.LinkColor = System.Drawing.Color.White
        Me.LinkLabel15.LinkColor = System.Drawing.Color.White
        Me.LinkLabel16.LinkColor = System.Drawing.Color.White
        Me.LinkLabel17.LinkColor = System.Drawing.Color.White
        Me.LinkLabel18.LinkColor = System.Drawing.Color.White
        Me.LinkLabel19.LinkColor = System.Drawing.Color.White
        Me.LinkLabel20.LinkColor = System.Drawing.Color.White
        Me.LinkLabel21.LinkColor = System.Drawing.Color.White
        Me.LinkLabel22.LinkColor = System.Drawing.Color.White
        Me.LinkLabel23.LinkColor = System.Drawing.Color.White
        Me.LinkLabel24.LinkColor = System.Drawing.Color.White
        Me.LinkLabel25.LinkColor = System.Drawing.Color.White
        Me.LinkLabel26.LinkColor = System.Drawing.Color.White
        Me.LinkLabel27.LinkColor = System.Drawing.Color.White
        Me.LinkLabel28.LinkColor = System.Drawing.Color.White
        Me.LinkLabel29.LinkColor = System.Drawing.Color.White
        Me.LinkLabel30.LinkColor = System.Drawing.Color.White
        Me.LinkLabel31.LinkColor = System.Drawing.Color.White
        Me.LinkLabel32.LinkColor = System.Drawing.Color.White
    End Function

    Public Function LinkLabelsWindowsScheme()
        Me.LinkLabel1.LinkColor = System.Drawing.SystemColors.WindowText
        Me.LinkLabel2.LinkColor = System.Drawing.SystemColors.WindowText
        Me.LinkLabel3.LinkColor = System.Drawing.SystemColors.WindowText
        Me.LinkLabel4.LinkColor = System.Drawing.SystemColors.WindowText
        Me.LinkLabel5.LinkColor = System.Drawing.SystemColors.WindowText
        Me.LinkLabel6.LinkColor = System.Drawing.SystemColors.WindowText
        Me.LinkLabel7.LinkColor = System.Drawing.SystemColors.WindowText
        Me.LinkLabel8.LinkColor = System.Drawing.SystemColors.WindowText
        Me.LinkLabel9.LinkColor = System.Drawing.SystemColors.WindowText
        Me.LinkLabel10.LinkColor = System.Drawing.SystemColors.WindowText
        Me.LinkLabel11.LinkColor = System.Drawing.SystemColors.WindowText
        Me.LinkLabel12.LinkColor = System.Drawing.SystemColors.WindowText
        Me.LinkLabel13.LinkColor = System.Drawing.SystemColors.WindowText
        Me.LinkLabel14.LinkColor = System.Drawing.SystemColors.WindowText
        Me.LinkLabel15.LinkColor = System.Drawing.SystemColors.WindowText
        Me.LinkLabel16.LinkColor = System.Drawing.SystemColors.WindowText
        Me.LinkLabel17.LinkColor = System.Drawing.SystemColors.WindowText
        Me.LinkLabel18.LinkColor = System.Drawing.SystemColors.WindowText
        Me.LinkLabel19.LinkColor = System.Drawing.SystemColors.WindowText
        Me.LinkLabel20.LinkColor = System.Drawing.SystemColors.WindowText
        Me.LinkLabel21.LinkColor = System.Drawing.SystemColors.WindowText
        Me.LinkLabel22.LinkColor = System.Drawing.SystemColors.WindowText
        Me.LinkLabel23.LinkColor = System.Drawing.SystemColors.WindowText
        Me.LinkLabel24.LinkColor = System.Drawing.SystemColors.WindowText
        Me.LinkLabel25.LinkColor = System.Drawing.SystemColors.WindowText
        Me.LinkLabel26.LinkColor = System.Drawing.SystemColors.WindowText
        Me.LinkLabel27.LinkColor = System.Drawing.SystemColors.WindowText
        Me.LinkLabel28.LinkColor = System.Drawing.SystemColors.WindowText
        Me.LinkLabel29.LinkColor = System.Drawing.SystemColors.WindowText
        Me.LinkLabel30.LinkColor = System.Drawing.SystemColors.WindowText
        Me.LinkLabel31.LinkColor = System.Drawing.SystemColors.WindowText
        Me.LinkLabel32.LinkColor = System.Drawing.SystemColors.WindowText
    End Function

    Private Sub LinkLabel27_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel27.LinkClicked
        formOptionsFileNames.Top = Me.Top
        formOptionsFileNames.Left = Me.Left
        formOptionsFileNames.ShowDialog()
    End Sub

    Private Sub LinkLabel31_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel31.LinkClicked
        formOptionsGPSWaypoints.Top = Me.Top
        formOptionsGPSWaypoints.Left = Me.Left
        formOptionsGPSWaypoints.ShowDialog()
    End Sub

    Private Sub LinkLabel32_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel32.LinkClicked
        formOptionsSavedDataFiles.Top = Me.Top
        formOptionsSavedDataFiles.Left = Me.Left
        formOptionsSavedDataFiles.ShowDialog()

    End Sub
End Class
