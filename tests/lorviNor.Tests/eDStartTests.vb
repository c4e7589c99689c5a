Imports Microsoft.Win32

''' <summary>
''' The program's start, main window, settings and support jobs, through the program's own code,
''' and the database routines they rest on.
''' </summary>
Public Class eDStartTests

    <Fact>
    Public Sub Start_ShowsMainWindowAndLeavesOnlyTheEncryptedHalves()
        OnUi(Sub()
                 Start()
                 ' The first start warns that no backup has been made yet, and the test checks
                 ' that this message was shown.
                 Saw("Program File(s) BackUp Is Not Created")
                 Assert.Equal({"Project", "Setting", "Support"}, eDMain.eDKRibbon.RibbonTabs.Select(Function(t) t.Text).ToArray)
                 Assert.Equal("Loaded", eDMain.eDPanelCubicleLoading.Text)
                 Assert.Equal("Loaded", eDMain.eDProjectPanelGALoading.Text)
                 ' The first-run notice is looked for by its text among the controls of every open
                 ' form.
                 Assert.True(Application.OpenForms.Cast(Of Form).Any(Function(f) All(f).Any(Function(c) c.Text.Contains("First Time Running"))))
                 ' Once started, the joined database is gone and only its two split parts remain,
                 ' so any test that joins it must split it again before finishing.
                 Assert.False(File.Exists(Path.Combine(eDProgramDir, "lorviNor.eDB")))
                 Assert.True(File.Exists(Path.Combine(eDProgramDir, "lorviNor.eDB.1")) And File.Exists(Path.Combine(eDProgramDir, "lorviNor.eDB.2")))
                 Finish()
             End Sub)
    End Sub

    <Fact>
    Public Sub Start_WithoutTheProgramDatabaseSaysSoAndEnds()
        ' A copy of the program folder runs as its own process; deleting part 1 of the database
        ' makes the start fail its essential-file check.
        Dim eDDir = ProgramCopy()
        File.Delete(Path.Combine(eDDir, "lorviNor.eDB.1"))
        Using eDScreen As New OwnScreen
            Dim eDRun = eDScreen.Run(eDDir)
            ' Sees takes a pattern, which is why the parentheses are escaped.
            eDScreen.Sees("Essential \(Program\) Files Are Missing")
            ' Yes asks for the backup, which is not there: that is said, and the program ends.
            eDScreen.Press("Return")
            eDScreen.Sees("BackUp Data Is Not Available")
            eDScreen.Press("Return")
            ' WaitForExit returns false if the process is still running after 30000 ms, failing
            ' the test.
            Assert.True(eDRun.WaitForExit(30000))
        End Using
    End Sub

    <Fact>
    Public Sub SecondInstance_IsRefusedWhileOneRuns()
        Dim eDDir = ProgramCopy()
        Using eDScreen As New OwnScreen
            Dim eDFirst = eDScreen.Run(eDDir)
            eDScreen.Sees("BackUp Is Not Created")
            eDScreen.Press("Return")
            eDScreen.Sees("Recent Projects")
            ' Both instances run from the same folder; the second is refused and must exit while
            ' the first keeps running.
            Dim eDSecond = eDScreen.Run(eDDir)
            eDScreen.Sees("Another Instance Of dradaRio Is Already Running")
            eDScreen.Press("Return")
            Assert.True(eDSecond.WaitForExit(30000))
            Assert.False(eDFirst.HasExited)
        End Using
    End Sub

    <Fact>
    Public Sub Exit_ThroughTheTrayMenuAsksAndOKEndsTheProgram()
        Using eDScreen As New OwnScreen
            Dim eDRun = eDScreen.Run(ProgramCopy())
            eDScreen.Sees("BackUp Is Not Created")
            eDScreen.Press("Return")
            eDScreen.Sees("Recent Projects")
            ' Its last item, Exit lorviNor, chosen with the keys.
            eDScreen.OpensTrayMenu()
            eDScreen.Press("Up")
            eDScreen.Press("Return")
            ' Choosing Exit asks for confirmation, and Return accepts it, after which the process
            ' must end.
            eDScreen.Sees("Exit dradaRio")
            eDScreen.Press("Return")
            Assert.True(eDRun.WaitForExit(30000))
        End Using
    End Sub

    <Fact>
    Public Sub Exit_AsksAndCancelKeepsTheProgram()
        OnUi(Sub()
                 Start()
                 Dim eDWindow = eDMain()
                 ' Each Answer supplies the reply to the next dialog, so Cancel is given again
                 ' before each exit path, ribbon and then tray, and the window must stay visible.
                 Answer("Cancel")
                 RaiseClick(Prop(eDWindow, "eDKCMExit"))
                 Saw("Exit dradaRio")
                 Answer("Cancel")
                 eDWindow.eDTrayExit.PerformClick()
                 Saw("Exit dradaRio")
                 Assert.True(eDWindow.Visible)
                 Answer("OK")
                 ' Closing the window itself asks as well; OK lets it close, and the form must
                 ' then be disposed.
                 eDWindow.Close()
                 Assert.True(eDWindow.IsDisposed)
             End Sub)
    End Sub

    <Fact>
    Public Sub Settings_StylesSwitchAsAPairAndSavedChoicesComeBackAfterARestart()
        OnUi(Sub()
                 Start()
                 ' Checked is set first and the click raised after, so the handler sees the new
                 ' state and clears the Light button of the pair.
                 eDMain.eDKRGBStyleWin10Dark.Checked = True
                 RaiseClick(eDMain.eDKRGBStyleWin10Dark)
                 Assert.False(eDMain.eDKRGBStyleWin10Light.Checked)
                 eDMain.eDTabSelectionT.SelectedIndex = 0
                 ' Yes confirms the save and Ok dismisses the success message.
                 Answer("Yes", "Ok")
                 RaiseClick(eDMain.eDKRGBSaveSetting)
                 Saw("Settings Saved Succesfully")
                 Finish()
                 Start(False)
                 ' After the restart the saved style pair and tab selection must be read back.
                 Assert.True(eDMain.eDKRGBStyleWin10Dark.Checked)
                 Assert.False(eDMain.eDKRGBStyleWin10Light.Checked)
                 Assert.Equal(0, eDMain.eDTabSelectionT.SelectedIndex)
                 Finish()
             End Sub)
    End Sub

    <Fact>
    Public Sub Options_KeepANewBackupLocationAcrossARestart()
        OnUi(Sub()
                 Start()
                 Dim eDBackUp = Path.Combine(Path.GetTempPath, "lorviNorOptions")
                 ' The first answer is an action run on the options form that types the new folder
                 ' into its backup box; Save then presses that form's button and Ok dismisses the
                 ' confirmation.
                 Answer(New Action(Of Form)(Sub(f) CType(Prop(f, "eDBackUpT"), TextBox).Text = eDBackUp), "Save", "Ok")
                 RaiseClick(Prop(eDMain, "eDKRGBOptionB"))
                 Saw("Options Saved Successfully")
                 Finish()
                 Start(False)
                 ' The path is checked in the global the program fills at start, not on the form.
                 Assert.Equal(eDBackUp, dradaRioDefaultBackUpDir)
                 Finish()
             End Sub)
    End Sub

    <Fact>
    Public Sub FileExtension_IsRegisteredThenAlreadyRegistered()
        OnUi(Sub()
                 Start()
                 ' With False no error is raised if the key is missing, so the first click finds
                 ' the extension unregistered.
                 Registry.ClassesRoot.DeleteSubKeyTree(".eDPanel", False)
                 Answer("Ok", "Ok")
                 ' The first click registers the extension and the second finds it registered; the
                 ' two Oks answer their messages in that order.
                 RaiseClick(eDMain.eDKRGBFileRegistryB)
                 RaiseClick(eDMain.eDKRGBFileRegistryB)
                 Saw("File Extension Registered Successfully")
                 Saw("Already Registered")
                 ' The extension names the program id whose open command starts the program.
                 Assert.Contains("lorviNor.exe", Registry.ClassesRoot.OpenSubKey(Registry.ClassesRoot.OpenSubKey(".eDPanel").GetValue("") & "\shell\open\command").GetValue("").ToString)
                 Finish()
             End Sub)
    End Sub

    <Fact>
    Public Sub BackUp_IsRefusedInTheProgramFolderThenMadeAndRestored()
        OnUi(Sub()
                 Start()
                 ' The backup folder the program starts with is its own location, which is
                 ' refused, as the message shows.
                 Answer("Yes", "Ok")
                 RaiseClick(eDMain.eDKRGBCreateBackup)
                 Saw("BackUp Location Can't Be Same As Program Location")
                 Dim eDBackUp = Directory.CreateDirectory(Path.Combine(Path.GetTempPath, Path.GetRandomFileName)).FullName
                 ' A fresh temporary folder is put straight into the global, and the backup is
                 ' made there.
                 dradaRioDefaultBackUpDir = eDBackUp
                 Answer("Yes", "Ok")
                 RaiseClick(eDMain.eDKRGBCreateBackup)
                 Saw("BackUp Created at " & eDBackUp)
                 ' Both database parts and two further backups must appear in the folder.
                 For Each eDName In {"lorviNor.eDB.1.bak", "lorviNor.eDB.2.bak", "lorviNor.bak", "dradaRioProject.bak"}
                     Assert.True(File.Exists(Path.Combine(eDBackUp, eDName)), eDName)
                 Next
                 ' Deleting a library file and restoring the backup must bring that file back.
                 File.Delete(Path.Combine(eDProgramDir, "dradaRioCubicleLibrary.eDB"))
                 Answer("Yes", "Ok")
                 RaiseClick(eDMain.eDKRGBRestoreBackup)
                 Saw("Restored Successfully")
                 Assert.True(File.Exists(Path.Combine(eDProgramDir, "dradaRioCubicleLibrary.eDB")))
                 Finish()
             End Sub)
    End Sub

    <Fact>
    Public Sub Support_AboutSupportAndPageSetupOpen()
        OnUi(Sub()
                 Start()
                 Answer("OK")
                 RaiseClick(Prop(eDMain, "eDKRGBAbout"))
                 Saw("JP BELNONIX")
                 Saw("Version 1.0.0 (25-05-2022)")
                 Answer("Ok")
                 RaiseClick(Prop(eDMain, "eDKRGBSupport"))
                 Saw("Feature Is Under Development")
                 Dim eDPageSetup = ""
                 ' The page-setup form is answered by an action that records its title and closes
                 ' it, so the click returns.
                 Answer(New Action(Of Form)(Sub(f)
                                                eDPageSetup = f.Text
                                                f.Close()
                                            End Sub))
                 RaiseClick(Prop(eDMain, "eDKRGBPageSetup"))
                 Assert.Equal("Page Setup", eDPageSetup)
                 Finish()
             End Sub)
    End Sub

    <Fact>
    Public Sub StatusBar_ItemShowsItsFlyoutAndTheClockTicks()
        OnUi(Sub()
                 Start()
                 ' The protected OnMouseClick is called directly as a click on the status-bar
                 ' item; the flyout then shows its header and the item's text, and is visible.
                 Invoke(eDMain.eDSBUser, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 2, 2, 0))
                 Assert.Equal("User Name: ", eDMain.eDFlyTextHeader.Text)
                 Assert.Equal(eDMain.eDSBUser.Text, eDMain.eDFlyTextBody.Text)
                 Assert.True(eDMain.eDFlyOut.Content.Visible)
                 Dim eDTime = eDMain.eDSpentTime.Text
                 ' The clock text must change within the wait while keeping its "Time : " prefix,
                 ' which shows the timer ticks.
                 WaitFor(Function() eDMain.eDSpentTime.Text.StartsWith("Time : ") AndAlso eDMain.eDSpentTime.Text <> eDTime, 5)
                 Finish()
             End Sub)
    End Sub

    <Fact>
    Public Sub Decrypt_WithAWrongPasswordFails()
        Dim eDDir = Directory.CreateDirectory(Path.Combine(Path.GetTempPath, Path.GetRandomFileName)).FullName
        File.WriteAllText(Path.Combine(eDDir, "plain"), "Panel GA")
        Dim eDCipher As New eDCrypt.eDCrypt
        eDCipher.eDEncryptFile(Path.Combine(eDDir, "plain"), Path.Combine(eDDir, "sealed"), "one")
        ' Decrypting with the wrong password must throw a CryptographicException or a type derived
        ' from it; the right password gives back the text.
        Assert.ThrowsAny(Of Security.Cryptography.CryptographicException)(Sub() eDCipher.eDDecryptFile(Path.Combine(eDDir, "sealed"), Path.Combine(eDDir, "open"), "two"))
        eDCipher.eDDecryptFile(Path.Combine(eDDir, "sealed"), Path.Combine(eDDir, "open"), "one")
        Assert.Equal("Panel GA", File.ReadAllText(Path.Combine(eDDir, "open")))
    End Sub

    <Fact>
    Public Sub SplitAndJoin_GiveBackTheSameDatabase()
        OnUi(Sub()
                 Start()
                 Dim eDJoined = Path.Combine(eDProgramDir, "lorviNor.eDB")
                 ' Joining writes the plain database, whose first 15 bytes must be the SQLite
                 ' header, and removes part 1.
                 dradaRioJoinDataBase()
                 Dim eDPlain = File.ReadAllBytes(eDJoined)
                 Assert.Equal("SQLite format 3", Text.Encoding.ASCII.GetString(eDPlain, 0, 15))
                 Assert.False(File.Exists(eDJoined & ".1"))
                 dradaRioSplitDataBase()
                 Assert.False(File.Exists(eDJoined))
                 ' Splitting removes the joined file and leaves two parts of equal length.
                 Assert.Equal(New FileInfo(eDJoined & ".1").Length, New FileInfo(eDJoined & ".2").Length)
                 dradaRioJoinDataBase()
                 ' A second join must give back the exact bytes, and the last split restores the
                 ' layout Start left.
                 Assert.Equal(eDPlain, File.ReadAllBytes(eDJoined))
                 dradaRioSplitDataBase()
                 Finish()
             End Sub)
    End Sub

    <Fact>
    Public Sub DatabaseRoutines_ReadStoreAlterAndListDistinctValues()
        OnUi(Sub()
                 Start()
                 Dim eDProject = Path.Combine(eDProgramDir, "routines.eDPanel")
                 File.Copy(Path.Combine(eDProgramDir, "dradaRioProjectPanelGA.eDB"), eDProject, True)
                 ' The connection type is loaded by name from the program's assembly and made with
                 ' a Jet OLE DB provider string pointing at the copied project.
                 Dim eDConnection = Activator.CreateInstance(GetType(eDMainF).Assembly.GetType("System.Data.OleDb.OleDbConnection"), "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & eDProject)
                 Dim eDSet As DataSet = Nothing
                 dradaRioDataSetRead(eDConnection, eDProject, eDSet, True)
                 Assert.Equal({"Panel GA"}, eDSet.Tables.Cast(Of DataTable).Select(Function(t) t.TableName).ToArray)
                 ' Reading fills the data set with the project's single table and drives the
                 ' progress bar to 100.
                 Assert.Equal(100, eDMain.eDSBProgress.Value)

                 Answer("Ok")
                 ' Storing an unchanged set reports that nothing changed; after a new row is added
                 ' it saves, and a direct table read returns that row.
                 dradaRioDataSetStore(eDSet, eDConnection, True)
                 Saw("No Change Is Found In Project")
                 Dim eDRow = eDSet.Tables(0).NewRow
                 eDRow("Panel ID") = "P1"
                 eDSet.Tables(0).Rows.Add(eDRow)
                 Answer("Ok")
                 dradaRioDataSetStore(eDSet, eDConnection, True)
                 Saw("Project Is Saved")
                 Assert.Equal("P1", dradaRioDataTableRead("Panel GA", eDConnection).Rows(0)("Panel ID"))

                 Dim eDTable As New DataTable("Extra")
                 For Each eDName In {"PID", "ID", "VNo", "VDate"}
                     eDTable.Columns.Add(eDName)
                 Next
                 eDTable.Columns.Add("Done", GetType(Boolean))
                 ' Creating the table and adding and deleting a column each return True.
                 Assert.True(dradaRioAlterTable("CREATE TABLE", eDTable, Nothing, eDConnection))
                 Assert.True(dradaRioAlterTable("ADD COLUMN", eDTable, New DataColumn("Note", GetType(String)), eDConnection))
                 Assert.Contains("Note", dradaRioDataTableRead("Extra", eDConnection).Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName))
                 Assert.True(dradaRioAlterTable("DELETE COLUMN", eDTable, New DataColumn("Note"), eDConnection))
                 Answer("Close")
                 ' Changing a column's type returns False here, once its message is closed.
                 Assert.False(dradaRioAlterTable("ALTER COLUMN", eDTable, New DataColumn("Done", GetType(Integer)), eDConnection))
                 ' The added table is dropped again, so no extra table is left in the copied
                 ' project.
                 Assert.True(dradaRioAlterTable("DELETE TABLE", eDTable, Nothing, eDConnection))

                 Dim eDCombo As New DevComponents.DotNetBar.Controls.ComboBoxEx
                 Dim eDValues As New DataTable("Library")
                 eDValues.Columns.Add("Rating", GetType(Double))
                 For Each eDValue In {150.0, 25.0, 25.0}
                     eDValues.Rows.Add(eDValue)
                 Next
                 Assert.True(dradaRioGetDistinctTableColumnData(eDCombo, eDValues, "Rating"))
                 ' 150, 25 and 25 leave the distinct values in ascending order, 25 then 150, in
                 ' the combo.
                 Assert.Equal({25.0, 150.0}, eDCombo.Items.Cast(Of Object).Select(Function(o) CDbl(o)).ToArray)
                 eDValues.Rows.Clear()
                 Answer("Ok")
                 ' An empty table returns False and says that no data was found.
                 Assert.False(dradaRioGetDistinctTableColumnData(eDCombo, eDValues, "Rating"))
                 Saw("No Data Found")
                 Finish()
             End Sub)
    End Sub

End Class
