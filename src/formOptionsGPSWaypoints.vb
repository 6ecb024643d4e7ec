''' <summary>
''' Dialog that sets the default name prefix and distance of the GPS waypoints, and whether step 4
''' names them at random.
''' </summary>
Public Class formOptionsGPSWaypoints

    ''' <summary>
    ''' The box starts with the saved prefix, distance, unit and random-name choice, and the error
    ''' arrow stays hidden.
    ''' </summary>
    Private Sub formOptionsGPSWaypoints_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.icon12
        If My.Settings.ToolTipsEnabled = False Then
            ToolTip1.Active = False
        End If
        ToolTip1.AutoPopDelay = My.Settings.ToolTipsDuration * 1000
        ToolTip1.InitialDelay = My.Settings.ToolTipInitialDelay * 1000
        PictureBox1.Visible = False
        TextBox1.Text = My.Settings.GPSWptPrefix
        ' The distance is shown as a number in the unit that GPSWptUoM holds.
        TextBox2.Text = My.Settings.GPSWptDistance
        ' 0 = nm, 1 = m, 2 = km, the same order as ComboBox1 on formChooseApproaches.
        ComboBox1.SelectedIndex = My.Settings.GPSWptUoM
        CheckBox1.Checked = My.Settings.UseRandomWaypointNames
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Form1.Top = Me.Top
        Form1.Left = Me.Left
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        PictureBox1.Visible = False
        ' A string compared with Nothing is True when it is empty. A blank or non-numeric distance
        ' stops here, which lets CDbl below succeed.
        If TextBox2.Text = Nothing Or IsNumeric(TextBox2.Text) = False Then
            Me.DialogResult = Windows.Forms.DialogResult.None
            PictureBox1.Visible = True
            TextBox2.Focus()
            MsgBox("Enter the distance of the GPS waypoint from the runway threshold as a number")
            Exit Sub
        End If
        Form1.Top = Me.Top
        Form1.Left = Me.Left
        Me.DialogResult = Windows.Forms.DialogResult.OK
        ' The prefix is saved without any check, so it may be empty.
        My.Settings.GPSWptPrefix = TextBox1.Text
        My.Settings.GPSWptDistance = CDbl(TextBox2.Text)
        My.Settings.GPSWptUoM = ComboBox1.SelectedIndex
        My.Settings.UseRandomWaypointNames = CheckBox1.Checked
        My.Settings.Save()
        Me.Close()
    End Sub

End Class
