''' <summary>
''' Lets the user choose where to go after a runway has been entered: each button hides this form
''' and shows another at the same screen position with focus on its first control. Two buttons first
''' call DeleteXMLFiles, and the shared intAnotherRunwayFlag is set to 1 when another runway is to
''' be added, 0 otherwise.
''' </summary>
Public Class formAnotherRunway
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Reset to 0 before moving on to formCompile, whereas Button1 sets it to 1.
        intAnotherRunwayFlag = 0
        formCompile.Top = Me.Top
        formCompile.Left = Me.Left
        formCompile.Visible = True
        formCompile.Button1.Focus()
        Me.Visible = False
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Closing these default instances means the next reference to them creates new forms
        ' rather than reusing the existing ones.
        If formRunwayInformation.Created = True Then
            formRunwayInformation.Close()
        End If
        If formChooseApproaches.Created = True Then
            formChooseApproaches.Close()
        End If
        intAnotherRunwayFlag = 1
        ' Set after the Close above, so the fresh page opens where this one is.
        formRunwayInformation.Top = Me.Top
        formRunwayInformation.Left = Me.Left
        Me.Visible = False
        formRunwayInformation.Visible = True
        formRunwayInformation.ComboBox1.Focus()
    End Sub

    Private Sub formAnotherRunway_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.icon12
        If My.Settings.ToolTipsEnabled = False Then
            ToolTip1.Active = False
        End If
        ' The settings are in seconds, but ToolTip delays are milliseconds, so 5 becomes 5000.
        ToolTip1.AutoPopDelay = My.Settings.ToolTipsDuration * 1000
        ToolTip1.InitialDelay = My.Settings.ToolTipInitialDelay * 1000
        If My.Settings.HelpText = True Then
            Label2.Visible = False
        End If
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' Only Button4 and Button5 call this before leaving.
        DeleteXMLFiles()
        formChooseApproaches.Top = Me.Top
        formChooseApproaches.Left = Me.Left
        Me.Visible = False
        formChooseApproaches.Visible = True
        formChooseApproaches.CheckBox1.Focus()
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        DeleteXMLFiles()
        Form1.Top = Me.Top
        Form1.Left = Me.Left
        Me.Visible = False
        Form1.Visible = True
    End Sub
End Class
