' Runs a single-form setup wizard that installs the application from a package file sitting next
' to the setup program. On load it requires two files beside the setup program, lorviNorSetup.eDB
' and lorviNorSetup.eDZ, and fills in default install and backup folders. Next and Previous move
' through four pages (license key, licensee details, install folder, installation), and Next
' checks the input on each page. The Install button then runs every step in order on the UI
' thread, appending progress to a message box: it checks for an existing registration and the .NET
' Framework, creates and unlocks the folder, copies and unpacks the package, writes licensee and
' option rows into the unpacked database, then creates shortcuts, registers the file extension and
' makes a backup. Steps that find a required file missing stop the process with End, while other
' failures re-enable Exit and return.
Imports lorviNorSetup.eDPanelSGlobal
Imports System.Data.OleDb
Imports System.Threading
Imports ComponentFactory.Krypton.Toolkit
Imports System
Imports System.IO.Compression
Imports System.IO

''' <summary>
''' Form whose page control, text boxes and buttons drive the whole setup; the connection, command
''' and software-ID fields it writes are shared fields not declared in this class.
''' </summary>
Public Class eDSMainSetup

#Region "dradaRio - Setup_Load"

    ''' <summary>
    ''' Opens on the login page and reads the project master table through a temporary connection
    ''' built over the setup database beside the executable; End stops the whole process at once, so
    ''' FormClosing and its Exit prompt do not run on these failure paths.
    ''' </summary>
    Private Sub eDSetup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        eDPages.SelectedPage = LoginPT
        If File.Exists(My.Application.Info.DirectoryPath & "\lorviNorSetup.eDB") Then
            ' Jet 4.0 provider string pointing at lorviNorSetup.eDB in the setup program's own
            ' folder; the connection object is only handed to dradaRioDataTableRead here.
            dradaRioTempConnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & My.Application.Info.DirectoryPath & "\lorviNorSetup.eDB")
            dradaRioDataTable = dradaRioDataTableRead("Project Master Table", dradaRioTempConnection)
        Else
            dradaRioTaskDLG(dradaRioErrorMsgHeader(3), "lorviNorSetup.eDB File Is Missing !!! Exit Installations !!!", MessageBoxIcon.Error,
                                   "Ok", "NoYes", "NoNo", "NoCancel", "NoClose", "NoRetry", "NoRadioButton",
                                    "NoCommandButton", "NoCheckBox", False, "Import File For Installation. Contact Software Administrator", "www.velmenia.example", MessageBoxIcon.Information)
            End
        End If
        ' On 32-bit Windows the ProgramFiles(x86) variable does not exist; ProgramFiles is the
        ' programs' folder there.
        eDInstallLocationT.Text = If(System.Environment.GetEnvironmentVariable("ProgramFiles(x86)"), System.Environment.GetEnvironmentVariable("ProgramFiles")) & "\VELMENIA"
        ' Default backup root is the user's Documents folder plus the same fixed subfolder as the
        ' install root, so by default the two locations never coincide.
        eDBackUpLocationT.Text = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VELMENIA"

        'Check For Application Zip Files
        If Not File.Exists(My.Application.Info.DirectoryPath & "\lorviNorSetup.eDZ") Then
            ' The package must be present before any page is used, because the install step copies
            ' it from this same folder without letting the user choose another source.
            dradaRioTaskDLG(dradaRioErrorMsgHeader(3), "lorviNorSetup.eDZ File Is Missing !!! Exit Installations !!!", MessageBoxIcon.Error,
                                   "Ok", "NoYes", "NoNo", "NoCancel", "NoClose", "NoRetry", "NoRadioButton",
                                    "NoCommandButton", "NoCheckBox", False, "Import File For Installation. Contact Software Administrator", "www.velmenia.example", MessageBoxIcon.Information)
            End
        End If
        ' Setting index 0 raises SelectedIndexChanged, which copies that item's Value ("12") into
        ' dradaRioSoftwareIDT before the user touches the list.
        eDSoftwareIDT.SelectedIndex = 0
    End Sub

#End Region

#Region "dradaRio-Setup_Closing"

    ''' <summary>
    ''' Handles every close request that does not go through End: Yes terminates with End, and No
    ''' sets Cancel so the form stays open in its current state.
    ''' </summary>
    Private Sub eDSetupMain_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If dradaRioTaskDLG(dradaRioErrorMsgHeader(3), "Exit SetUp?", MessageBoxIcon.Error,
                                   "NoOk", "Yes", "No", "NoCancel", "NoClose", "NoRetry", "NoRadioButton",
                                    "NoCommandButton", "NoCheckBox", False, "", "www.velmenia.example", MessageBoxIcon.Information) = DialogResult.Yes Then
            End
        Else
            e.Cancel = True
        End If

    End Sub

#End Region

#Region "dradaRio-Setup_Button Click"

    ''' <summary>
    ''' End skips FormClosing, so this button quits without the confirmation prompt; the install
    ''' handler disables it while work is running and re-enables it on each early return and at the
    ''' end.
    ''' </summary>
    Private Sub eDExitB_Click(sender As Object, e As EventArgs) Handles eDExitB.Click
        End
    End Sub

