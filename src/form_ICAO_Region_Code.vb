''' <summary>
''' Step 3 of the wizard: the ICAO region. ComboBox1 lists the lines of My.Resources.codes, each a
''' two-letter code, a space and the area it covers.
''' </summary>
Public Class form_ICAO_Region_Code

    ''' <summary>
    ''' Load fills the region list from a resource and, for saved data, selects the stored entry.
    ''' </summary>
    Private Sub form_ICAO_Region_Code_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.icon12
        If My.Settings.ToolTipsEnabled = False Then
            ToolTip1.Active = False
        End If
        ToolTip1.AutoPopDelay = My.Settings.ToolTipsDuration * 1000
        ToolTip1.InitialDelay = My.Settings.ToolTipInitialDelay * 1000
        If My.Settings.HelpText = True Then
            Label2.Visible = False
        End If

        ' The saved RegionIndex refers to this list, so its order must not change.
        For Each strLine As String In My.Resources.codes.Split(New String() {vbCrLf, vbLf, vbCr}, StringSplitOptions.None)
            ' Blank lines, including any left over by the line breaks, are skipped. An index
            ' therefore counts only listed lines.
            If Trim(strLine) <> "" Then
                ComboBox1.Items.Add(strLine)
            End If
        Next

        If intSavedDataIsLoadedFlag = 1 Then
            ' SelectedIndex raises ArgumentOutOfRangeException if intRegionIndex is outside the
            ' list.
            ComboBox1.SelectedIndex = intRegionIndex
        End If
    End Sub

    ''' <summary>
    ''' Back returns to step 2 and puts the focus on its runway number list.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        formRunwayInformation.Top = Me.Top
        formRunwayInformation.Left = Me.Left
        formRunwayInformation.Visible = True
        formRunwayInformation.ComboBox1.Focus()
        Me.Visible = False
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        PictureBox1.Visible = False

        If ComboBox1.SelectedIndex < 0 Then
            PictureBox1.Visible = True
            ComboBox1.Focus()
            MsgBox("Choose the ICAO region of the airport from the list")
            Exit Sub
        End If

        ' The two-letter code is the first two characters of the chosen line. The full line and
        ' its index are kept so Load can select it again.
        strRegion = Microsoft.VisualBasic.Left(ComboBox1.Text, 2)
        strRegionAsEntered = ComboBox1.Text
        intRegionIndex = ComboBox1.SelectedIndex

        formChooseApproaches.Top = Me.Top
        formChooseApproaches.Left = Me.Left
        formChooseApproaches.Visible = True
        formChooseApproaches.CheckBox1.Focus()
        Me.Visible = False
    End Sub

    ''' <summary>
    ''' Cancel calls DeleteXMLFiles and then returns to the start page at this window's position.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        DeleteXMLFiles()
        Form1.Top = Me.Top
        Form1.Left = Me.Left
        Me.Visible = False
        Form1.Visible = True
    End Sub
End Class
