Imports System.IO.Compression
Imports Microsoft.Win32

''' <summary>
''' The setup's jobs through the wizard's own handlers, the ones that end the process in a
''' run of their own, then the refusals and the licensee round trip.
''' </summary>
Public Class eDSetupTests
    Implements IClassFixture(Of eDCleanUp)

    ''' <summary>
    ''' Walks the wizard to the installation page as a user does: the generic key the designer fills
    ''' in, the licensee page with the city typed, then the folders, without the Start-menu shortcut
    ''' (Mono has no Start menu, so it would land at the root).
    ''' </summary>
    Private Sub ToInstallPage(eDInstall As String, eDBackUp As String, Optional eDCity As String = "SETUP TEST CITY")
        ' Start disposes any earlier wizard first, so every walk begins on the licence page; this
        ' first Next relies on the key box's starting content being accepted, with no dialog to
        ' answer.
        Start()
        RaiseClick(Wizard.NextB)
        ' The city goes onto the licensee page the first Next reached; Licensee later reads it
        ' back from the database's Licensee row.
        Wizard.eDCityT.Text = eDCity
        RaiseClick(Wizard.NextB)
        Wizard.eDInstallLocationT.Text = eDInstall
        Wizard.eDBackUpLocationT.Text = eDBackUp
        Wizard.CBStartMenuPrograms.Checked = False
        RaiseClick(Wizard.NextB)
        ' Checked by page name, so a refusal on any earlier Next fails here rather than somewhere
        ' later in the calling test.
        Assert.Equal("InstallationPT", Wizard.eDPages.SelectedPage.Name)
    End Sub

    ''' <summary>Installs into a new temp folder as a first install on this machine does; gives the folder.</summary>
    Private Function Install(eDBackUp As String) As String
        ' A folder under a brand-new temp folder, so no lorviNor folder exists there yet and the
        ' existing-folder question is not raised.
        Dim eDInstall = Path.Combine(NewDir(), "VELMENIA")
        ' The private registry lives for the whole test run, so a key left by another test would
        ' bring the re-register question; False makes deleting an absent key no error.
        Registry.LocalMachine.DeleteSubKeyTree("SOFTWARE\EVTAVIO", False)
        Registry.ClassesRoot.DeleteSubKeyTree(".eDPanel", False)
        ToInstallPage(eDInstall, eDBackUp)
        ' On return from the click, callers read the step log and the installed files straight
        ' away.
        RaiseClick(Wizard.eDInstallB)
        Return eDInstall
    End Function

    ''' <summary>The Licensee row of the database halves in a folder, read from a joined copy.</summary>
    Private Function Licensee(eDDir As String) As DataRow
        ' Joined in a copy, so the two halves in the given folder stay as they are; the install
        ' test checks no joined lorviNor.eDB is left beside the program.
        Dim eDCopy = NewDir()
        File.Copy(Path.Combine(eDDir, "lorviNor.eDB.1"), Path.Combine(eDCopy, "lorviNor.eDB.1"))
        File.Copy(Path.Combine(eDDir, "lorviNor.eDB.2"), Path.Combine(eDCopy, "lorviNor.eDB.2"))
        ' The join writes lorviNor.eDB into the copy folder, which the connection string below
        ' names as its Data Source.
        dradaRioJoinDatabase(eDCopy)
        ' The connection type is looked up by name in the setup's own assembly and made through
        ' Activator, so dradaRioDataTableRead gets the same type the setup's data code uses.
        Dim eDConnection = Activator.CreateInstance(GetType(eDSMainSetup).Assembly.GetType("System.Data.OleDb.OleDbConnection"), "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & eDCopy & "\lorviNor.eDB")
        ' The Licensee table is taken as its first row only; an empty table throws here and fails
        ' the test.
        Return dradaRioDataTableRead("Licensee", eDConnection).Rows(0)
    End Function

    ''' <summary>Starts lorviNor in the folder as the README does; the user goes through its first screens, then its About box must show the texts.</summary>
    Private Sub AboutShows(eDDir As String, eDFirstScreens As Action, ParamArray eDTexts() As String)
        ' Using only frees the Process handle; the Finally kills a program still running, so a
        ' failed check leaves no window on the screen for the next test.
        Using eDRun = Run(eDDir, "lorviNor.exe")
            Try
                ' The caller's first screens come before the main window, since the program shows
                ' its backup messages at start.
                eDFirstScreens()
                UserSees("Recent Projects")
                ' The anchors make the regular expressions match these exact menu texts only.
                UserClicks("^Support$")
                UserClicks("^About$")
                ' Each text must appear on a visible window; UserSees fails with "Not shown" after
                ' its wait.
                For Each eDText In eDTexts
                    UserSees(eDText)
                Next
            Finally
                If Not eDRun.HasExited Then eDRun.Kill()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub Start_OpensOnTheLicencePageWithDefaultFolders()
        ' OnUi runs the body on the kit's one UI thread, where the wizard's default instance is
        ' made and used.
        OnUi(Sub()
                 Start()
                 Assert.Equal("LoginPT", Wizard.eDPages.SelectedPage.Name)
                 ' The default install folder is built on the ProgramFiles(x86) variable that
                 ' eDSetupKit points at its private temp folder, joined with a backslash.
                 Assert.Equal(Environment.GetEnvironmentVariable("ProgramFiles(x86)") & "\VELMENIA", Wizard.eDInstallLocationT.Text)
                 Assert.Equal(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VELMENIA", Wizard.eDBackUpLocationT.Text)
                 Assert.Equal(0, Wizard.eDSoftwareIDT.SelectedIndex)
                 ' Exit stays disabled on the first page; the install tests below find it enabled
                 ' once an install ends or is refused.
                 Assert.False(Wizard.PreviousB.Visible)
                 Assert.False(Wizard.eDExitB.Enabled)
             End Sub)
    End Sub

    <Theory>
    <InlineData("lorviNorSetup.eDB")>
    <InlineData("lorviNorSetup.eDZ")>
    Public Sub Start_WithoutAFileBesideItSaysSoAndEnds(eDName As String)
        ' A copy of the setup folder, so deleting one file leaves the setup folder the other tests
        ' use whole.
        Dim eDDir = SetupCopy()
        File.Delete(Path.Combine(eDDir, eDName))
        Using eDRun = Run(eDDir, "lorviNorSetup.exe")
            ' UserSees takes a regular expression, so the dots are escaped: lorviNorSetup.eDB
            ' becomes lorviNorSetup\.eDB.
            UserSees(eDName.Replace(".", "\.") & " File Is Missing")
            ' Return goes to the window UserSees last found, closing the message.
            Press("Return")
            ' The setup must end by itself within 30000 ms once the message is closed; a hang
            ' fails this check.
            Assert.True(eDRun.WaitForExit(30000))
        End Using
    End Sub

    <Fact>
    Public Sub Licence_EmptyAndOtherKeysAreRefusedTheGenericKeyGoesOn()
        OnUi(Sub()
                 Start()
                 ' With the box cleared, Next is refused with the enter-key message, answered by
                 ' the queued Ok.
                 Wizard.LicenseKeyT.Clear()
                 Answer("Ok")
                 RaiseClick(Wizard.NextB)
                 Saw("Enter License Key")
                 ' A well-formed key other than the generic one brings a different message and
                 ' leaves the box at its empty mask, checked below.
                 Wizard.LicenseKeyT.Text = "1234-5678-9012-3456-7890"
                 Answer("Ok")
                 RaiseClick(Wizard.NextB)
                 Saw("Enter Generic License Key")
                 Assert.Equal("    -    -    -    -", Wizard.LicenseKeyT.Text)
                 Assert.Equal("LoginPT", Wizard.eDPages.SelectedPage.Name)
                 ' The digits alone, as a user types them: the box's mask puts the dashes in.
                 Wizard.LicenseKeyT.Text = "00000000000000000000"
                 ' No answer is queued here: the generic key is accepted, so no dialog is
                 ' expected.
                 RaiseClick(Wizard.NextB)
                 Assert.Equal("LicenseeDetailsPT", Wizard.eDPages.SelectedPage.Name)
                 ' The licensee page's serial box carries the accepted key with the mask's dashes
                 ' in place.
                 Assert.Equal("0000-0000-0000-0000-0000", Wizard.eDSrNoT.Text)
                 Assert.True(Wizard.PreviousB.Visible)
                 RaiseClick(Wizard.PreviousB)
                 Assert.Equal("LoginPT", Wizard.eDPages.SelectedPage.Name)
                 Assert.False(Wizard.PreviousB.Visible)
             End Sub)
    End Sub

    <Fact>
    Public Sub Folders_BrowseButtonsFillTheBoxesAndTheInstallFolderIsNoBackupFolder()
        OnUi(Sub()
                 Start()
                 RaiseClick(Wizard.NextB)
                 Assert.Equal("LicenseeDetailsPT", Wizard.eDPages.SelectedPage.Name)
                 Assert.Equal("VELMENIA", Wizard.eDLicenseeT.Text)
                 RaiseClick(Wizard.NextB)
                 Assert.Equal("SelectInstallDirPT", Wizard.eDPages.SelectedPage.Name)
                 ' An empty install box is refused on Next and the folders page stays.
                 Wizard.eDInstallLocationT.Text = ""
                 Answer("Ok")
                 RaiseClick(Wizard.NextB)
                 Saw("Select Installation Location")
                 Assert.Equal("SelectInstallDirPT", Wizard.eDPages.SelectedPage.Name)
                 ' This OK answers the folder dialog the custom button opens; its chosen folder
                 ' becomes the box text as is, without VELMENIA added.
                 Answer("OK")
                 ' Handle reaches the Private handler by name, as the button's click would.
                 Handle("eDInstallLocationT_ButtonCustomClick", EventArgs.Empty)
                 Assert.Equal(Environment.GetEnvironmentVariable("ProgramFiles(x86)"), Wizard.eDInstallLocationT.Text)
                 Answer("OK")
                 Handle("eDBackUpLocationT_ButtonCustomClick", EventArgs.Empty)
                 Assert.Equal(My.Computer.FileSystem.SpecialDirectories.MyDocuments, Wizard.eDBackUpLocationT.Text)
                 ' The folder dialog opens on My Documents; chosen as the install folder, it is refused as the backup folder.
                 Wizard.eDInstallLocationT.Text = My.Computer.FileSystem.SpecialDirectories.MyDocuments
                 ' Answers are used in order: OK for the folder dialog, then Ok for the refusal
                 ' that follows it.
                 Answer("OK", "Ok")
                 Handle("eDBackUpLocationT_ButtonCustomClick", EventArgs.Empty)
                 Saw("BackUp Location Can't Be Same As Program Installation Location")
                 ' Previous from the folders page goes back one page, to the licensee page.
                 RaiseClick(Wizard.PreviousB)
                 Assert.Equal("LicenseeDetailsPT", Wizard.eDPages.SelectedPage.Name)
             End Sub)
    End Sub

    <Fact>
    Public Sub Install_IntoANewFolderDoesEveryStep()
        OnUi(Sub()
                 ' A backup folder apart from the install folder, so the .bak files checked at the
                 ' end come from this install only.
                 Dim eDBackUp = NewDir()
                 Dim eDInstall = Install(eDBackUp)
                 ' CR and LF both split and empty entries are dropped, so CRLF line ends give no
                 ' blank lines.
                 Dim eDSteps = Wizard.eDInstallProcessMsg.Text.Split({vbCr, vbLf}, StringSplitOptions.RemoveEmptyEntries)
                 ' Every step line reports Done but the heading and the .eDb line, which has no step behind it in the code.
                 Assert.Equal({"Installation Starts...", "Registering File Extensions (.eDb)..."}, eDSteps.Where(Function(s) s.Contains("...") AndAlso Not s.EndsWith("Done")))
                 Assert.Contains("Updating Licensee Information @ Installation Location...Done", eDSteps)
                 Assert.Contains("Registering File Extensions (.eDPanel)...Done", eDSteps)
                 Assert.Contains("Creating Program File BackUp...Done", eDSteps)
                 Assert.Contains("dradaRio Is Successfully Installed At: " & eDInstall, eDSteps)
                 Assert.True(Wizard.eDExitB.Enabled)
                 Dim eDProgram = Path.Combine(eDInstall, "lorviNor")
                 ' The package is unpacked into a lorviNor folder under the install folder, with
                 ' the database kept as its two halves.
                 For Each eDName In {"lorviNor.exe", "Stubs.dll", "lorviNor.eDB.1", "lorviNor.eDB.2", "dradaRioProjectPanelGA.eDB", "dradaRioCubicleLibrary.eDB"}
                     Assert.True(File.Exists(Path.Combine(eDProgram, eDName)), eDName)
                 Next
                 ' Neither the package nor the joined database used to write the licensee is left
                 ' beside the program.
                 Assert.False(File.Exists(Path.Combine(eDProgram, "lorviNorSetup.eDZ")))
                 Assert.False(File.Exists(Path.Combine(eDProgram, "lorviNor.eDB")))
                 Dim eDLicensee = Licensee(eDProgram)
                 Assert.Equal("VELMENIA", eDLicensee("Licensee"))
                 Assert.Equal("SETUP TEST CITY", eDLicensee("City"))
                 Assert.Equal("0000-0000-0000-0000-0000", eDLicensee("SrNo"))
                 ' The desktop shortcut, under the .lnk name, is a text file whose Exec line names
                 ' the program with forward slashes.
                 Dim eDShortcut = File.ReadAllText(Path.Combine(Environment.GetEnvironmentVariable("XDG_DESKTOP_DIR"), "lorviNor.lnk"))
                 Assert.Contains("Exec=" & eDProgram & "/lorviNor.exe", eDShortcut)
                 ' The extension names the program id whose open command starts the program.
                 Assert.Contains(eDProgram, Registry.ClassesRoot.OpenSubKey(Registry.ClassesRoot.OpenSubKey(".eDPanel").GetValue("") & "\shell\open\command").GetValue("").ToString.Replace("\", "/"))
                 ' Backups go into a lorviNor folder inside the backup folder, each database half
                 ' with .bak added.
                 For Each eDName In {"lorviNor.eDB.1.bak", "lorviNor.eDB.2.bak", "lorviNor.bak", "dradaRioProjectPanelGA.bak"}
                     Assert.True(File.Exists(Path.Combine(eDBackUp, "lorviNor", eDName)), eDName)
                 Next
             End Sub)
    End Sub

    <Fact>
    Public Sub Install_TheProgramStartsThereFindsTheBackUpMakesOneAndItsAboutBoxShowsTheLicensee()
        ' Set inside OnUi and read after it returns, so the install is complete before the program
        ' is started.
        Dim eDInstall = ""
        OnUi(Sub() eDInstall = Install(NewDir()))
        AboutShows(Path.Combine(eDInstall, "lorviNor"),
                   Sub()
                       ' The installed program finds the backup the install made, then makes one
                       ' of its own through Setting, BackUp.
                       UserSees("BackUp Checking\.\.\.Ok")
                       UserClicks("^Setting$")
                       UserClicks("^BackUp$")
                       UserSees("Creating BackUp Of Program & Library Data\?")
                       ' Return confirms the backup question; the second Return closes the message
                       ' naming where the backup went.
                       Press("Return")
                       UserSees("BackUp Created at .*lorviNor$")
                       Press("Return")
                   End Sub, "Licensed To : VELMENIA", "SETUP TEST CITY")
    End Sub

    <Fact>
    Public Sub Install_IntoAnExistingFolderAsksAndNoStops()
        OnUi(Sub()
                 Dim eDInstall = NewDir()
                 ' Only the lorviNor subfolder's existence matters; it is left empty so the check
                 ' below shows nothing was unpacked into it.
                 Directory.CreateDirectory(Path.Combine(eDInstall, "lorviNor"))
                 ToInstallPage(eDInstall, NewDir())
                 ' Answers are used in the order the click raises dialogs; after them the folder
                 ' must still be empty and Exit enabled.
                 Answer("Yes", "No")
                 RaiseClick(Wizard.eDInstallB)
                 Saw("Directory Already Exists. ReInstall?")
                 Assert.True(Wizard.eDExitB.Enabled)
                 Assert.Empty(Directory.GetFileSystemEntries(Path.Combine(eDInstall, "lorviNor")))
             End Sub)
    End Sub

    <Fact>
    Public Sub Install_AnEarlierRegistrationAsksAndNoStops()
        OnUi(Sub()
                 ' An earlier version recorded in the private HKLM brings the re-register
                 ' question; Install deletes this key before its own run.
                 Registry.LocalMachine.CreateSubKey("SOFTWARE\EVTAVIO").SetValue("lorviNor", "1.0.0.0")
                 Dim eDInstall = Path.Combine(NewDir(), "VELMENIA")
                 ToInstallPage(eDInstall, NewDir())
                 Answer("No")
                 RaiseClick(Wizard.eDInstallB)
                 Saw("Existing Program Registry Found On Your PC. ReRegister?")
                 ' After No, Install stays enabled for another try and no install folder is made.
                 Assert.True(Wizard.eDInstallB.Enabled)
                 Assert.False(Directory.Exists(eDInstall))
             End Sub)
    End Sub

    <Fact>
    Public Sub Install_WithoutDotNetAsksToInstallItAndNoStops()
        OnUi(Sub()
                 ' With the .NET key gone the setup offers .NET; the Finally records it again so
                 ' later tests find it even when this one fails.
                 Registry.LocalMachine.DeleteSubKeyTree("SOFTWARE\Microsoft\NET Framework Setup", False)
                 Registry.LocalMachine.DeleteSubKeyTree("SOFTWARE\EVTAVIO", False)
                 Try
                     Dim eDInstall = Path.Combine(NewDir(), "VELMENIA")
                     ToInstallPage(eDInstall, NewDir())
                     Assert.True(Wizard.InstallDotNetFrameworkCB.Visible)
                     Answer("No")
                     RaiseClick(Wizard.eDInstallB)
                     Saw(".Net Framework 4.5 Is Minimum Requirements To Run dradaRio. Install?")
                     Assert.True(Wizard.eDExitB.Enabled)
                     Assert.False(Directory.Exists(eDInstall))
                 Finally
                     RecordDotNet()
                 End Try
             End Sub)
    End Sub

    <Fact>
    Public Sub Exit_EscapeAndTheCloseBoxAskAndNoKeepsTheWizard()
        OnUi(Sub()
                 Start()
                 Answer("No")
                 ' Escape arrives as a KeyPress on the form's Private handler and brings the same
                 ' exit question as the close box.
                 Handle("Me_KeyPress", New KeyPressEventArgs(ChrW(Keys.Escape)))
                 Saw("Exit SetUp?")
                 Answer("No")
                 ' With No answered the close is cancelled, so the wizard stays shown.
                 Wizard.Close()
                 Saw("Exit SetUp?")
                 Assert.True(Wizard.Visible)
             End Sub)
    End Sub

    <Fact>
    Public Sub Exit_EscapeAndYesEndTheSetup()
        ' A process of its own, since confirming the exit ends the process that shows the wizard.
        Using eDRun = Run(SetupCopy(), "lorviNorSetup.exe")
            UserSees("^dradaRio - Setup$")
            ' Escape is repeated until the question shows, because the new window takes keys only
            ' once Mono makes it active.
            PressUntilSees("Escape", "Exit SetUp\?")
            UserSees("^User Input Error$")
            Press("Return")
            ' Return confirms the exit question; the setup must then end within 30 seconds.
            Assert.True(eDRun.WaitForExit(30000))
        End Using
    End Sub

    <Fact>
    Public Sub Licensee_JoinUpdateSplitThenTheProgramReadsIt()
        Dim eDInstall = NewDir()
        Dim eDProgram = Path.Combine(eDInstall, "lorviNor")
        OnUi(Sub()
                 ' The package is unpacked directly, without the install steps, so only
                 ' eDLicenseInformation's work on the halves is tested.
                 ZipFile.ExtractToDirectory(Path.Combine(eDSetupDir, "lorviNorSetup.eDZ"), eDProgram)
                 ' The first half's bytes are kept to show that the licensee update rewrites it.
                 Dim eDBefore = File.ReadAllBytes(Path.Combine(eDProgram, "lorviNor.eDB.1"))
                 Start()
                 Wizard.eDInstallLocationT.Text = eDInstall
                 Wizard.eDBackUpLocationT.Text = eDInstall & "\backup"
                 Wizard.eDLicenseeT.Text = "ROUND TRIP LTD"
                 Wizard.eDEmailIDT.Text = "trip@velmenia.example"
                 ' The Private method is called by reflection; its result must be True.
                 Assert.True(Wizard.GetType.GetMethod("eDLicenseInformation", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Wizard, Nothing))
                 Assert.False(File.Exists(Path.Combine(eDProgram, "lorviNor.eDB")))
                 Dim eDAfter = File.ReadAllBytes(Path.Combine(eDProgram, "lorviNor.eDB.1"))
                 Assert.NotEqual(eDBefore, eDAfter)
                 ' The first 15 bytes of the rewritten half must not be the SQLite header text.
                 Assert.NotEqual("SQLite format 3", Text.Encoding.ASCII.GetString(eDAfter, 0, 15))
                 Dim eDLicensee = Licensee(eDProgram)
                 Assert.Equal("ROUND TRIP LTD", eDLicensee("Licensee"))
                 Assert.Equal("trip@velmenia.example", eDLicensee("EmailID"))
                 ' The recorded install folder is compared with slashes, since the setup may store
                 ' it with backslashes.
                 Assert.Equal(eDInstall, eDLicensee("Installation Drive Name").ToString.Replace("\", "/"))
             End Sub)
        ' No backup was made into the folder recorded, so the program's first run reports it missing.
        AboutShows(eDProgram,
                   Sub()
                       UserSees("BackUp Folder Is Not Found")
                       Press("Return")
                   End Sub, "Licensed To : ROUND TRIP LTD", "trip@velmenia.example")
    End Sub

End Class
