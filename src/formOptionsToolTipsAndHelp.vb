''' <summary>
''' Dialog that sets whether ToolTips show, how long they stay and how soon they appear, and
''' whether the help text on the wizard pages is hidden.
''' </summary>
Public Class formOptionsToolTipsAndHelp

    Private Sub formOptionsToolTipsAndHelp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.icon12
        If My.Settings.ToolTipsEnabled = False Then
            ToolTip1.Active = False
        End If
        ToolTip1.AutoPopDelay = My.Settings.ToolTipsDuration * 1000
        ToolTip1.InitialDelay = My.Settings.ToolTipInitialDelay * 1000
        CheckBox1.Checked = My.Settings.ToolTipsEnabled
        ' Both settings hold seconds. A value outside the Minimum to Maximum range of its box
        ' raises an exception here.
        NumericUpDown1.Value = My.Settings.ToolTipsDuration
        NumericUpDown2.Value = My.Settings.ToolTipInitialDelay
        ' HelpText = True means the help text is hidden.
        CheckBox2.Checked = My.Settings.HelpText
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Form1.Top = Me.Top
        Form1.Left = Me.Left
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Form1.Top = Me.Top
        Form1.Left = Me.Left
        Me.DialogResult = Windows.Forms.DialogResult.OK
        My.Settings.ToolTipsEnabled = CheckBox1.Checked
        My.Settings.ToolTipsDuration = CInt(NumericUpDown1.Value)
        My.Settings.ToolTipInitialDelay = CInt(NumericUpDown2.Value)
        My.Settings.HelpText = CheckBox2.Checked
        My.Settings.Save()
        Me.Close()
    End Sub

End Class
