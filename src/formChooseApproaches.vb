''' <summary>
''' Step 4 of the wizard. The form reads and writes variables it shares with the other wizard forms,
''' such as strBaseName and intGPSBaseEndIsChosen. It reads them on Load and writes them when Next
''' is pressed.
''' </summary>
Public Class formChooseApproaches

    'Variables for this form
    Public boolCheckBoxCheckChangedFlag As Boolean
    ''' <summary>
    ''' Five rows and two columns. Column 0 holds the letter and column 1 holds its weight. The
    ''' weight is stored as a string and turned back into a number when GenerateRandomWaypointName
    ''' compares it.
    ''' </summary>
    Public vowels(4, 1) As String
    ''' <summary>
    ''' Twenty rows laid out the same way as vowels. The row counts must match the 5 and 20 used in
    ''' GenerateRandomWaypointName.
    ''' </summary>
    Public consonants(19, 1) As String


    ''' <summary>
    ''' Hiding rather than closing keeps this instance, so its state survives and Load does not run
    ''' again.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        'Go back to Form1
        Form1.Top = Top
        Form1.Left = Left
        Form1.Visible = True
        'Hide this form
        Visible = False
    End Sub

    ''' <summary>
    ''' Top and Left are copied because the designer sets StartPosition to Manual. The next form
    ''' then opens exactly where this one was.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        'What we do here depends on the flag "intAnotherRunwayFlag". If it's 0 then the user hasn't started developing a second runway, and we go back to the ICAO_Region_Code Form. If it's 1, they've already created a runway and are trying to add another one.
        If intAnotherRunwayFlag = 0 Then
            'Go back to form_ICAO_Region_Code form
            form_ICAO_Region_Code.Top = Top
            form_ICAO_Region_Code.Left = Left
            form_ICAO_Region_Code.Visible = True
            form_ICAO_Region_Code.ComboBox1.Focus()
            'Hide this form
            Visible = False
        Else
            'Go back to formRunwayInformation form
            formRunwayInformation.Top = Top
            formRunwayInformation.Left = Left
            formRunwayInformation.Visible = True
            formRunwayInformation.ComboBox1.Focus()
            'Hide this form
            Visible = False
        End If


    End Sub

    ''' <summary>
    ''' All checks run before any shared variable is written. A check that fails therefore leaves
    ''' the earlier state untouched.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click


        'Hide the error arrows
        PictureBox1.Visible = False
        PictureBox2.Visible = False


        'Check that the user has selected at least one approach
        If CheckBox1.Checked = False And CheckBox2.Checked = False And CheckBox3.Checked = False And CheckBox4.Checked = False Then
            MsgBox("You must choose at least one appoach to continue")
            Exit Sub
        End If

        formAnotherRunway.Top = Top
        formAnotherRunway.Left = Left

        'Check that the Text Boxes are not blank
        If CheckBox2.Checked = True And TextBox1.Visible = True And CheckBox4.Checked = True And TextBox2.Visible = True Then
            ' A String compared with Nothing in VB also matches an empty string, so this catches
            ' blank boxes.
            If TextBox1.Text = Nothing And TextBox2.Text = Nothing Then
                PictureBox1.Visible = True
                PictureBox2.Visible = True
                TextBox1.Focus()
                MsgBox("Enter a fictional or real five-letter waypoint name in each of the boxes")
                Exit Sub
            End If
        End If

        ' The check for both boxes runs first so that both error arrows show at once. The
        ' single-box checks below then handle one blank box.
        If CheckBox2.Checked = True And TextBox1.Visible = True Then
            If TextBox1.Text = Nothing Then
                PictureBox1.Visible = True
                TextBox1.Focus()
                MsgBox("Enter a fictional or real five-letter waypoint name in the box")
                Exit Sub
            End If
        End If

        If CheckBox4.Checked = True And TextBox2.Visible = True Then
            If TextBox2.Text = Nothing Then
                PictureBox2.Visible = True
                TextBox2.Focus()
                MsgBox("Enter a fictional or real five-letter waypoint name in the box")
                Exit Sub
            End If
        End If

        'Check that you're not using the same name in each boxes
        If CheckBox2.Checked = True And TextBox1.Visible = True And CheckBox4.Checked = True And TextBox2.Visible = True Then
            If TextBox1.Text = TextBox2.Text Then
                PictureBox1.Visible = True
                PictureBox2.Visible = True
                TextBox1.Focus()
                MsgBox("You cannot use the same name in both boxes. Change one of the names to something else.")
                Exit Sub
            End If
        End If

        'Check that you're not using "FI..." as the GPS waypoint name
        If CheckBox1.Checked = True And CheckBox2.Checked = True Then
            ' This only runs when the ILS approach for the same end is also ticked.
            If TextBox1.Text = "FI" & strBaseName & strBaseDesignator Then
                PictureBox1.Visible = True
                TextBox1.Focus()
                MsgBox("You cannot use FI" & strBaseName & strBaseDesignator & " as the GPS waypoint name for Runway " & strBaseName & strBaseDesignator & ", as this waypoint name is being used for the ILS approach. Change the name to something else.")
                Exit Sub
            End If
        End If

        If CheckBox3.Checked = True And CheckBox4.Checked = True Then
            If TextBox2.Text = "FI" & strReciprocalName & strReciprocalDesignator Then
                PictureBox2.Visible = True
                TextBox2.Focus()
                MsgBox("You cannot use FI" & strReciprocalName & strReciprocalDesignator & " as the GPS waypoint name for Runway " & strReciprocalName & strReciprocalDesignator & ", as this waypoint name is being used for the ILS approach. Change the name to something else.")
                Exit Sub
            End If
        End If

        'Check that the GPS waypoint distances are numbers
        If CheckBox2.Checked = True And IsNumeric(TextBox3.Text) = False Then
            PictureBox1.Visible = True
            TextBox3.Focus()
            MsgBox("Enter the distance of the GPS waypoint from the runway threshold as a number")
            Exit Sub
        End If

        If CheckBox4.Checked = True And IsNumeric(TextBox4.Text) = False Then
            PictureBox2.Visible = True
            TextBox4.Focus()
            MsgBox("Enter the distance of the GPS waypoint from the runway threshold as a number")
            Exit Sub
        End If

        'Set the numerical and actual deviators
        '(Base End)
        If RadioButton1.Checked = True Then intBaseDeviator = 0
        ' Left maps to +0.5, Right to -0.5, and Let FS decide to 0. When no button in a group is
        ' checked, the previous values are kept.
        If RadioButton2.Checked = True Then intBaseDeviator = 0.5
        If RadioButton3.Checked = True Then intBaseDeviator = -0.5
        '(Reciprocal End)
        If RadioButton4.Checked = True Then intReciprocalDeviator = 0
        If RadioButton5.Checked = True Then intReciprocalDeviator = 0.5
        If RadioButton6.Checked = True Then intReciprocalDeviator = -0.5

        '(Base End)
        If RadioButton1.Checked = True Then strBaseDeviator = "NONE"
        If RadioButton2.Checked = True Then strBaseDeviator = "LEFT"
        If RadioButton3.Checked = True Then strBaseDeviator = "RIGHT"
        '(Reciprocal End)
        If RadioButton4.Checked = True Then strReciprocalDeviator = "NONE"
        If RadioButton5.Checked = True Then strReciprocalDeviator = "LEFT"
        If RadioButton6.Checked = True Then strReciprocalDeviator = "RIGHT"


        'Set the flag for which end has been chosen
        If CheckBox1.Checked = True Then
            ' Stored as 1 or 0 because Load restores the checkboxes by testing for 1.
            intILSBaseEndIsChosen = 1
        End If
        If CheckBox1.Checked = False Then
            intILSBaseEndIsChosen = 0
        End If

        If CheckBox2.Checked = True Then
            intGPSBaseEndIsChosen = 1
        End If
        If CheckBox2.Checked = False Then
            intGPSBaseEndIsChosen = 0
        End If

        If CheckBox3.Checked = True Then
            intILSReciprocalEndIsChosen = 1
        End If
        If CheckBox3.Checked = False Then
            intILSReciprocalEndIsChosen = 0
        End If

        If CheckBox4.Checked = True Then
            intGPSReciprocalEndIsChosen = 1
        End If
        If CheckBox4.Checked = False Then
            intGPSReciprocalEndIsChosen = 0
        End If


        'Set the user distance for the GPS waypoints
        'Base End
        If CheckBox2.Checked = True Then
            intGPSWaypointDistanceBase = CDbl(TextBox3.Text)
            ' The index follows the designer's item order: nm is 0, m is 1 and km is 2. It is -1
            ' if nothing is selected.
            intGPSWaypointDistanceBaseUnitsOfMeasurement = ComboBox1.SelectedIndex
        End If
        If CheckBox4.Checked = True Then
            intGPSWaypointDistanceReciprocal = CDbl(TextBox4.Text)
            intGPSWaypointDistanceReciprocalUnitsOfMeasurement = ComboBox2.SelectedIndex
        End If

        'Reset the String that we use to store the text for all the approaches at a runway
        strApproachSegmentText = ""
        strWaypointSegmentText = ""

        ' These are set by the ILS blocks, which must run before the GPS blocks below that read
        ' them.
        Dim boolILSBaseEndIsChosen As Boolean = False
        Dim boolILSReciprocalEndIsChosen As Boolean = False

        If CheckBox1.Checked = True Then
            'ILS Approach - Base End
            'Finalise all the variables
            FinaliseVariablesILSBaseEnd()

            'Write the ILS approach segment
            funcWriteILSApproachSegment()

            'Write the ILS waypoint information
            funcWriteILSWaypointSegment()

            'Set the flag to show that an ILS approach, and associated waypoints, has been written
            boolILSBaseEndIsChosen = True

            'Increment the approach count variable
            intNumberOfApproaches = intNumberOfApproaches + 1

        End If


        If CheckBox3.Checked = True Then
            'ILS Approach - Reciprocal End

            'Finalise all the variables
            FinaliseVariablesILSReciprocalEnd()

            'Write the ILS approach segment
            funcWriteILSApproachSegment()

            'Write the ILS waypoint information
            funcWriteILSWaypointSegment()

            'Set the flag to show that an ILS approach, and associated waypoints, has been written
            boolILSReciprocalEndIsChosen = True

            'Increment the approach count variable
            intNumberOfApproaches = intNumberOfApproaches + 1

        End If


        If CheckBox2.Checked = True Then
            'GPS Approach - Base End

            'Set the UserFixName variable
            strUserFixNameBaseEnd = TextBox1.Text

            'Finalise all the other variables
            FinaliseVariablesGPSBaseEnd()

            'Set the flag denoting whether or not user fixes are being used
            If strUserFixNameBaseEnd = strRunwayName & strFixIdentRunwayDesignator Then
                ' This runs after FinaliseVariablesGPSBaseEnd, so the comparison sees whatever
                ' runway name and designator that call leaves. Any other name counts as a user
                ' fix.
                boolUserFixes = False
            Else
                boolUserFixes = True
            End If

            'Depending on whether or not user fixes are being used, write the GPS approach segment
            If boolUserFixes = False Then

                'Write the FS fixes version
                funcWriteGPSApproachSegment()

                'Write GPS waypoint information
                If boolILSBaseEndIsChosen = False Then
                    ' When the ILS approach for this end was written above, the GPS waypoint
                    ' segment is skipped here. This applies only in the non-user-fix case.
                    funcWriteGPSWaypointSegment()
                End If

            Else

                'Write the FS and custom fixes version
                funcWriteGPSApproachSegmentUserFixes()

                'Write GPS waypoint information
                funcWriteGPSWaypointSegmentUserFixes()

            End If

            'Increment the approach count variable
            intNumberOfApproaches = intNumberOfApproaches + 1

        End If

        If CheckBox4.Checked = True Then
            'GPS Approach - Reciprocal End

            'Set the UserFixName variable
            strUserFixNameReciprocalEnd = TextBox2.Text

            'Finalise all the other variables
            FinaliseVariablesGPSReciprocalEnd()

            'Set the flag denoting whether or not user fixes are being used
            If strUserFixNameReciprocalEnd = strRunwayName & strFixIdentRunwayDesignator Then
                boolUserFixes = False
            Else
                boolUserFixes = True
            End If

            'Depending on whether or not user fixes are being used, write the GPS approach segment
            If boolUserFixes = False Then

                'Write the FS fixes version
                funcWriteGPSApproachSegment()

                'Write GPS waypoint information
                If boolILSReciprocalEndIsChosen = False Then
                    funcWriteGPSWaypointSegment()
                End If

            Else

                'Write the FS and custom fixes version
                funcWriteGPSApproachSegmentUserFixes()

                'Write GPS waypoint information
                funcWriteGPSWaypointSegmentUserFixes()

            End If

            'Increment the approach count variable
            intNumberOfApproaches = intNumberOfApproaches + 1

        End If

        'Write the remaining text to the file
        funcWriteWholeFile()

        'Make the File Name
        strFileName = strAirportICAO
        ' For example, EGLL with base 09L and reciprocal 27R gives "EGLL_09L_27R". The name must
        ' be built before the three save calls below.
        strFileName = strFileName & "_" & strBaseName & strBaseDesignator
        strFileName = strFileName & "_" & strReciprocalName & strReciprocalDesignator

        'Save everything
        'Create the XML File
        CreateXMLFile()
        'Save the data
        SaveData()
        'Add the current file to the MRU List
        AddToMRUList()

        ' The form is hidden, not closed, so Back on the next form can show it again with its
        ' values.
        Visible = False
        formAnotherRunway.Visible = True
        formAnotherRunway.Button1.Focus()

    End Sub

    ''' <summary>
    ''' In Windows Forms, Load runs only the first time this form instance is shown. Hiding it and
    ''' showing it again does not reset these defaults.
    ''' </summary>
    Private Sub formChooseApproaches_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Set the Icon for this Form
        Me.Icon = My.Resources.icon12

        'Write some Label and text
        CheckBox1.Text = "Add an ILS approach to Runway " & strBaseName & strBaseDesignator
        CheckBox2.Text = "Add a GPS approach to Runway " & strBaseName & strBaseDesignator
        CheckBox3.Text = "Add an ILS approach to Runway " & strReciprocalName & strReciprocalDesignator
        CheckBox4.Text = "Add a GPS approach to Runway " & strReciprocalName & strReciprocalDesignator
        Label3.Text = "Which way do you want AI aircraft to turn when doing as go-around from Runway " & strBaseName & strBaseDesignator & "?"
        Label4.Text = "Which way do you want AI aircraft to turn when doing as go-around from Runway " & strReciprocalName & strReciprocalDesignator & "?"

        'Set Defaults

        'RadioButton defaults
        RadioButton1.Checked = True
        RadioButton4.Checked = True


        'CheckBox defaults
        'Reset the flag for checking checkboxes
        boolCheckBoxCheckChangedFlag = False
        ' Setting Checked to a value it already has raises no CheckedChanged event. The flag is
        ' then not used up by the handler, and it stays False until a real change or the reset
        ' further down.
        CheckBox1.Checked = False
        CheckBox2.Checked = False
        'Reset the flag for checking checkboxes
        boolCheckBoxCheckChangedFlag = False
        CheckBox3.Checked = False
        CheckBox4.Checked = False

        'TextBox and Label defaults
        TextBox1.Visible = False
        ' These default names are replaced below when UseRandomWaypointNames is on.
        TextBox1.Text = My.Settings.GPSWptPrefix & strBaseName & strBaseDesignator
        Label1.Visible = False
        Label7.Visible = False
        TextBox3.Visible = False
        ComboBox1.Visible = False
        Button4.Visible = False
        TextBox2.Visible = False
        TextBox2.Text = My.Settings.GPSWptPrefix & strReciprocalName & strReciprocalDesignator
        Label8.Visible = False
        TextBox4.Visible = False
        ComboBox2.Visible = False
        Button5.Visible = False
        Label3.Visible = False
        Label4.Visible = False
        RadioButton1.Visible = False
        RadioButton2.Visible = False
        RadioButton3.Visible = False
        RadioButton4.Visible = False
        RadioButton5.Visible = False
        RadioButton6.Visible = False
        Panel1.Visible = False
        Panel2.Visible = False
        Label6.Visible = False
        PictureBox1.Visible = False
        PictureBox2.Visible = False

        'Set the text for the Label
        Label1.Text = "Enter a name for the GPS waypoints and their distances from the runway thresholds in the boxes above. Default names may already appear in the boxes, but you can overwrite them if you wish. The name should be a maximum of five letters in length, and is usually an invented, pronounceable word. The same name must not be in use by another waypoint at the same airport. For this reason, if you are also adding ILS approaches to the same runway, do not use 'FI" & strBaseName & strBaseDesignator & "’ or ‘FI" & strReciprocalName & strReciprocalDesignator & "’, which will be used for ILS waypoints for this runway. You can click on the ‘R’ buttons to the left of the boxes to generate a random name."

        ' Load sets these settings defaults first; a saved file then overwrites them below.
        TextBox3.Text = My.Settings.GPSWptDistance
        TextBox4.Text = My.Settings.GPSWptDistance
        ComboBox1.SelectedIndex = My.Settings.GPSWptUoM
        ComboBox2.SelectedIndex = My.Settings.GPSWptUoM

        'If we are loading an already-created file, set the controls to have the correct values
        If intSavedDataIsLoadedFlag = 1 Then
            ' Saved values are restored only for the first runway. When another runway is being
            ' added, the defaults above stay.
            If intAnotherRunwayFlag = 0 Then
                If intILSBaseEndIsChosen = 1 Then
                    'TO STOP THE CheckBoxes CheckChanged EVENTS FROM BEING EXECUTED AT THIS TIME, MAKE THE FOLLOWING FLAG VARIABLE False
                    boolCheckBoxCheckChangedFlag = False
                    ' This change is caught by the False flag in CheckBox1_CheckedChanged. The
                    ' panel and labels are therefore shown by hand here, and the handler does not
                    ' reset the go-around choice to Let FS decide.
                    CheckBox1.Checked = True
                    Label3.Visible = True
                    RadioButton1.Visible = True
                    RadioButton2.Visible = True
                    RadioButton3.Visible = True
                    Panel1.Visible = True
                    Label6.Visible = True
                End If


                If intGPSBaseEndIsChosen = 1 Then
                    ' CheckBox2 and CheckBox4 have no flag guard, so their handlers run here and
                    ' show the name, distance and R controls. The saved values are then written
                    ' over the handler's state.
                    CheckBox2.Checked = True
                    TextBox1.Visible = True
                    Label1.Visible = True
                    TextBox1.Text = strUserFixNameBaseEnd
                    TextBox3.Text = intGPSWaypointDistanceBase
                    ComboBox1.SelectedIndex = intGPSWaypointDistanceBaseUnitsOfMeasurement
                    'Show the waypoint name randomizing button
                    Button4.Visible = True
                End If

                If intILSReciprocalEndIsChosen = 1 Then
                    'TO STOP THE CheckBoxes CheckChanged EVENTS FROM BEING EXECUTED AT THIS TIME, MAKE THE FOLLOWING FLAG VARIABLE False
                    boolCheckBoxCheckChangedFlag = False
                    CheckBox3.Checked = True
                    Label4.Visible = True
                    RadioButton4.Visible = True
                    RadioButton5.Visible = True
                    RadioButton6.Visible = True
                    Panel2.Visible = True
                    Label6.Visible = True
                End If

                If intGPSReciprocalEndIsChosen = 1 Then
                    CheckBox4.Checked = True
                    TextBox2.Visible = True
                    TextBox2.Text = strUserFixNameReciprocalEnd
                    TextBox4.Text = intGPSWaypointDistanceReciprocal
                    ComboBox2.SelectedIndex = intGPSWaypointDistanceReciprocalUnitsOfMeasurement
                    'Show the waypoint name randomizing button
                    Button5.Visible = True
                End If


                ' These strings must match the ones written in Button2_Click exactly, or no button
                ' is restored.
                If strBaseDeviator = "NONE" Then RadioButton1.Checked = True
                If strBaseDeviator = "LEFT" Then RadioButton2.Checked = True
                If strBaseDeviator = "RIGHT" Then RadioButton3.Checked = True

                If strReciprocalDeviator = "NONE" Then RadioButton4.Checked = True
                If strReciprocalDeviator = "LEFT" Then RadioButton5.Checked = True
                If strReciprocalDeviator = "RIGHT" Then RadioButton6.Checked = True

            End If
        End If

        'Like Visual Studio does, disable the ToolTips if wanted. DOESN'T ACHIEVE MUCH, BUT IT'S NICE THAT VISUAL STUDIO HAS IT.
        'Turn the ToolTips off if required
        If My.Settings.ToolTipsEnabled = False Then ToolTip1.Active = False

        'DEAL WITH THE USER SETTINGS
        'Determine whether to display the HelpText, and the ToolTips

        'HelpText
        If My.Settings.HelpText = True Then
            ' HelpText set to True hides the help labels; it does not show them.
            Label1.Visible = False
        End If

        'Set the ToolTips' durations
        ToolTip1.AutoPopDelay = My.Settings.ToolTipsDuration * 1000
        ToolTip1.InitialDelay = My.Settings.ToolTipInitialDelay * 1000

        If My.Settings.HelpText = True Then
            Label6.Visible = False
        End If

        'Move the panels up one place if we aren't showing the HelpText
        If My.Settings.HelpText = True Then
            ' With the help text hidden, both panels move up by the same 129 pixels (182 to 53 and
            ' 278 to 149). They keep their 96-pixel spacing.
            Panel1.Top = 53
            Panel2.Top = 149
        End If

        'SET THE FLAG FOR THE CHECKBOX CHECKCHANGED EVENT BACK TO True
        boolCheckBoxCheckChangedFlag = True


        'Populate the two arrays
        'Consonants
        consonants(0, 0) = "B" : consonants(0, 1) = 1492
        ' Only the relative sizes of these weights matter for the picks. Each weight must stay
        ' below 100000, or that letter is accepted on every try.
        consonants(1, 0) = "C" : consonants(1, 1) = 2782
        consonants(2, 0) = "D" : consonants(2, 1) = 4253
        consonants(3, 0) = "F" : consonants(3, 1) = 2228
        consonants(4, 0) = "G" : consonants(4, 1) = 2015
        consonants(5, 0) = "H" : consonants(5, 1) = 6094
        consonants(6, 0) = "J" : consonants(6, 1) = 153
        consonants(7, 0) = "K" : consonants(7, 1) = 772
        consonants(8, 0) = "L" : consonants(8, 1) = 4025
        consonants(9, 0) = "M" : consonants(9, 1) = 2406
        consonants(10, 0) = "N" : consonants(10, 1) = 6749
        consonants(11, 0) = "P" : consonants(11, 1) = 1929
        consonants(12, 0) = "R" : consonants(12, 1) = 5987
        consonants(13, 0) = "S" : consonants(13, 1) = 6327
        consonants(14, 0) = "T" : consonants(14, 1) = 9056
        consonants(15, 0) = "V" : consonants(15, 1) = 978
        consonants(16, 0) = "W" : consonants(16, 1) = 2360
        consonants(17, 0) = "X" : consonants(17, 1) = 150
        consonants(18, 0) = "Y" : consonants(18, 1) = 1974
        consonants(19, 0) = "Z" : consonants(19, 1) = 74
        'Vowels
        vowels(0, 0) = "A" : vowels(0, 1) = 8167
        vowels(1, 0) = "E" : vowels(1, 1) = 12702
        vowels(2, 0) = "I" : vowels(2, 1) = 6966
        vowels(3, 0) = "O" : vowels(3, 1) = 7507
        vowels(4, 0) = "U" : vowels(4, 1) = 2758

        'Set the Waypoint Names and Location as randomly-selected strings (if we are set to do that)
        'If no file is loaded, then set the actual textbox texts and the variables
        If My.Settings.UseRandomWaypointNames = True And intSavedDataIsLoadedFlag = 0 Then
            ' Both conditions can be true at once. The names are then generated twice, and the
            ' second pair is kept.
            TextBox1.Text = GenerateRandomWaypointName()
            TextBox2.Text = GenerateRandomWaypointName()
        End If
        'If a file IS loaded, then only set the actual textbox text - the variable is already set
        If My.Settings.UseRandomWaypointNames = True And intAnotherRunwayFlag = 1 Then
            TextBox1.Text = GenerateRandomWaypointName()
            TextBox2.Text = GenerateRandomWaypointName()
        End If


    End Sub

    ''' <summary>
    ''' With no flag guard, this also runs when Load ticks the box from saved data. It moves focus
    ''' to TextBox1.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged

        If CheckBox2.Checked = True Then
            TextBox1.Visible = True
            Label7.Visible = True
            TextBox3.Visible = True
            ComboBox1.Visible = True
            Button4.Visible = True


            'MOVE THIS LINE TO THAT ABOVE TO STOP LABEL1 BEING SHOWN (AND HIDING THE DISTANCES FOR THE WAYPOINTS)

            If My.Settings.HelpText = False Then
                Label1.Visible = True
            End If
            TextBox1.Focus()
        Else
            TextBox1.Visible = False
            Label7.Visible = False
            TextBox3.Visible = False
            ComboBox1.Visible = False
            Button4.Visible = False


            'MOVE THIS LINE TO THAT ABOVE TO STOP LABEL1 BEING SHOWN (AND HIDING THE DISTANCES FOR THE WAYPOINTS)
            If Label1.Visible = True And CheckBox4.Checked = False Then
                Label1.Visible = False
            End If
        End If
    End Sub

    Private Sub CheckBox4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4.CheckedChanged

        If CheckBox4.Checked = True Then
            TextBox2.Visible = True
            Label8.Visible = True
            TextBox4.Visible = True
            ComboBox2.Visible = True
            If My.Settings.HelpText = False Then
                Label1.Visible = True
            End If
            Button5.Visible = True
            TextBox2.Focus()
        Else
            TextBox2.Visible = False
            Label8.Visible = False
            TextBox4.Visible = False
            ComboBox2.Visible = False
            Button5.Visible = False
            ' Label1 is shared by both GPS ends, so it is hidden only when CheckBox2 is also
            ' cleared.
            If Label1.Visible = True And CheckBox2.Checked = False Then
                Label1.Visible = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' A False flag swallows exactly one change and is then set back to True. Every programmatic
    ''' change that should be skipped needs its own reset to False just before it.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged

        'This checks whether we have manually changed the Checked status of the Check Box, or whether
        'we have done that automatically by loading a previously saved file. If the former, we show
        'the approach direction options, and the help text. If the latter, we don't.
        If boolCheckBoxCheckChangedFlag = True Then

            If CheckBox1.Checked = True Then
                Panel1.Visible = True

                RadioButton1.Visible = True
                RadioButton2.Visible = True
                RadioButton3.Visible = True
                ' Re-ticking the ILS box always resets this end's go-around to Let FS decide.
                RadioButton1.Checked = True

                Label3.Visible = True
                If My.Settings.HelpText = False Then
                    Label6.Visible = True
                End If
            Else
                Panel1.Visible = False

                RadioButton1.Visible = False
                RadioButton2.Visible = False
                RadioButton3.Visible = False
                ' After this, none of the three buttons is checked. Next then leaves
                ' intBaseDeviator and strBaseDeviator as they were.
                RadioButton1.Checked = False

                Label3.Visible = False
                ' Label6 serves both ILS ends, so it is only hidden when the other ILS box is also
                ' cleared.
                If CheckBox3.Checked = False Then
                    'MOVE THIS LINE TO THAT ABOVE TO STOP LABEL3 BEING SHOWN (AND HIDING THE DIRECTIONS FOR THE PANEL1 CONTROLS)
                    Label6.Visible = False
                End If
            End If

        Else

            boolCheckBoxCheckChangedFlag = True

        End If

    End Sub

    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged

        'This checks whether we have manually changed the Checked status of the Check Box, or whether
        'we have done that automatically by loading a previously saved file. If the former, we show
        'the approach direction options, and the help text. If the latter, we don't.
        If boolCheckBoxCheckChangedFlag = True Then

            If CheckBox3.Checked = True Then
                Panel2.Visible = True

                RadioButton4.Visible = True
                RadioButton5.Visible = True
                RadioButton6.Visible = True
                RadioButton4.Checked = True

                Label4.Visible = True
                If My.Settings.HelpText = False Then
                    Label6.Visible = True
                End If
            Else
                Panel2.Visible = False

                RadioButton4.Visible = False
                RadioButton5.Visible = False
                RadioButton6.Visible = False
                RadioButton4.Checked = False

                Label4.Visible = False
                If CheckBox1.Checked = False Then
                    'MOVE THIS LINE TO THAT ABOVE TO STOP LABEL6 BEING SHOWN (AND HIDING THE DIRECTIONS FOR THE PANEL2 CONTROLS)
                    Label6.Visible = False
                End If
            End If

        Else

            boolCheckBoxCheckChangedFlag = True

        End If

    End Sub

    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged

    End Sub

    ''' <summary>
    ''' Both tables must be filled before this is called, which Load does before its own calls. An
    ''' empty weight compares as zero, so its loop would never end.
    ''' </summary>
    Public Function GenerateRandomWaypointName()
        Dim consonantLoop1 As Integer, consonantLoop2 As Integer, consonantLoop3 As Integer
        Dim consonantPick1 As Integer, vowelPick1 As Integer
        Dim vowelLoop1 As Integer, vowelLoop2 As Integer, vowelLoop3 As Integer

        Randomize()     ' Generate Random Numbers.

        'Look up the vowel array, and create the name from the results
        Do
            ' Each pick is a uniform row plus a uniform draw from 0 to 99999, kept only if the
            ' draw is below that row's weight. Letters therefore come out in proportion to their
            ' weights. E, for example, is kept on 12702 of every 100000 tries of its row. The
            ' vowel weights average 7620, so a vowel takes about 13 tries. The consonant weights
            ' average about 3090, so a consonant takes about 32 tries.
            vowelLoop1 = Int(5 * Rnd())
            vowelPick1 = Int(100000 * Rnd())
        Loop Until (vowelPick1 < vowels(vowelLoop1, 1))

        'Find the second vowel
        Do
            ' The second vowel must differ from the first.
            vowelLoop2 = Int(5 * Rnd())
            vowelPick1 = Int(100000 * Rnd())
        Loop Until (vowelPick1 < vowels(vowelLoop2, 1) And vowelLoop2 <> vowelLoop1)

        Do
            ' The third vowel is only checked against the second, so it may repeat the first.
            vowelLoop3 = Int(5 * Rnd())
            vowelPick1 = Int(100000 * Rnd())
        Loop Until (vowelPick1 < vowels(vowelLoop3, 1) And vowelLoop3 <> vowelLoop2)

        'Look up the consonant array, and create the name from the results
        Do
            consonantLoop1 = Int(20 * Rnd())
            consonantPick1 = Int(100000 * Rnd())
        Loop Until (consonantPick1 < consonants(consonantLoop1, 1))

        Do
            consonantLoop2 = Int(20 * Rnd())
            consonantPick1 = Int(100000 * Rnd())
        Loop Until (consonantPick1 < consonants(consonantLoop2, 1) And consonantLoop2 <> consonantLoop1)

        Do
            ' The third consonant must differ from both earlier consonants, so three distinct
            ' consonants are always found.
            consonantLoop3 = Int(20 * Rnd())
            consonantPick1 = Int(100000 * Rnd())
        Loop Until (consonantPick1 < consonants(consonantLoop3, 1) And consonantLoop3 <> consonantLoop1 And consonantLoop3 <> consonantLoop2)

        'Now randomly select one of the four possible combinations
        Dim combinationPick2 As Integer = Int(4 * Rnd()) + 1
        ' combinationPick2 is always 1 to 4, so one of the four patterns below always assigns
        ' randomName.
        Dim randomName As String
        ' This pattern uses three vowels and two consonants. The other three use two vowels and
        ' three consonants.
        If combinationPick2 = 1 Then
            randomName = vowels(vowelLoop1, 0) & consonants(consonantLoop1, 0) & vowels(vowelLoop2, 0) & consonants(consonantLoop2, 0) & vowels(vowelLoop3, 0)
        End If

        If combinationPick2 = 2 Then
            randomName = consonants(consonantLoop1, 0) & vowels(vowelLoop1, 0) & consonants(consonantLoop2, 0) & vowels(vowelLoop2, 0) & consonants(consonantLoop3, 0)
        End If

        If combinationPick2 = 3 Then
            randomName = vowels(vowelLoop1, 0) & consonants(consonantLoop1, 0) & consonants(consonantLoop2, 0) & vowels(vowelLoop2, 0) & consonants(consonantLoop3, 0)
        End If

        If combinationPick2 = 4 Then
            randomName = consonants(consonantLoop1, 0) & vowels(vowelLoop1, 0) & consonants(consonantLoop2, 0) & consonants(consonantLoop3, 0) & vowels(vowelLoop2, 0)
        End If


        ' The result is always five letters, which fits the MaxLength of 5 on TextBox1 and
        ' TextBox2.
        Return (randomName)
    End Function

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click

        'Set the Waypoint Name as randomly-selected string
        TextBox1.Text = GenerateRandomWaypointName()

    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click

        'Set the Waypoint Name as randomly-selected string
        TextBox2.Text = GenerateRandomWaypointName()

    End Sub
End Class
