<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the program's own code on one UI thread, as the program does, and answers its modal
''' dialogs the way a user would. The main form is loaded once, like the program's start.
''' </summary>
Friend Module ProgramHarness

    Private Marshaller As Control
    Private MainFormLoaded As Boolean

    ''' <summary>A new folder of output files for each test.</summary>
    Public Function NewOutputFolder() As String
        Dim Folder As String = Path.Combine(Path.GetTempPath(), "eqir-tests", Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(Folder)
        Return Folder
    End Function

    ''' <summary>
    ''' Runs Action on the UI thread. Each modal dialog that it opens, in turn, is handed to the
    ''' next of Answers on the UI thread, which closes it or opens the next dialog.
    ''' </summary>
    Public Sub Run(Action As Action, ParamArray Answers() As Action(Of Form))
        If Marshaller Is Nothing Then StartUIThread()
        Dim Results As New List(Of IAsyncResult) From {Marshaller.BeginInvoke(Action)}
        Dim Answered As New List(Of Form)
        For Each Answer As Action(Of Form) In Answers
            Dim Dialog As Form = WaitFor(Function() Application.OpenForms.Cast(Of Form).LastOrDefault(Function(f) f.Visible AndAlso f.Modal AndAlso Not Answered.Contains(f)))
            Answered.Add(Dialog)
            Results.Add(Marshaller.BeginInvoke(Sub() Answer(Dialog)))
        Next
        For Each Result As IAsyncResult In Results
            If Not Result.AsyncWaitHandle.WaitOne(60000) Then Throw New TimeoutException("The program is still waiting, perhaps on a dialog that no answer closed.")
            Marshaller.EndInvoke(Result)
        Next
    End Sub

    Private Function WaitFor(Of T As Class)(Found As Func(Of T)) As T
        For Attempt As Integer = 1 To 600
            Dim Value As T = CType(Marshaller.Invoke(Found), T)
            If Value IsNot Nothing Then Return Value
            System.Threading.Thread.Sleep(50)
        Next
        Throw New TimeoutException("No dialog appeared.")
    End Function

    Private Sub StartUIThread()
        Dim Ready As New System.Threading.ManualResetEvent(False)
        Dim UIThread As New System.Threading.Thread(
            Sub()
                Try
                    Dim UIControl As New Control
                    UIControl.CreateControl()
                    Marshaller = UIControl
                Finally
                    Ready.Set()
                End Try
                Application.Run()
            End Sub)
        UIThread.IsBackground = True
        UIThread.SetApartmentState(System.Threading.ApartmentState.STA)
        UIThread.Start()
        Ready.WaitOne()
        If Marshaller Is Nothing Then Throw New InvalidOperationException("Windows Forms could not start: no display?")
    End Sub

    ''' <summary>
    ''' Sets the settings as the user left them: this folder and these characters ("Name,Server").
    ''' </summary>
    Public Sub SetSettings(Folder As String, ParamArray Characters() As String)
        Dim Settings As ProgramSettings = ProgramSettings.Default
        Settings.EQFolderLocation = Folder
        Settings.ShowSetupHelp = False
        Settings.CheckForUpdate = False
        Settings.CharacterNames = New System.Collections.Specialized.StringCollection
        Settings.CharacterServers = New System.Collections.Specialized.StringCollection
        For Each Character As String In Characters
            Settings.CharacterNames.Add(Character.Split(","c)(0))
            Settings.CharacterServers.Add(Character.Split(","c)(1))
        Next
        Settings.Save()
    End Sub

    ''' <summary>
    ''' The program's start: MainForm is shown and its Load runs, once. After that the settings are
    ''' read again through Loading, as an import or the characters window does.
    ''' </summary>
    Public Sub Start(ParamArray Answers() As Action(Of Form))
        Run(Sub()
                If MainFormLoaded Then
                    Loading()
                Else
                    EverQuest_Inventory_Report.My.MyProject.Forms.MainForm.Show()
                    MainFormLoaded = True
                End If
            End Sub, Answers)
    End Sub

    ''' <summary>The program's default form instances, on the UI thread.</summary>
    Public ReadOnly Property Forms As EverQuest_Inventory_Report.My.MyProject.MyForms
        Get
            Return CType(Marshaller.Invoke(Function() EverQuest_Inventory_Report.My.MyProject.Forms), EverQuest_Inventory_Report.My.MyProject.MyForms)
        End Get
    End Property

    Public ReadOnly Property Main As MainForm
        Get
            Return Forms.MainForm
        End Get
    End Property

    ''' <summary>Types a file name into a file dialog and presses its Open or Save button.</summary>
    Public Sub ChooseFile(Dialog As Form, FileName As String)
        AllControls(Dialog).OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = FileName
        AllControls(Dialog).OfType(Of Button).First(Function(b) b.Text = "Save" OrElse b.Text = "Open").PerformClick()
    End Sub

    ''' <summary>The text that a message box shows (Mono draws it, in its field msgbox_text).</summary>
    Public Function MessageText(Dialog As Form) As String
        Return CStr(Dialog.GetType.GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(Dialog))
    End Function

    ''' <summary>Clicks the button with this text on a dialog.</summary>
    Public Sub ClickButton(Dialog As Form, Text As String)
        AllControls(Dialog).OfType(Of Button).First(Function(b) b.Text.Replace("&", "") = Text).PerformClick()
    End Sub

    Public Function AllControls(Parent As Control) As IEnumerable(Of Control)
        Return Parent.Controls.Cast(Of Control).SelectMany(Function(c) {c}.Concat(AllControls(c)))
    End Function

    ''' <summary>Writes an output file the way the game does: tab-delimited lines.</summary>
    Public Sub WriteOutputFile(Folder As String, FileName As String, ParamArray Lines() As String)
        File.WriteAllLines(Path.Combine(Folder, FileName), Lines.Select(Function(l) l.Replace("|", vbTab)))
    End Sub
End Module