#End Region

#Region "dradaRio-Setup_Keypress"

    Private Sub Me_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        ' ChrW(Keys.Escape) is character 27, the KeyChar sent for the Escape key; answering No
        ' leaves the wizard exactly where it was.
        If e.KeyChar = ChrW(Keys.Escape) Then
            If dradaRioTaskDLG(dradaRioErrorMsgHeader(3), "Exit SetUp?", MessageBoxIcon.Error,
                                   "NoOk", "Yes", "No", "NoCancel", "NoClose", "NoRetry", "NoRadioButton",
                                    "NoCommandButton", "NoCheckBox", False, "", "www.velmenia.example", MessageBoxIcon.Information) = DialogResult.Yes Then
                End
            End If
        End If
    End Sub

#End Region

#Region "dradaRio-Setup_TextChanged"

    'Monitor Installation Process
    Private Sub eDInstallProcessMsg_TextChanged(sender As Object, e As EventArgs) Handles eDInstallProcessMsg.TextChanged
        ' The install handler runs synchronously on the UI thread, so without forcing a repaint on
        ' each text change the progress lines would only appear after the handler returns.
        eDInstallProcessMsg.Refresh()
    End Sub

    'Monitor License Selection
    Private Sub eDSoftwareIDT_SelectedIndexChanged(sender As Object, e As EventArgs) Handles eDSoftwareIDT.SelectedIndexChanged
        ' SelectedItem is assigned straight to a ComboItem through late conversion, so the list
        ' must hold ComboItem entries.
        Dim eDSelCombo As DevComponents.Editors.ComboItem
        eDSelCombo = eDSoftwareIDT.SelectedItem
        ' The ComboItem Value is the designer string ("12", "14" or "13") and goes into the shared
        ' dradaRioSoftwareIDT.
        dradaRioSoftwareIDT = eDSelCombo.Value
    End Sub

#End Region

#Region "dradaRio-Setup_Click"

    'Allow User To Move To Previous Page
    Private Sub PreviousB_Click(sender As Object, e As EventArgs) Handles PreviousB.Click

        ' Dispatches on the current page's name; the steps keep Previous hidden on the login page
        ' and Next hidden on the installation page.
        Select Case eDPages.SelectedPage.Name
            ' The login page is first, so there is nothing to go back to.
            Case LoginPT.Name

            Case LicenseeDetailsPT.Name
                ' Hidden again because the login page has no previous page.
                PreviousB.Visible = False
                eDPages.SelectedPage = LoginPT

            Case SelectInstallDirPT.Name
                eDPages.SelectedPage = LicenseeDetailsPT

            Case InstallationPT.Name
                ' Next was hidden when the installation page was reached, so it is shown again on
                ' the way back.
                eDPages.SelectedPage = SelectInstallDirPT
                NextB.Visible = True

        End Select
    End Sub

    'Allow User To Move To Next Page After Checking
    Private Sub NextB_Click(sender As Object, e As EventArgs) Handles NextB.Click

        ' Each case validates only the page being left; a failed check shows a message and returns
        ' without changing the page.
        Select Case eDPages.SelectedPage.Name

            'If User Has Entered Wrong SerialKey
            '-----------------------------------
            Case LoginPT.Name
                ' Compares against the text of a key box holding only its separators, that is,
                ' nothing typed; clearing resets the box for a fresh entry.
                If LicenseKeyT.Text = "    -    -    -    -" Then
                    dradaRioTaskDLG(dradaRioErrorMsgHeader(3), "Enter License Key", MessageBoxIcon.Error, "Ok", "NoYes", "NoNo", "NoCancel", "NoClose", "NoRetry", "NoRadioButton", "NoCommandButton", "NoCheckBox", False, "Check Along with Software CD/Contact Software Administrator", "www.velmenia.example", MessageBoxIcon.Information)
                    LicenseKeyT.Clear()
                    Exit Sub
                End If

                ' Only this one generic key is accepted, so any typed key other than it fails
                ' here, with a different message from the blank case above.
                If LicenseKeyT.Text <> "0000-0000-0000-0000-0000" Then
                    dradaRioTaskDLG(dradaRioErrorMsgHeader(3), "Enter Generic License Key", MessageBoxIcon.Error, "Ok", "NoYes", "NoNo", "NoCancel", "NoClose", "NoRetry", "NoRadioButton", "NoCommandButton", "NoCheckBox", False, "Check Along with Software CD/Contact Software Administrator", "www.velmenia.example", MessageBoxIcon.Information)
                    LicenseKeyT.Clear()
                    Exit Sub
                End If

                'Check Whether Software Is Selected
                '----------------------------------
                If dradaRioInputValidityCheck(dradaRioErrorMsgHeader(3), "Select Software", eDSoftwareIDT) = False Then Exit Sub

                'Process Correct Data
                '--------------------
                If eDSoftwareIDT.SelectedIndex = 0 And LicenseKeyT.Text = "0000-0000-0000-0000-0000" Then
                    ' The accepted key is copied into the serial-number box on the licensee page,
                    ' which eDLicenseInformation later writes to the SrNo column.
                    eDSrNoT.Text = LicenseKeyT.Text
                    eDPages.SelectedPage = LicenseeDetailsPT
                    PreviousB.Visible = True

                End If

            ' Licensee fields are not checked here; whatever they hold is written to the database
            ' as is.
            Case LicenseeDetailsPT.Name
                eDPages.SelectedPage = SelectInstallDirPT
                PreviousB.Visible = True

            Case SelectInstallDirPT.Name

                ' The chosen install root must pass the shared input check before the framework
                ' test runs.
                If dradaRioInputValidityCheck(dradaRioErrorMsgHeader(3), "Select Installation Location", eDInstallLocationT) = False Then Exit Sub

                'Check For DotNetFramework On Users Computer
                If Not dradaRioDotNetFrameWorkCheck() Then InstallDotNetFrameworkCB.Visible = True
                ' The page still advances when the framework is missing; the now-visible checkbox
                ' is what tells the install handler to run its framework branch.
                eDPages.SelectedPage = InstallationPT
                PreviousB.Visible = True
                NextB.Visible = False
            ' Next is hidden on this page, so this case has nothing to do.
            Case InstallationPT.Name

        End Select
    End Sub

