''' <summary>
''' Dialog that chooses where the start page opens: its original position, or where it was when
''' the user last clicked Exit.
''' </summary>
Public Class formOptionsFormBehaviour

    Private Sub formOptionsFormBehaviour_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.icon12
        If My.Settings.ToolTipsEnabled = False Then
            ToolTip1.Active = False
        End If
        ToolTip1.AutoPopDelay = My.Settings.ToolTipsDuration * 1000
        ToolTip1.InitialDelay = My.Settings.ToolTipInitialDelay * 1000
        If My.Settings.StartLocationReset = True Then
            RadioButton1.Checked = True
        Else
            RadioButton2.Checked = True
        End If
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
        ' Form1_Load uses the position saved by the Exit link only when this is False.
        My.Settings.StartLocationReset = RadioButton1.Checked
        My.Settings.Save()
        Me.Close()
    End Sub

End Class
