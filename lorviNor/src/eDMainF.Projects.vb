' Runs the project lifecycle of the main form and keeps its recent-project list. A new panel
' project is made by copying a template database to the path the user picks. Opening a project
' reads one table through a Jet OLEDB connection, docks the panel workspace into the main panel
' and locks the ribbon into project mode; closing undoes this and can store the table back first.
' The shared field dradaRioProjectName carries the chosen path from the file dialog or a recent
' list into eDOpenProject, and eDPanelOrCubicleOpen tells the close handler which workspace to
' remove. The recent list lives in eDMRU, is shown newest-first in two places and is saved to a
' text file.
Imports System.IO
Imports System.Threading
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms
Imports DevComponents.DotNetBar
Imports ComponentFactory.Krypton.Toolkit
Imports ComponentFactory.Krypton.Ribbon
Imports ComponentFactory.Krypton.Navigator
Imports ComponentFactory.Krypton.Docking
Imports System.Data.OleDb
Imports eDCrypt
Imports unvell.ReoGrid
Partial Public Class eDMainF
    Inherits KryptonForm

    ''' <summary>
    ''' Leaves the chosen path in dradaRioProjectName and returns False when the dialog gives an
    ''' empty string (cancel) or the user refuses to overwrite. When the default project folder
    ''' exists, an existing file is replaced without asking; when it does not exist, the user is
    ''' asked first. Only "*.eDPanel" copies a template, so for any other type nothing is written
    ''' but True is still returned.
    ''' </summary>
    Private Function eDNewProjectFile(eDFileType As String) As Boolean
        ' Create The New Project File
        If My.Computer.FileSystem.DirectoryExists(dradaRioDefaultProjectDir) Then
            dradaRioProjectName = dradaRioOpenSaveDLG(eDFileType, "New")
            If dradaRioProjectName = "" Then
                ' User Selected Cancel In File SaveFileDilog
                Return False
            Else
                ' Overwrite The Project File In Case The Selected Project Is Already Present
                If File.Exists(dradaRioProjectName) Then
                    ' File.Copy without the overwrite flag throws if the target exists, so the old
                    ' file must go first; the half-second sleep sits between the delete and the
                    ' copy to the same path.
                    File.Delete(dradaRioProjectName)
                    Thread.Sleep(500)
                    Select Case eDFileType
                        Case "*.eDPanel"
                            File.Copy(dradaRioDefaultProgramDir + "\dradaRioProjectPanelGA.eDB", dradaRioProjectName)
                    End Select
                Else
                    Select Case eDFileType
                        Case "*.eDPanel"
                            File.Copy(dradaRioDefaultProgramDir + "\dradaRioProjectPanelGA.eDB", dradaRioProjectName)
                    End Select
                End If
            End If
        Else
            dradaRioProjectName = dradaRioOpenSaveDLG(eDFileType, "New")
            If dradaRioProjectName = "" Then
                ' User Selected Cancel In File SaveFileDilog
                Return False
            Else
                ' Overwrite The Project File In Case The Selected Project Is Already Present
                If File.Exists(dradaRioProjectName) Then
                    ' Any answer other than Yes returns False with the old file untouched, though
                    ' dradaRioProjectName still holds its path.
                    If dradaRioTaskDLG(dradaRioErrorMsgHeader(6), "Project Already Exists. Overwrite?", MessageBoxIcon.Information, "NoOk", "Yes", "No", "NoCancel", "NoClose",
                                      "NoRetry", "NoRadioButton", "NoCommandButton", "NoCheckBox", False, Nothing, Nothing, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then
                        File.Delete(dradaRioProjectName)
                        Thread.Sleep(500)
                        Select Case eDFileType
                            Case "*.eDPanel"
                                File.Copy(dradaRioDefaultProgramDir + "\dradaRioProjectPanelGA.eDB", dradaRioProjectName)
                        End Select
                    Else
                        Return False
                    End If
                Else
                    Select Case eDFileType
                        Case "*.eDPanel"
                            File.Copy(dradaRioDefaultProgramDir + "\dradaRioProjectPanelGA.eDB", dradaRioProjectName)
                    End Select
                End If
            End If
        End If

        Return True
    End Function

    ''' <summary>
    ''' Only shows a notice; no project state or ribbon state changes.
    ''' </summary>
    Private Sub eDNewToolsMenuItem_Click(sender As System.Object, e As System.EventArgs)
        dradaRioTaskDLG(dradaRioErrorMsgHeader(10), "!!! Feature Is Available Under Separate Package !!!", MessageBoxIcon.Information,
                           "Ok", "NoYes", "NoNo", "NoCancel", "NoClose", "NoRetry", "NoRadioButton", "NoCommandButton", "NoCheckBox",
                           False, "Contact Software Vendor", "www.vendor.example", MessageBoxIcon.Information)
    End Sub

    Private Sub eDNewSLDMenuItem_Click(sender As System.Object, e As System.EventArgs)
        dradaRioTaskDLG(dradaRioErrorMsgHeader(10), "!!! Feature Is Under Development !!!", MessageBoxIcon.Information,
                            "Ok", "NoYes", "NoNo", "NoCancel", "NoClose", "NoRetry", "NoRadioButton", "NoCommandButton", "NoCheckBox",
                            False, "Contact Software Administrator", "www.vendor.example", MessageBoxIcon.Information)
    End Sub


    ''' <summary>
    ''' Shared by four ribbon and menu controls; the project is opened only if the file step
    ''' returned True, so a cancel leaves the UI as it was.
    ''' </summary>
    Private Sub eDNewPanelGAMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles eDKRGBNewProject.Click, eDKNewPanelGA.Click, eDKQANew.Click, eDKCMNew.Click
        If eDNewProjectFile("*.eDPanel") Then eDOpenProject("PanelGA")
    End Sub

    ''' <summary>
    ''' Expects dradaRioProjectName to hold the full path of an existing file. New and Open are
    ''' disabled and Save/Close enabled so only one project is open at a time; eDCloseProjectScene
    ''' reverses each of these settings.
    ''' </summary>
    Private Sub eDOpenProject(eDProjectType As String)

        ' Panel Project Menu Settings
        eDKRGBNewProject.Enabled = False
        eDKRGBOpenProject.Enabled = False
        eDKRGBOptionB.Enabled = False
        eDKRGBLogInManagerB.Enabled = False
        eDKRGBFileRegistryB.Enabled = False
        eDKRGBCalculatorShow.Enabled = True
        eDKRGBPowerCalculatorShow.Enabled = True
        eDKQANew.Enabled = False
        eDKQAOpen.Enabled = False
        eDKQASave.Enabled = False
        eDKQAClose.Enabled = True
        eDKCMNew.Enabled = False
        eDKCMOpen.Enabled = False
        eDKCMSave.Enabled = True
        eDKCMSaveAs.Enabled = True
        eDKCMClose.Enabled = True
        eDKToolsShortCut.Visible = False
        eDKRibbon.RibbonAppButton.AppButtonVisible = False
        eDKRTProject.Visible = False
        eDKRTSetting.Visible = False
        eDKRTSupport.Visible = False
        AccessibleName = ""
        ' The flyout is shown before the status text is changed below, so it shows the progress
        ' bar's previous Text under its Tag as header.
        eDFlyOut.TargetControl = eDSBProgress
        eDFlyTextHeader.Text = eDSBProgress.Tag
        eDFlyTextBody.Text = eDSBProgress.Text
        eDFlyOut.Show(eDSBProgress)
        Select Case eDProjectType
            Case "Tools"

            Case "SLD"

            Case "PanelGA"
                eDSBReady.Text = "Processing Request...Loading Panel Project..."
                eDSBProgress.Text = "Processing Request...Loading Panel Project..."
                ' Repaints now so the "Processing" text is visible before the synchronous database
                ' load holds the UI thread.
                Refresh()
                ' The connection is kept in a shared field because the close handler stores the
                ' table back through it.
                dradaRioProjectPanelGAMDBConnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + dradaRioProjectName)
                ' The whole "Panel GA" table is held in memory; edits reach the file only when the
                ' close handler calls dradaRioDataTableStore.
                dradaRioProjectPanelGATable = dradaRioDataTableRead("Panel GA", dradaRioProjectPanelGAMDBConnection)
                eDKRibbon.MinimizedMode = True
                eDKProjectPanelGAF.eDKWPanel_Load()
                eDMainPanel.Controls.Add(eDKProjectPanelGAF.eDKDWPanelGA)
                ' Tells eDKRGBClose_Click which docked control to remove and that a save prompt
                ' applies.
                eDPanelOrCubicleOpen = "PanelGA"
                eDKProjectPanelGAF.eDKDWPanelGA.BringToFront()
                eDMainNavigator.NavigatorMode = NavigatorMode.Panel
        End Select
        ' The full path has to reach the recent list before the next line cuts dradaRioProjectName
        ' down to an upper-cased bare name. After this step dradaRioProjectName no longer holds a
        ' usable path.
        eDAddToMRU(dradaRioProjectName)
        dradaRioProjectName = Path.GetFileNameWithoutExtension(dradaRioProjectName).ToUpper
        ' Example: a path ending in "\plant1.eDPanel" gives the title "dradaRio - PanelGA :
        ' PLANT1"; the "PanelGA" part is fixed whatever project type was passed.
        Text = "dradaRio - PanelGA : " & dradaRioProjectName
        eDSBReady.Text = "Ready"
        ' Progress is reset and the flyout shown again, now with "Request Completed" as its body.
        eDSBProgress.Value = 0
        eDSBProgress.Text = "Request Completed"
        eDFlyOut.TargetControl = eDSBProgress
        eDFlyTextHeader.Text = eDSBProgress.Tag
        eDFlyTextBody.Text = eDSBProgress.Text
        eDFlyOut.Show(eDSBProgress)
    End Sub

    Private Function eDMDBCompareAuthentication() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Returns True for any non-empty dialog result; the file's existence is not checked here.
    ''' </summary>
    Private Function eDOpenProjectFile(eDFileType As String) As Boolean
        dradaRioProjectName = dradaRioOpenSaveDLG(eDFileType, "Open")
        If dradaRioProjectName = "" Then
            ' User Selected Cancel In File OpenFileDilog
            Return False
        Else
            Return True
        End If
    End Function

    Private Sub eDOpenToolsMenuItem_Click(sender As System.Object, e As System.EventArgs)
        dradaRioTaskDLG(dradaRioErrorMsgHeader(10), "!!! Feature Is Available Under Separate Package !!!", MessageBoxIcon.Information,
                         "Ok", "NoYes", "NoNo", "NoCancel", "NoClose", "NoRetry", "NoRadioButton", "NoCommandButton", "NoCheckBox",
                         False, "Contact Software Vendor", "www.vendor.example", MessageBoxIcon.Information)
    End Sub

    Private Sub eDOpenSLDMenuItem_Click(sender As System.Object, e As System.EventArgs)
        dradaRioTaskDLG(dradaRioErrorMsgHeader(10), "!!! Feature Is Under Development !!!", MessageBoxIcon.Information,
                        "Ok", "NoYes", "NoNo", "NoCancel", "NoClose", "NoRetry", "NoRadioButton", "NoCommandButton", "NoCheckBox",
                        False, "Contact Software Administrator", "www.vendor.example", MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' Same controls pattern as the New handler: open only proceeds when a path was chosen.
    ''' </summary>
    Private Sub eDOpenPanelGAMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles eDKRGBOpenProject.Click, eDKOpenPanelGA.Click, eDKQAOpen.Click, eDKCMOpen.Click
        If eDOpenProjectFile("*.eDPanel") Then eDOpenProject("PanelGA")
    End Sub

    ''' <summary>
    ''' Returns the ribbon to its no-project state, the mirror of eDOpenProject and of cubicle
    ''' library mode; it also re-enables the cubicle library button that cubicle mode turns off.
    ''' </summary>
    Private Sub eDCloseProjectScene()
        ' Adding the calculator control to the selected page moves it there from its current
        ' parent, as a control has only one parent; SelectedPage must not be Nothing.
        eDKNPowerCalculator.SelectedPage.Controls.Add(eDACDCPowerCalculatorF.eDKNPowerCalculator)
        eDKRGBNewProject.Enabled = True
        eDKRGBOpenProject.Enabled = True
        eDKRGBOptionB.Enabled = True
        eDKRGBLogInManagerB.Enabled = True
        eDKRGBFileRegistryB.Enabled = True
        eDKRGBCalculatorShow.Enabled = False
        eDKRGBPowerCalculatorShow.Enabled = False
        eDKQANew.Enabled = True
        eDKQAOpen.Enabled = True
        eDKQASave.Enabled = False
        eDKQAClose.Enabled = False
        eDKCMNew.Enabled = True
        eDKCMOpen.Enabled = True
        eDKCMSave.Enabled = False
        eDKCMSaveAs.Enabled = False
        eDKCMClose.Enabled = False
        eDKToolsShortCut.Visible = True
        eDKRGBCubicleLibrary.Enabled = True
        eDKRibbon.RibbonAppButton.AppButtonVisible = True
        eDKRTProject.Visible = True
        eDKRTSetting.Visible = True
        eDKRTSupport.Visible = True
        Text = "dradaRio - No Project"
        ' A placeholder name, not a path; it is replaced before any later open.
        dradaRioProjectName = "New Project"
    End Sub

    ''' <summary>
    ''' A drawing Tag of "*" marks unsaved changes; Yes writes the in-memory table through the kept
    ''' connection, No drops the changes.
    ''' </summary>
    Private Sub eDKRGBClose_Click(sender As Object, e As EventArgs) Handles eDKQAClose.Click, eDKCMClose.Click
        If eDPanelOrCubicleOpen = "PanelGA" Then
            If eDKProjectPanelGAF.eDKDWPanelGA.Tag = "*" Then
                If dradaRioTaskDLG(dradaRioErrorMsgHeader(4), "Drawing Is Modified. Save && Exit...?", MessageBoxIcon.Information,
                   "NoOk", "Yes", "No", "NoCancel", "NoClose", "NoRetry", "NoRadioButton", "NoCommandButton", "NoCheckBox",
                   False, Nothing, Nothing, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    dradaRioDataTableStore(dradaRioProjectPanelGATable, dradaRioProjectPanelGAMDBConnection)
                End If
            End If
            ' The workspace is removed whatever the answer was.
            eDMainPanel.Controls.Remove(eDKProjectPanelGAF.eDKDWPanelGA)
        ElseIf eDPanelOrCubicleOpen = "CubicleGA" Then
            eDMainPanel.Controls.Remove(eDCubicleLibraryF.eDKDWCubicleGA)
        End If
        If eDKRibbon.MinimizedMode Then eDKRibbon.MinimizedMode = False
        eDCloseProjectScene()
    End Sub

    ''' <summary>
    ''' Fresh PageSettings and PrinterSettings are made on every click, so earlier choices in this
    ''' dialog are not carried over; ShowNetwork = False hides the Network button.
    ''' </summary>
    Private Sub eDKRGBPageSetup_Click(sender As Object, e As EventArgs) Handles eDKRGBPageSetup.Click, eDKCMPageSetup.Click
        'Page Setting
        eDPageSetupDlg.PageSettings = New System.Drawing.Printing.PageSettings
        eDPageSetupDlg.PrinterSettings = New System.Drawing.Printing.PrinterSettings
        eDPageSetupDlg.ShowNetwork = False
        eDPageSetupDlg.ShowDialog()
    End Sub

    ''' <summary>
    ''' The Light and Dark buttons act as a pair: whichever is clicked, the other is set to the
    ''' opposite state, Light mapping to Office2010Silver and Dark to Office2010Black.
    ''' </summary>
    Private Sub eDKRGBStyleWin10Light_Click(sender As Object, e As EventArgs) Handles eDKRGBStyleWin10Light.Click
        If eDKRGBStyleWin10Light.Checked Then
            eDKryptonManager.GlobalPaletteMode = PaletteModeManager.Office2010Silver
            eDKRGBStyleWin10Dark.Checked = False
        Else
            eDKryptonManager.GlobalPaletteMode = PaletteModeManager.Office2010Black
            eDKRGBStyleWin10Dark.Checked = True
        End If
        ' Copies the navigator's new back colour onto the status bar so it matches the palette
        ' just chosen.
        eDBarStatus.BackColor = eDMainNavigator.StateCommon.Back.GetBackColor1(eDMainNavigator.PaletteMode)
    End Sub

    Private Sub eDKRGBStyleWin10Dark_Click(sender As Object, e As EventArgs) Handles eDKRGBStyleWin10Dark.Click
        If eDKRGBStyleWin10Dark.Checked Then
            eDKryptonManager.GlobalPaletteMode = PaletteModeManager.Office2010Black
            eDKRGBStyleWin10Light.Checked = False
        Else
            eDKryptonManager.GlobalPaletteMode = PaletteModeManager.Office2010Silver
            eDKRGBStyleWin10Light.Checked = True
        End If
        eDBarStatus.BackColor = eDMainNavigator.StateCommon.Back.GetBackColor1(eDMainNavigator.PaletteMode)
    End Sub

    Private Sub eDCalculatorShow_Click(sender As Object, e As EventArgs) Handles eDKRGBCalculatorShow.Click

    End Sub

    Private Sub eDPowerCalculatorShow_Click(sender As Object, e As EventArgs) Handles eDKRGBPowerCalculatorShow.Click

    End Sub

    ''' <summary>
    ''' End stops the process at once without the form's closing events; any other dialog result
    ''' just returns focus to the form.
    ''' </summary>
    Private Sub eDTrayExit_Click(sender As Object, e As EventArgs) Handles eDTrayExit.Click
        If eDExitF.ShowDialog() = Windows.Forms.DialogResult.OK Then End
        Focus()
    End Sub

    Private Sub eDKBAbout_Click(sender As Object, e As EventArgs) Handles eDKBAbout.Click, eDTrayAbout.Click
        eDAboutF.ShowDialog(Me)
        Focus()
    End Sub

    Private Sub eDKRGBSupport_Click(sender As Object, e As EventArgs) Handles eDKRGBSupport.Click, eDKBSupport.Click
        dradaRioTaskDLG(dradaRioErrorMsgHeader(11), "!!! Feature Is Under Development !!!", MessageBoxIcon.Question,
                       "Ok", "NoYes", "NoNo", "NoCancel", "NoClose", "NoRetry", "NoRadioButton", "NoCommandButton", "NoCheckBox",
                       False, Nothing, Nothing, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' Enters cubicle library mode with the same ribbon lock as a project open, plus disabling its
    ''' own button so it cannot be entered twice.
    ''' </summary>
    Private Sub eDKRGBCubicleLibrary_Click(sender As Object, e As EventArgs) Handles eDKRGBCubicleLibrary.Click
        eDKRGBNewProject.Enabled = False
        eDKRGBOpenProject.Enabled = False
        eDKRGBOptionB.Enabled = False
        eDKRGBLogInManagerB.Enabled = False
        eDKRGBFileRegistryB.Enabled = False
        eDKRGBCalculatorShow.Enabled = True
        eDKRGBPowerCalculatorShow.Enabled = True
        eDKQANew.Enabled = False
        eDKQAOpen.Enabled = False
        eDKQASave.Enabled = False
        eDKQAClose.Enabled = True
        eDKCMNew.Enabled = False
        eDKCMOpen.Enabled = False
        eDKCMSave.Enabled = True
        eDKCMSaveAs.Enabled = True
        eDKCMClose.Enabled = True
        eDKToolsShortCut.Visible = False
        eDKRGBCubicleLibrary.Enabled = False
        eDKRibbon.RibbonAppButton.AppButtonVisible = False
        eDKRTProject.Visible = False
        eDKRTSetting.Visible = False
        eDKRTSupport.Visible = False
        AccessibleName = ""
        eDFlyOut.TargetControl = eDSBProgress
        eDFlyTextHeader.Text = eDSBProgress.Tag
        eDFlyTextBody.Text = eDSBProgress.Text
        eDFlyOut.Show(eDSBProgress)
        eDSBReady.Text = "Processing Request...Loading Panel Project..."
        eDSBProgress.Text = "Processing Request...Loading Panel Project..."
        Refresh()
        eDKRibbon.MinimizedMode = True
        eDCubicleLibraryF.eDCubicleLibraryF_Load()
        eDMainPanel.Controls.Add(eDCubicleLibraryF.eDKDWCubicleGA)
        eDPanelOrCubicleOpen = "CubicleGA"
        eDCubicleLibraryF.eDKDWCubicleGA.BringToFront()
        eDMainNavigator.NavigatorMode = NavigatorMode.Panel
        ' Cleared to an empty string, so no entry is added to the recent list for this mode.
        dradaRioProjectName = ""
        Text = "dradaRio - Cubicle Library Maintenance"
        eDSBReady.Text = "Ready"
        eDSBProgress.Value = 0
        eDSBProgress.Text = "Request Completed"
        eDFlyOut.TargetControl = eDSBProgress
        eDFlyTextHeader.Text = eDSBProgress.Tag
        eDFlyTextBody.Text = eDSBProgress.Text
        eDFlyOut.Show(eDSBProgress)
    End Sub

    Private Sub eDRecentProjectInitialise()
        ' The list file sits in the program folder, not the project folder.
        eDMRUPath = dradaRioDefaultProgramDir + "\lorviNor.eDMRU"
        ' Read afresh: a project given at start has already read it (and joined it).
        eDMRU.Clear()
        If Not File.Exists(eDMRUPath) Then
            ' A missing file is reported but not fatal; the list simply stays empty.
            dradaRioTaskDLG(dradaRioErrorMsgHeader(0), "Recent Project Data Is Missing", MessageBoxIcon.Error,
                            "Ok", "NoYes", "NoNo", "NoCancel", "NoClose", "NoRetry", "NoRadioButton", "NoCommandButton", "NoCheckBox",
                            False, "Contact Software Administrator", "www.vendor.example", MessageBoxIcon.Information)
        End If
        If File.Exists(eDMRUPath) Then
            Dim eDAllLines() As String = File.ReadAllLines(eDMRUPath)
            For eDLoop As Integer = 0 To eDAllLines.Length - 1
                Dim Value As String = eDAllLines(eDLoop)
                ' Blank lines and paths no longer on disk are dropped while reading.
                If Not String.IsNullOrEmpty(Value) Then
                    If File.Exists(Value) Then
                        eDMRU.Add(Value)
                    End If
                End If
            Next
        End If
        ' A rebuild also rewrites the file, so entries dropped above disappear from disk as well;
        ' with zero entries the file is left as found.
        If eDMRU.Count > 0 Then
            eDUpdateMRU()
        End If
    End Sub

    ''' <summary>
    ''' Moves a path to the end (newest) of eDMRU, then trims from the front. Example with
    ''' eDMRUMaxLength 5 and [a,b,c,d,e]: adding c gives [a,b,d,e,c]; adding f gives six entries and
    ''' a is removed. Contains compares strings exactly, so one path in two letter cases gives two
    ''' entries.
    ''' </summary>
    Private Sub eDAddToMRU(ByVal eDPath As String)
        If eDMRU.Contains(eDPath) Then
            eDMRU.Remove(eDPath)
        End If

        eDMRU.Add(eDPath)

        While eDMRU.Count > eDMRUMaxLength
            eDMRU.RemoveAt(0)
        End While

        eDUpdateMRU()
    End Sub

    ''' <summary>
    ''' Both recent lists are rebuilt from scratch and filled from the end of eDMRU backwards, so
    ''' the newest project is shown first and display index 0 matches eDMRU(Count - 1).
    ''' </summary>
    Private Sub eDUpdateMRU()
        eDKRibbon.RibbonAppButton.AppButtonRecentDocs.Clear()
        eDKRecentProjects.Items.Clear()
        For eDDrawingLoop As Integer = eDMRU.Count - 1 To 0 Step -1
            eDProjectRecDoc = New KryptonRibbonRecentDoc
            eDKRibbon.RibbonAppButton.AppButtonRecentDocs.Add(eDProjectRecDoc)
            eDProjectRecDoc.Text = Path.GetFileName(eDMRU(eDDrawingLoop))
            ' Each rebuild creates new recent-doc objects, so each one gets its own handler.
            AddHandler eDProjectRecDoc.Click, AddressOf eDKRibbonRecentDocument_Click
            ' The full path in Tag is what the click handler opens; the visible text is only the
            ' file name.
            eDProjectRecDoc.Tag = eDMRU(eDDrawingLoop)
            eDKRecentProjects.Items.Add(eDCreateNewListItem(Path.GetFileName(eDMRU(eDDrawingLoop)), eDMRU(eDDrawingLoop)))
        Next
        ' Every rebuild saves the list, so the file always follows the latest add.
        eDMRUFileSaving()
    End Sub

    ''' <summary>
    ''' Writes one CRLF-ended line per entry, oldest first, which File.ReadAllLines reads back in
    ''' the same order; an empty list deletes the file and writes nothing.
    ''' </summary>
    Private Sub eDMRUFileSaving()
        If File.Exists(eDMRUPath) Then File.Delete(eDMRUPath)
        For Each Value As String In eDMRU
            File.AppendAllText(eDMRUPath, Value & vbCrLf)
        Next
    End Sub

    Private Sub eDKRibbonRecentDocument_Click(sender As Object, e As EventArgs)
        ' The path comes from the clicked item's Tag and overwrites dradaRioProjectName before any
        ' check.
        dradaRioProjectName = CStr(CType(sender, KryptonRibbonRecentDoc).Tag)
        If Not File.Exists(dradaRioProjectName) Then
            dradaRioTaskDLG(dradaRioErrorMsgHeader(0), "Project is not Available in Destination Path.", MessageBoxIcon.Information,
                            "Ok", "NoYes", "NoNo", "NoCancel", "NoClose", "NoRetry", "NoRadioButton", "NoCommandButton", "NoCheckBox",
                            False, "Check Destination path of project", Nothing, MessageBoxIcon.None)
            Exit Sub
        End If
        ' The project type is chosen by extension; an extension not listed opens nothing.
        Select Case Path.GetExtension(dradaRioProjectName)
            Case ".eDTool"
                eDOpenProject("Tools")
            Case ".eDSLD"
                eDOpenProject("SLD")
            Case ".eDPanel"
                eDOpenProject("PanelGA")
        End Select
    End Sub

    Private Sub eDKRecentProjects_ItemClick(sender As Object, e As EventArgs) Handles eDKRecentProjects.ItemClick
        If eDKRecentProjects.SelectedIndex < 0 Then Exit Sub
        ' The list box shows eDMRU reversed, so the selected index is mirrored. Example: three
        ' items, top row selected (index 0) gives eDMRU(3 - 1 - 0) = eDMRU(2), the newest. This
        ' relies on Items.Count equalling eDMRU.Count, which eDUpdateMRU keeps.
        dradaRioProjectName = eDMRU(eDKRecentProjects.Items.Count - 1 - eDKRecentProjects.SelectedIndex)
        If Not File.Exists(dradaRioProjectName) Then
            dradaRioTaskDLG(dradaRioErrorMsgHeader(0), "Project is not Available in Destination Path.", MessageBoxIcon.Information,
                            "Ok", "NoYes", "NoNo", "NoCancel", "NoClose", "NoRetry", "NoRadioButton", "NoCommandButton", "NoCheckBox",
                            False, "Check Destination path of project", Nothing, MessageBoxIcon.None)
            Exit Sub
        End If
        Select Case Path.GetExtension(dradaRioProjectName)
            Case ".eDTool"
                eDOpenProject("Tools")
            Case ".eDSLD"
                eDOpenProject("SLD")
            Case ".eDPanel"
                eDOpenProject("PanelGA")
        End Select
    End Sub

    ''' <summary>
    ''' Builds a list box item showing the file name, with the full path as both Tag and tooltip,
    ''' blue text and the first image of eDLibraryImgList; the hover handlers below switch its text
    ''' between black and blue.
    ''' </summary>
    Private Function eDCreateNewListItem(ByVal eDText As String, ByVal eDToolTip As String) As Object
        eDListItem = New ListBoxItem
        eDListItem.Text = eDText
        eDListItem.Tag = eDToolTip
        eDListItem.Tooltip = eDToolTip
        eDListItem.TextColor = Color.Blue
        eDListItem.BackColors = {Color.White}
        eDListItem.Image = eDLibraryImgList.Images(0)
        AddHandler eDListItem.MouseMove, AddressOf eDListItemMouseMove
        AddHandler eDListItem.MouseLeave, AddressOf eDListItemMouseLeave
        Return eDListItem
    End Function

    ''' <summary>
    ''' The shared eDListItem field is reassigned to the hovered item, so it always refers to the
    ''' last item touched.
    ''' </summary>
    Private Sub eDListItemMouseMove(sender As Object, e As MouseEventArgs)
        eDListItem = CType(sender, ListBoxItem)
        eDListItem.TextColor = Color.Black
    End Sub

    Private Sub eDListItemMouseLeave(sender As Object, e As EventArgs)
        eDListItem = CType(sender, ListBoxItem)
        eDListItem.TextColor = Color.Blue
    End Sub

    ''' <summary>
    ''' Close runs the form's normal closing events, unlike End in the tray exit handler.
    ''' </summary>
    Private Sub eDKCMExit_Click(sender As Object, e As EventArgs) Handles eDKCMExit.Click
        Close()
    End Sub

End Class
