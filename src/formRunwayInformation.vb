''' <summary>
''' Step 2 of the wizard: the runway. ComboBox1 and ComboBox2 name the base end; the reciprocal
''' end is derived from them by ReciprocalRunwayName and ReciprocalRunwayDesignator.
''' </summary>
Public Class formRunwayInformation

    ''' <summary>
    ''' Load first sets every list to its default and then overwrites them with saved values where
    ''' that applies.
    ''' </summary>
    Private Sub formRunwayInformation_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.icon12
        If My.Settings.ToolTipsEnabled = False Then
            ToolTip1.Active = False
        End If
        ToolTip1.AutoPopDelay = My.Settings.ToolTipsDuration * 1000
        ToolTip1.InitialDelay = My.Settings.ToolTipInitialDelay * 1000
        If My.Settings.HelpText = True Then
            Label2.Visible = False
        End If

        'Defaults: no designator, all units in feet
        ComboBox2.SelectedIndex = 0
        ' For ComboBox3 to ComboBox5, index 0 is feet and index 1 is metres, matching
        ' funcLengthInMetres.
        ComboBox3.SelectedIndex = 0
        ComboBox4.SelectedIndex = 0
        ComboBox5.SelectedIndex = 0

        ' Saved values are restored only for the first runway, as in formChooseApproaches.
        If intSavedDataIsLoadedFlag = 1 And intAnotherRunwayFlag = 0 Then
            ' IndexOf returns -1 when the saved name is not in the list. That leaves ComboBox1
            ' with no selection, so Next then stops at its first check.
            ComboBox1.SelectedIndex = ComboBox1.Items.IndexOf(strBaseName)
            If strBaseDesignator = "" Then
                ComboBox2.SelectedIndex = 0
            Else
                ComboBox2.SelectedIndex = ComboBox2.Items.IndexOf(strBaseDesignator)
            End If
            ' The saved numbers are shown as text through implicit conversion.
            TextBox1.Text = intBaseTrueHeading
            TextBox2.Text = intRunwayLengthAsEntered
            ComboBox3.SelectedIndex = intUnitsOfMeasurementRW
            TextBox3.Text = intBaseDisplacedThresholdAsEntered
            ComboBox4.SelectedIndex = intUnitsOfMeasurementBaseDT
            TextBox4.Text = intReciprocalDisplacedThresholdAsEntered
            ComboBox5.SelectedIndex = intUnitsOfMeasurementReciprocalDT
            TextBox5.Text = strRunwayLatitudeAsEntered
            TextBox6.Text = strRunwayLongitudeAsEntered
        End If
    End Sub

    ''' <summary>
    ''' The number of the opposite runway end: number + 18, wrapped into 01 to 36. For example 16
    ''' gives 34, 18 gives 36 and 19 gives 01. An empty name gives an empty result.
    ''' </summary>
    Private Function ReciprocalRunwayName(ByVal strName As String) As String
        ' Any text that is not a number, not only an empty name, returns an empty string.
        If IsNumeric(strName) = False Then
            Return ""
        End If
        ' One subtraction is enough for names 01 to 36, since the largest sum is 54.
        Dim intNumber As Integer = CInt(strName) + 18
        If intNumber > 36 Then
            intNumber = intNumber - 36
        End If
        ' The format "00" pads to two digits, so 1 becomes "01".
        Return Format(intNumber, "00")
    End Function

    ''' <summary>
    ''' The designator of the opposite runway end: L and R swap, C and no designator stay.
    ''' </summary>
    Private Function ReciprocalRunwayDesignator(ByVal strDesignator As String) As String
        If strDesignator = "L" Then
            Return "R"
        End If
        If strDesignator = "R" Then
            Return "L"
        End If
        Return strDesignator
    End Function

    ''' <summary>
    ''' Converts a length typed in feet (unit index 0) or metres (unit index 1) to metres.
    ''' </summary>
    Private Function funcLengthInMetres(ByVal dblLength As Double, ByVal intUnits As Integer) As Double
        ' Every index other than 1, including -1, is treated as feet. For example, 3000 feet gives
        ' 914.4 m.
        If intUnits = 1 Then
            Return dblLength
        End If
        Return dblLength * 0.3048
    End Function

    ''' <summary>
    ''' The base end's designator as stored: index 0 (None) is an empty string.
    ''' </summary>
    Private Function BaseDesignator() As String
        ' SelectedIndex -1, when nothing is chosen, also gives an empty designator.
        If ComboBox2.SelectedIndex <= 0 Then
            Return ""
        End If
        Return ComboBox2.Text
    End Function

    ''' <summary>
    ''' Both lists share this handler, so the label follows a change in either one. The handler also
    ''' fires when Load sets SelectedIndex. For example, 16 with L shows "Other end: Runway 34R".
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged, ComboBox2.SelectedIndexChanged
        If ComboBox1.SelectedIndex < 0 Then
            Label3.Text = ""
        Else
            Label3.Text = "Other end: Runway " & ReciprocalRunwayName(ComboBox1.Text) & ReciprocalRunwayDesignator(BaseDesignator())
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Back returns to formAnotherRunway while a further runway is being added, and to step 1
        ' otherwise.
        If intAnotherRunwayFlag = 1 Then
            formAnotherRunway.Top = Me.Top
            formAnotherRunway.Left = Me.Left
            formAnotherRunway.Visible = True
            formAnotherRunway.Button1.Focus()
            Me.Visible = False
        Else
            formAirportInformation.Top = Me.Top
            formAirportInformation.Left = Me.Left
            formAirportInformation.Visible = True
            formAirportInformation.TextBox1.Focus()
            Me.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' All checks run before any shared variable is written.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        'Hide the error arrows
        PictureBox1.Visible = False
        PictureBox2.Visible = False
        PictureBox3.Visible = False
        PictureBox4.Visible = False
        PictureBox5.Visible = False
        PictureBox6.Visible = False
        PictureBox7.Visible = False

        ' The checks follow the screen order and stop at the first failure. Values are written
        ' only after all of them have passed.
        If ComboBox1.SelectedIndex < 0 Then
            PictureBox1.Visible = True
            ComboBox1.Focus()
            MsgBox("Choose the number of the runway end")
            Exit Sub
        End If

        ' The IsNumeric tests here and below let the CDbl calls later succeed. The heading's range
        ' is not checked.
        If Trim(TextBox1.Text) = "" Or IsNumeric(TextBox1.Text) = False Then
            PictureBox2.Visible = True
            TextBox1.Focus()
            MsgBox("Enter the true heading of this end of the runway as a number of degrees")
            Exit Sub
        End If

        If Trim(TextBox2.Text) = "" Or IsNumeric(TextBox2.Text) = False Then
            PictureBox3.Visible = True
            TextBox2.Focus()
            MsgBox("Enter the length of the runway as a number")
            Exit Sub
        End If

        If Trim(TextBox3.Text) = "" Or IsNumeric(TextBox3.Text) = False Then
            PictureBox4.Visible = True
            TextBox3.Focus()
            MsgBox("Enter the displaced threshold at this end of the runway as a number (0 if there is none)")
            Exit Sub
        End If

        If Trim(TextBox4.Text) = "" Or IsNumeric(TextBox4.Text) = False Then
            PictureBox5.Visible = True
            TextBox4.Focus()
            MsgBox("Enter the displaced threshold at the other end of the runway as a number (0 if there is none)")
            Exit Sub
        End If

        If Trim(TextBox5.Text) = "" Then
            PictureBox6.Visible = True
            TextBox5.Focus()
            MsgBox("Enter the latitude of the centre of the runway, with its hemisphere letter, for example N47 26.99")
            Exit Sub
        End If

        If Trim(TextBox6.Text) = "" Then
            PictureBox7.Visible = True
            TextBox6.Focus()
            MsgBox("Enter the longitude of the centre of the runway, with its hemisphere letter, for example W122 18.5")
            Exit Sub
        End If

        ' The reciprocal name and designator are derived from the base end, so they are never
        ' typed in.
        strBaseName = ComboBox1.Text
        strBaseDesignator = BaseDesignator()
        strReciprocalName = ReciprocalRunwayName(strBaseName)
        strReciprocalDesignator = ReciprocalRunwayDesignator(strBaseDesignator)

        intBaseTrueHeading = CDbl(TextBox1.Text)
        ' One subtraction keeps a base heading from 0 to under 360 within the same range. For
        ' example, 163 gives 343, and 200 gives 380 and then 20.
        intReciprocalTrueHeading = intBaseTrueHeading + 180
        If intReciprocalTrueHeading >= 360 Then
            intReciprocalTrueHeading = intReciprocalTrueHeading - 360
        End If

        ' Each length is kept as typed with its unit index, so Load can refill the boxes, and also
        ' in metres.
        intRunwayLengthAsEntered = CDbl(TextBox2.Text)
        intUnitsOfMeasurementRW = ComboBox3.SelectedIndex
        intRunwayLength = funcLengthInMetres(intRunwayLengthAsEntered, intUnitsOfMeasurementRW)

        intBaseDisplacedThresholdAsEntered = CDbl(TextBox3.Text)
        intUnitsOfMeasurementBaseDT = ComboBox4.SelectedIndex
        intBaseDisplacedThreshold = funcLengthInMetres(intBaseDisplacedThresholdAsEntered, intUnitsOfMeasurementBaseDT)

        intReciprocalDisplacedThresholdAsEntered = CDbl(TextBox4.Text)
        intUnitsOfMeasurementReciprocalDT = ComboBox5.SelectedIndex
        intReciprocalDisplacedThreshold = funcLengthInMetres(intReciprocalDisplacedThresholdAsEntered, intUnitsOfMeasurementReciprocalDT)

        strRunwayLatitudeAsEntered = TextBox5.Text
        strRunwayLongitudeAsEntered = TextBox6.Text
        ' The centre coordinates, like the airport's, are kept both as typed and as converted by
        ' funcConvertCoordinates.
        strRunwayLatitude = funcConvertCoordinates(TextBox5.Text)
        strRunwayLongitude = funcConvertCoordinates(TextBox6.Text)

        ' A further runway at the same airport keeps the region already chosen.
        If intAnotherRunwayFlag = 1 Then
            formChooseApproaches.Top = Me.Top
            formChooseApproaches.Left = Me.Left
            formChooseApproaches.Visible = True
            formChooseApproaches.CheckBox1.Focus()
            Me.Visible = False
        Else
            form_ICAO_Region_Code.Top = Me.Top
            form_ICAO_Region_Code.Left = Me.Left
            form_ICAO_Region_Code.Visible = True
            form_ICAO_Region_Code.ComboBox1.Focus()
            Me.Visible = False
        End If
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Cancel calls DeleteXMLFiles and then shows the start page at this window's position.
        DeleteXMLFiles()
        Form1.Top = Me.Top
        Form1.Left = Me.Left
        Me.Visible = False
        Form1.Visible = True
    End Sub
End Class