#End Region

#Region "dradaRio-Setup_Custom Button Click"

    Private Sub eDInstallLocationT_ButtonCustomClick(sender As Object, e As EventArgs) Handles eDInstallLocationT.ButtonCustomClick
        ' The dialog always starts at the Program Files root rather than at the folder currently
        ' in the box.
        eDOpenFolder.SelectedPath = If(System.Environment.GetEnvironmentVariable("ProgramFiles(x86)"), System.Environment.GetEnvironmentVariable("ProgramFiles"))
        ' Cancel leaves the earlier choice in the box.
        If eDOpenFolder.ShowDialog() = DialogResult.OK Then eDInstallLocationT.Text = eDOpenFolder.SelectedPath
    End Sub

    Private Sub eDBackUpLocationT_ButtonCustomClick(sender As Object, e As EventArgs) Handles eDBackUpLocationT.ButtonCustomClick
        eDOpenFolder.SelectedPath = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        ' As with the install box, Cancel or the rejection below leaves the earlier choice in the box.
        If eDOpenFolder.ShowDialog() = DialogResult.OK Then
            ' The comparison is an exact string match against the install root, so the same folder
            ' spelled with different case or a trailing backslash is not caught.
            If eDOpenFolder.SelectedPath = eDInstallLocationT.Text Then dradaRioTaskDLG(dradaRioErrorMsgHeader(3), "BackUp Location Can't Be Same As Program Installation Location", MessageBoxIcon.Information, "Ok", "NoYes", "NoNo", "NoCancel", "NoClose", "NoRetry", "NoRadioButton", "NoCommandButton", "NoCheckBox", False, "Change BackUp Directory Location", Nothing, MessageBoxIcon.Information) : Exit Sub
            eDBackUpLocationT.Text = eDOpenFolder.SelectedPath
        End If
    End Sub

#End Region

