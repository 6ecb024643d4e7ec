''' <summary>
''' Step 1 of the wizard: the airport's ICAO code, reference point, elevation and magnetic
''' variation. Load fills the boxes from saved data; Next writes the shared variables.
''' </summary>
Public Class formAirportInformation

    ''' <summary>
    ''' When intSavedDataIsLoadedFlag is 1, Load refills the boxes from the shared variables.
    ''' Otherwise only the feet default is set and the boxes keep any earlier text.
    ''' </summary>
    Private Sub formAirportInformation_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.icon12
        If My.Settings.ToolTipsEnabled = False Then
            ToolTip1.Active = False
        End If
        ' The settings hold seconds, but ToolTip delays take milliseconds, so a setting of 5
        ' becomes 5000.
        ToolTip1.AutoPopDelay = My.Settings.ToolTipsDuration * 1000
        ToolTip1.InitialDelay = My.Settings.ToolTipInitialDelay * 1000
        If My.Settings.HelpText = True Then
            Label2.Visible = False
        End If

        'Feet
        ComboBox1.SelectedIndex = 0

        If intSavedDataIsLoadedFlag = 1 Then
            TextBox1.Text = strAirportICAO
            TextBox2.Text = strAirportReferenceLatitudeAsEntered
            TextBox3.Text = strAirportReferenceLongitudeAsEntered
            TextBox4.Text = intAirportAltitudeAsEntered
            ' Index 0 is feet and index 1 is metres, the same meaning Button2_Click gives them
            ' when it converts the elevation.
            ComboBox1.SelectedIndex = intUnitsOfMeasurementAA
            ' ReadDataIntoTheVariables reads back the value as typed (east positive).
            TextBox5.Text = intMagVar
        End If
    End Sub

    ''' <summary>
    ''' Back only hides this form instead of closing it, so the typed values are still here if the
    ''' user comes back.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        'Back to the start page
        Form1.Top = Me.Top
        Form1.Left = Me.Left
        Form1.Visible = True
        Me.Visible = False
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

        ' The checks run from top to bottom and stop at the first failure, so only one arrow and
        ' one message show at a time.
        If Trim(TextBox1.Text) = "" Then
            PictureBox1.Visible = True
            TextBox1.Focus()
            MsgBox("Enter the four-letter ICAO code of the airport")
            Exit Sub
        End If

        If Trim(TextBox2.Text) = "" Then
            PictureBox2.Visible = True
            TextBox2.Focus()
            MsgBox("Enter the latitude of the airport reference point, with its hemisphere letter, for example N47 26.99")
            Exit Sub
        End If

        If Trim(TextBox3.Text) = "" Then
            PictureBox3.Visible = True
            TextBox3.Focus()
            MsgBox("Enter the longitude of the airport reference point, with its hemisphere letter, for example W122 18.5")
            Exit Sub
        End If

        ' The IsNumeric tests let the CDbl calls below succeed. The coordinate boxes are tested
        ' only for text, and their format is left to funcConvertCoordinates.
        If Trim(TextBox4.Text) = "" Or IsNumeric(TextBox4.Text) = False Then
            PictureBox4.Visible = True
            TextBox4.Focus()
            MsgBox("Enter the elevation of the airport as a number")
            Exit Sub
        End If

        If Trim(TextBox5.Text) = "" Or IsNumeric(TextBox5.Text) = False Then
            PictureBox5.Visible = True
            TextBox5.Focus()
            MsgBox("Enter the magnetic variation as a number of degrees, positive for east and negative for west")
            Exit Sub
        End If

        strAirportICAO = TextBox1.Text
        strAirportReferenceLatitudeAsEntered = TextBox2.Text
        strAirportReferenceLongitudeAsEntered = TextBox3.Text
        ' Each coordinate is kept twice: as typed, so Load can refill the box, and in converted
        ' form.
        strAirportReferenceLatitude = funcConvertCoordinates(TextBox2.Text)
        strAirportReferenceLongitude = funcConvertCoordinates(TextBox3.Text)

        intAirportAltitudeAsEntered = CDbl(TextBox4.Text)
        intUnitsOfMeasurementAA = ComboBox1.SelectedIndex
        ' intAirportAltitude is in metres; the approach and missed approach altitudes are in
        ' whole feet.
        Dim dblElevationFeet As Double
        ' For example, 433 typed in feet gives intAirportAltitude 131.9784 m, an approach altitude
        ' of 2433 and a go-around altitude of 3433. 132 typed in metres rounds 433.07 to 433 feet
        ' and gives the same two altitudes.
        If ComboBox1.SelectedIndex = 1 Then
            intAirportAltitude = intAirportAltitudeAsEntered
            dblElevationFeet = Math.Round(intAirportAltitudeAsEntered / 0.3048)
        Else
            intAirportAltitude = intAirportAltitudeAsEntered * 0.3048
            dblElevationFeet = Math.Round(intAirportAltitudeAsEntered)
        End If
        intApproachAltitude = dblElevationFeet + 2000
        intGoAroundAltitude = dblElevationFeet + 3000

        ' Typed east positive; stored with the opposite sign, which SaveData turns back.
        intMagVar = -CDbl(TextBox5.Text)

        ' Next opens step 2 at this window's position and puts the focus on its runway number
        ' list.
        formRunwayInformation.Top = Me.Top
        formRunwayInformation.Left = Me.Left
        formRunwayInformation.Visible = True
        formRunwayInformation.ComboBox1.Focus()
        Me.Visible = False
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Cancel calls DeleteXMLFiles first and then returns to the start page.
        DeleteXMLFiles()
        Form1.Top = Me.Top
        Form1.Left = Me.Left
        Me.Visible = False
        Form1.Visible = True
    End Sub
End Class
