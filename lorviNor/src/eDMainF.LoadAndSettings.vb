' Sets up the main window when it loads and keeps its status bar and settings ribbon working
' afterwards. Load sizes the window to the primary screen, applies the style, calculator and tab
' choices stored in row 0 of the shared main settings table, and opens the project whose path
' arrives in the form's Tag. Two timers run from load: one polls the shared loaded flags until
' both panel tables are in, then refreshes and shows the recent projects; the other keeps a clock
' on the status bar. The save-settings button writes the same row 0 columns back, so load and save
' must keep the same column names and tab texts. Closing goes through the exit dialog, and the
' recent-file list is saved only when the close is not cancelled.
Partial Public Class eDMainF
    'PANEL DATA GLOBAL DECLARATION SHEET
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm
    Public WithEvents eDNIconTray As System.Windows.Forms.NotifyIcon
    Public WithEvents eDOpenDlg As OpenFileDialog
    Public WithEvents eDSaveDlg As SaveFileDialog
    Public WithEvents eDPageSetupDlg As PageSetupDialog
    Public WithEvents eDMsgBoxIcon As ImageList
    Private Sub eDMain_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Layout stays suspended until ResumeLayout below, so the sizing, docking and tab changes
        ' are laid out in one pass rather than after each step.
        Me.SuspendLayout()
        eDProcessTimer.Start()
        eDActivityTimer.Start()
        ' The window is 10 pixels smaller than the screen each way and centred by hand; with a
        ' 1920-wide screen the width is 1910 and the left edge is (1920 - 1910) / 2 = 5.
        Me.Width = Screen.PrimaryScreen.Bounds.Width - 10
        Me.Height = Screen.PrimaryScreen.Bounds.Height - 10
        Me.StartPosition = FormStartPosition.Manual
        Me.Location = New Point((Screen.PrimaryScreen.Bounds.Width - Me.Width) / 2, (Screen.PrimaryScreen.Bounds.Height - Me.Height) / 2)
        eDKDockingManager.ManageFloating(Me)
        eDKRGBOpenProject.ContextMenuStrip = eDKCMNOpenProject
        eDKRGBNewProject.ContextMenuStrip = eDKCMNewProject
        ' The settings row holds Objects that are converted to Boolean here, so the column must
        ' contain a Boolean-like value.
        eDKRGBStyleWin10Dark.Checked = eDPanelGlobal.dradaRioMainSettingTable.Rows(0)("Windows 2007")
        eDKRGBStyleWin10Light.Checked = eDPanelGlobal.dradaRioMainSettingTable.Rows(0)("Windows 2010")
        ' Calling the click handler applies the stored style rather than only ticking the button;
        ' if neither style is checked, the light style is applied.
        If eDKRGBStyleWin10Dark.Checked = True Then
            eDKRGBStyleWin10Dark_Click(sender, e)
        Else
            eDKRGBStyleWin10Light_Click(sender, e)
        End If
        eDKRGBCalculatorShow.Checked = eDPanelGlobal.dradaRioMainSettingTable.Rows(0)("Calculator")
        eDKRGBPowerCalculatorShow.Checked = eDPanelGlobal.dradaRioMainSettingTable.Rows(0)("Power Calculator")
        eDKRGBShowToolTip.Checked = eDPanelGlobal.dradaRioMainSettingTable.Rows(0)("Show ToolTip")
        If eDKRGBPowerCalculatorShow.Checked = True Then
            eDKNPowerCalculator.Visible = True
        Else
            eDKNPowerCalculator.Visible = False
        End If
        If eDKRGBCalculatorShow.Checked = True Then
            eDCalculator.Visible = True
        Else
            eDCalculator.Visible = False
        End If
        ' Adding the power calculator control to this page takes it out of its parent on the other
        ' form, since a WinForms control has only one parent.
        eDKNPowerCalculator.SelectedPage.Controls.Add(eDACDCPowerCalculatorF.eDKNPowerCalculator)
        ' Row 0 holds the tab text saved by the save-settings button, so only an exact match
        ' selects tab 0; any other value, including an empty one, selects tab 1.
        If eDPanelGlobal.dradaRioMainSettingTable.Rows(0)("Add Form") = "Open Tools In New Tab" Then
            eDTabSelectionT.SelectedIndex = 0
        Else
            eDTabSelectionT.SelectedIndex = 1
        End If
        If eDPanelGlobal.dradaRioMainSettingTable.Rows(0)("Add Icon") = "Text" Then
            eDTabControlTextT.SelectedIndex = 0
        Else
            eDTabControlTextT.SelectedIndex = 1
        End If

        ' Each backup file's creation time goes into the tooltip; a missing file does not throw
        ' here but shows the placeholder time GetCreationTime returns for absent paths.
        eDKRGBCreateBackup.ToolTipBody = "Last Back on :" & Environment.NewLine & "dradaRio :" & CStr(IO.File.GetCreationTime(My.Application.Info.DirectoryPath & "\lorviNor.eDB.1.bak")) & Environment.NewLine & "dradaRio :" & CStr(IO.File.GetCreationTime(My.Application.Info.DirectoryPath & "\dradaRio.eDB.2.bak")) & Environment.NewLine & "dradaRioDeviceLibrary :" & CStr(IO.File.GetCreationTime(My.Application.Info.DirectoryPath & "\dradaRioDeviceLibrary.bak")) & Environment.NewLine & "dradaRioElements :" & CStr(IO.File.GetCreationTime(My.Application.Info.DirectoryPath & "\dradaRioElements.bak")) & Environment.NewLine & "dradaRioLibrary :" & CStr(IO.File.GetCreationTime(My.Application.Info.DirectoryPath & "\dradaRioLibrary.bak")) & Environment.NewLine & "lorviNor :" & CStr(IO.File.GetCreationTime(My.Application.Info.DirectoryPath & "\lorviNor.bak")) & Environment.NewLine & "dradaRioProject :" & CStr(IO.File.GetCreationTime(My.Application.Info.DirectoryPath & "\dradaRioProject.bak"))
        eDCloseProjectScene()
        Me.ResumeLayout()
        ' An unset Tag compares equal to an empty string, so nothing is opened; a Tag with any
        ' other extension still becomes the project name but opens nothing.
        If Me.Tag <> "" Then
            eDPanelGlobal.dradaRioProjectName = Me.Tag
            ' A project's recent list is read first, so the project opened joins it as the newest
            ' (the designer's Tag, "Data Modified", opens nothing).
            If {".eDTool", ".eDSLD", ".eDPanel"}.Contains(System.IO.Path.GetExtension(Me.Tag)) Then eDRecentProjectInitialise()
            Select Case System.IO.Path.GetExtension(Me.Tag)
                Case ".eDTool"
                    eDOpenProject("Tools")
                Case ".eDSLD"
                    eDOpenProject("SLD")
                Case ".eDPanel"
                    eDOpenProject("PanelGA")
            End Select
        End If
    End Sub

    Private Sub eDProcessTimer_Tick(sender As System.Object, e As System.EventArgs) Handles eDProcessTimer.Tick
        ' Each loaded flag is consumed once: it is cleared and the label text "Loaded" becomes the
        ' lasting record, so the check below still sees it on later ticks.
        If eDPanelGlobal.dradaRioPanelCubicleTableLoaded = True Then
            eDPanelGlobal.dradaRioPanelCubicleTableLoaded = False
            eDPanelCubicleLoading.Values.Image = eDImageList.Images("ProcessCOMPLETE.ico")
            eDPanelCubicleLoading.Text = "Loaded"
        End If
        If eDPanelGlobal.dradaRioProjectPanelGADatasetLoaded = True Then
            eDPanelGlobal.dradaRioProjectPanelGADatasetLoaded = False
            eDProjectPanelGALoading.Values.Image = eDImageList.Images("ProcessCOMPLETE.ico")
            eDProjectPanelGALoading.Text = "Loaded"
        End If
        ' The timer stops only once both labels read "Loaded", so the recent list is refreshed and
        ' shown a single time after both loads finish.
        If eDPanelCubicleLoading.Text = "Loaded" And eDProjectPanelGALoading.Text = "Loaded" Then

            eDPanelGlobal.dradaRioProjectPanelGADatasetLoaded = False
            eDSBReady.Text = "Ready"
            eDSBProgress.Value = 0
            eDSBProgress.Text = "Completed"
            eDProcessTimer.Stop()
            eDRecentProjectInitialise()

            ' The recent-projects panel is shown between BeginUpdate and EndUpdate so the animator
            ' handles the change on the main panel as one update.
            eDAnimator.BeginUpdate(eDMainPanel)
            eDKRecentProjects.Show()
            eDAnimator.EndUpdate(eDMainPanel)
        End If
    End Sub

    Private Function eDAssignImages(eDImageName As String, eDImageList As ImageList) As Image
        'THIS WILL RETURN THE IMAGE
        Dim i As Integer
        ' Keys are compared exactly and case-sensitively; when none matches, the first image is
        ' returned instead of Nothing.
        For i = 0 To eDImageList.Images.Count - 1
            If eDImageName = eDImageList.Images.Keys(i) Then
                Return eDImageList.Images(i)
            End If
        Next
        Return eDImageList.Images(0)
    End Function

    Private Sub eDActivityTimer_Tick(sender As System.Object, e As System.EventArgs) Handles eDActivityTimer.Tick
        ' Shows the current clock time on each tick, not a span since start.
        eDSpentTime.Text = "Time : " & TimeOfDay.ToLongTimeString()
    End Sub

    Private Sub eDKMainF_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Only a Cancel result keeps the form open; any other result lets it close and saves the
        ' recent-file list first.
        If eDExitF.ShowDialog = DialogResult.Cancel Then
            e.Cancel = True
        Else
            eDMRUFileSaving()
        End If
    End Sub

    Private Sub eDKMainF_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Hiding the tray icon on close stops it from staying in the notification area after the
        ' form is gone.
        eDNIconTray.Visible = False
    End Sub

    Private Sub eDKRGBLogInManagerB_Click(sender As System.Object, e As System.EventArgs) Handles eDKRGBLogInManagerB.Click

    End Sub

    Private Sub eDKRGBOptionB_Click(sender As System.Object, e As System.EventArgs) Handles eDKRGBOptionB.Click
        eDOptions.ShowDialog(Me)
    End Sub

    Private Sub eDKRGBAbout_Click(sender As System.Object, e As System.EventArgs) Handles eDKRGBAbout.Click
        eDAboutF.ShowDialog(Me)
    End Sub

    Private Sub eDKRGBSaveSetting_Click(sender As System.Object, e As System.EventArgs) Handles eDKRGBSaveSetting.Click
        ' Nothing is written unless the dialog returns Yes.
        If eDPanelGlobal.dradaRioTaskDLG(eDPanelGlobal.dradaRioErrorMsgHeader(3), "Do you want to save settings..??", MessageBoxIcon.Question, "NoOk", "Yes", "No", "NoCancel", "NoClose", "NoRetry", "NoRadioButton", "NoCommandButton", "NoCheckBox", False, Nothing, Nothing, MessageBoxIcon.Information) = DialogResult.Yes Then
            ' Each checkbox is stored as an explicit True or False, so the values read back at
            ' load are always Boolean.
            If eDKRGBStyleWin10Light.Checked = True Then
                eDPanelGlobal.dradaRioMainSettingTable.Rows(0)("Windows 2010") = True
            Else
                eDPanelGlobal.dradaRioMainSettingTable.Rows(0)("Windows 2010") = False
            End If
            If eDKRGBStyleWin10Dark.Checked = True Then
                eDPanelGlobal.dradaRioMainSettingTable.Rows(0)("Windows 2007") = True
            Else
                eDPanelGlobal.dradaRioMainSettingTable.Rows(0)("Windows 2007") = False
            End If
            If eDKRGBCalculatorShow.Checked = True Then
                eDPanelGlobal.dradaRioMainSettingTable.Rows(0)("Calculator") = True
            Else
                eDPanelGlobal.dradaRioMainSettingTable.Rows(0)("Calculator") = False
            End If
            If eDKRGBPowerCalculatorShow.Checked = True Then
                eDPanelGlobal.dradaRioMainSettingTable.Rows(0)("Power Calculator") = True
            Else
                eDPanelGlobal.dradaRioMainSettingTable.Rows(0)("Power Calculator") = False
            End If
            If eDKRGBShowToolTip.Checked = True Then
                eDPanelGlobal.dradaRioMainSettingTable.Rows(0)("Show ToolTip") = True
            Else
                eDPanelGlobal.dradaRioMainSettingTable.Rows(0)("Show ToolTip") = False
            End If
            ' The tab text is stored, and load compares it with fixed strings, so renaming a tab
            ' changes which tab is selected at the next start.
            eDPanelGlobal.dradaRioMainSettingTable.Rows(0)("Add Form") = eDTabSelectionT.Text
            eDPanelGlobal.dradaRioMainSettingTable.Rows(0)("Add Icon") = eDTabControlTextT.Text
            ' The table is stored between dradaRioJoinDataBase and dradaRioSplitDataBase using the
            ' shared connection, so this order must be kept.
            eDPanelGlobal.dradaRioJoinDataBase()
            eDPanelGlobal.dradaRioDataTableStore(eDPanelGlobal.dradaRioMainSettingTable, eDPanelGlobal.dradaRioMDBConnection)
            eDPanelGlobal.dradaRioSplitDataBase()
            eDPanelGlobal.dradaRioTaskDLG(eDPanelGlobal.dradaRioErrorMsgHeader(11), "Settings Saved Succesfully", MessageBoxIcon.Question, "Ok", "NoYes", "NoNo", "NoCancel", "NoClose", "NoRetry", "NoRadioButton", "NoCommandButton", "NoCheckBox", False, Nothing, Nothing, MessageBoxIcon.Information)
        End If

    End Sub

    Private Sub eDKLWhatsNew_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles eDKLWhatsNew.CheckedChanged
        ' On the first check the browser's document is copied into the box through the clipboard,
        ' replacing whatever the clipboard held; the Tag "DoneOnce" stops the copy from running
        ' again.
        If eDKLWhatsNew.Checked And eDWhatNew.Tag = "" Then
            eDWeb.Document.ExecCommand("SelectAll", False, VariantType.Null)
            eDWeb.Document.ExecCommand("Copy", False, VariantType.Null)
            eDWhatNew.Paste()
            eDWhatNew.Visible = True
            eDWhatNew.Tag = "DoneOnce"
        ElseIf eDKLWhatsNew.Checked And eDWhatNew.Tag = "DoneOnce" Then
            eDWhatNew.Visible = True
        Else
            eDWhatNew.Visible = False
        End If
    End Sub

    Private Sub eDKRGBFileRegistryB_Click(sender As System.Object, e As System.EventArgs) Handles eDKRGBFileRegistryB.Click
        ' An empty result means the extension is not yet registered; any other result counts as
        ' already registered.
        If eDPanelGlobal.dradaRioFileExtensionRegistryCheck("eDPanel") = "" Then
            If eDPanelGlobal.dradaRioFileExtensionRegister() = True Then
                eDPanelGlobal.dradaRioTaskDLG(eDPanelGlobal.dradaRioErrorMsgHeader(11), "File Extension Registered Successfully", MessageBoxIcon.Information, "Ok", "NoYes", "NoNo", "NoCancel", "NoClose", "NoRetry", "NoRadioButton", "NoCommandButton", "NoCheckBox", False, Nothing, Nothing, MessageBoxIcon.Information)
            Else
                eDPanelGlobal.dradaRioTaskDLG(eDPanelGlobal.dradaRioErrorMsgHeader(11), "Error In File Extension Registration", MessageBoxIcon.Information, "Ok", "NoYes", "NoNo", "NoCancel", "NoClose", "NoRetry", "NoRadioButton", "NoCommandButton", "NoCheckBox", False, "Contact Software Administrator", "www.vendor.example", MessageBoxIcon.Information)
            End If
        Else
            eDPanelGlobal.dradaRioTaskDLG(eDPanelGlobal.dradaRioErrorMsgHeader(11), "Already Registered", MessageBoxIcon.Information, "Ok", "NoYes", "NoNo", "NoCancel", "NoClose", "NoRetry", "NoRadioButton", "NoCommandButton", "NoCheckBox", False, "Contact Software Administrator", "www.vendor.example", MessageBoxIcon.Information)
        End If
    End Sub

    Private Sub eDKRGBCreateBackup_Click(sender As System.Object, e As System.EventArgs) Handles eDKRGBCreateBackup.Click
        eDPanelGlobal.dradaRioCreateBackUp()
    End Sub

    Private Sub eDKRGBRestoreBackup_Click(sender As System.Object, e As System.EventArgs) Handles eDKRGBRestoreBackup.Click
        eDPanelGlobal.dradaRioRetrieveBackUpAfterRun()
    End Sub

    ''' <summary>
    ''' One handler serves every status bar item, and sender is used late-bound, so each item must
    ''' have focus, tag, Text and AccessibleName members.
    ''' </summary>
    Private Sub eDSB_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles eDSpentTime.MouseClick, eDSBUser.MouseClick, eDSBUserType.MouseClick, eDSBLogInTime.MouseClick, eDSBLogInDate.MouseClick, eDPanelCubicleLoading.MouseClick, eDProjectPanelGALoading.MouseClick, eDSBReady.MouseClick, eDSBProgress.MouseClick
        sender.focus()
        ' The target is set before Show and cleared when the flyout closes, so each click attaches
        ' the flyout to the item that was clicked.
        eDFlyOut.TargetControl = sender
        ' The clock item is found by its AccessibleName and shows the attempts count held in its
        ' Tag; every other item shows its Tag as the header and its own text as the body.
        If sender.accessiblename = "eDSpentTime" Then
            eDFlyTextHeader.Text = "dradaRio Validation"
            eDFlyTextBody.Text = "Attempts Left: " & sender.tag
        Else
            eDFlyTextHeader.Text = sender.tag
            eDFlyTextBody.Text = sender.Text
        End If
        eDFlyOut.Show(sender)
    End Sub

    Private Sub eDFlyClose_Click(sender As System.Object, e As System.EventArgs) Handles eDFlyClose.Click
        eDFlyOut.Close()
    End Sub

    Private Sub eDFlyOut_FlyoutClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles eDFlyOut.FlyoutClosing
        ' Clearing the target leaves no control attached between clicks; the next click sets a new
        ' one.
        eDFlyOut.TargetControl = Nothing
    End Sub

End Class