#Region "dradaRio-Setup_Install Button Click"

    ''' <summary>
    ''' Runs the whole install in one pass on the UI thread; each step appends a line to
    ''' eDInstallProcessMsg, whose TextChanged handler repaints it so progress shows while the
    ''' handler is still running.
    ''' </summary>
    Private Sub eDInstallB_Click(sender As Object, e As EventArgs) Handles eDInstallB.Click

        'Check For Registry Entry Is Available
        If Not dradaRioInstallationRegistryCheck() Then
            ' A False result from the registry check is treated as an existing registration; No
            ' stops before any control is disabled, and Yes carries on.
            If dradaRioTaskDLG(dradaRioErrorMsgHeader(11), "Existing Program Registry Found On Your PC. ReRegister?", MessageBoxIcon.Error,
                    "NoOk", "Yes", "No", "NoCancel", "NoClose", "NoRetry", "NoRadioButton",
                     "NoCommandButton", "NoCheckBox", False, "Installation Warning : Contact Software Administrator", "www.velmenia.example", MessageBoxIcon.Information) = DialogResult.No Then Exit Sub
        End If

        ' Locks navigation and a second Install click for the rest of the run; early returns below
        ' re-enable only Exit, so the only way forward after a failure is leaving setup.
        eDExitB.Enabled = False
        NextB.Visible = False
        PreviousB.Visible = False
        eDInstallB.Enabled = False
        eDInstallProcessMsg.Text = "Installation Starts..."

        'Check For DotNetFramework Installaion
        If InstallDotNetFrameworkCB.Visible Then
            ' The checkbox is visible only when the Next step found the framework missing; its
            ' checked state is not read. No returns with only Exit enabled, while Yes re-runs the
            ' check and then ends the process either way.
            If dradaRioTaskDLG(dradaRioErrorMsgHeader(0), ".Net Framework 4.5 Is Minimum Requirements To Run dradaRio. Install?", MessageBoxIcon.Error,
            "NoOk", "Yes", "No", "NoCancel", "NoClose", "NoRetry", "NoRadioButton",
             "NoCommandButton", "NoCheckBox", False, "Installation Warning : Contact Software Administrator", "www.velmenia.example", MessageBoxIcon.Information) = DialogResult.No Then eDExitB.Enabled = True : Exit Sub
            ' The result of the fresh check decides between the two endings below.
            eDInstallProcessMsg.Text = eDInstallProcessMsg.Text & vbCrLf & "DotNetFrameWork Ver 4.5 Installation Starts..."
            If Not dradaRioDotNetFrameWorkCheck() Then
                eDInstallProcessMsg.Text = eDInstallProcessMsg.Text & "Completed With Errors"
                dradaRioTaskDLG(dradaRioErrorMsgHeader(1), "!!! .Net Framwork 4.5 Is Not Installed Properly !!! Retry !!!", MessageBoxIcon.Error, "Ok", "NoYes", "NoNo", "NoCancel", "NoClose", "NoRetry", "NoRadioButton", "NoCommandButton", "NoCheckBox", False, "ReInstall With Administrative Permission / Contact Software Administrator", "www.velmenia.example", MessageBoxIcon.Information)
                End
            Else
                eDInstallProcessMsg.Text = eDInstallProcessMsg.Text & "Completed Successfully"
                dradaRioTaskDLG(dradaRioErrorMsgHeader(11), "!!! .Net Framwork 4.5 Is Installed Successfully !!! Restart Setup !!!", MessageBoxIcon.Error, "Ok", "NoYes", "NoNo", "NoCancel", "NoClose", "NoRetry", "NoRadioButton", "NoCommandButton", "NoCheckBox", False, Nothing, Nothing, MessageBoxIcon.Information)
                End
            End If
        End If

        '****************************Install SoftWare**************************************************
        'Create LorviNor Folder At User's Choice Of Location
        If Not Directory.Exists(eDInstallLocationT.Text & "\lorviNor") Then
            ' Creates the lorviNor subfolder under the chosen root; any exception, such as denied
            ' access, leaves nothing installed and returns.
            Try
                Directory.CreateDirectory(eDInstallLocationT.Text & "\lorviNor")
            Catch ex As Exception
                dradaRioTaskDLG(dradaRioErrorMsgHeader(1), "Can't Create Folder At Selected Location", MessageBoxIcon.Error,
                    "Ok", "NoYes", "NoNo", "NoCancel", "NoClose", "NoRetry", "NoRadioButton", "NoCommandButton", "NoCheckBox", False, "ReInstall With Administrative Permission / Change Installation Folder / Contact Software Administrator", "www.velmenia.example", MessageBoxIcon.Information)
                eDExitB.Enabled = True
                Exit Sub
            End Try
        Else
            ' On Yes the existing folder is reused, and unpacking later replaces files that match
            ' package entries while leaving any other files in place.
            If dradaRioTaskDLG(dradaRioErrorMsgHeader(11), "Directory Already Exists. ReInstall?", MessageBoxIcon.Error,
                    "NoOk", "Yes", "No", "NoCancel", "NoClose", "NoRetry", "NoRadioButton",
                     "NoCommandButton", "NoCheckBox", False, "Installation Warning : Contact Software Administrator", "www.velmenia.example", MessageBoxIcon.Information) = DialogResult.No Then eDExitB.Enabled = True : Exit Sub
        End If

        'Take GrantAccess To Folder
        If Not dradaRioFolderGrantAccess(eDInstallLocationT.Text & "\lorviNor") Then
            ' Access to lorviNor is granted before anything is written there; a False result stops
            ' before the package is copied.
            dradaRioTaskDLG(dradaRioErrorMsgHeader(1), "!!! Installation Folder Permission Error !!!", MessageBoxIcon.Error,
                    "Ok", "NoYes", "NoNo", "NoCancel", "NoClose", "NoRetry", "NoRadioButton", "NoCommandButton", "NoCheckBox", False, "ReInstall With Administrative Permission / Change Installation Folder / Contact Software Administrator", "www.velmenia.example", MessageBoxIcon.Information)
            eDExitB.Enabled = True
            Exit Sub
        End If

        '****Copy Application Package To Installation Location**************
        eDCopyFile("lorviNorSetup.eDZ", My.Application.Info.DirectoryPath & "\", eDInstallLocationT.Text & "\lorviNor\")
        ' eDCopyFile ends the process itself on any failure, so reaching this line means the
        ' package is now in the lorviNor folder.
        eDInstallProcessMsg.Text = eDInstallProcessMsg.Text & vbCrLf & "UnPacking File(s) Started!!!" & vbCrLf
        ' The name given is resolved inside <install>\lorviNor, where the copy just placed it.
        If Not eDUnZipFiles("lorviNorSetup.eDZ") Then
            dradaRioTaskDLG(dradaRioErrorMsgHeader(1), "!!! UnPacking File(s) Error !!!", MessageBoxIcon.Error,
                    "Ok", "NoYes", "NoNo", "NoCancel", "NoClose", "NoRetry", "NoRadioButton", "NoCommandButton", "NoCheckBox", False, "ReInstall With Administrative Permission / Change Installation Folder / Contact Software Administrator", "www.velmenia.example", MessageBoxIcon.Information)
            eDExitB.Enabled = True
            Exit Sub
        End If
        Thread.Sleep(1000)

        ' From here on, the database unpacked into lorviNor is filled with the licensee page's
        ' values and the chosen folders.
        eDInstallProcessMsg.Text = eDInstallProcessMsg.Text & vbCrLf & "Updating Licensee Information @ Installation Location..."
        ' A False result means the database write failed after its files were found; missing files
        ' have already ended the process inside the call.
        If Not eDLicenseInformation() Then
            dradaRioTaskDLG(dradaRioErrorMsgHeader(1), "!!! Error Updating Licensee Information !!!", MessageBoxIcon.Error,
                   "Ok", "NoYes", "NoNo", "NoCancel", "NoClose", "NoRetry", "NoRadioButton", "NoCommandButton", "NoCheckBox", False, "ReInstall With Administrative Permission / Contact Software Administrator", "www.velmenia.example", MessageBoxIcon.Information)
            eDInstallProcessMsg.Text = eDInstallProcessMsg.Text & "Not Completed"
            eDExitB.Enabled = True
            Exit Sub
        End If
        eDInstallProcessMsg.Text = eDInstallProcessMsg.Text & "Done"

        'Create ShortCuts At Desktop/StartMenu Programs
        If CBDeskTopShortCut.Checked = True Or CBStartMenuPrograms.Checked = True Then
            ' Runs only when at least one shortcut box is ticked; a failure is logged and a
            ' message shown, but installation continues.
            eDInstallProcessMsg.Text = eDInstallProcessMsg.Text & vbCrLf & "Preparing Program Shortcuts..."
            If Not eDCreateShortCuts() Then
                dradaRioTaskDLG(dradaRioErrorMsgHeader(1), "!!! Error Creating ShortCut(s) !!!", MessageBoxIcon.Error,
                    "Ok", "NoYes", "NoNo", "NoCancel", "NoClose", "NoRetry", "NoRadioButton", "NoCommandButton", "NoCheckBox", False, "ReInstall With Administrative Permission / Contact Software Administrator", "www.velmenia.example", MessageBoxIcon.Information)
                eDInstallProcessMsg.Text = eDInstallProcessMsg.Text & "Not Completed"
            Else
                eDInstallProcessMsg.Text = eDInstallProcessMsg.Text & "Done"
            End If
        End If

        'Registry Each File Extensions With Application
        eDInstallProcessMsg.Text = eDInstallProcessMsg.Text & vbCrLf & "Registering File Extensions (.eDPanel)..."
        ' An empty string from the check means no handler is registered yet. Registration receives
        ' the install root, not the lorviNor subfolder, and a failure here is only logged.
        If dradaRioFileExtensionRegistryCheck("eDPanel") = "" Then
            If dradaRioFileExtensionRegister(eDInstallLocationT.Text) Then
                eDInstallProcessMsg.Text = eDInstallProcessMsg.Text & "Done"
            Else
                eDInstallProcessMsg.Text = eDInstallProcessMsg.Text & "Error !!! ReInstall With Administrative Permission / Contact Software Administrator "
            End If
        Else
            eDInstallProcessMsg.Text = eDInstallProcessMsg.Text & "Already Registered"
        End If

        eDInstallProcessMsg.Text = eDInstallProcessMsg.Text & vbCrLf & "Registering File Extensions (.eDb)..."

        'Create Back Up Of Application
        eDInstallProcessMsg.Text = eDInstallProcessMsg.Text & vbCrLf & "Creating Program File BackUp..."
        ' Receives both roots as typed; if the backup fails, the summary lines are never written
        ' and only Exit is re-enabled.
        If Not dradaRioCreateBackUp(eDInstallLocationT.Text, eDBackUpLocationT.Text) Then
            dradaRioTaskDLG(dradaRioErrorMsgHeader(1), "!!! Error Creating BackUp !!!", MessageBoxIcon.Error,
                    "Ok", "NoYes", "NoNo", "NoCancel", "NoClose", "NoRetry", "NoRadioButton", "NoCommandButton", "NoCheckBox", False, "ReInstall With Administrative Permission / Contact Software Administrator", "www.velmenia.example", MessageBoxIcon.Information)
            eDInstallProcessMsg.Text = eDInstallProcessMsg.Text & "Not Completed"
            eDExitB.Enabled = True
            Exit Sub
        End If
        eDInstallProcessMsg.Text = eDInstallProcessMsg.Text & "Done"

        ' Reports the install root; the program itself sits in its lorviNor subfolder.
        eDInstallProcessMsg.Text = eDInstallProcessMsg.Text & vbCrLf & vbCrLf & "dradaRio Is Successfully Installed At: " & eDInstallLocationT.Text
        eDInstallProcessMsg.Text = eDInstallProcessMsg.Text & vbCrLf & vbCrLf & "Click Exit"
        ' Puts the caret after the last line of the log.
        eDInstallProcessMsg.SelectionStart = eDInstallProcessMsg.TextLength
        eDExitB.Enabled = True

    End Sub
#End Region

#Region "dradaRio Copy Files"

    ''' <summary>
    ''' Joins directory and name by plain concatenation, so both directories must end with a
    ''' backslash. It never returns a failure: a missing source, a declined overwrite or any
    ''' exception ends the process.
    ''' </summary>
    Private Sub eDCopyFile(ByVal eDFileName As String, ByVal eDSourceDir As String, ByVal eDDestinationDir As String)
        Try
            eDInstallProcessMsg.Text = eDInstallProcessMsg.Text & vbCrLf & "Copying File..." & eDFileName
            ' End is not an exception, so the Catch block below does not run for this exit.
            If Not File.Exists(eDSourceDir & eDFileName) Then dradaRioTaskDLG(dradaRioErrorMsgHeader(3), eDFileName & ": File Is Missing !!! Exit Installations !!!", MessageBoxIcon.Error, "Ok", "NoYes", "NoNo", "NoCancel", "NoClose", "NoRetry", "NoRadioButton", "NoCommandButton", "NoCheckBox", False, "Installation Error : Contact Software Administrator", "www.velmenia.example", MessageBoxIcon.Information) : End
            If File.Exists(eDDestinationDir & eDFileName) Then
                If dradaRioTaskDLG(dradaRioErrorMsgHeader(3), "Destination Folder Contains Same File; OverWrite?", MessageBoxIcon.Error, "NoOk", "Yes", "No", "NoCancel", "NoClose", "NoRetry", "NoRadioButton", "NoCommandButton", "NoCheckBox", False, "Installation Error : Contact Software Administrator", "www.velmenia.example", MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then
                    ' File.Copy without the overwrite flag throws when the destination exists, so
                    ' the old file is deleted first.
                    File.Delete(eDDestinationDir & eDFileName)
                    File.Copy(eDSourceDir & eDFileName, eDDestinationDir & eDFileName)
                    eDInstallProcessMsg.Text = eDInstallProcessMsg.Text & "...Done"
                Else
                    dradaRioTaskDLG(dradaRioErrorMsgHeader(3), "Installation Can't Proceed", MessageBoxIcon.Error, "Ok", "NoYes", "NoNo", "NoCancel", "NoClose", "NoRetry", "NoRadioButton", "NoCommandButton", "NoCheckBox", False, Nothing, "www.velmenia.example", MessageBoxIcon.Information)
                    End
                End If
            Else
                ' Fresh destination, so a plain copy is enough.
                File.Copy(eDSourceDir & eDFileName, eDDestinationDir & eDFileName)
                eDInstallProcessMsg.Text = eDInstallProcessMsg.Text & "...Done"
            End If
        Catch ex As Exception
            ' Any IO or permission exception from the copy is shown with its own message before
            ' the process ends.
            dradaRioTaskDLG(dradaRioErrorMsgHeader(3), ex.Message, MessageBoxIcon.Error, "Ok", "NoYes", "NoNo", "NoCancel", "NoClose", "NoRetry", "NoRadioButton", "NoCommandButton", "NoCheckBox", False, "Decryption Error : Contact Software Administrator", "www.velmenia.example", MessageBoxIcon.Information)
            End
        End Try
    End Sub

#End Region

#Region "dradaRio-Setup_UnZipFile"
    Private Function eDUnZipFiles(ByVal eDFileName As String) As Boolean
        Try
            ' Every entry is written to the install folder + "\lorviNor\" + its FullName.
            ' ExtractToFile does not create folders, so an entry in a subfolder needs that folder
            ' to exist already. Any exception yields False and leaves the entries already
            ' extracted in place.
            Using archive As ZipArchive = ZipFile.OpenRead(eDInstallLocationT.Text & "\lorviNor\" & eDFileName)
                ' Each entry adds one progress line, finished with "...Done" only after it is
                ' extracted.
                For Each entry As ZipArchiveEntry In archive.Entries
                    eDInstallProcessMsg.Text = eDInstallProcessMsg.Text & vbCrLf & "UnPacking File..." & entry.FullName
                    ' ExtractToFile without an overwrite flag throws if the target exists, so a
                    ' file left by an earlier install is deleted before extraction.
                    If File.Exists(eDInstallLocationT.Text & "\lorviNor\" & entry.FullName) Then
                        File.Delete(eDInstallLocationT.Text & "\lorviNor\" & entry.FullName)
                        entry.ExtractToFile(eDInstallLocationT.Text & "\lorviNor\" & entry.FullName)
                    Else
                        entry.ExtractToFile(eDInstallLocationT.Text & "\lorviNor\" & entry.FullName)
                    End If
                    eDInstallProcessMsg.Text = eDInstallProcessMsg.Text & "...Done"
                Next
            End Using
            ' Deletes the copied package by its fixed name, not the parameter, and only after the
            ' Using block has closed the archive and every entry succeeded.
            File.Delete(eDInstallLocationT.Text & "\lorviNor\lorviNorSetup.eDZ")
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
#End Region

#Region "dradaRio Licensee Information"

    ''' <summary>
    ''' Requires both lorviNor.eDB.1 and lorviNor.eDB.2 in the install folder, and
    ''' either one missing ends the process. After that, any exception returns False.
    ''' </summary>
    Private Function eDLicenseInformation() As Boolean
        ' End calls inside this Try stop the process directly rather than being caught.
        Try
            If Not File.Exists(eDInstallLocationT.Text & "\lorviNor\lorviNor.eDB.1") Then
                dradaRioTaskDLG(dradaRioErrorMsgHeader(1), "lorviNor.eDB.1 : File Is Missing !!! Exit Installations !!!", MessageBoxIcon.Error, "Ok", "NoYes", "NoNo", "NoCancel", "NoClose", "NoRetry", "NoRadioButton", "NoCommandButton", "NoCheckBox", False, "Installation Error: ReInstall Software / Contact Software Administrator", "www.velmenia.example", MessageBoxIcon.Information)
                End
            End If

            If Not File.Exists(eDInstallLocationT.Text & "\lorviNor\lorviNor.eDB.2") Then
                dradaRioTaskDLG(dradaRioErrorMsgHeader(1), "lorviNor.eDB.2 : File Is Missing !!! Exit Installations !!!", MessageBoxIcon.Error, "Ok", "NoYes", "NoNo", "NoCancel", "NoClose", "NoRetry", "NoRadioButton", "NoCommandButton", "NoCheckBox", False, "Installation Error: ReInstall Software / Contact Software Administrator", "www.velmenia.example", MessageBoxIcon.Information)
                End
            End If
            ' The connection below and the check after Close expect lorviNor.eDB in this
            ' same folder.
            dradaRioJoinDatabase(eDInstallLocationT.Text & "\lorviNor")

            'Create A Connection To eDB Database Master Table
            dradaRioMainConnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & eDInstallLocationT.Text & "\lorviNor\lorviNor.eDB")
            ' The connection is stored in a shared field; the Catch block closes it so a failed
            ' update does not leave the database open.
            dradaRioMainConnection.Open()

            'Update Licensee Details
            dradaRioDBCommand = New OleDbCommand("Update [Licensee] set Licensee = @Licensee,SrNo=@SrNo,Address=@Address,City=@City,ContactNo=@ContactNo,EmailID=@EmailID,[Installation Drive Name]=@InstallationDriveName,[Installation Drive Sr No]=@InstallationDriveSrNo,[Installation Date]=@InstallationDate where PID = 1", dradaRioMainConnection)
            ' OleDb with Jet binds parameters by position, not by name, so the AddWithValue calls
            ' must stay in the same order as the placeholders in the SQL.
            dradaRioDBCommand.Parameters.AddWithValue("@Licensee", eDLicenseeT.Text)
            dradaRioDBCommand.Parameters.AddWithValue("@SrNo", eDSrNoT.Text)
            dradaRioDBCommand.Parameters.AddWithValue("@Address", eDLicenseAddressT.Text)
            dradaRioDBCommand.Parameters.AddWithValue("@City", eDCityT.Text)
            dradaRioDBCommand.Parameters.AddWithValue("@ContactNo", eDContactNoT.Text)
            dradaRioDBCommand.Parameters.AddWithValue("@EmailID", eDEmailIDT.Text)
            ' GetDirectoryName strips the appended "\dradaRio", so this stores the install folder
            ' itself. For example, "C:\Program Files (x86)\VELMENIA\dradaRio" gives "C:\Program
            ' Files (x86)\VELMENIA".
            dradaRioDBCommand.Parameters.AddWithValue("@InstallationDriveName", Path.GetDirectoryName(eDInstallLocationT.Text & "\dradaRio"))
            ' The drive serial column is always written as an empty string.
            dradaRioDBCommand.Parameters.AddWithValue("@InstallationDriveSrNo", "")
            ' Date.Today carries no time part, so only the calendar date is stored.
            dradaRioDBCommand.Parameters.AddWithValue("@InstallationDate", Date.Today)
            dradaRioDBCommand.ExecuteNonQuery()

            'Update Options
            dradaRioDBCommand = New OleDbCommand("Update [Options] set DefaultLibraryDirectory = @DefaultLibraryDirectory,DefaultProjectDirectory=@DefaultProjectDirectory,DefaultProgramDirectory=@DefaultProgramDirectory,DefaultReportDirectory=@DefaultReportDirectory,UserBackupDirectory=@UserBackupDirectory where PID = 1", dradaRioMainConnection)
            ' The same positional binding applies here. Library, project, program and report
            ' folders all become "<install>\dradaRio", not the lorviNor folder the files were
            ' unpacked to; the backup folder is "<backup>\lorviNor", where dradaRioCreateBackUp wrote.
            dradaRioDBCommand.Parameters.AddWithValue("@DefaultLibraryDirectory", eDInstallLocationT.Text & "\dradaRio")
            dradaRioDBCommand.Parameters.AddWithValue("@DefaultProjectDirectory", eDInstallLocationT.Text & "\dradaRio")
            dradaRioDBCommand.Parameters.AddWithValue("@DefaultProgramDirectory", eDInstallLocationT.Text & "\dradaRio")
            dradaRioDBCommand.Parameters.AddWithValue("@DefaultReportDirectory", eDInstallLocationT.Text & "\dradaRio")
            dradaRioDBCommand.Parameters.AddWithValue("@UserBackupDirectory", eDBackUpLocationT.Text & "\lorviNor")
            dradaRioDBCommand.ExecuteNonQuery()

            ' The file is closed and then checked before the split call, which receives the same
            ' lorviNor folder as the join call above.
            dradaRioMainConnection.Close() 'Close Main Connection
            If Not File.Exists(eDInstallLocationT.Text & "\lorviNor\lorviNor.eDB") Then
                dradaRioTaskDLG(dradaRioErrorMsgHeader(1), "lorviNor.eDB : File Is Missing !!! Exit Installations !!!", MessageBoxIcon.Error, "Ok", "NoYes", "NoNo", "NoCancel", "NoClose", "NoRetry", "NoRadioButton", "NoCommandButton", "NoCheckBox", False, "Installation Error: ReInstall Software / Contact Software Administrator", "www.velmenia.example", MessageBoxIcon.Information)
                End
            End If
            dradaRioSplitDataBase(eDInstallLocationT.Text & "\lorviNor")
            Return True
        Catch ex As Exception
            ' A failure after the Open above leaves the shared connection open, so it is closed
            ' here before returning.
            If dradaRioMainConnection IsNot Nothing Then dradaRioMainConnection.Close()
            Return False
        End Try
    End Function

#End Region

#Region "dradaRio Short Cut"

    ''' <summary>
    ''' Uses late-bound WScript.Shell calls. Each shortcut is named lorviNor.lnk, points at
    ''' lorviNor.exe and uses the unpacked folder as its working directory. Any COM failure
    ''' returns False, and a desktop shortcut already saved stays.
    ''' </summary>
    Private Function eDCreateShortCuts() As Boolean

        ' The shell and shortcut objects are late-bound COM objects typed as Object, so their
        ' members resolve at run time.
        Try
            Dim eDWsh, eDPath, eDLink As Object
            eDWsh = CreateObject("WScript.Shell")
            eDWsh = CreateObject("WScript.Shell")

            'Create ShortCut At Desktop
            If CBDeskTopShortCut.Checked = True Then
                ' Desktop of the current user, not the all-users desktop.
                eDPath = System.Environment.GetFolderPath(System.Environment.SpecialFolder.Desktop)
                ' CreateShortcut only builds the shortcut in memory; nothing is written until
                ' Save.
                eDLink = eDWsh.CreateShortcut(eDPath & "\lorviNor.lnk")

                ' ExpandEnvironmentStrings only changes %VAR% tokens, so a folder chosen in the
                ' dialog passes through unchanged.
                eDLink.TargetPath = eDWsh.ExpandEnvironmentStrings(eDInstallLocationT.Text & "\lorviNor\lorviNor.exe")
                eDLink.Description = "dradaRio - Electrical Panel Design"
                eDLink.WorkingDirectory = eDWsh.ExpandEnvironmentStrings(eDInstallLocationT.Text & "\lorviNor")
                eDLink.WindowStyle = 4
                eDLink.Save()
            End If

            'Create ShortCut At StartMenu Programs
            If CBStartMenuPrograms.Checked = True Then
                ' Programs is the current user's Start Menu programs folder, so the entry is
                ' placed at its top level under the same lorviNor.lnk name.
                eDPath = System.Environment.GetFolderPath(System.Environment.SpecialFolder.Programs)
                eDLink = eDWsh.CreateShortcut(eDPath & "\lorviNor.lnk")

                eDLink.TargetPath = eDWsh.ExpandEnvironmentStrings(eDInstallLocationT.Text & "\lorviNor\lorviNor.exe")
                eDLink.Description = "dradaRio - Electrical Panel Design"
                eDLink.WorkingDirectory = eDWsh.ExpandEnvironmentStrings(eDInstallLocationT.Text & "\lorviNor")
                eDLink.WindowStyle = 4
                eDLink.Save()
            End If
            ' Reached only when every requested shortcut was saved.
            Return True
        Catch ex As Exception
            Return False
        End Try

    End Function

#End Region

End Class
