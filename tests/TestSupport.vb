Imports System.Reflection
Imports System.Collections.Concurrent
Imports ILS_GPS_Approach_Creator_v1.My

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs every test body on one UI thread, where the program's default form instances live, answers
''' the message boxes and modal dialogs the program opens, and gives each test fresh settings and
''' folders.
''' </summary>
Friend Module Ui
    Private ReadOnly work As New BlockingCollection(Of Action)
    Private uiThread As Threading.Thread
    Private ReadOnly handled As New HashSet(Of Form)
    Private ReadOnly answered As New HashSet(Of Form)
    Private dialogFailure As Exception
    Private stuck As Boolean

    ''' <summary>The text of every message box shown, in order.</summary>
    Public ReadOnly Messages As New List(Of String)
    ''' <summary>The modal dialogs shown, in order.</summary>
    Public ReadOnly Dialogs As New List(Of Form)
    ''' <summary>Answers a modal dialog once; a dialog still open afterwards is closed.</summary>
    Public OnDialog As Action(Of Form)

    ''' <summary>A fresh folder for this test's scenery, backup and saved-data folders.</summary>
    Public Root As String
    ''' <summary>The test output folder, laid out as the installed program.</summary>
    Public ReadOnly AppFolder As String = AppDomain.CurrentDomain.BaseDirectory.TrimEnd("/"c, "\"c)

    Public ReadOnly Property Settings As MySettings
        Get
            Return MySettings.Default
        End Get
    End Property

    Public ReadOnly Property Forms As MyProject.MyForms
        Get
            Return MyProject.Forms
        End Get
    End Property

    ''' <summary>Runs body on the UI thread after closing every form and resetting the settings.</summary>
    Public Sub Run(ByVal body As Action)
        If uiThread Is Nothing Then
            ' Mono keeps HKEY_LOCAL_MACHINE in files; the tests' keys go to a folder of their own.
            Environment.SetEnvironmentVariable("MONO_REGISTRY_PATH", Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "approach-tests", "registry")).FullName)
            uiThread = New Threading.Thread(AddressOf Pump)
            uiThread.SetApartmentState(Threading.ApartmentState.STA)
            uiThread.IsBackground = True
            uiThread.Start()
        End If
        Dim failure As Exception = Nothing
        Dim done As New Threading.ManualResetEventSlim()
        work.Add(Sub()
                     Try
                         Fresh()
                         body()
                         If dialogFailure IsNot Nothing Then failure = dialogFailure
                     Catch ex As Exception
                         failure = ex
                     Finally
                         OnDialog = Nothing
                         CloseAll()
                         done.Set()
                     End Try
                 End Sub)
        If stuck OrElse Not done.Wait(TimeSpan.FromSeconds(60)) Then
            stuck = True
            Throw New TimeoutException("A test did not finish within a minute; a dialog may have been left open.")
        End If
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    Private Sub Pump()
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, AddressOf AnswerModal
        timer.Start()
        For Each job In work.GetConsumingEnumerable()
            job()
        Next
    End Sub

    ''' <summary>Answers the topmost modal form: a message box is read and closed, a dialog goes to OnDialog.</summary>
    Private Sub AnswerModal(ByVal sender As Object, ByVal e As EventArgs)
        ' An exception here would stop this timer for good, and the next dialog would never close.
        Try
            Dim top As Form = Nothing
            For Each f As Form In Application.OpenForms
                If f.Modal AndAlso f.Visible Then top = f
            Next
            If top Is Nothing Then Exit Sub
            If top.GetType().Name = "MessageBoxForm" Then
                Messages.Add(CStr(top.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(top)))
                top.Close()
            ElseIf handled.Add(top) Then
                Dialogs.Add(top)
                ' Answered from the dialog's own message loop, where this timer can still tick for
                ' the message boxes the answer opens.
                Dim answer = OnDialog
                top.BeginInvoke(Sub()
                                    Try
                                        If answer IsNot Nothing Then answer(top) Else top.Close()
                                    Catch ex As Exception
                                        dialogFailure = ex
                                        top.Close()
                                    Finally
                                        answered.Add(top)
                                    End Try
                                End Sub)
            ElseIf answered.Contains(top) Then
                top.Close()
            End If
        Catch ex As Exception
            dialogFailure = ex
        End Try
    End Sub

    ''' <summary>Leaves no window open between tests, nor when the test run ends.</summary>
    Private Sub CloseAll()
        For Each f As Form In New List(Of Form)(Application.OpenForms.Cast(Of Form))
            f.Close()
        Next
    End Sub

    Private Sub Fresh()
        Messages.Clear()
        Dialogs.Clear()
        handled.Clear()
        answered.Clear()
        dialogFailure = Nothing
        Root = Path.Combine(Path.GetTempPath(), "approach-tests", Guid.NewGuid().ToString("N"))
        Settings.Reset()
        Settings.FirstTimeUse = 1
        Settings.FSPath1 = Folder("FS9 scenery")
        Settings.BGLBackupPath = Folder("Backup BGL")
        Settings.KeepXMLFilesPath = Folder("Backup XML")
        Settings.SavedDataPath = Folder("Saved Data")
        intAnotherRunwayFlag = 0
        intSavedDataIsLoadedFlag = 0
        intNumberOfApproaches = 0
        boolSavedDataExtraIsLoaded = False
        Environment.CurrentDirectory = AppFolder
        For Each leftOver In Directory.GetFiles(Path.Combine(AppFolder, "BGLComp"))
            If Not leftOver.EndsWith(".exe") Then File.Delete(leftOver)
        Next
    End Sub

    ''' <summary>A new folder under this test's root.</summary>
    Public Function Folder(ByVal name As String) As String
        Return Directory.CreateDirectory(Path.Combine(Root, name)).FullName
    End Function

    ''' <summary>Opens the start page as the program does and points strAppPath at the installed layout.</summary>
    Public Function OpenStartPage() As Form1
        Forms.Form1.Show()
        strAppPath = AppFolder
        Return Forms.Form1
    End Function

    ''' <summary>Clicks a button, link or check box as the user does, through all of its handlers.</summary>
    Public Sub Press(ByVal c As Control)
        If TypeOf c Is LinkLabel Then
            Dim link = DirectCast(c, LinkLabel)
            GetType(LinkLabel).GetMethod("OnLinkClicked", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(link, {New LinkLabelLinkClickedEventArgs(link.Links(0))})
        End If
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    ''' <summary>The files of a folder, by name.</summary>
    Public Function Names(ByVal folderPath As String, ByVal pattern As String) As String()
        Return Directory.GetFiles(folderPath, pattern).Select(Function(f) Path.GetFileName(f)).OrderBy(Function(n) n).ToArray()
    End Function

End Module

''' <summary>Walks the wizard from the start page as a user does.</summary>
Friend Module Wizard

    ''' <summary>Step 1: Seattle-Tacoma's reference point, 433 ft, 18 degrees east.</summary>
    Public Sub EnterAirport(Optional ByVal elevation As String = "433", Optional ByVal unit As Integer = 0)
        Dim airport = Forms.formAirportInformation
        airport.TextBox1.Text = "KSEA"
        airport.TextBox2.Text = "N47 26.99"
        airport.TextBox3.Text = "W122 18.5"
        airport.TextBox4.Text = elevation
        airport.ComboBox1.SelectedIndex = unit
        airport.TextBox5.Text = "18"
        Press(airport.Button2)
    End Sub

    ''' <summary>Step 2: runway 16R/34L, 11901 ft, heading 180 true.</summary>
    Public Sub EnterRunway(Optional ByVal number As String = "16", Optional ByVal designatorIndex As Integer = 3)
        Dim runway = Forms.formRunwayInformation
        runway.ComboBox1.SelectedItem = number
        runway.ComboBox2.SelectedIndex = designatorIndex
        runway.TextBox1.Text = "180"
        runway.TextBox2.Text = "11901"
        runway.TextBox5.Text = "N47 27.02"
        runway.TextBox6.Text = "W122 18.49"
        Press(runway.Button2)
    End Sub

    ''' <summary>Step 3: the region whose line starts with the code.</summary>
    Public Sub EnterRegion(Optional ByVal code As String = "K1")
        Dim region = Forms.form_ICAO_Region_Code
        region.ComboBox1.SelectedIndex = region.ComboBox1.FindString(code & " ")
        Press(region.Button2)
    End Sub

    ''' <summary>From the start page through step 4 with an ILS approach to 16R and a GPS approach to 34L.</summary>
    Public Sub CreateApproaches()
        Press(Forms.Form1.LinkLabel1)
        EnterAirport()
        EnterRunway()
        EnterRegion()
        Dim approaches = Forms.formChooseApproaches
        approaches.CheckBox1.Checked = True
        approaches.CheckBox4.Checked = True
        Press(approaches.Button2)
    End Sub

    Public Function SavedData(ByVal name As String) As String
        Return File.ReadAllText(Path.Combine(Settings.SavedDataPath, name & ".txt"))
    End Function

End Module

''' <summary>Answers the start page's file dialog with a file, as a user types its name and clicks Open.</summary>
Friend Module FileChooser
    Public Sub ChooseFile(ByVal dialog As Form, ByVal fileName As String)
        Dim flags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        Dim chooser = Forms.Form1.OpenFileDialog1
        DirectCast(GetType(FileDialog).GetField("fileNameComboBox", flags).GetValue(chooser), ComboBox).Text = fileName
        DirectCast(GetType(FileDialog).GetField("openSaveButton", flags).GetValue(chooser), Button).PerformClick()
    End Sub
End Module
