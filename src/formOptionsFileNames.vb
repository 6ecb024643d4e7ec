''' <summary>
''' Lets the user set a prefix and suffix for output file names and shows a live preview built
''' around a fixed sample name. Load builds the preview from the saved settings, then fills both
''' text boxes, whose change handlers rebuild it from their contents. Both buttons copy this
''' dialog's position back to Form1 before closing, but only Button2 sets DialogResult to OK and
''' saves the boxes to settings.
''' </summary>
Public Class formOptionsFileNames

    ''' <summary>
    ''' Closes without saving, so the earlier prefix and suffix stay in effect.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Form1.Top = Me.Top
        Form1.Left = Me.Left
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Form1.Top = Me.Top
        Form1.Left = Me.Left
        Me.DialogResult = Windows.Forms.DialogResult.OK
        My.Settings.FileNamePrefix = TextBox1.Text
        My.Settings.FileNameSuffix = TextBox2.Text
        My.Settings.Save()
        Me.Close()
    End Sub

    Private Sub formOptionsFileNames_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Icon = My.Resources.icon12

        Label4.Text = "KSEA_16R_34L"

        ' In VB a String compared with Nothing counts Nothing as empty, so an empty setting is
        ' skipped; prefix "A" alone gives "A_KSEA_16R_34L.BGL".
        If My.Settings.FileNamePrefix <> Nothing Then
            Label4.Text = My.Settings.FileNamePrefix & "_" & Label4.Text
        End If

        If My.Settings.FileNameSuffix <> Nothing Then
            Label4.Text = Label4.Text & "_" & My.Settings.FileNameSuffix
        End If

        Label4.Text = Label4.Text & ".BGL"

        ' Filled last: their TextChanged handlers rebuild the same preview from both boxes.
        TextBox1.Text = My.Settings.FileNamePrefix
        TextBox2.Text = My.Settings.FileNameSuffix

    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged

        ' The four checks cover every empty/non-empty pair, so exactly one sets the label; prefix
        ' "X" with an empty suffix gives "X_KSEA_16R_34L.BGL".
        If TextBox1.Text <> Nothing And TextBox2.Text <> Nothing Then
            Label4.Text = TextBox1.Text & "_KSEA_16R_34L_" & TextBox2.Text & ".BGL"
        End If

        If TextBox1.Text <> Nothing And TextBox2.Text = Nothing Then
            Label4.Text = TextBox1.Text & "_KSEA_16R_34L.BGL"
        End If

        If TextBox1.Text = Nothing And TextBox2.Text <> Nothing Then
            Label4.Text = "KSEA_16R_34L_" & TextBox2.Text & ".BGL"
        End If

        If TextBox1.Text = Nothing And TextBox2.Text = Nothing Then
            Label4.Text = "KSEA_16R_34L.BGL"
        End If

    End Sub

    ''' <summary>
    ''' This must stay identical to TextBox1_TextChanged, or the preview would depend on which box
    ''' changed last.
    ''' </summary>
    Private Sub TextBox2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox2.TextChanged

        If TextBox1.Text <> Nothing And TextBox2.Text <> Nothing Then
            Label4.Text = TextBox1.Text & "_KSEA_16R_34L_" & TextBox2.Text & ".BGL"
        End If

        If TextBox1.Text <> Nothing And TextBox2.Text = Nothing Then
            Label4.Text = TextBox1.Text & "_KSEA_16R_34L.BGL"
        End If

        If TextBox1.Text = Nothing And TextBox2.Text <> Nothing Then
            Label4.Text = "KSEA_16R_34L_" & TextBox2.Text & ".BGL"
        End If

        If TextBox1.Text = Nothing And TextBox2.Text = Nothing Then
            Label4.Text = "KSEA_16R_34L.BGL"
        End If

    End Sub

End Class
