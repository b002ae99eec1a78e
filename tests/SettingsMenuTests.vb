''' <summary>
''' The Tools and Help menus - Export/Import Settings and Check for Update.
''' </summary>
Public Class SettingsMenuTests
    Implements IDisposable

    Private ReadOnly Settings As ProgramSettings = ProgramSettings.Default
    Private ReadOnly OriginalURL As String = Settings.CurrentVersionURL
    Private Listener As Net.HttpListener

    ''' <summary>Tools › Export/Import Settings: this button on its form, then the dialogs that it opens.</summary>
    Private Sub ExportImport(Button As String, ParamArray Answers() As Action(Of Form))
        Run(Sub() Main.ExportImportSettingsToolStripMenuItem.PerformClick(),
            New Action(Of Form)() {Sub(Form) ClickButton(Form, Button)}.Concat(Answers).ToArray)
    End Sub

    ''' <summary>Answers a message box with OK, noting its text in Shown.</summary>
    Private Shared Function OK(Optional Shown As List(Of String) = Nothing) As Action(Of Form)
        Return Sub(Box)
                   If Shown IsNot Nothing Then Shown.Add(MessageText(Box))
                   ClickButton(Box, "OK")
               End Sub
    End Function

    ''' <summary>The set characters as "Name,Server"; an export also writes the empty slots up to 14.</summary>
    Private Function Pairs() As String()
        Return Enumerable.Range(0, Settings.CharacterNames.Count).Where(Function(i) Settings.CharacterNames(i) <> "").
            Select(Function(i) Settings.CharacterNames(i) & "," & Settings.CharacterServers(i)).ToArray
    End Function

    <Fact>
    Public Sub ExportedSettingsImportBack()
        ' An exported settings file brings back the folder, setup help choice and characters, and reloads them.
        Dim Folder As String = NewOutputFolder()
        Dim SettingsFile As String = Path.Combine(NewOutputFolder(), "settings.txt")
        SetSettings(Folder, "Ann,Xegony", "Bob,Tunare")
        Start()
        Settings.ShowSetupHelp = True
        ExportImport("Export Settings...", Sub(Save) ChooseFile(Save, SettingsFile), OK())
        Assert.True(File.Exists(SettingsFile))

        SetSettings(NewOutputFolder(), "Cid,Zek")
        Start()
        ExportImport("Import Settings...", Sub(Open) ChooseFile(Open, SettingsFile), OK())

        Assert.Equal({"Ann,Xegony", "Bob,Tunare"}, Pairs())
        Assert.Equal(Folder, Settings.EQFolderLocation)
        Assert.True(Settings.ShowSetupHelp)
        Run(Sub()
                Assert.Equal(2, TotalNumberOfCharacters)
                Assert.Equal("Ann", CharacterName(1))
                Assert.Equal("Xegony", CharacterServer(1))
                Assert.Equal("Bob", Main.ToolStripButtonCharacter2.Text)
                Assert.Equal(Folder, EQFolderLocation)
            End Sub)
    End Sub

    <Fact>
    Public Sub ImportSkipsAMalformedLineAndReadsTheRest()
        ' Rule: a key's value is the next field, other keys are ignored, and a malformed line is reported and skipped.
        Dim Folder As String = NewOutputFolder()
        Dim SettingsFile As String = Path.Combine(NewOutputFolder(), "hand.txt")
        File.WriteAllLines(SettingsFile, {
            "CharacterName,Bob", "CharacterServerName,Tunare",
            "CharacterName,""Bo""b",
            "EQFolderLocation," & Folder, "ShowSetupHelp,True", "CheckForUpdate,True",
            "CharacterName,Ann", "CharacterServerName,Xegony"})
        ' The malformed line really is one for a comma-delimited TextFieldParser.
        Assert.Throws(Of FileIO.MalformedLineException)(
            Sub()
                Using Parser As New FileIO.TextFieldParser(New StringReader("CharacterName,""Bo""b"))
                    Parser.SetDelimiters(",")
                    Parser.ReadFields()
                End Using
            End Sub)
        SetSettings(NewOutputFolder(), "Cid,Zek")
        Start()
        Dim Shown As New List(Of String)

        ExportImport("Import Settings...", Sub(Open) ChooseFile(Open, SettingsFile), OK(Shown), OK(Shown))

        Assert.Contains("is not valid and will be skipped", Shown(0))
        Assert.Contains("imported", Shown(1))
        Assert.Equal({"Bob,Tunare", "Ann,Xegony"}, Pairs())
        Assert.Equal(Folder, Settings.EQFolderLocation)
        Assert.True(Settings.ShowSetupHelp)
        Assert.False(Settings.CheckForUpdate)
        Run(Sub() Assert.Equal("Ann", Main.ToolStripButtonCharacter2.Text))
    End Sub

    <Fact>
    Public Sub ImportPairsServersWithNamesInOrder()
        ' Rule: the n-th server goes with the n-th name, also when all names come before the servers.
        Dim SettingsFile As String = Path.Combine(NewOutputFolder(), "hand.txt")
        File.WriteAllLines(SettingsFile, {"CharacterName,Bob", "CharacterName,Ann", "CharacterServerName,Tunare", "CharacterServerName,Xegony"})
        SetSettings(NewOutputFolder(), "Cid,Zek")
        Start()
        ExportImport("Import Settings...", Sub(Open) ChooseFile(Open, SettingsFile), OK())
        Assert.Equal({"Bob,Tunare", "Ann,Xegony"}, Pairs())
    End Sub

    ''' <summary>An address that serves Body, or, for Nothing, one where nothing listens.</summary>
    Private Function VersionURL(Body As String) As String
        Dim Probe As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        Probe.Start()
        Dim URL As String = "http://127.0.0.1:" & CType(Probe.LocalEndpoint, Net.IPEndPoint).Port & "/"
        Probe.Stop()
        If Listener IsNot Nothing Then Listener.Close()
        Listener = Nothing
        If Body IsNot Nothing Then
            Dim Server As New Net.HttpListener
            Server.Prefixes.Add(URL)
            Server.Start()
            Listener = Server
            Threading.Tasks.Task.Run(
                Sub()
                    Try
                        Do
                            Dim Context As Net.HttpListenerContext = Server.GetContext()
                            Dim Bytes() As Byte = Text.Encoding.UTF8.GetBytes(Body)
                            Context.Response.OutputStream.Write(Bytes, 0, Bytes.Length)
                            Context.Response.Close()
                        Loop
                    Catch ex As Exception
                        ' The listener was closed.
                    End Try
                End Sub)
        End If
        Return URL
    End Function

    ''' <summary>The messages that the check shows for a newer version, this version and no answer.</summary>
    Private Function Check(Action As Action, ShowsAll As Boolean) As List(Of String)
        Dim Shown As New List(Of String)
        Dim ThisVersion As String = GetType(MainForm).Assembly.GetName().Version.ToString
        For Each Body As String In {"99.0", ThisVersion, Nothing}
            Settings("CurrentVersionURL") = VersionURL(Body)
            If ShowsAll OrElse Body = "99.0" Then
                Run(Action, OK(Shown))
            Else
                Try
                    Run(Action)
                Catch ex As TimeoutException
                    ' A message that should not have come is closed, so that it leaves nothing open.
                    Run(Sub() Application.OpenForms.OfType(Of Form).Last(Function(f) f.Visible AndAlso f.Modal).Close())
                    Throw
                End Try
            End If
            Run(Sub() Assert.False(ShowCheckforUpdateForm))
        Next
        Return Shown
    End Function

    <Fact>
    Public Sub UpdateCheckAtStartTellsOnlyOfANewerVersion()
        ' Rule: the check the program makes itself stays silent unless a newer version is out.
        SetSettings(NewOutputFolder(), "Ann,Xegony")
        Start()
        Run(Sub() ShowCheckforUpdateForm = False)
        Dim Shown As List(Of String) = Check(Sub() GetCurrentVersion(), False)
        Assert.Equal(1, Shown.Count)
        Assert.Contains("Version 99.0 is available", Shown(0))
    End Sub

    <Fact>
    Public Sub CheckForUpdateMenuTellsEveryOutcome()
        ' Help › Check for Update answers in every case, then clears its flag.
        SetSettings(NewOutputFolder(), "Ann,Xegony")
        Start()
        Dim Shown As List(Of String) = Check(Sub() Main.Check4UpdateToolStripMenuItem.PerformClick(), True)
        Assert.Equal(3, Shown.Count)
        Assert.Contains("Version 99.0 is available", Shown(0))
        Assert.Contains("This is the newest version", Shown(1))
        Assert.Contains("could not be read", Shown(2))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If Listener IsNot Nothing Then Listener.Close()
        Settings("CurrentVersionURL") = OriginalURL
    End Sub
End Class
