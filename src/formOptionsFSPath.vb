' Lets the user keep up to four destination folders for BGL files in My.Settings.FSPath1 to
' FSPath4, and act on each one. Each of the four rows has the same set of handlers. A Browse
' button saves its folder at once. Two detect buttons read an install path from the registry and
' fill the box without saving it. An open button shows the folder, and a copy button copies every
' .bgl file from My.Settings.BGLBackupPath into the saved folder. The load handler fills the boxes
' and sets button and marker state, and OK saves all four boxes only when every non-empty one
' exists on disk.
Imports System.IO
Public Class formOptionsFSPath
    ''' <summary>
    ''' Public flag that the load handler sets to True just before each text box is filled from
    ''' settings.
    ''' </summary>
    Public boolTextChangedFlag As Boolean = False

    ''' <summary>
    ''' Fills the four boxes from the saved paths, then derives button state, warning markers and
    ''' tooltip timing from those same settings.
    ''' </summary>
    Private Sub formOptionsFSPath_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.icon12
        boolTextChangedFlag = True
        ' Assigning the text raises TextChanged, which enables this row's open button when the
        ' saved path is non-empty.
        TextBox1.Text = My.Settings.FSPath1
        boolTextChangedFlag = True
        TextBox2.Text = My.Settings.FSPath2
        boolTextChangedFlag = True
        TextBox3.Text = My.Settings.FSPath3
        boolTextChangedFlag = True
        TextBox4.Text = My.Settings.FSPath4
        ' Assigning an empty setting to an already empty box may raise no TextChanged, so each
        ' open button is also disabled here when its setting is empty.
        If My.Settings.FSPath1 = vbNullString Then
            Button8.Enabled = False
        End If
        If My.Settings.FSPath2 = vbNullString Then
            Button9.Enabled = False
        End If
        If My.Settings.FSPath3 = vbNullString Then
            Button10.Enabled = False
        End If
        If My.Settings.FSPath4 = vbNullString Then
            Button16.Enabled = False
        End If
        ' A Copy button copies into the saved path, so it is enabled only while that path is set.
        Button12.Enabled = My.Settings.FSPath1 <> vbNullString
        Button13.Enabled = My.Settings.FSPath2 <> vbNullString
        Button14.Enabled = My.Settings.FSPath3 <> vbNullString
        Button17.Enabled = My.Settings.FSPath4 <> vbNullString
        ' And does not short-circuit, so Directory.Exists also runs on an empty box; it returns
        ' False there, and the marker is hidden only for a non-empty path that exists on disk.
        If TextBox1.Text <> vbNullString And Directory.Exists(TextBox1.Text) Then
            PictureBox1.Visible = False
        End If
        If TextBox2.Text <> vbNullString And Directory.Exists(TextBox2.Text) Then
            PictureBox2.Visible = False
        End If
        If TextBox3.Text <> vbNullString And Directory.Exists(TextBox3.Text) Then
            PictureBox3.Visible = False
        End If
        If TextBox4.Text <> vbNullString And Directory.Exists(TextBox4.Text) Then
            PictureBox4.Visible = False
        End If
        ' Turning the tooltip off via Active keeps its texts, so only the saved switch decides
        ' whether they show.
        If My.Settings.ToolTipsEnabled = False Then
            ToolTip1.Active = False
        End If
        ' The settings hold seconds and the tooltip wants milliseconds, so 5 becomes 5000.
        ToolTip1.AutoPopDelay = My.Settings.ToolTipsDuration * 1000
        ToolTip1.InitialDelay = My.Settings.ToolTipInitialDelay * 1000
        ' Puts the caret in the first box so the user can type a path straight away.
        TextBox1.Focus()
    End Sub

    ''' <summary>
    ''' Browse for the first folder. Cancelling the dialog leaves the box and the settings
    ''' untouched.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If FolderBrowserDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            TextBox1.Text = FolderBrowserDialog1.SelectedPath
            If TextBox1.Text <> vbNullString Then
                Button8.Enabled = True
                Button12.Enabled = True
                ' A browsed folder is saved at once, which is why the copy button for this row can
                ' be enabled here even before OK is pressed.
                My.Settings.FSPath1 = TextBox1.Text
                My.Settings.Save()
                ' Repaints the form right away so the new path and button states show before the
                ' handler returns.
                Me.Update()
            End If
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Reads the "EXE Path" value under the 9.0 key and falls back to Nothing when it is
        ' absent; comparing with vbNullString treats Nothing and "" alike.
        Dim FSPath As String = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Microsoft Games\Flight Simulator\9.0", "EXE Path", Nothing)
        If FSPath <> vbNullString Then
            ' Only fills the box, so the path is saved on OK, not here. For example, "C:\Sim"
            ' becomes "C:\Sim\scenery\generic\scenery". TextChanged then enables the open button,
            ' while the copy button still follows the saved setting.
            TextBox1.Text = FSPath & "\scenery\generic\scenery"
        Else
            ' Focus moves to this row's Browse button, so the user can pick the folder by hand.
            Button1.Focus()
            MsgBox("Unable to detect your FS9 path. Use the Browse button to choose the scenery\generic\scenery folder for FS9 or another scenery folder into which you want to copy the BGL files.")
        End If
    End Sub

    ''' <summary>
    ''' Leaves without saving the boxes and moves Form1 to this form's position. Folders chosen with
    ''' Browse were already saved when they were picked.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Form1.Top = Me.Top
        Form1.Left = Me.Left
        Me.Close()
    End Sub

    ''' <summary>
    ''' Validates and saves all four boxes. Form1 takes this form's position first, whatever the
    ''' outcome.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Form1.Top = Me.Top
        Form1.Left = Me.Left
        ' All markers are cleared first so that after validation only the failing boxes show one.
        PictureBox1.Visible = False
        PictureBox2.Visible = False
        PictureBox3.Visible = False
        PictureBox4.Visible = False
        ' OK is set up front and put back to None on every failure path, which keeps a modally
        ' shown form open so the user can correct the boxes.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        ' At least one box must hold a path; when all four are empty the first row is marked and
        ' its Browse button focused.
        If TextBox1.Text = vbNullString And TextBox2.Text = vbNullString And TextBox3.Text = vbNullString And TextBox4.Text = vbNullString Then
            Me.DialogResult = Windows.Forms.DialogResult.None
            PictureBox1.Visible = True
            Button1.Focus()
            MsgBox("You must enter at least one folder path where you want to copy the BGL files", vbSystemModal)
        Else
            ' Each box owns one decimal digit: box 1 adds 1, box 2 adds 10, box 3 adds 100 and box
            ' 4 adds 1000. Because each box adds at most once, the sum names exactly which boxes
            ' failed; for example, boxes 1 and 3 missing gives 101. Empty boxes are skipped, not
            ' counted as errors.
            Dim intSumError As Integer = 0
            If TextBox1.Text <> vbNullString And Directory.Exists(TextBox1.Text) = False Then
                intSumError += 1
            End If
            If TextBox2.Text <> vbNullString And Directory.Exists(TextBox2.Text) = False Then
                intSumError += 10
            End If
            If TextBox3.Text <> vbNullString And Directory.Exists(TextBox3.Text) = False Then
                intSumError += 100
            End If
            If TextBox4.Text <> vbNullString And Directory.Exists(TextBox4.Text) = False Then
                intSumError += 1000
            End If
            ' Every combination of one to four failing boxes, fifteen sums in all, has its own
            ' branch below. Each branch shows those markers and focuses the Browse button of the
            ' lowest-numbered failing box.
            If intSumError > 0 Then
                Me.DialogResult = Windows.Forms.DialogResult.None
                ' Sums of 1, 10, 100 and 1000 are the single-box cases; Button1, Button5, Button7
                ' and Button15 are the Browse buttons for rows 1 to 4.
                If intSumError = 1 Then
                    PictureBox1.Visible = True
                    Button1.Focus()
                    MsgBox("The path you specified in the first box does not exist. Use the Browse button to find the correct path.")
                ElseIf intSumError = 10 Then
                    PictureBox2.Visible = True
                    Button5.Focus()
                    MsgBox("The path you specified in the second box does not exist. Use the Browse button to find the correct path.")
                ElseIf intSumError = 100 Then
                    PictureBox3.Visible = True
                    Button7.Focus()
                    MsgBox("The path you specified in the third box does not exist. Use the Browse button to find the correct path.")
                ElseIf intSumError = 1000 Then
                    PictureBox4.Visible = True
                    Button15.Focus()
                    MsgBox("The path you specified in the fourth box does not exist. Use the Browse button to find the correct path.")
                ElseIf intSumError = 11 Then
                    PictureBox1.Visible = True
                    Button1.Focus()
                    PictureBox2.Visible = True
                    MsgBox("The paths you specified in the first and second boxes do not exist. Use the Browse buttons to find the correct paths.")
                ElseIf intSumError = 101 Then
                    PictureBox1.Visible = True
                    PictureBox3.Visible = True
                    Button1.Focus()
                    MsgBox("The paths you specified in the first and third boxes do not exist. Use the Browse buttons to find the correct paths.")
                ElseIf intSumError = 110 Then
                    PictureBox2.Visible = True
                    PictureBox3.Visible = True
                    Button5.Focus()
                    MsgBox("The paths you specified in the second and third boxes do not exist. Use the Browse buttons to find the correct paths.")
                ElseIf intSumError = 111 Then
                    PictureBox1.Visible = True
                    PictureBox2.Visible = True
                    PictureBox3.Visible = True
                    Button1.Focus()
                    MsgBox("The paths you specified in all three boxes do not exist. Use the Browse buttons to find the correct paths.")
                ElseIf intSumError = 1001 Then
                    PictureBox1.Visible = True
                    PictureBox4.Visible = True
                    Button1.Focus()
                    MsgBox("The paths you specified in the first and fourtj boxes do not exist. Use the Browse buttons to find the correct paths.")
                ElseIf intSumError = 1010 Then
                    PictureBox2.Visible = True
                    PictureBox4.Visible = True
                    Button5.Focus()
                    MsgBox("The paths you specified in the second and fourtj boxes do not exist. Use the Browse buttons to find the correct paths.")
                ElseIf intSumError = 1100 Then
                    PictureBox3.Visible = True
                    PictureBox4.Visible = True
                    Button7.Focus()
                    MsgBox("The paths you specified in the third and fourtj boxes do not exist. Use the Browse buttons to find the correct paths.")
                ElseIf intSumError = 1011 Then
                    PictureBox1.Visible = True
                    Button1.Focus()
                    PictureBox2.Visible = True
                    PictureBox4.Visible = True
                    MsgBox("The paths you specified in the first, second and fourth boxes do not exist. Use the Browse buttons to find the correct paths.")
                ElseIf intSumError = 1101 Then
                    PictureBox1.Visible = True
                    PictureBox3.Visible = True
                    PictureBox4.Visible = True
                    Button1.Focus()
                    MsgBox("The paths you specified in the first, third and fourth boxes do not exist. Use the Browse buttons to find the correct paths.")
                ElseIf intSumError = 1110 Then
                    PictureBox2.Visible = True
                    PictureBox3.Visible = True
                    PictureBox4.Visible = True
                    Button5.Focus()
                    MsgBox("The paths you specified in the second, third and fourth boxes do not exist. Use the Browse buttons to find the correct paths.")
                ElseIf intSumError = 1111 Then
                    PictureBox1.Visible = True
                    PictureBox2.Visible = True
                    PictureBox3.Visible = True
                    PictureBox4.Visible = True
                    Button1.Focus()
                    MsgBox("The paths you specified in all four boxes do not exist. Use the Browse buttons to find the correct paths.")
                End If
            Else
                ' Reached only when no non-empty box points at a missing folder. All four boxes
                ' are written, so a box the user emptied clears its saved path.
                My.Settings.FSPath1 = TextBox1.Text
                My.Settings.FSPath2 = TextBox2.Text
                My.Settings.FSPath3 = TextBox3.Text
                My.Settings.FSPath4 = TextBox4.Text
                My.Settings.Save()
                ' Closing here ends the dialog with the OK result set above.
                Me.Close()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Browse for the second folder; it follows the same rules as the first row's Browse handler.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        If FolderBrowserDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            TextBox2.Text = FolderBrowserDialog1.SelectedPath
            If TextBox2.Text <> vbNullString Then
                Button9.Enabled = True
                Button13.Enabled = True
                My.Settings.FSPath2 = TextBox2.Text
                My.Settings.Save()
                Me.Update()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Browse for the third folder, saved immediately like the other rows.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        If FolderBrowserDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            TextBox3.Text = FolderBrowserDialog1.SelectedPath
            If TextBox3.Text <> vbNullString Then
                Button10.Enabled = True
                Button14.Enabled = True
                My.Settings.FSPath3 = TextBox3.Text
                My.Settings.Save()
                Me.Update()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Has no Handles clause, so clicks on Button8 are handled by Button8_Click_1 instead.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' Keeps the second open button in step with whatever is typed; the copy button is left alone
    ''' because it works from the saved setting, not the box.
    ''' </summary>
    Private Sub TextBox2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox2.TextChanged
        If TextBox2.Text <> vbNullString Then
            Button9.Enabled = True
        Else
            Button9.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Same rule for the first row: the open button is enabled while the box has any text, whether
    ''' or not the folder exists.
    ''' </summary>
    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        If TextBox1.Text <> vbNullString Then
            Button8.Enabled = True
        Else
            Button8.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Same rule for the third row's open button.
    ''' </summary>
    Private Sub TextBox3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox3.TextChanged
        If TextBox3.Text <> vbNullString Then
            Button10.Enabled = True
        Else
            Button10.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Opens the folder in the first box. The box text is checked against the disk at click time,
    ''' because typing can enable the button for a path that does not exist.
    ''' </summary>
    Private Sub Button8_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        PictureBox1.Visible = False
        If Directory.Exists(TextBox1.Text) = False Then
            ' A missing folder shows the marker and a message, and nothing is started.
            Me.DialogResult = Windows.Forms.DialogResult.None
            PictureBox1.Visible = True
            MsgBox("The path you specified in the first box does not exist. Use the Browse button to find the correct path.")
        Else
            ' The folder path is given as the process file name to start, which opens that folder
            ' rather than running a program.
            Dim shellBGLfolder As New Process
            shellBGLfolder.StartInfo.FileName = TextBox1.Text
            shellBGLfolder.Start()
        End If
    End Sub

    ''' <summary>
    ''' Opens the second box's folder, with the same existence check as the first row.
    ''' </summary>
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        PictureBox2.Visible = False
        If Directory.Exists(TextBox2.Text) = False Then
            Me.DialogResult = Windows.Forms.DialogResult.None
            PictureBox2.Visible = True
            MsgBox("The path you specified in the second box does not exist. Use the Browse button to find the correct path.")
        Else
            Dim shellBGLfolder As New Process
            shellBGLfolder.StartInfo.FileName = TextBox2.Text
            shellBGLfolder.Start()
        End If
    End Sub

    ''' <summary>
    ''' Opens the third box's folder, with the same existence check.
    ''' </summary>
    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        PictureBox3.Visible = False
        If Directory.Exists(TextBox3.Text) = False Then
            Me.DialogResult = Windows.Forms.DialogResult.None
            PictureBox3.Visible = True
            MsgBox("The path you specified in the third box does not exist. Use the Browse button to find the correct path.")
        Else
            Dim shellBGLfolder As New Process
            shellBGLfolder.StartInfo.FileName = TextBox3.Text
            shellBGLfolder.Start()
        End If
    End Sub

    ''' <summary>
    ''' Keeps the fourth open button in step with the fourth box's text.
    ''' </summary>
    Private Sub TextBox4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox4.TextChanged
        If TextBox4.Text <> vbNullString Then
            Button16.Enabled = True
        Else
            Button16.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Copies the backups into the saved first path, not the text box, so an unsaved typed or
    ''' detected path is ignored here. The backup folder is scanned twice: once to count the files
    ''' and once to copy them.
    ''' </summary>
    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        Dim i1 As Integer
        i1 = 0
        ' Only .bgl files directly in the backup folder are counted; subfolders are not searched.
        For Each foundFile As String In My.Computer.FileSystem.GetFiles(My.Settings.BGLBackupPath, FileIO.SearchOption.SearchTopLevelOnly, "*.bgl")
            i1 = i1 + 1
        Next
        ' An empty backup folder only produces the message in the Else branch, and nothing is
        ' copied.
        If i1 > 0 Then
            Dim FInfo As System.IO.FileInfo
            Dim Filename As String
            For Each foundFile As String In My.Computer.FileSystem.GetFiles(My.Settings.BGLBackupPath, FileIO.SearchOption.SearchTopLevelOnly, "*.bgl")
                Filename = foundFile
                FInfo = My.Computer.FileSystem.GetFileInfo(foundFile)
                ' Only the bare file name is kept. For example, "C:\Backup\a.bgl" gives "a.bgl",
                ' which is then joined to both the backup and the destination folder.
                Filename = FInfo.Name
                ' True overwrites a file of the same name in the destination. Exceptions from
                ' GetFiles or CopyFile are not caught in this method.
                My.Computer.FileSystem.CopyFile(My.Settings.BGLBackupPath & "\" & Filename, My.Settings.FSPath1 & "\" & Filename, True)
            Next
            ' The count comes from the first scan, so it reports how many files were found, not
            ' how many copies completed.
            MsgBox(i1 & " BGL files have been copied from the backup folder to the location specified in the first box")
        Else
            MsgBox("No BGL files were found in your backup folder")
        End If
    End Sub

    ''' <summary>
    ''' Copies the backups into the saved second path, using the same count-then-copy steps as the
    ''' first row.
    ''' </summary>
    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        Dim i1 As Integer
        i1 = 0
        For Each foundFile As String In My.Computer.FileSystem.GetFiles(My.Settings.BGLBackupPath, FileIO.SearchOption.SearchTopLevelOnly, "*.bgl")
            i1 = i1 + 1
        Next
        If i1 > 0 Then
            Dim FInfo As System.IO.FileInfo
            Dim Filename As String
            For Each foundFile As String In My.Computer.FileSystem.GetFiles(My.Settings.BGLBackupPath, FileIO.SearchOption.SearchTopLevelOnly, "*.bgl")
                Filename = foundFile
                FInfo = My.Computer.FileSystem.GetFileInfo(foundFile)
                Filename = FInfo.Name
                My.Computer.FileSystem.CopyFile(My.Settings.BGLBackupPath & "\" & Filename, My.Settings.FSPath2 & "\" & Filename, True)
            Next
            MsgBox(i1 & " BGL files have been copied from the backup folder to the location specified in the second box")
        Else
            MsgBox("No BGL files were found in your backup folder")
        End If
    End Sub

    ''' <summary>
    ''' Copies the backups into the saved third path, using the same count-then-copy steps.
    ''' </summary>
    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        Dim i1 As Integer
        i1 = 0
        For Each foundFile As String In My.Computer.FileSystem.GetFiles(My.Settings.BGLBackupPath, FileIO.SearchOption.SearchTopLevelOnly, "*.bgl")
            i1 = i1 + 1
        Next
        If i1 > 0 Then
            Dim FInfo As System.IO.FileInfo
            Dim Filename As String
            For Each foundFile As String In My.Computer.FileSystem.GetFiles(My.Settings.BGLBackupPath, FileIO.SearchOption.SearchTopLevelOnly, "*.bgl")
                Filename = foundFile
                FInfo = My.Computer.FileSystem.GetFileInfo(foundFile)
                Filename = FInfo.Name
                My.Computer.FileSystem.CopyFile(My.Settings.BGLBackupPath & "\" & Filename, My.Settings.FSPath3 & "\" & Filename, True)
            Next
            MsgBox(i1 & " BGL files have been copied from the backup folder to the location specified in the third box")
        Else
            MsgBox("No BGL files were found in your backup folder")
        End If
    End Sub

    ''' <summary>
    ''' Fills the second box from the "SetupPath" value under the 10.0 key. The path is not saved
    ''' until OK.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Dim FSPath As String = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Microsoft Games\Flight Simulator\10.0", "SetupPath", Nothing)
        If FSPath <> vbNullString Then
            Dim Path1 As String
            Dim RemovePath1 As Integer
            Path1 = FSPath
            ' The last character of the registry value is dropped before the subfolder is added.
            ' For example, "C:\Sim\" becomes "C:\Sim", and then "C:\Sim\scenery\global\scenery". A
            ' value without a trailing separator still loses its last character.
            RemovePath1 = Len(FSPath)
            Path1 = Strings.Left(Path1, RemovePath1 - 1)
            TextBox2.Text = Path1 & "\scenery\global\scenery"
        Else
            MsgBox("Unable to detect your FSX path. Use the Browse button to choose the scenery\global\scenery folder for FSX or another scenery folder into which you want to copy the BGL files.")
        End If
    End Sub

    ''' <summary>
    ''' Same 10.0 lookup as for the second row, written into the third box instead.
    ''' </summary>
    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        Dim FSPath As String = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Microsoft Games\Flight Simulator\10.0", "SetupPath", Nothing)
        If FSPath <> vbNullString Then
            Dim Path1 As String
            Dim RemovePath1 As Integer
            Path1 = FSPath
            RemovePath1 = Len(FSPath)
            Path1 = Strings.Left(Path1, RemovePath1 - 1)
            TextBox3.Text = Path1 & "\scenery\global\scenery"
        Else
            MsgBox("Unable to detect your FSX path. Use the Browse button to choose the scenery\global\scenery folder for FSX or another scenery folder into which you want to copy the BGL files.")
        End If
    End Sub

    ''' <summary>
    ''' Browse for the fourth folder, saved at once and enabling both its open and copy buttons.
    ''' </summary>
    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        If FolderBrowserDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            TextBox4.Text = FolderBrowserDialog1.SelectedPath
            If TextBox4.Text <> vbNullString Then
                Button16.Enabled = True
                Button17.Enabled = True
                My.Settings.FSPath4 = TextBox4.Text
                My.Settings.Save()
                Me.Update()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Copies the backups into the saved fourth path, using the same count-then-copy steps as the
    ''' other rows.
    ''' </summary>
    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button17.Click
        Dim i1 As Integer
        i1 = 0
        For Each foundFile As String In My.Computer.FileSystem.GetFiles(My.Settings.BGLBackupPath, FileIO.SearchOption.SearchTopLevelOnly, "*.bgl")
            i1 = i1 + 1
        Next
        If i1 > 0 Then
            Dim FInfo As System.IO.FileInfo
            Dim Filename As String
            For Each foundFile As String In My.Computer.FileSystem.GetFiles(My.Settings.BGLBackupPath, FileIO.SearchOption.SearchTopLevelOnly, "*.bgl")
                Filename = foundFile
                FInfo = My.Computer.FileSystem.GetFileInfo(foundFile)
                Filename = FInfo.Name
                My.Computer.FileSystem.CopyFile(My.Settings.BGLBackupPath & "\" & Filename, My.Settings.FSPath4 & "\" & Filename, True)
            Next
            MsgBox(i1 & " BGL files have been copied from the backup folder to the location specified in the fourth box")
        Else
            MsgBox("No BGL files were found in your backup folder")
        End If
    End Sub

    ''' <summary>
    ''' Opens the fourth box's folder after the same existence check as the other rows.
    ''' </summary>
    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        PictureBox4.Visible = False
        If Directory.Exists(TextBox4.Text) = False Then
            Me.DialogResult = Windows.Forms.DialogResult.None
            PictureBox4.Visible = True
            MsgBox("The path you specified in the fourth box does not exist. Use the Browse button to find the correct path.")
        Else
            Dim shellBGLfolder As New Process
            shellBGLfolder.StartInfo.FileName = TextBox4.Text
            shellBGLfolder.Start()
        End If
    End Sub

    ''' <summary>
    ''' 9.0 lookup for the second box; on failure it focuses that row's Browse button, Button5.
    ''' </summary>
    Private Sub Button19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button19.Click
        Dim FSPath As String = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Microsoft Games\Flight Simulator\9.0", "EXE Path", Nothing)
        If FSPath <> vbNullString Then
            TextBox2.Text = FSPath & "\scenery\generic\scenery"
        Else
            Button5.Focus()
            MsgBox("Unable to detect your FS9 path. Use the Browse button to choose the scenery\generic\scenery folder for FS9 or another scenery folder into which you want to copy the BGL files.")
        End If
    End Sub

    ''' <summary>
    ''' 9.0 lookup for the third box; on failure it focuses Button7.
    ''' </summary>
    Private Sub Button20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button20.Click
        Dim FSPath As String = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Microsoft Games\Flight Simulator\9.0", "EXE Path", Nothing)
        If FSPath <> vbNullString Then
            TextBox3.Text = FSPath & "\scenery\generic\scenery"
        Else
            Button7.Focus()
            MsgBox("Unable to detect your FS9 path. Use the Browse button to choose the scenery\generic\scenery folder for FS9 or another scenery folder into which you want to copy the BGL files.")
        End If
    End Sub

    ''' <summary>
    ''' 9.0 lookup for the fourth box; on failure it focuses Button15.
    ''' </summary>
    Private Sub Button21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button21.Click
        Dim FSPath As String = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Microsoft Games\Flight Simulator\9.0", "EXE Path", Nothing)
        If FSPath <> vbNullString Then
            TextBox4.Text = FSPath & "\scenery\generic\scenery"
        Else
            Button15.Focus()
            MsgBox("Unable to detect your FS9 path. Use the Browse button to choose the scenery\generic\scenery folder for FS9 or another scenery folder into which you want to copy the BGL files.")
        End If
    End Sub

    ''' <summary>
    ''' 10.0 lookup for the first box. It trims the last character before adding the subfolder, as
    ''' in the second row's handler.
    ''' </summary>
    Private Sub Button18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button18.Click
        Dim FSPath As String = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Microsoft Games\Flight Simulator\10.0", "SetupPath", Nothing)
        If FSPath <> vbNullString Then
            Dim Path1 As String
            Dim RemovePath1 As Integer
            Path1 = FSPath
            RemovePath1 = Len(FSPath)
            Path1 = Strings.Left(Path1, RemovePath1 - 1)
            TextBox1.Text = Path1 & "\scenery\global\scenery"
        Else
            MsgBox("Unable to detect your FSX path. Use the Browse button to choose the scenery\global\scenery folder for FSX or another scenery folder into which you want to copy the BGL files.")
        End If
    End Sub

    ''' <summary>
    ''' 10.0 lookup for the fourth box, with the same trimming. Like every detect handler, it does
    ''' not save the path.
    ''' </summary>
    Private Sub Button22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button22.Click
        Dim FSPath As String = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Microsoft Games\Flight Simulator\10.0", "SetupPath", Nothing)
        If FSPath <> vbNullString Then
            Dim Path1 As String
            Dim RemovePath1 As Integer
            Path1 = FSPath
            RemovePath1 = Len(FSPath)
            Path1 = Strings.Left(Path1, RemovePath1 - 1)
            TextBox4.Text = Path1 & "\scenery\global\scenery"
        Else
            MsgBox("Unable to detect your FSX path. Use the Browse button to choose the scenery\global\scenery folder for FSX or another scenery folder into which you want to copy the BGL files.")
        End If
    End Sub
End Class
