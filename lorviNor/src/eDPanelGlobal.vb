' Holds the program-wide state and helpers that its forms share. At startup
' dradaRioGlobalsInitialisation joins the two halves of the main Jet database and decrypts it. It
' copies licence, user, directory and theme settings into public fields, then encrypts and splits
' the file again, so between runs the database exists only as encrypted halves. It ends by
' starting two threads that load the panel GA and cubicle library tables and set their Loaded
' flags. Most messages go through dradaRioTaskDLG, which builds a DotNetBar TaskDialog from string
' switches and maps its result to a DialogResult; fatal branches end the process with End. Other
' helpers read and store tables, alter schemas, back up and restore data files, compute electrical
' and earthing values, create report workbooks and register the .eDPanel extension, and several of
' them share module fields (adapter, command builder, streams) that each call replaces.
Imports System.Threading
Imports System.Reflection
Imports System.IO

Imports eDCrypt
Imports ComponentFactory.Krypton.Toolkit
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls


Module eDPanelGlobal

    ''' <summary>
    ''' Only a fallback value. dradaRioGlobalsInitialisation overwrites it, and the other licensee
    ''' fields, from row 0 of the Licensee table.
    ''' </summary>
    Public dradaRioLicenseeName As String = "JP BELNONIX"
    Public dradaRioLicenseKey As String
    Public dradaRioAddress As String
    Public dradaRioCity As String
    Public dradaRioContactNo As String
    Public dradaRioEmailID As String

    ''' <summary>
    ''' Replaced by Application.ProductVersion during initialisation, so this literal is seen only
    ''' before that call.
    ''' </summary>
    Public dradaRioVersionNo As String = "1.0.0.0"
    Public dradaRioVersionDate As Date = Date.Parse("25-05-2022")


    Public dradaRioDataTableView As New DataView()

    ''' <summary>
    ''' Written by dradaRioProjectPanelGAReader on its own thread. The matching Loaded flag turns
    ''' True only after the table is assigned. Code on other threads should test the flag before
    ''' reading the table; until then it is the empty table created here.
    ''' </summary>
    Public dradaRioProjectPanelGATable As New DataTable
    Public dradaRioProjectPanelGADatasetLoaded As Boolean = False
    ''' <summary>
    ''' Same pairing for the cubicle library, written by lorviNorCubicleReader on its own thread.
    ''' </summary>
    Public dradaRioPanelCubicleTable As New DataTable
    Public dradaRioPanelCubicleTableLoaded As Boolean = False

    Public dradaRioProjectName As String = "New Project"

    Public dradaRioReportData As New OleDb.OleDbCommand
    ''' <summary>
    ''' The array has 21 slots. dradaRioErrorMsgHeaderInitialisation fills 0 to 15, and callers pick
    ''' a header by these fixed indices.
    ''' </summary>
    Public dradaRioErrorMsgHeader(20) As String

    ''' <summary>
    ''' Shared by every dradaRioTaskDLG call as its command-link or radio buttons. Their Executed
    ''' handlers close the open dialog with User1, User2 or User3.
    ''' </summary>
    Public dradaRioCommand1 As New Command
    Public dradaRioCommand2 As New Command
    Public dradaRioCommand3 As New Command

    ''' <summary>
    ''' Cleared by dradaRioDataSetStore after a completed save. That routine saves nothing while the
    ''' flag it is passed is False.
    ''' </summary>
    Public dradaRioProjectModified As Boolean = False


    '******************************************************************************************
    '   GLOBAL VARIABLES
    '******************************************************************************************

    '   DATA ACCESS VARIABLES
    Public dradaRioMDBConnection As OleDb.OleDbConnection
    ''' <summary>
    ''' Used by dradaRioReportExcelCellWrite, which runs ExecuteNonQuery on it directly, so it must
    ''' be opened before cell writes start.
    ''' </summary>
    Public dradaRioReportXLSConnection As OleDb.OleDbConnection
    ''' <summary>
    ''' Both library connections are created at the end of initialisation, after their files are
    ''' confirmed to exist, and are then read by the two loader threads.
    ''' </summary>
    Public dradaRioProjectPanelGAMDBConnection As OleDb.OleDbConnection
    Public dradaRioCubicleMDBConnection As OleDb.OleDbConnection
    ''' <summary>
    ''' Shared adapter and builder. dradaRioDataTableStore replaces both on each call, and
    ''' dradaRioDataSetStore then reuses the adapter to refill the table just stored. Nothing else
    ''' may run a store between those two steps.
    ''' </summary>
    Public dradaRioDataAdapter As OleDb.OleDbDataAdapter
    ''' <summary>
    ''' Reused by dradaRioAlterTable and dradaRioReportExcelCellWrite; each call replaces the
    ''' command before executing it.
    ''' </summary>
    Public dradaRioDBCommand As OleDb.OleDbCommand
    Public dradaRioRecordRow() As DataRow
    Public dradaRioCommandbuilder As OleDb.OleDbCommandBuilder
    ''' <summary>
    ''' These five tables are read from the main database during initialisation and stay in memory
    ''' after the file is split again.
    ''' </summary>
    Public dradaRioLicenseeTable As DataTable
    Public dradaRioPWTable As DataTable
    Public dradaRioDirectoryTable As DataTable
    Public dradaRioLogInDetailsTable As DataTable
    Public dradaRioMainSettingTable As DataTable

    ''' <summary>
    ''' Module-wide streams. The split and join routines move the main database byte by byte through
    ''' the reader and writer, and report creation reads an embedded resource through
    ''' dradaRioReportStream.
    ''' </summary>
    Public dradaRioReportStream As Stream
    Public dradaRioStreamWriter As StreamWriter
    Public dradaRioStreamReader As StreamReader

    ''' <summary>
    ''' Started at the end of initialisation and never joined here. Completion is signalled only
    ''' through the two Loaded flags.
    ''' </summary>
    Public eDThreadProjectPanelGALoad As Thread
    Public eDThreadPanelCubicleLoad As Thread

    'USER VARIABLES
    Public dradaRioAdmin As String
    Public dradaRioPWAdmin As String
    Public dradaRioGuest As String
    Public dradaRioPWGuest As String
    Public dradaRioUserType As String
    Public dradaRioLogInTime As String
    ''' <summary>
    ''' Read from the non-administrator row of the PW table.
    ''' </summary>
    Public dradaRioAutoLogIn As String
    Public dradaRioMinimisedState As String
    Public dradaRioMinimisedCalculations As String
    ''' <summary>
    ''' Each default directory falls back to the program folder when its Options column is an empty
    ''' string. dradaRioIntegrityCheck and dradaRioCreateBackUp treat a backup directory equal to
    ''' the program folder as no backup location set.
    ''' </summary>
    Public dradaRioDefaultLibraryDir As String
    Public dradaRioDefaultProgramDir As String
    Public dradaRioDefaultProjectDir As String
    Public dradaRioDefaultReportDir As String
    Public dradaRioDefaultBackUpDir As String

    'EVICE INBUILT FUNCTIONS
    Private eDEnCryptDecrypt As eDCrypt.eDCrypt

    '******************************************************************************************
    '   GLOBAL SUBROUTINES
    '******************************************************************************************

    Public Sub dradaRioGlobalsInitialisation()

        'GLOBAL DECLARATIONS & READING

        dradaRioErrorMsgHeaderInitialisation()

        ' The headers are filled first because every failure dialog in this routine indexes
        ' dradaRioErrorMsgHeader. The routine then joins and decrypts the main database, reads its
        ' tables, re-encrypts and re-splits it, checks the library files and starts the loaders.
        ' Most failure branches end the process with End, so each later step runs only when the
        ' earlier ones succeeded.
        dradaRioVersionNo = Application.ProductVersion

        ' Folder of the running executable; every data file path below is built from it with a
        ' backslash.
        dradaRioDefaultProgramDir = My.Application.Info.DirectoryPath

        ' Jet does not open the file until the first Fill. That Fill happens after
        ' dradaRioJoinDataBase has rebuilt it from the two halves.
        dradaRioMDBConnection = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & dradaRioDefaultProgramDir & "\lorviNor.eDB")

        ' Both halves must be present to rebuild lorviNor.eDB. If either is missing the user may
        ' restore from backup, and the process ends on both answers, so no later step runs without
        ' a rebuilt file.
        If File.Exists(dradaRioDefaultProgramDir & "\lorviNor.eDB.1") And File.Exists(dradaRioDefaultProgramDir & "\lorviNor.eDB.2") Then
            dradaRioJoinDataBase()
        Else
            ' Only Yes and No are shown. Yes runs the pre-start restore; No or closing the dialog
            ' returns something other than Yes and falls straight to End.
            If dradaRioTaskDLG(dradaRioErrorMsgHeader(0), "Essential (Program) Files Are Missing. Retrieve From Back-Up?", MessageBoxIcon.Error, "NoOk", "Yes", "No", "NoCancel", "NoClose", "NoRetry", "NoRadioButton", "NoCommandButton", "NoCheckBox", Nothing, "Contact Software Administrator", "Retrieve From BackUp And Restart", MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then
                dradaRioRetrieveBackUpBeforeRun()
                End
            Else
                End
            End If
        End If

        ' Reached after the join. dradaRioDecryptFile ends the process itself on an exception, so
        ' this check covers a join and decrypt that returned but left no plain file.
        If Not File.Exists(dradaRioDefaultProgramDir & "\lorviNor.eDB") Then

            If dradaRioTaskDLG(dradaRioErrorMsgHeader(0), "Essential (Program) Files Are Missing. Retrieve From Back-Up?", MessageBoxIcon.Error, "NoOk", "Yes", "No", "NoCancel", "NoClose", "NoRetry", "NoRadioButton", "NoCommandButton", "NoCheckBox", Nothing, "Contact Software Administrator", "Retrieve From BackUp And Restart", MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then
                dradaRioRetrieveBackUpBeforeRun()
                End
            Else
                End
            End If
        End If

        Try
            ' Each read fills from the still-closed connection. A missing table or column raises
            ' an exception that the Catch below handles.
            dradaRioLicenseeTable = dradaRioDataTableRead("Licensee", dradaRioMDBConnection)
            dradaRioPWTable = dradaRioDataTableRead("PW", dradaRioMDBConnection)
            dradaRioDirectoryTable = dradaRioDataTableRead("Options", dradaRioMDBConnection)
            dradaRioLogInDetailsTable = dradaRioDataTableRead("LogInData", dradaRioMDBConnection)
            dradaRioMainSettingTable = dradaRioDataTableRead("Theme Setting", dradaRioMDBConnection)

            ' Only row 0 is used. Item returns Object and is converted to String implicitly, so a
            ' DBNull value throws InvalidCastException and also lands in the Catch.
            dradaRioLicenseeName = dradaRioLicenseeTable.Rows(0).Item("Licensee")
            dradaRioLicenseKey = dradaRioLicenseeTable.Rows(0).Item("SrNo")
            dradaRioContactNo = dradaRioLicenseeTable.Rows(0).Item("ContactNo")
            dradaRioAddress = dradaRioLicenseeTable.Rows(0).Item("Address")
            dradaRioCity = dradaRioLicenseeTable.Rows(0).Item("City")
            dradaRioEmailID = dradaRioLicenseeTable.Rows(0).Item("EmailID")

            ' Rows whose Type is exactly Administrator fill the admin fields; every other row
            ' fills the guest fields and AutoLogIn. With several rows of one kind the last wins:
            ' rows Administrator, Guest, Guest leave the guest fields from the third row.
            For i = 0 To dradaRioPWTable.Rows.Count - 1
                If dradaRioPWTable.Rows(i).Item("Type") = "Administrator" Then
                    dradaRioPWAdmin = dradaRioPWTable.Rows(i).Item("PW")
                    dradaRioAdmin = dradaRioPWTable.Rows(i).Item("User")
                Else
                    dradaRioPWGuest = dradaRioPWTable.Rows(i).Item("PW")
                    dradaRioGuest = dradaRioPWTable.Rows(i).Item("User")
                    dradaRioAutoLogIn = dradaRioPWTable.Rows(i).Item("AutoLogIn")
                End If
            Next

            ' The minimised settings come from the ID and VNo columns of row 0 of the Options
            ' table.
            dradaRioMinimisedState = dradaRioDirectoryTable.Rows(0).Item("ID")
            dradaRioMinimisedCalculations = dradaRioDirectoryTable.Rows(0).Item("VNo")

            ' Same rule for all four directories: an empty string means the program folder. Any
            ' other value is taken as stored, without checking that the folder exists.
            If dradaRioDirectoryTable.Rows(0).Item("DefaultLibraryDirectory") = "" Then
                dradaRioDefaultLibraryDir = dradaRioDefaultProgramDir
            Else
                dradaRioDefaultLibraryDir = dradaRioDirectoryTable.Rows(0).Item("DefaultLibraryDirectory")
            End If

            If dradaRioDirectoryTable.Rows(0).Item("DefaultProjectDirectory") = "" Then
                dradaRioDefaultProjectDir = dradaRioDefaultProgramDir
            Else
                dradaRioDefaultProjectDir = dradaRioDirectoryTable.Rows(0).Item("DefaultProjectDirectory")
            End If

            If dradaRioDirectoryTable.Rows(0).Item("DefaultReportDirectory") = "" Then
                dradaRioDefaultReportDir = dradaRioDefaultProgramDir
            Else
                dradaRioDefaultReportDir = dradaRioDirectoryTable.Rows(0).Item("DefaultReportDirectory")
            End If

            If dradaRioDirectoryTable.Rows(0).Item("UserBackupDirectory") = "" Then
                dradaRioDefaultBackUpDir = dradaRioDefaultProgramDir
            Else
                dradaRioDefaultBackUpDir = dradaRioDirectoryTable.Rows(0).Item("UserBackupDirectory")
            End If


        Catch ex As Exception
            ' On a read failure the message is shown under header 2. The database is then
            ' encrypted and split again before End, so the plain file is removed even after a
            ' failed start.
            dradaRioTaskDLG(dradaRioErrorMsgHeader(2), ex.Message, MessageBoxIcon.Error, "Ok", "NoYes", "NoNo", "NoCancel", "Close", "NoRetry", "NoRadioButton", "NoCommandButton", "NoCheckBox", Nothing, "Data Integration Error : Contact Software Administrator", "www.velmenia.com", MessageBoxIcon.Asterisk)
            dradaRioSplitDataBase()
            End
        End Try

        ' Normal path. The plain file read above must still exist so it can be encrypted and split
        ' back into .1 and .2, leaving only the halves on disk between runs.
        If Not File.Exists(dradaRioDefaultProgramDir & "\lorviNor.eDB") Then

            If dradaRioTaskDLG(dradaRioErrorMsgHeader(0), "Essential (Program) Files Are Missing. Retrieve From Back-Up?", MessageBoxIcon.Error, "Ok", "Yes", "No", "NoCancel", "Close", "NoRetry", "NoRadioButton", "NoCommandButton", "NoCheckBox", Nothing, "Contact Software Administrator", "Retrieve From BackUp And Restart", MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then
                dradaRioRetrieveBackUpBeforeRun()
                End
            Else
                End
            End If
        Else
            dradaRioSplitDataBase()
        End If

        ' Works on the in-memory licensee table after the split; it does not reopen the database.
        dradaRioIntegrityCheck()

        '-------------------------------------------------------------
        '   CHECK BASIC PROGRAM FILES
        '-------------------------------------------------------------


        If Not (File.Exists(dradaRioDefaultProgramDir & "\dradaRioProjectPanelGA.eDB")) Then

            ' The two library files are checked before their connections are built. A missing file
            ' offers a restore and then ends the process on both answers.
            If dradaRioTaskDLG(dradaRioErrorMsgHeader(0), "Essential (Panel GA Project) Files Are Missing. Retrieve From Back-Up?", MessageBoxIcon.Error, "NoOk", "Yes", "No", "NoCancel", "NoClose", "NoRetry", "NoRadioButton", "NoCommandButton", "NoCheckBox", Nothing, "Contact Software Administrator", "Retrieve From BackUp And Restart", MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then
                dradaRioRetrieveBackUpBeforeRun()
                End
            Else
                End
            End If

        End If

        If Not (File.Exists(dradaRioDefaultProgramDir & "\dradaRioCubicleLibrary.eDB")) Then

            If dradaRioTaskDLG(dradaRioErrorMsgHeader(0), "Essential (Panel GA) Files Are Missing. Retrieve From Back-Up?", MessageBoxIcon.Error, "NoOk", "Yes", "No", "NoCancel", "NoClose", "NoRetry", "NoRadioButton", "NoCommandButton", "NoCheckBox", Nothing, "Contact Software Administrator", "Retrieve From BackUp And Restart", MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then
                dradaRioRetrieveBackUpBeforeRun()
                End
            Else
                End
            End If
        End If

        ' Created closed; each loader's Fill opens and closes its own connection.
        dradaRioProjectPanelGAMDBConnection = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & dradaRioDefaultProgramDir & "\dradaRioProjectPanelGA.eDB")

        dradaRioCubicleMDBConnection = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & dradaRioDefaultProgramDir & "\dradaRioCubicleLibrary.eDB")

        ' The cubicle loader and the panel GA loader run at the same time on separate threads.
        ' Each one uses only locals inside dradaRioDataTableRead, then assigns its own table and
        ' flag, so the two share no adapter objects. This routine returns without waiting for
        ' either.
        eDThreadPanelCubicleLoad = New Thread(AddressOf lorviNorCubicleReader)
        eDThreadPanelCubicleLoad.Start()

        eDThreadProjectPanelGALoad = New Thread(AddressOf dradaRioProjectPanelGAReader)
        eDThreadProjectPanelGALoad.Start()


    End Sub

    Public Sub dradaRioIntegrityCheck()

        ' Only the first-run branch reads this flag. It starts True, so a missing backup folder
        ' alone does not also raise the missing-files dialog.
        Dim eDFlag As Boolean = True

        ' Acts only when FirstRun is True in row 0 of the in-memory licensee table; otherwise the
        ' routine does nothing. While it checks the backup folder it shows desktop alerts over
        ' eDWelcomeF.
        If dradaRioLicenseeTable.Rows(0).Item("FirstRun") = True Then

            eDMainF.eDNIconTray.Visible = True
            DesktopAlert.Show("<b>First Time Running</b> <br/> Pl. Wait....Checking", eAlertPosition.BottomRight, eDWelcomeF)
            eDMainF.eDSBReady.Text = ""
            DesktopAlert.Show("<b>First Time Running</b> <br/> Program File(s) BackUp Checking...", eAlertPosition.BottomRight, eDWelcomeF)

            ' Equal directories come from the empty-setting fallback in initialisation, so no
            ' backup can exist yet, and only an information dialog is shown.
            If dradaRioDefaultBackUpDir = dradaRioDefaultProgramDir Then
                dradaRioTaskDLG(dradaRioErrorMsgHeader(11), "Program File(s) BackUp Is Not Created", MessageBoxIcon.Error, "Ok", "NoYes", "NoNo", "NoCancel", "NoClose", "NoRetry", "NoRadioButton", "NoCommandButton", "NoCheckBox", Nothing, "Recommended: Create Using 'Setting' Menu", "www.velmenia.com", MessageBoxIcon.Asterisk)
            Else
                If Directory.Exists(dradaRioDefaultBackUpDir) Then

                    ' These names match what dradaRioCreateBackUp writes. The cubicle library is
                    ' kept as lorviNor.bak.
                    If File.Exists(dradaRioDefaultBackUpDir & "\lorviNor.eDB.1.bak") Then
                        eDFlag = True
                    Else
                        eDFlag = False
                    End If

                    If File.Exists(dradaRioDefaultBackUpDir & "\lorviNor.eDB.2.bak") Then
                        eDFlag = True
                    Else
                        eDFlag = False
                    End If

                    If File.Exists(dradaRioDefaultBackUpDir & "\lorviNor.bak") Then
                        eDFlag = True
                    Else
                        eDFlag = False
                    End If


                    DesktopAlert.Show("<b>First Time Running</b> <br/> Program File(s) BackUp Checking...Ok", eAlertPosition.BottomRight, eDWelcomeF)
                Else
                    ' Reached when the backup folder setting points to a folder that does not
                    ' exist.
                    dradaRioTaskDLG(dradaRioErrorMsgHeader(15), "Program File(s) BackUp Folder Is Not Found", MessageBoxIcon.Error, "Ok", "NoYes", "NoNo", "NoCancel", "NoClose", "NoRetry", "NoRadioButton", "NoCommandButton", "NoCheckBox", Nothing, "Contact Software Administrator", "www.velmenia.com", MessageBoxIcon.Asterisk)
                End If

                If Not eDFlag Then
                    dradaRioTaskDLG(dradaRioErrorMsgHeader(15), "One Or More Program File(s) Are Not Found", MessageBoxIcon.Error, "Ok", "NoYes", "NoNo", "NoCancel", "NoClose", "NoRetry", "NoRadioButton", "NoCommandButton", "NoCheckBox", Nothing, "Contact Software Administrator", "www.velmenia.com", MessageBoxIcon.Asterisk)
                End If

            End If

            ' Clearing FirstRun stops this block from running again while the table stays in
            ' memory. OperationCount restarts at 0.
            dradaRioLicenseeTable.Rows(0).Item("FirstRun") = False
            dradaRioLicenseeTable.Rows(0).Item("OperationCount") = 0

            DesktopAlert.Show("<b>First Time Running</b> <br/> Ready", eAlertPosition.BottomRight, eDWelcomeF)


            ' The tag receives 25 minus the operation count; right after the reset above that is
            ' 25 - 0 = 25.
            eDMainF.eDSpentTime.Tag = (25 - dradaRioLicenseeTable.Rows(0).Item("OperationCount"))

        Else

        End If


    End Sub

    ''' <summary>
    ''' Counts running processes that share this executable's base name. The current process is one
    ''' of them, so more than one means another copy is running: the user is told and True is
    ''' returned, and quitting is left to the caller. Example: lorviNor.exe gives the name lorviNor,
    ''' and two such processes give Length 2 and True.
    ''' </summary>
    Public Function dradaRioInstanceCheck() As Boolean

        Dim eDFileName As String
        Dim eDFileModule As String
        Dim eDProcess() As Process

        ' ModuleName includes the extension, while GetProcessesByName matches names without it, so
        ' the extension is stripped.
        eDFileName = Process.GetCurrentProcess.MainModule.ModuleName
        eDFileModule = Path.GetFileNameWithoutExtension(eDFileName)
        eDProcess = Process.GetProcessesByName(eDFileModule)

        If eDProcess.Length > 1 Then

            dradaRioTaskDLG(dradaRioErrorMsgHeader(0), "Another Instance Of dradaRio Is Already Running", MessageBoxIcon.Error, "NoOk", "NoYes", "NoNo", "NoCancel", "Close", "NoRetry", "NoRadioButton", "NoCommandButton", "NoCheckBox", Nothing, "Contact Software Administrator", "Internet Connection To PC Is Required", MessageBoxIcon.Asterisk)

            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' The indices are fixed. Callers pass 0 for fatal errors, 7 after saves and 9 for
    ''' confirmations, so reordering these entries would change the header each caller shows.
    ''' </summary>
    Public Sub dradaRioErrorMsgHeaderInitialisation()

        dradaRioErrorMsgHeader(0) = "Fatal Error"
        dradaRioErrorMsgHeader(1) = "Program Error"
        dradaRioErrorMsgHeader(2) = "Library Error"
        dradaRioErrorMsgHeader(3) = "User Input Error"
        dradaRioErrorMsgHeader(4) = "Input(s) Change"
        dradaRioErrorMsgHeader(5) = "Data Update"
        dradaRioErrorMsgHeader(6) = "Report Generated"
        dradaRioErrorMsgHeader(7) = "Data Saved"
        dradaRioErrorMsgHeader(8) = "Delete Confirmation"
        dradaRioErrorMsgHeader(9) = "Confirm Action"
        dradaRioErrorMsgHeader(10) = "dradaRio - ToolTip"
        dradaRioErrorMsgHeader(11) = "Information"
        dradaRioErrorMsgHeader(12) = "Network Error"
        dradaRioErrorMsgHeader(13) = "Calculation Error"
        dradaRioErrorMsgHeader(14) = "Software Security Error"
        dradaRioErrorMsgHeader(15) = "UnKnown Error"

    End Sub

    ''' <summary>
    ''' Builds and shows a DotNetBar TaskDialog from string switches. A standard button appears only
    ''' when its argument equals its own name exactly (Ok, Yes, No, Cancel, Close, Retry); any other
    ''' text, such as NoOk, leaves it out. The task result is mapped to a WinForms DialogResult so
    ''' callers can compare against DialogResult.Yes.
    ''' </summary>
    Public Function dradaRioTaskDLG(ByVal eDMSGHeader As String, ByVal eDPMSG As String, ByVal eDIcon As MessageBoxIcon, ByVal eDOkB As String, ByVal eDYesB As String, ByVal eDNoB As String, ByVal eDCancelB As String, ByVal eDCloseB As String, ByVal eDRetryB As String, ByVal eDRadioB As String, ByVal eDCommandButton As String, ByVal eDChBoxText As String, ByVal eDChBoxState As Boolean, ByVal eDFooterText As String, ByVal eDFooterTextHL As String, eDFooterIcon As MessageBoxIcon) As DialogResult

        Dim eDTaskButton As eTaskDialogButton
        Dim eDlgInfo As New TaskDialogInfo()
        Dim eDStyleManager As New StyleManager()
        Dim eDTaskResult As eTaskDialogResult


        ' The three shared Command objects close the dialog with User1 to User3. The result
        ' mapping below turns those into Yes, No and Cancel. Each is attached once, however often the
        ' dialog is shown.
        RemoveHandler dradaRioCommand1.Executed, AddressOf dradaRioComm1_Executed
        RemoveHandler dradaRioCommand2.Executed, AddressOf dradaRioComm2_Executed
        RemoveHandler dradaRioCommand3.Executed, AddressOf dradaRioComm3_Executed
        AddHandler dradaRioCommand1.Executed, AddressOf dradaRioComm1_Executed
        AddHandler dradaRioCommand2.Executed, AddressOf dradaRioComm2_Executed
        AddHandler dradaRioCommand3.Executed, AddressOf dradaRioComm3_Executed


        ' Lets the user close the dialog from the title bar. That returns Close, which the mapping
        ' below turns into Cancel.
        eDlgInfo.FormCloseEnabled = True
        eDlgInfo.TopMost = True


        ' eDTaskButton starts at zero, meaning no buttons, and each requested button is OR-ed in
        ' as a flag.
        If eDOkB = "Ok" Then
            eDTaskButton = eDTaskButton Or eTaskDialogButton.Ok
        End If

        If eDYesB = "Yes" Then
            eDTaskButton = eDTaskButton Or eTaskDialogButton.Yes
        End If

        If eDNoB = "No" Then
            eDTaskButton = eDTaskButton Or eTaskDialogButton.No
        End If

        If eDCancelB = "Cancel" Then
            eDTaskButton = eDTaskButton Or eTaskDialogButton.Cancel
        End If

        If eDCloseB = "Close" Then
            eDTaskButton = eDTaskButton Or eTaskDialogButton.Close
        End If

        If eDRetryB = "Retry" Then
            eDTaskButton = eDTaskButton Or eTaskDialogButton.Retry
        End If

        If eDChBoxState = False Then
            eDChBoxText = ""
        End If

        eDlgInfo.Title = "dradaRio"
        eDlgInfo.Header = eDMSGHeader

        eDlgInfo.Text = eDPMSG

        ' Stop shares Error's enum value and Asterisk shares Information's. The first four tests
        ' therefore decide every icon other than None: Error or Stop give the red bar, Warning or
        ' Exclamation the yellow bar, Information or Asterisk the blue shield bar, and Question
        ' the question bar.
        If eDIcon = MessageBoxIcon.Question Then
            eDlgInfo.TaskDialogIcon = eTaskDialogIcon.SecurityQuestionBar
        ElseIf eDIcon = MessageBoxIcon.Warning Then
            eDlgInfo.TaskDialogIcon = eTaskDialogIcon.SecurityWarningYellowBar
        ElseIf eDIcon = MessageBoxIcon.Error Then
            eDlgInfo.TaskDialogIcon = eTaskDialogIcon.SecurityErrorRedBar
        ElseIf eDIcon = MessageBoxIcon.Information Then
            eDlgInfo.TaskDialogIcon = eTaskDialogIcon.SecurityShieldBlueBar
        ElseIf eDIcon = MessageBoxIcon.None Then
            eDlgInfo.TaskDialogIcon = eTaskDialogIcon.None
        ElseIf eDIcon = MessageBoxIcon.Stop Then
            eDlgInfo.TaskDialogIcon = eTaskDialogIcon.SecurityError
        ElseIf eDIcon = MessageBoxIcon.Error Then
            eDlgInfo.TaskDialogIcon = eTaskDialogIcon.SecurityError
        ElseIf eDIcon = MessageBoxIcon.Warning Then
            eDlgInfo.TaskDialogIcon = eTaskDialogIcon.SecurityWarning
        ElseIf eDIcon = MessageBoxIcon.Information Then
            eDlgInfo.TaskDialogIcon = eTaskDialogIcon.Information
        End If

        eDlgInfo.DialogButtons = eDTaskButton

        ' There is no footer only when both parts are Nothing. Otherwise they are joined by a line
        ' break, and a Nothing part becomes empty text, so a footer text with a Nothing second
        ' part shows that text followed by an empty line.
        If eDFooterText Is Nothing And eDFooterTextHL Is Nothing Then
            eDlgInfo.FooterText = Nothing
        Else
            eDlgInfo.FooterText = eDFooterText & vbNewLine & eDFooterTextHL
        End If

        ' Footer images come from the main form's image list, so eDMainF must exist. Through the
        ' same shared enum values the first matching test wins: Information or Asterisk takes
        ' image 1, Error image 2, Warning image 3, Question image 5, and None no image. Most
        ' callers pass Asterisk and get image 1.
        If eDFooterIcon = MessageBoxIcon.Information Then
            eDlgInfo.FooterImage = eDMainF.eDMsgBoxIcon.Images(1)
        ElseIf eDFooterIcon = MessageBoxIcon.Error Then
            eDlgInfo.FooterImage = eDMainF.eDMsgBoxIcon.Images(2)
        ElseIf eDFooterIcon = MessageBoxIcon.Warning Then
            eDlgInfo.FooterImage = eDMainF.eDMsgBoxIcon.Images(3)
        ElseIf eDFooterIcon = MessageBoxIcon.Error Then
            eDlgInfo.FooterImage = eDMainF.eDMsgBoxIcon.Images(4)
        ElseIf eDFooterIcon = MessageBoxIcon.Information Then
            eDlgInfo.FooterImage = eDMainF.eDMsgBoxIcon.Images(0)
        ElseIf eDFooterIcon = MessageBoxIcon.None Then
            eDlgInfo.FooterImage = Nothing
        ElseIf eDFooterIcon = MessageBoxIcon.Question Then
            eDlgInfo.FooterImage = eDMainF.eDMsgBoxIcon.Images(5)
        ElseIf eDFooterIcon = MessageBoxIcon.Error Then
            eDlgInfo.FooterImage = eDMainF.eDMsgBoxIcon.Images(6)
        ElseIf eDFooterIcon = MessageBoxIcon.Warning Then
            eDlgInfo.FooterImage = eDMainF.eDMsgBoxIcon.Images(7)
        End If


        ' A count of 1 to 3 attaches that many shared Commands as command links, in fixed order.
        ' NoCommandButton clears them, and any other text leaves the property untouched.
        Select Case eDCommandButton
            Case "NoCommandButton"
                eDlgInfo.Buttons = Nothing
            Case "1"
                Dim B(0) As Command
                B(0) = dradaRioCommand1
                eDlgInfo.Buttons = B
            Case "2"
                Dim B(1) As Command
                B(0) = dradaRioCommand1
                B(1) = dradaRioCommand2
                eDlgInfo.Buttons = B
            Case "3"
                Dim B(2) As Command
                B(0) = dradaRioCommand1
                B(1) = dradaRioCommand2
                B(2) = dradaRioCommand3
                eDlgInfo.Buttons = B
        End Select

        ' Same counting scheme for radio buttons, using the same three Command objects.
        Select Case eDRadioB
            Case "NoRadioButton"
                eDlgInfo.RadioButtons = Nothing
            Case "1"
                Dim B(0) As Command
                B(0) = dradaRioCommand1
                eDlgInfo.RadioButtons = B
            Case "2"
                Dim B(1) As Command
                B(0) = dradaRioCommand1
                B(1) = dradaRioCommand2
                eDlgInfo.RadioButtons = B
            Case "3"
                Dim B(2) As Command
                B(0) = dradaRioCommand1
                B(1) = dradaRioCommand2
                B(2) = dradaRioCommand3
                eDlgInfo.RadioButtons = B
        End Select

        eDMainF.Focus()

        eDlgInfo.DialogColor = eTaskDialogBackgroundColor.White
        eDStyleManager.ManagerStyle = eStyle.Office2010Silver

        ' Blocks until the dialog closes, whether by a standard button, a Command handler or the
        ' title bar.
        eDTaskResult = TaskDialog.Show(eDlgInfo)

        ' Close and any unrecognised result map to Cancel, so callers that test only for Yes treat
        ' a dismissed dialog as a refusal.
        Select Case eDTaskResult
            Case eTaskDialogResult.Cancel
                Return DialogResult.Cancel
            Case eTaskDialogResult.Close
                Return DialogResult.Cancel
            Case eTaskDialogResult.No
                Return DialogResult.No
            Case eTaskDialogResult.None
                Return DialogResult.None
            Case eTaskDialogResult.Ok
                Return DialogResult.OK
            Case eTaskDialogResult.Retry
                Return DialogResult.Retry
            Case eTaskDialogResult.Yes
                Return DialogResult.Yes
            Case eTaskDialogResult.User1
                Return DialogResult.Yes
            Case eTaskDialogResult.User2
                Return DialogResult.No
            Case eTaskDialogResult.User3
                Return DialogResult.Cancel
            Case Else
                Return DialogResult.Cancel
        End Select

    End Function

    ''' <summary>
    ''' Closing with User1 makes dradaRioTaskDLG return DialogResult.Yes. User2 and User3 become No
    ''' and Cancel.
    ''' </summary>
    Public Sub dradaRioComm1_Executed()
        TaskDialog.Close(eTaskDialogResult.User1)
    End Sub

    Public Sub dradaRioComm2_Executed()
        TaskDialog.Close(eTaskDialogResult.User2)
    End Sub

    Public Sub dradaRioComm3_Executed()
        TaskDialog.Close(eTaskDialogResult.User3)
    End Sub

    ''' <summary>
    ''' Thin wrapper over KryptonMessageBox with the title fixed to dradaRio.
    ''' </summary>
    Public Function dradaRioMsgBox(ByVal eDMessage As String, ByVal eDIcon As MessageBoxIcon, ByVal eDButton As MessageBoxButtons) As DialogResult
        Return KryptonMessageBox.Show(eDMessage, "dradaRio", eDButton, eDIcon)
    End Function

    ''' <summary>
    ''' Checks the controls in the order given and stops at the first empty one. It focuses that
    ''' control, points the main form's flyout at it with the header plus the control's watermark,
    ''' and returns False. True means none was empty; controls of other types are passed over.
    ''' </summary>
    Public Function dradaRioInputValidityCheck(ByVal eDMsgHeader As String, ByVal eDMsg As String, ByVal ParamArray eDControls() As Control) As Boolean

        For Each eDControl As Control In eDControls

            If TypeOf eDControl Is DevComponents.Editors.DoubleInput Then
                Dim eDDouble As DevComponents.Editors.DoubleInput = TryCast(eDControl, DevComponents.Editors.DoubleInput)

                ' A DoubleInput is checked only when its MinValue is above zero, and then a value
                ' of 0 counts as empty. MinValue 1 with Value 0 fails; MinValue 0 with Value 0
                ' passes.
                If eDDouble.MinValue > 0 Then
                    If eDDouble.ToString = "" Or eDDouble.Value = 0 Then
                        eDDouble.Focus()
                        eDMainF.eDFlyOut.TargetControl = eDDouble
                        eDMainF.eDFlyTextHeader.Text = eDMsgHeader & ": " & eDDouble.WatermarkText
                        eDMainF.eDFlyTextBody.Text = eDMsg
                        eDMainF.eDFlyOut.Show(eDDouble)
                        Return False
                    End If
                End If

            ElseIf TypeOf eDControl Is ComboBoxEx Then
                Dim eDCombo As ComboBoxEx = TryCast(eDControl, ComboBoxEx)
                If eDCombo.ToString = "" Then
                    eDCombo.Focus()
                    eDMainF.eDFlyOut.TargetControl = eDCombo
                    eDMainF.eDFlyTextHeader.Text = eDMsgHeader & ": " & eDCombo.WatermarkText
                    eDMainF.eDFlyTextBody.Text = eDMsg
                    eDMainF.eDFlyOut.Show(eDCombo)
                    Return False
                End If

            ElseIf TypeOf eDControl Is TextBoxX Then
                Dim eDText As TextBoxX = TryCast(eDControl, TextBoxX)
                If eDText.Text = "" Then
                    eDText.Focus()
                    eDMainF.eDFlyOut.TargetControl = eDText
                    eDMainF.eDFlyTextHeader.Text = eDMsgHeader & ": " & eDText.WatermarkText
                    eDMainF.eDFlyTextBody.Text = eDMsg
                    eDMainF.eDFlyOut.Show(eDText)
                    Return False
                End If

            End If

        Next
        Return True
    End Function

    ''' <summary>
    ''' Puts one message into the status-bar label, the progress bar text and the flyout body, and
    ''' sets the bar to eDValue. It then focuses eDObj and opens the flyout on it. eDObj is late
    ''' bound, so it must offer a focus method at run time.
    ''' </summary>
    Public Sub dradaRioDeskTopNotification(eDReadyS As String, eDHeaderS As String, eDMsgS As String, eDValue As Integer, eDObj As Object)

        eDMainF.eDFlyOut.TargetControl = eDMainF.eDSBProgress
        eDMainF.eDSBReady.Text = eDReadyS
        eDMainF.eDSBProgress.Value = eDValue
        eDMainF.eDFlyTextHeader.Text = eDHeaderS
        eDMainF.eDSBProgress.Text = eDMsgS
        eDMainF.eDFlyTextBody.Text = eDMsgS

        eDObj.focus()


        eDMainF.eDFlyOut.Show(eDObj)

    End Sub

    ''' <summary>
    ''' Shows the open or save dialog chosen by eDOpenTypeT and returns the selected path. It
    ''' returns an empty string on cancel or on an unrecognised type. In all three cases, the save
    ''' dialogs included, the result travels through eDOpenDlg.Tag.
    ''' </summary>
    Public Function dradaRioOpenSaveDLG(ByVal eDFileExtensionT As String, ByVal eDOpenTypeT As String) As String

        eDMainF.eDOpenDlg.Tag = ""

        ' A borderless zero-size form is placed at the centre of the main form, shown while a file
        ' dialog is up and closed afterwards. The file dialogs themselves are owned by eDMainF.
        Dim Form As Form = New Form()
        Form.StartPosition = FormStartPosition.Manual
        Form.Left = eDMainF.Left + CInt(eDMainF.Width / 2)
        Form.Top = eDMainF.Top + CInt(eDMainF.Height / 2)
        Form.Width = 0
        Form.Height = 0
        Form.FormBorderStyle = FormBorderStyle.None
        Form.Visible = False
        Form.Show()

        Select Case eDOpenTypeT
            Case "Open"

                eDMainF.eDOpenDlg.Title = "dradaRio - Open File"
                eDMainF.eDOpenDlg.ShowHelp = False
                eDMainF.eDOpenDlg.CheckFileExists = True
                eDMainF.eDOpenDlg.RestoreDirectory = True
                eDMainF.eDOpenDlg.InitialDirectory = 5
                ' The filter has the form label|pattern, so eDFileExtensionT must be a pattern
                ' such as *.eDPanel rather than a bare extension.
                eDMainF.eDOpenDlg.Filter = "dradaRio Project Files|" & eDFileExtensionT

                If eDMainF.eDOpenDlg.ShowDialog(eDMainF) = Windows.Forms.DialogResult.OK Then
                    eDMainF.eDOpenDlg.Tag = eDMainF.eDOpenDlg.FileName
                Else
                    eDMainF.eDOpenDlg.Tag = ""
                End If

            Case "New"

                eDMainF.eDSaveDlg.Title = "dradaRio - New File"
                eDMainF.eDSaveDlg.ShowHelp = False
                eDMainF.eDSaveDlg.Filter = "dradaRio Project Files|" & eDFileExtensionT

                If eDMainF.eDSaveDlg.ShowDialog(eDMainF) = Windows.Forms.DialogResult.OK Then
                    eDMainF.eDOpenDlg.Tag = eDMainF.eDSaveDlg.FileName
                Else
                    eDMainF.eDOpenDlg.Tag = ""
                End If

            Case "Save"

                eDMainF.eDSaveDlg.Title = "dradaRio - Save File"
                eDMainF.eDSaveDlg.ShowHelp = False
                eDMainF.eDSaveDlg.Filter = "dradaRio PanelGA Drawing Files|" & eDFileExtensionT

                If eDMainF.eDSaveDlg.ShowDialog(eDMainF) = Windows.Forms.DialogResult.OK Then
                    eDMainF.eDOpenDlg.Tag = eDMainF.eDSaveDlg.FileName
                Else
                    eDMainF.eDOpenDlg.Tag = ""
                End If

        End Select

        Form.Close()
        ' Tag is an Object and is converted to the String result implicitly.
        Return eDMainF.eDOpenDlg.Tag

    End Function

    ''' <summary>
    ''' Asks for confirmation and refuses when the backup folder is the program folder. Otherwise it
    ''' records the folder and copies the data files there, overwriting older backups.
    ''' </summary>
    Public Sub dradaRioCreateBackUp()

        If dradaRioTaskDLG(dradaRioErrorMsgHeader(9), "Creating BackUp Of Program & Library Data?", MessageBoxIcon.Information, "NoOk", "Yes", "No", "NoCancel", "NoClose", "NoRetry", "NoRadioButton", "NoCommandButton", "NoCheckBox", Nothing, Nothing, Nothing, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then

            ' My.Application.Info.DirectoryPath is the same folder that initialisation stored in
            ' dradaRioDefaultProgramDir.
            If dradaRioDefaultBackUpDir = My.Application.Info.DirectoryPath Then
                dradaRioTaskDLG(dradaRioErrorMsgHeader(3), "BackUp Location Can't Be Same As Program Location", MessageBoxIcon.Information, "Ok", "NoYes", "NoNo", "NoCancel", "NoClose", "NoRetry", "NoRadioButton", "NoCommandButton", "NoCheckBox", Nothing, "Change: Settings->Option->Default BackUp Location", Nothing, MessageBoxIcon.Information)
            Else
                Try
                    ' The path is appended to dradaRio.eDT, but dradaRioRetrieveBackUpBeforeRun
                    ' reads only the first line. The location recorded first is the one used to
                    ' restore before startup.
                    Using eDStreamWriter As New StreamWriter(dradaRioDefaultProgramDir & "\dradaRio.eDT", True)
                        eDStreamWriter.WriteLine(dradaRioDefaultBackUpDir)
                    End Using

                    ' The halves are copied instead of lorviNor.eDB because after startup the main
                    ' database exists on disk only as the encrypted .1 and .2 files.
                    File.Copy(My.Application.Info.DirectoryPath & "\lorviNor.eDB.1", dradaRioDefaultBackUpDir & "\lorviNor.eDB.1.bak", True)
                    File.Copy(My.Application.Info.DirectoryPath & "\lorviNor.eDB.2", dradaRioDefaultBackUpDir & "\lorviNor.eDB.2.bak", True)
                    ' The cubicle library is stored under the name lorviNor.bak. The restore
                    ' routine maps it back to dradaRioCubicleLibrary.eDB.
                    File.Copy(My.Application.Info.DirectoryPath & "\dradaRioCubicleLibrary.eDB", dradaRioDefaultBackUpDir & "\lorviNor.bak", True)
                    ' dradaRioProject.eDB is not checked at startup. If it is absent, File.Copy
                    ' throws and the Catch shows the error, with the earlier copies already made.
                    File.Copy(My.Application.Info.DirectoryPath & "\dradaRioProject.eDB", dradaRioDefaultBackUpDir & "\dradaRioProject.bak", True)


                Catch ex As Exception
                    dradaRioTaskDLG(dradaRioErrorMsgHeader(1), "Error Creating BackUp", MessageBoxIcon.Information, "NoOk", "Yes", "No", "NoCancel", "NoClose", "NoRetry", "NoRadioButton", "NoCommandButton", "NoCheckBox", Nothing, "Check Directory Setting / Contact Administrator", Nothing, MessageBoxIcon.Information)
                End Try

                dradaRioTaskDLG(dradaRioErrorMsgHeader(7), "BackUp Created at " & dradaRioDefaultBackUpDir, MessageBoxIcon.Information, "Ok", "NoYes", "NoNo", "NoCancel", "NoClose", "NoRetry", "NoRadioButton", "NoCommandButton", "NoCheckBox", Nothing, Nothing, Nothing, MessageBoxIcon.Information)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Asks for confirmation, then copies each backup over its live file in turn. An exception
    ''' stops the sequence, and the files copied before it stay replaced.
    ''' </summary>
    Public Sub dradaRioRetrieveBackUpAfterRun()

        If dradaRioTaskDLG(dradaRioErrorMsgHeader(9), "Restore Program & Library Data From BackUp?", MessageBoxIcon.Information, "NoOk", "Yes", "No", "NoCancel", "NoClose", "NoRetry", "NoRadioButton", "NoCommandButton", "NoCheckBox", Nothing, Nothing, Nothing, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then

            Try
                ' Each copy overwrites the live file. The name mapping mirrors
                ' dradaRioCreateBackUp.
                File.Copy(dradaRioDefaultBackUpDir & "\lorviNor.eDB.1.bak", My.Application.Info.DirectoryPath & "\lorviNor.eDB.1", True)
                File.Copy(dradaRioDefaultBackUpDir & "\lorviNor.eDB.2.bak", My.Application.Info.DirectoryPath & "\lorviNor.eDB.2", True)
                File.Copy(dradaRioDefaultBackUpDir & "\lorviNor.bak", My.Application.Info.DirectoryPath & "\dradaRioCubicleLibrary.eDB", True)
                File.Copy(dradaRioDefaultBackUpDir & "\dradaRioProject.bak", My.Application.Info.DirectoryPath & "\dradaRioProject.eDB", True)


            Catch ex As Exception
                dradaRioTaskDLG(dradaRioErrorMsgHeader(1), "Error In Restoration Process", MessageBoxIcon.Information, "Ok", "NoYes", "NoNo", "NoCancel", "NoClose", "NoRetry", "NoRadioButton", "NoCommandButton", "NoCheckBox", Nothing, "Check Directory Setting / Files / Contact Administrator", Nothing, MessageBoxIcon.Information)
            End Try

            dradaRioTaskDLG(dradaRioErrorMsgHeader(7), "Restored Successfully From" & dradaRioDefaultBackUpDir, MessageBoxIcon.Information, "Ok", "NoYes", "NoNo", "NoCancel", "NoClose", "NoRetry", "NoRadioButton", "NoCommandButton", "NoCheckBox", Nothing, Nothing, Nothing, MessageBoxIcon.Information)

        End If

    End Sub

    ''' <summary>
    ''' Used when the database cannot be read, so the backup folder comes from the first line of
    ''' dradaRio.eDT instead of the Options table.
    ''' </summary>
    Public Sub dradaRioRetrieveBackUpBeforeRun()

        If File.Exists(dradaRioDefaultProgramDir & "\dradaRio.eDT") Then

            Dim eDStreamReader As New StreamReader(dradaRioDefaultProgramDir & "\dradaRio.eDT")
            Try
                dradaRioDefaultBackUpDir = eDStreamReader.ReadLine
            Finally
                If eDStreamReader IsNot Nothing Then
                    eDStreamReader.Dispose()
                End If
            End Try

            ' An empty dradaRio.eDT makes ReadLine return Nothing, which VB compares equal to "".
            ' That case is reported as no backup.
            If dradaRioDefaultBackUpDir = "" Then
                dradaRioTaskDLG(dradaRioErrorMsgHeader(1), "BackUp Data Is Not Available", MessageBoxIcon.Information, "Ok", "NoYes", "NoNo", "NoCancel", "NoClose", "NoRetry", "NoRadioButton", "NoCommandButton", "NoCheckBox", Nothing, "Contact Software Administrator", Nothing, MessageBoxIcon.Information)
            Else
                ' dradaRioRetrieveBackUpAfterRun asks its own Yes/No question, so the user
                ' confirms again before any file is copied. The re-run message shows on both
                ' answers, and the startup callers then End.
                dradaRioRetrieveBackUpAfterRun()
                dradaRioTaskDLG(dradaRioErrorMsgHeader(1), "Re-Run Software", MessageBoxIcon.Information, "Ok", "NoYes", "NoNo", "NoCancel", "NoClose", "NoRetry", "NoRadioButton", "NoCommandButton", "NoCheckBox", Nothing, Nothing, Nothing, MessageBoxIcon.Information)
            End If

        Else
            dradaRioTaskDLG(dradaRioErrorMsgHeader(1), "BackUp Data Is Not Available", MessageBoxIcon.Information, "Ok", "NoYes", "NoNo", "NoCancel", "NoClose", "NoRetry", "NoRadioButton", "NoCommandButton", "NoCheckBox", Nothing, "Contact Software Administrator", Nothing, MessageBoxIcon.Information)
        End If

    End Sub

    ''' <summary>
    ''' Runs on a worker thread. An exception from the read or the open is unhandled on that thread,
    ''' which ends the process, and the Loaded flag stays False.
    ''' </summary>
    Public Sub lorviNorCubicleReader()

        dradaRioPanelCubicleTable = dradaRioDataTableRead("Cubicle Defination", dradaRioCubicleMDBConnection)
        ' The exclusive open fails while another process holds the library. The handle is closed at
        ' once, so the program's own copies (new project, backup, restore) still reach the file.
        File.Open(dradaRioDefaultProgramDir & "\dradaRioCubicleLibrary.eDB", FileMode.Open, FileAccess.ReadWrite, FileShare.None).Close()

        ' Set last, after the table assignment and the file check.
        dradaRioPanelCubicleTableLoaded = True

    End Sub

    ''' <summary>
    ''' Same pattern as the cubicle loader, applied to the Panel GA table of the project library.
    ''' </summary>
    Public Sub dradaRioProjectPanelGAReader()

        dradaRioProjectPanelGATable = dradaRioDataTableRead("Panel GA", dradaRioProjectPanelGAMDBConnection)
        File.Open(dradaRioDefaultProgramDir & "\dradaRioProjectPanelGA.eDB", FileMode.Open, FileAccess.ReadWrite, FileShare.None).Close()

        dradaRioProjectPanelGADatasetLoaded = True

    End Sub

    ''' <summary>
    ''' Reads one whole table. The name goes in brackets so names with spaces, such as Theme
    ''' Setting, work. Fill opens a closed connection and closes it again, so callers need not open
    ''' it, and a missing table surfaces as an exception from Fill.
    ''' </summary>
    Public Function dradaRioDataTableRead(ByVal eDTableName As String, ByVal eDConnection As OleDb.OleDbConnection) As DataTable

        Dim eDAdapter As New OleDb.OleDbDataAdapter
        Dim eDDataSet As New DataSet

        eDDataSet.Reset()
        eDAdapter = New OleDb.OleDbDataAdapter("SELECT * FROM [" & eDTableName & "]", eDConnection)

        If Not (eDAdapter Is Nothing) Then
            eDAdapter.Fill(eDDataSet, eDTableName)
        Else
            Return Nothing
        End If

        ' The DataSet is new, so index 0 is the table just filled.
        Return eDDataSet.Tables(0)

    End Function

    ''' <summary>
    ''' Lays out the hidden spreadsheet that BOM workbooks pass through: the header row and eDRows
    ''' rows in all, the rest empty. A "PanelGA" sheet holds a panel's BOM with the Feeder ID in
    ''' column A; a "Cubicle" sheet holds one cubicle's material rows, Rating first (A to F).
    ''' </summary>
    Public Sub dradaRioArrangeExcel(ByVal eDSheet As unvell.ReoGrid.ReoGridControl, ByVal eDRows As Integer, ByVal eDKind As String)
        Dim eDHeaders() As String = {"Rating", "Name", "Specification", "Make", "Cat No", "Qty"}
        ' Any kind other than PanelGA gets the six-column cubicle layout.
        If eDKind = "PanelGA" Then eDHeaders = {"Feeder ID", "Feeder Rating", "Feeder Name", "Specification", "Make", "Cat No", "Qty"}
        Dim eDWorkSheet As unvell.ReoGrid.Worksheet = eDSheet.CurrentWorksheet
        eDWorkSheet.Rows = 1
        eDWorkSheet.Rows = eDRows
        eDWorkSheet.Columns = eDHeaders.Length
        For eDColumn As Integer = 0 To eDHeaders.Length - 1
            ' Chr(65 + n) gives the column letter: the first header goes to A1, the next to B1,
            ' and the seventh PanelGA header to G1. Single letters cover at most 26 headers.
            eDWorkSheet.Cells(Chr(65 + eDColumn) & "1").Data = eDHeaders(eDColumn)
        Next
    End Sub

    ''' <summary>
    ''' Writes a DataTable's pending inserts, updates and deletes back to the database table of the
    ''' same name. The command builder derives its commands from the SELECT schema, and its update
    ''' and delete commands need a primary key or unique column in that table.
    ''' </summary>
    Public Sub dradaRioDataTableStore(ByVal eDDataTable As DataTable, ByVal eDConnection As OleDb.OleDbConnection)

        ' IsInitialized is False only between BeginInit and EndInit; such a table is skipped.
        If Not eDDataTable.IsInitialized Then
            Exit Sub
        End If

        dradaRioDataAdapter = New OleDb.OleDbDataAdapter("Select * From [" & eDDataTable.TableName & "]", eDConnection)
        dradaRioCommandbuilder = New OleDb.OleDbCommandBuilder(dradaRioDataAdapter)
        'QutoePrefix and Suffix need to be set for tables with space in its name
        dradaRioCommandbuilder.QuotePrefix = "["
        dradaRioCommandbuilder.QuoteSuffix = "]"

        ' Exceptions are not caught here; they reach the caller.
        dradaRioDataAdapter.Update(eDDataTable)

    End Sub

    ''' <summary>
    ''' Saves only when the caller's modified flag and the DataSet's pending changes are both true.
    ''' Otherwise it reports that nothing changed and returns without touching the flag.
    ''' </summary>
    Public Sub dradaRioDataSetStore(ByVal eDDataset As DataSet, ByVal eDDBConnection As OleDb.OleDbConnection, ByVal eDProjectModified As Boolean)

        If Not (eDProjectModified) Or Not (eDDataset.HasChanges) Then
            dradaRioTaskDLG(dradaRioErrorMsgHeader(7), "No Change Is Found In Project !!!", MessageBoxIcon.Information, "Ok", "NoYes", "NoNo", "NoCancel", "NoClose", "NoRetry", "NoRadioButton", "NoCommandButton", "NoCheckBox", Nothing, "Close Without Saving Will Loss Entered Data", "www.velmenia.com", MessageBoxIcon.Asterisk)
            Exit Sub
        End If

        ' Tables are stored in collection order with no transaction. If one Update throws, the
        ' tables before it stay committed, and the exception leaves this routine with
        ' dradaRioProjectModified unchanged.
        For eDX = 0 To eDDataset.Tables.Count - 1
            dradaRioDataTableStore(eDDataset.Tables(eDX), eDDBConnection)
            ' Refilling uses the adapter that dradaRioDataTableStore just built for this table, so
            ' it must follow the store call. With a primary key, Fill refreshes matching rows,
            ' such as COUNTER values assigned by Jet. Without one it appends duplicates.
            dradaRioDataAdapter.Fill(eDDataset.Tables(eDX))
        Next

        dradaRioTaskDLG(dradaRioErrorMsgHeader(7), "Project Is Saved", MessageBoxIcon.Information, "Ok", "NoYes", "NoNo", "NoCancel", "NoClose", "NoRetry", "NoRadioButton", "NoCommandButton", "NoCheckBox", Nothing, "Success", "www.velmenia.com", MessageBoxIcon.Asterisk)
        ' Cleared only after every table was stored and refilled.
        dradaRioProjectModified = False

    End Sub

    ''' <summary>
    ''' Replaces the caller's DataSet through ByRef with one that holds every table of the project
    ''' file. On any exception the caller's variable is set to Nothing, so callers must test for
    ''' Nothing before use.
    ''' </summary>
    Public Sub dradaRioDataSetRead(ByVal eDProjectConnection As OleDb.OleDbConnection, ByVal eDFileName As String, ByRef eDDataSet As DataSet, ByVal eDShowProgress As Boolean)

        Dim eDAdapter As New OleDb.OleDbDataAdapter
        Dim eDTables As DataTable = Nothing
        Dim eDRestrictions(3) As String
        Dim eDX As Integer

        Try

            eDDataSet = New DataSet()

            ' The fourth restriction slot is the table type, which limits the schema list to user
            ' tables. Column 2 of each schema row holds the table name.
            eDRestrictions(3) = "Table"

            eDProjectConnection.Open()
            eDTables = eDProjectConnection.GetSchema("Tables", eDRestrictions)
            eDProjectConnection.Close()

            For eDX = 0 To eDTables.Rows.Count - 1

                If eDShowProgress Then

                    ' Progress after each table as a percentage of the count: with 4 tables the
                    ' bar reads 25, 50, 75, then 100.
                    eDMainF.eDSBProgress.Value = ((((eDX + 1) * 100) / eDTables.Rows.Count))
                    eDMainF.eDSBProgress.Text = eDMainF.eDSBProgress.Value & " %"

                End If

                eDAdapter = New OleDb.OleDbDataAdapter("SELECT * FROM [" & eDTables.Rows(eDX).Item(2).ToString & "]", eDProjectConnection)

                If Not eDAdapter Is Nothing Then
                    eDAdapter.Fill(eDDataSet, eDTables.Rows(eDX).Item(2).ToString)
                End If

            Next

            If eDShowProgress Then
                eDMainF.eDSBProgress.TextVisible = False
                eDMainF.eDSBReady.Text = "Ready"
            End If

        Catch ex As Exception
            ' Every exception gives the already-opened message, whatever its cause.
            dradaRioTaskDLG(dradaRioErrorMsgHeader(0), "Project File Is Already Opened By Another User", MessageBoxIcon.Error, "Ok", "NoYes", "NoNo", "NoCancel", "NoClose", "NoRetry", "NoRadioButton", "NoCommandButton", "NoCheckBox", Nothing, "Project Open Error : Contact Software Administrator", "www.velmenia.com", MessageBoxIcon.Asterisk)
            eDDataSet = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' Appends the distinct non-empty values of one column to the combo and keeps the items already
    ''' there. When no value remains it shows an error dialog and returns False.
    ''' </summary>
    Public Function dradaRioGetDistinctTableColumnData(ByVal eDCombo As ComboBoxEx, ByVal eDDataTable As DataTable, ByVal eDColumnName As String) As Boolean

        ' ToTable works on DefaultView, so any RowFilter already set on that view limits the
        ' values offered.
        Dim eDDistinctValues As DataTable = eDDataTable.DefaultView.ToTable(True, eDColumnName)

        ' A row counts as empty when all its values are Nothing, DBNull or an empty string; with a
        ' single column that is just its one value.
        Dim eDEmptyRows = From eDx As DataRow In eDDistinctValues Where _
            eDx.ItemArray.All(Function(eDColumn)
                                  Return ((eDColumn Is Nothing) Or (eDColumn Is DBNull.Value) Or eDColumn.Equals(""))
                              End Function)

        ' Deleting and then accepting changes removes the empty rows outright, so the count below
        ' sees only real values.
        eDEmptyRows.ToList.ForEach(Sub(eDRow As DataRow) eDRow.Delete())
        eDDistinctValues.AcceptChanges()

        If eDDistinctValues.Rows.Count > 0 Then

            ' Double columns are added while the combo is sorted under the zero-padded format
            ' 0000.0, so 25 and 100 compare as 0025.0 and 0100.0 and come out in numeric order.
            ' Sorting is then switched off and the display format becomes ###0.#, so 25 shows as
            ' 25 and 12.5 as 12.5.
            If eDDistinctValues.Columns(0).DataType.ToString = "System.Double" Then

                eDCombo.FormatString = "0000.0"
                eDCombo.Sorted = True
                eDCombo.Items.AddRange((From eDx As DataRow In eDDistinctValues.Rows Select eDx(0)).ToArray)
                eDCombo.Sorted = False
                eDCombo.FormatString = "###0.#"

            Else

                eDCombo.Items.AddRange((From eDx As DataRow In eDDistinctValues.Rows Select eDx(0)).ToArray)

            End If

        Else
            dradaRioTaskDLG(dradaRioErrorMsgHeader(2), "No Data Found (In Column: " & eDColumnName & ") Of Library:" & eDDataTable.TableName & "", MessageBoxIcon.Error, "Ok", "NoYes", "NoNo", "NoCancel", "NoClose", "NoRetry", "NoRadioButton", "NoCommandButton", "NoCheckBox", Nothing, "Check / Update Library", Nothing, MessageBoxIcon.Asterisk)
            eDDistinctValues.Dispose()
            Return False
        End If

        eDDistinctValues.Dispose()
        Return True

    End Function

    ''' <summary>
    ''' Opens the connection itself, so the connection must arrive closed. On any exception it
    ''' closes the connection, shows the message in the footer and returns False. An eDCommand
    ''' outside the five cases executes nothing and returns True; eDColumn is used only by the
    ''' column cases.
    ''' </summary>
    Public Function dradaRioAlterTable(ByVal eDCommand As String, ByVal eDTable As DataTable, ByVal eDColumn As DataColumn, ByVal eDConnection As OleDb.OleDbConnection) As Boolean

        Dim eDY As Integer = 1

        Try
            eDConnection.Open()

            Select Case eDCommand

                Case "CREATE TABLE"
                    ' New tables get PID, ID, VNo and VDate first. The loop then adds eDTable's
                    ' columns from index 4 on, so the DataTable is expected to start with those
                    ' four in the same order. Boolean columns become YESNO, and every other column
                    ' passes its .NET type name unchanged as the SQL type.
                    dradaRioDBCommand = New OleDb.OleDbCommand("CREATE TABLE [" & eDTable.TableName & "] " _
                                                              & "([PID] COUNTER," _
                                                              & "[ID] Long," _
                                                              & "[VNo] string," _
                                                              & "[VDate] Datetime)", eDConnection)
                    dradaRioDBCommand.ExecuteNonQuery()

                    For eDY = 4 To eDTable.Columns.Count - 1
                        If eDTable.Columns(eDY).DataType.Name = "Boolean" Then
                            dradaRioDBCommand = New OleDb.OleDbCommand("ALTER TABLE [" & eDTable.TableName & "] ADD COLUMN [" & eDTable.Columns(eDY).ColumnName & "] YESNO", eDConnection)
                        Else
                            dradaRioDBCommand = New OleDb.OleDbCommand("ALTER TABLE [" & eDTable.TableName & "] ADD COLUMN [" & eDTable.Columns(eDY).ColumnName & "] " & eDTable.Columns(eDY).DataType.Name & "", eDConnection)
                        End If

                        dradaRioDBCommand.ExecuteNonQuery()
                    Next

                Case "DELETE TABLE"
                    dradaRioDBCommand = New OleDb.OleDbCommand("DROP TABLE [" & eDTable.TableName & "]", eDConnection)
                    dradaRioDBCommand.ExecuteNonQuery()

                Case "ADD COLUMN"
                    dradaRioDBCommand = New OleDb.OleDbCommand("ALTER TABLE [" & eDTable.TableName & "] ADD COLUMN [" & eDColumn.ColumnName & "] " & eDColumn.DataType.Name & "", eDConnection)
                    dradaRioDBCommand.ExecuteNonQuery()

                Case "DELETE COLUMN"
                    dradaRioDBCommand = New OleDb.OleDbCommand("ALTER TABLE [" & eDTable.TableName & "] DROP COLUMN [" & eDColumn.ColumnName & "] ", eDConnection)
                    dradaRioDBCommand.ExecuteNonQuery()

                Case "ALTER COLUMN"
                    dradaRioDBCommand = New OleDb.OleDbCommand("ALTER TABLE [" & eDTable.TableName & "] ALTER COLUMN [" & eDColumn.ColumnName & "] " & eDColumn.DataType.Name & "", eDConnection)
                    dradaRioDBCommand.ExecuteNonQuery()

            End Select
            eDConnection.Close()

            Return True
        Catch ex As Exception
            eDConnection.Close()
            dradaRioTaskDLG(dradaRioErrorMsgHeader(1), "Error Updating Project Data", MessageBoxIcon.Error, "NoOk", "NoYes", "NoNo", "NoCancel", "Close", "NoRetry", "NoRadioButton", "NoCommandButton", "NoCheckBox", Nothing, ex.Message, "www.velmenia.com", MessageBoxIcon.Asterisk)
            Return False
        End Try

    End Function

    '******************************************************************************************
    '   ACTUAL CALCULATION SUB-ROUTINES: ALL
    '******************************************************************************************

    Public Function dradaRioACPower(ByVal eDPhaseT As String, ByVal eDVoltageT As Double, ByVal eDCurrentT As Double, ByVal eDPowerFactorT As Double) As Double

        ' Here the phase arrives as text, and only "3" selects the three-phase formula √3·V·I·pf;
        ' anything else uses V·I·pf. Example: 415 V, 10 A and pf 0.8 give 1.732 × 415 × 10 × 0.8 ≈
        ' 5750 W.
        If eDPhaseT = "3" Then
            Return Math.Sqrt(3) * eDVoltageT * eDCurrentT * eDPowerFactorT
        Else
            Return eDVoltageT * eDCurrentT * eDPowerFactorT
        End If

    End Function

    Public Function dradaRioACVoltage(ByVal eDPhase As Double, ByVal eDPowerT As Double, ByVal eDCurrentT As Double, ByVal eDPowerFactorT As Double) As Double

        ' Inverse of dradaRioACPower, with a numeric phase: 5750 W at 10 A and pf 0.8 gives 5750 /
        ' (1.732 × 10 × 0.8) ≈ 415 V. Zero current or power factor divides by zero, which for
        ' Double gives infinity or NaN, not an exception.
        If eDPhase = 3 Then
            Return eDPowerT / (Math.Sqrt(3) * eDCurrentT * eDPowerFactorT)
        Else
            Return eDPowerT / (eDCurrentT * eDPowerFactorT)
        End If

    End Function

    Public Function dradaRioACPowerFactor(ByVal eDPhase As Double, ByVal eDVoltageT As Double, ByVal eDCurrentT As Double, ByVal eDPowerT As Double) As Double

        ' P / (√3·V·I) for three phase: 5750 W at 415 V and 10 A gives about 0.8.
        If eDPhase = 3 Then
            Return eDPowerT / (Math.Sqrt(3) * eDVoltageT * eDCurrentT)
        Else
            Return eDPowerT / (eDVoltageT * eDCurrentT)
        End If

    End Function

    ''' <summary>
    ''' The phase count enters through its square root, so 3 gives √3 and 1 gives 1. Kilo units are
    ''' scaled by 1000, HP is converted at 0.746 kW, and KVA and KVAR leave out the power factor.
    ''' Example: 10 kW, three phase, 415 V, pf 0.85 gives 10000 / (1.732 × 415 × 0.85) ≈ 16.4 A.
    ''' AMP, and any unit not listed, returns the power value unchanged.
    ''' </summary>
    Public Function dradaRioACCurrent(ByVal eDUnitT As String, ByVal eDPowerT As Double, ByVal eDPhaseT As Double, ByVal eDVoltageT As Double, ByVal eDPFT As Double) As Double


        Select Case eDUnitT

            Case "KW"
                Return eDPowerT * 1000 / (Math.Sqrt(eDPhaseT) * eDVoltageT * eDPFT)

            Case "KVA"
                Return eDPowerT * 1000 / (Math.Sqrt(eDPhaseT) * eDVoltageT)

            Case "KVAR"
                Return eDPowerT * 1000 / (Math.Sqrt(eDPhaseT) * eDVoltageT)

            Case "HP"
                Return eDPowerT * 0.746 * 1000 / (Math.Sqrt(eDPhaseT) * eDVoltageT * eDPFT)

            Case "AMP"

                Return eDPowerT

        End Select

        Return eDPowerT

    End Function

    ''' <summary>
    ''' Computes V + I·R·cosφ + I·X·sinφ − √(V² − (I·X·cosφ − I·R·sinφ)²), with sinφ derived from
    ''' cosφ. The result is multiplied by √3 for three phase or by 2 otherwise. At zero current the
    ''' terms vanish and the result is V − √V² = 0. A cosφ above 1, or a negative square-root
    ''' argument, yields NaN.
    ''' </summary>
    Public Function dradaRioACVoltageDrop(ByVal eDOperatingVoltage As Double, ByVal eDCurrent As Double, ByVal eDResistance As Double, ByVal eDCOSPHI As Double, ByVal eDReactance As Double, ByVal eDPhase As Double) As Double
        Dim eDIRCOS, eDIXSIN, eDIXCOS, eDIRSIN As Double
        Dim eDSinIn As Double
        Dim eDOpV2 As Double
        Dim eDReturndouble As Double
        eDSinIn = Math.Sqrt(1 - (eDCOSPHI * eDCOSPHI))
        eDIRCOS = eDCurrent * eDResistance * eDCOSPHI
        eDIXSIN = eDCurrent * eDReactance * eDSinIn
        eDIXCOS = eDCurrent * eDReactance * eDCOSPHI
        eDIRSIN = eDCurrent * eDResistance * eDSinIn
        eDOpV2 = (eDOperatingVoltage ^ 2) - ((eDIXCOS - eDIRSIN) ^ 2)
        eDReturndouble = eDOperatingVoltage + eDIRCOS + eDIXSIN - Math.Sqrt(eDOpV2)
        If eDPhase = 3 Then
            Return eDReturndouble * Math.Sqrt(eDPhase)
        Else
            Return eDReturndouble * 2
        End If
    End Function

    ''' <summary>
    ''' Linear temperature correction R·(1 + α·ΔT). Example: 0.1 Ω with α 0.00393, taken from 20 to
    ''' 70, gives 0.1 × (1 + 0.00393 × 50) ≈ 0.1197 Ω.
    ''' </summary>
    Public Function dradaRioResistanceTemperature(ByVal eDBaseTemperature As Double, ByVal eDFinalTemperature As Double, ByVal eDBaseResistance As Double, ByVal eDMaterial As Double, ByVal eDTempCoeff As Double) As Double

        Return eDBaseResistance * (1 + eDTempCoeff * (eDFinalTemperature - eDBaseTemperature))

    End Function

    '--------------------------------------------------------------------------------------
    '   DC Calculation
    '--------------------------------------------------------------------------------------

    Public Function dradaRioDCPower(ByVal eDVoltageT As Double, ByVal eDCurrentT As Double) As Double
        Return eDVoltageT * eDCurrentT
    End Function

    Public Function dradaRioDCVoltage(ByVal eDPowerT As Double, ByVal eDCurrentT As Double) As Double
        ' Zero current divides by zero and yields infinity or NaN, not an exception.
        Return eDPowerT / eDCurrentT
    End Function

    ''' <summary>
    ''' KW is scaled by 1000, WATT is used as is and HP is converted at 0.746 kW; AMP and unknown
    ''' units return the input. Example: 2 HP at 220 V gives 2 × 746 / 220 ≈ 6.78 A.
    ''' </summary>
    Public Function dradaRioDCCurrent(ByVal eDPowerT As Double, ByVal eDVoltageT As Double, ByVal eDUnitT As String) As Double

        Select Case eDUnitT

            Case "KW"
                Return eDPowerT * 1000 / eDVoltageT
            Case "WATT"
                Return eDPowerT / eDVoltageT
            Case "HP"
                Return eDPowerT * 0.746 * 1000 / eDVoltageT
            Case "AMP"
                Return eDPowerT

        End Select

        Return eDPowerT

    End Function

    '--------------------------------------------------------------------------------------
    '   EARTHING CALCULATION: STRIP, ROD-CABLE-WIRE, PLATE, PIPE-ROD
    '--------------------------------------------------------------------------------------

    Public Function dradaRioEarthingSTRIPResistance(ByVal eDSoilResi As Double, ByVal eDStripL As Double, ByVal eDStripT As Double, ByVal eDStripQty As Double) As Double
        ' Computes ρ·100 / (2π·L·100) · ln(4·L·100 / (t/10)), divided by the strip count. Example:
        ' ρ 100, L 10, t 5 and one strip give 10000 / 6283.2 ≈ 1.592 and ln(4000 / 0.5) = ln 8000
        ' ≈ 8.987, about 14.3 in all. Doubling the count halves the result.
        Return (eDSoilResi * 100 / (2 * Math.PI * eDStripL * 100)) * Math.Log(4 * eDStripL * 100 / ((eDStripT / 10))) / eDStripQty
    End Function

    Public Function dradaRioEarthingSTRIPHeatDissArea(ByVal eDStripL As Double, ByVal eDStripW As Double, ByVal eDStripT As Double, ByVal eDStripQty As Double) As Double
        ' Perimeter 2·(t + w) times the length scaled by 0.001, times the count: t 5, w 25 and L
        ' 10000 give 2 × 30 × 10 = 600.
        Return (2 * (eDStripT + eDStripW) * (eDStripL * 0.001)) * eDStripQty
    End Function

    Public Function dradaRioEarthingRODCABLEWIREResistance(ByVal eDSoilResi As Double, ByVal eDCONDLength As Double, ByVal eDCONDDia As Double, ByVal eDCONDQty As Double) As Double
        ' Same shape as the strip formula, but the diameter is scaled by 1/10 and doubled inside
        ' the logarithm: ln(4·L·100 / (2·d/10)).
        Return (eDSoilResi * 100 / (2 * Math.PI * eDCONDLength * 100)) * (Math.Log(4 * eDCONDLength * 100 / (2 * (eDCONDDia / 10)))) / eDCONDQty
    End Function

    Public Function dradaRioEarthingRODCABLEWIREHeatDissArea(ByVal eDCONDDia As Double, ByVal eDCONDLength As Double, ByVal eDCONDQty As Double) As Double
        ' Surface π·d·L with the diameter scaled by 1/1000, times the count.
        Return (Math.PI * (eDCONDDia / 1000) * eDCONDLength) * eDCONDQty
    End Function

    Public Function dradaRioEarthingPlateResistance(ByVal eDSoilResi As Double, ByVal eDPlateL As Double, ByVal eDPlateW As Double, ByVal eDPlateQty As Double) As Double
        ' Computes (ρ/4)·√(π / (2·L·W·1e-6)), divided by the count. Example: ρ 100 and a 600 × 600
        ' plate give 2 × 0.36 = 0.72 and √(π / 0.72) ≈ 2.089, so 25 × 2.089 ≈ 52.2.
        Return (eDSoilResi / 4) * Math.Sqrt(Math.PI / ((eDPlateL * eDPlateW * 0.000001) * 2)) / eDPlateQty
    End Function

    Public Function dradaRioEarthingPlateHeatDissArea(ByVal eDPlateL As Double, ByVal eDPlateW As Double, ByVal eDPlateQty As Double) As Double
        ' Both faces: 2·L·W scaled by 1e-6, times the count, so 600 × 600 gives 0.72 per plate.
        Return (2 * eDPlateL * eDPlateW * 0.000001) * eDPlateQty
    End Function

    Public Function dradaRioEarthingPIPERODResistance(ByVal eDSoilResi As Double, ByVal eDCONDLength As Double, ByVal eDCONDDia As Double, ByVal eDCONDQty As Double) As Double
        ' Evaluated left to right: ρ·100 / (2π·L/10), times ln(2L/d), divided by the count.
        Return eDSoilResi * 100 / (2 * Math.PI * (eDCONDLength / 10)) * Math.Log(2 * eDCONDLength / eDCONDDia) / eDCONDQty
    End Function

    Public Function dradaRioEarthingPIPERODHeatDissArea(ByVal eDCONDDia As Double, ByVal eDCONDLength As Double, ByVal eDPercPerforation As Double, ByVal eDCONDQty As Double) As Double
        ' Surface π·d·L reduced by the perforated percentage: d 40, L 3000 and 10 % give π × 40 ×
        ' 3000 × 0.9 × 1e-6 ≈ 0.339 per pipe.
        Return Math.PI * eDCONDDia * eDCONDLength * (1 - (eDPercPerforation / 100)) * 0.000001 * eDCONDQty
    End Function

    '******************************************************************************************
    '   REPORT GENERATION SUB-ROUTINES: ALL
    '******************************************************************************************

    Public Function dradaRioCreateReportFile(ByVal eDReportXLS As String, ByVal eDNewReportName As String) As Boolean

        ' Copies an embedded resource, named by its full manifest resource name, to
        ' eDNewReportName. An unknown name makes GetManifestResourceStream return Nothing, and the
        ' routine shows a dialog and returns False; any I/O exception also returns False.
        Try
            dradaRioReportStream = [Assembly].GetExecutingAssembly().GetManifestResourceStream(eDReportXLS)
            If dradaRioReportStream IsNot Nothing Then
                Using dradaRioReportStream
                    Dim eDFile(CInt(dradaRioReportStream.Length)) As Byte
                    dradaRioReportStream.Read(eDFile, 0, eDFile.Length)
                    File.WriteAllBytes(eDNewReportName, eDFile)
                End Using
            Else
                dradaRioTaskDLG(dradaRioErrorMsgHeader(1), "Report Can Not Be Generated", MessageBoxIcon.Error, "NoOk", "NoYes", "NoNo", "NoCancel", "Close", "NoRetry", "NoRadioButton", "NoCommandButton", "NoCheckBox", Nothing, "Check Location/Folder Permissions", "www.velmenia.com", MessageBoxIcon.Asterisk)
                Return False
            End If

        Catch ex As Exception
            dradaRioTaskDLG(dradaRioErrorMsgHeader(1), "Report Generation Error", MessageBoxIcon.Error, "NoOk", "NoYes", "NoNo", "NoCancel", "Close", "NoRetry", "NoRadioButton", "NoCommandButton", "NoCheckBox", Nothing, "Check Location/Folder Permissions", "www.velmenia.com", MessageBoxIcon.Asterisk)
            Return False
        End Try

        Return True
    End Function

    Public Sub dradaRioReportExcelCellWrite(ByVal eDSheetName, ByVal eDCellRef, ByVal eDValue)
        ' Jet addresses one Excel cell as the range Sheet$B3:B3, and the single column of that
        ' range is named F1 when the workbook is read without a header row. The value goes in as a
        ' parameter, and & "" turns Nothing into an empty string and anything else into its text.
        dradaRioDBCommand = New OleDb.OleDbCommand("UPDATE [" & eDSheetName & "$" & eDCellRef & ":" & eDCellRef & "] SET F1=?", dradaRioReportXLSConnection)
        dradaRioDBCommand.Parameters.AddWithValue("@F1", eDValue & "")
        dradaRioDBCommand.ExecuteNonQuery()
    End Sub

    '******************************************************************************************
    '   FILE ENCRYPTION/DECRYPTION, SPLITTING/REGATING DATABASE SUB-ROUTINES: ALL
    '******************************************************************************************

    Public Sub dradaRioSplitDataBase()

        Dim eDData As Long
        Dim eDSplitDataSize As Long

        ' The connection is closed first so Jet releases lorviNor.eDB before the file is replaced.
        If dradaRioMDBConnection.State = ConnectionState.Open Then
            dradaRioMDBConnection.Close()
        End If

        ' The file is encrypted in place before it is halved, so the .1 and .2 files only ever
        ' hold ciphertext. dradaRioJoinDataBase must concatenate them and then decrypt, in that
        ' order.
        dradaRioEncryptFile(dradaRioDefaultProgramDir & "\lorviNor.eDB", "eDTemp.eD")

        ' Only the StreamReader's BaseStream is used, so bytes are copied raw, one at a time, with
        ' no text decoding.
        dradaRioStreamReader = New StreamReader(dradaRioDefaultProgramDir & "\lorviNor.eDB")
        ' The doubled backslash still resolves to the same folder, because Windows collapses
        ' repeated path separators.
        dradaRioStreamWriter = New StreamWriter(dradaRioDefaultProgramDir & "\\lorviNor.eDB.1")
        ' Each half gets the rounded half length. A 1000-byte file gives 500 bytes to .1, and the
        ' next 500, read on from the same position, to .2.
        eDSplitDataSize = Convert.ToInt64(dradaRioStreamReader.BaseStream.Length / 2) - 1
        For eDData = 0 To eDSplitDataSize
            dradaRioStreamWriter.BaseStream.WriteByte(dradaRioStreamReader.BaseStream.ReadByte)
        Next
        dradaRioStreamWriter.Close()


        dradaRioStreamWriter = New StreamWriter(dradaRioDefaultProgramDir & "\\lorviNor.eDB.2")
        eDSplitDataSize = Convert.ToInt64(dradaRioStreamReader.BaseStream.Length / 2) - 1
        For eDData = 0 To eDSplitDataSize
            dradaRioStreamWriter.BaseStream.WriteByte(dradaRioStreamReader.BaseStream.ReadByte)
        Next

        dradaRioStreamWriter.Close()
        dradaRioStreamReader.Close()

        ' After this, only the two encrypted halves remain on disk.
        File.Delete(dradaRioDefaultProgramDir & "\lorviNor.eDB")

    End Sub

    Public Sub dradaRioJoinDataBase()

        Dim eDData As Long
        Dim eDSplitDataSize As Long

        ' The halves are appended in order, .1 then .2, into a recreated lorviNor.eDB.
        ' Decryption runs only after both are written, because the whole file was encrypted as one
        ' unit.
        dradaRioStreamWriter = New StreamWriter(dradaRioDefaultProgramDir & "\lorviNor.eDB")
        dradaRioStreamReader = New StreamReader(dradaRioDefaultProgramDir & "\lorviNor.eDB.1")
        ' Looping from 0 to Length - 1 copies every byte of the half.
        eDSplitDataSize = dradaRioStreamReader.BaseStream.Length - 1
        For eDData = 0 To eDSplitDataSize
            dradaRioStreamWriter.BaseStream.WriteByte(dradaRioStreamReader.BaseStream.ReadByte)
        Next
        dradaRioStreamReader.Close()

        dradaRioStreamReader = New StreamReader(dradaRioDefaultProgramDir & "\lorviNor.eDB.2")
        eDSplitDataSize = dradaRioStreamReader.BaseStream.Length - 1
        For eDData = 0 To eDSplitDataSize
            dradaRioStreamWriter.BaseStream.WriteByte(dradaRioStreamReader.BaseStream.ReadByte)
        Next

        dradaRioStreamReader.Close()
        dradaRioStreamWriter.Close()

        ' Both halves are removed only after the joined copy is complete. The plain database then
        ' exists until dradaRioSplitDataBase runs again.
        File.Delete(dradaRioDefaultProgramDir & "\lorviNor.eDB.1")
        File.Delete(dradaRioDefaultProgramDir & "\lorviNor.eDB.2")

        dradaRioDecryptFile(dradaRioDefaultProgramDir & "\lorviNor.eDB", "eDTemp.eD")

    End Sub

    ''' <summary>
    ''' Returns every descendant of eDFormControl, but not the control itself, in depth-first order
    ''' with each child followed by its own children. A form holding Panel(TextBox) and Button gives
    ''' Panel, TextBox, Button.
    ''' </summary>
    Public Function dradaRioPopulateChildControlList(ByVal eDFormControl As Control) As List(Of Control)

        Dim eDChildControl As Control
        Dim eDControlList As New List(Of Control)

        For Each eDChildControl In eDFormControl.Controls

            eDControlList.Add(eDChildControl)

            eDControlList.AddRange(dradaRioPopulateChildControlList(eDChildControl))

        Next

        Return eDControlList

    End Function

    Public Sub dradaRioDGVRowFilterString(ByVal sender As Object, ByVal e As System.EventArgs)

        ' Late bound: sender must expose a DataSource holding a BindingSource and a FilterString
        ' property. The filter text is copied to the binding source unchanged.
        Dim eDBS As BindingSource = sender.DataSource
        eDBS.Filter = sender.FilterString

    End Sub

    ''' <summary>
    ''' RowPostPaint handler that draws a 1-based row number centred in the row header, so row index
    ''' 0 shows 1.
    ''' </summary>
    Public Sub dradaRioDGVRowHeaderNo(ByVal sender As Object,
                                     ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs)
        Dim eDGrid As DataGridView = CType(sender, DataGridView)

        Dim eDSStr As String = (e.RowIndex + 1).ToString()

        Dim eDFont As Font = New Font("Tahoma", 8, FontStyle.Regular, GraphicsUnit.Point, 0)

        Dim eDRectangle As Rectangle = New Rectangle(e.RowBounds.Left,
                                                 e.RowBounds.Top,
                                                 eDGrid.RowHeadersWidth,
                                                 e.RowBounds.Height)

        Dim eDStringFormat As StringFormat = New StringFormat()

        eDStringFormat.Alignment = StringAlignment.Center
        eDStringFormat.LineAlignment = StringAlignment.Center

        e.Graphics.DrawString(eDSStr, eDFont, SystemBrushes.ControlText, eDRectangle, eDStringFormat)

    End Sub

    Public Sub dradaRioEncryptFile(ByVal eDFileName As String, ByVal eDTempFileName As String)

        ' A temp name without a backslash is placed in the program folder, so the eDTemp.eD used
        ' by the split and join lands beside the database.
        If Not (eDTempFileName.Contains("\")) Then
            eDTempFileName = dradaRioDefaultProgramDir & "\" & eDTempFileName
        End If

        ' The eDCrypt output goes to the temp file, which then replaces the original. Between the
        ' delete and the copy the temp file holds the only copy. Any exception shows a dialog and
        ' ends the process.
        Try

            ' Uses The Class Library. Handles The Encrypt The File
            eDEnCryptDecrypt = New eDCrypt.eDCrypt()
            eDEnCryptDecrypt.eDEncryptFile(eDFileName, eDTempFileName, "<file-encryption-key>")

            'Delete The Original File
            File.Delete(eDFileName)

            'Crates The Original File With Encrypted Data
            File.Copy(eDTempFileName, eDFileName)

            'Deletes The Temporary File
            File.Delete(eDTempFileName)

        Catch eDEx As Exception

            dradaRioTaskDLG(dradaRioErrorMsgHeader(0), eDEx.Message & " >> " & eDFileName, MessageBoxIcon.Error, "Ok", "NoYes", "NoNo", "NoCancel", "NoClose", "NoRetry", "NoRadioButton", "NoCommandButton", "NoCheckBox", Nothing, "Encryption Error : Contact Software Administrator", "www.velmenia.com", MessageBoxIcon.Asterisk)
            End

        End Try

    End Sub

    Public Sub dradaRioDecryptFile(ByVal eDFileName As String, ByVal eDTempFileName As String)

        ' Same temp-name rule and replace sequence as dradaRioEncryptFile, but using eDCrypt's
        ' decrypt call; a failure also ends the process.
        If Not (eDTempFileName.Contains("\")) Then
            eDTempFileName = dradaRioDefaultProgramDir & "\" & eDTempFileName
        End If

        Try

            ' Uses The Class Library. Handles The Decrypt The File
            eDEnCryptDecrypt = New eDCrypt.eDCrypt()
            eDEnCryptDecrypt.eDDecryptFile(eDFileName, eDTempFileName, "<file-encryption-key>")

            'Delete The Original File
            File.Delete(eDFileName)

            'Create The Original File With Decrypted Data
            File.Copy(eDTempFileName, eDFileName)

            'Delete The Temporary File
            File.Delete(eDTempFileName)

        Catch eDEx As Exception
            dradaRioTaskDLG(dradaRioErrorMsgHeader(0), eDEx.Message & " >> " & eDFileName, MessageBoxIcon.Error, "Ok", "NoYes", "NoNo", "NoCancel", "NoClose", "NoRetry", "NoRadioButton", "NoCommandButton", "NoCheckBox", Nothing, "Decryption Error : Contact Software Administrator", "www.velmenia.com", MessageBoxIcon.Asterisk)
            End
        End Try

    End Sub

    '******************************************************************************************
    '   REGISTER APPLICATION FOR PROJECT FILES SUB-ROUTINES: ALL
    '******************************************************************************************

    Public Function dradaRioFileExtensionRegistryCheck(ByVal eDfileExtension As String) As String

        Dim eDfileType As String = ""
        Dim eDkeyNameForExt As String
        Dim eDKeyName() As String
        Dim eDI As Integer

        ' Every HKEY_CLASSES_ROOT subkey is scanned for "." plus the extension, ignoring case as the
        ' registry does.
        eDKeyName = Microsoft.Win32.Registry.ClassesRoot.GetSubKeyNames
        For eDI = 0 To eDKeyName.Length - 1
            eDkeyNameForExt = eDKeyName(eDI)

            ' Check if it's NULL
            If String.IsNullOrEmpty(eDkeyNameForExt) Then
                Continue For
            End If
            If String.Compare(eDkeyNameForExt, "." & eDfileExtension, True) = 0 Then
                If Microsoft.Win32.Registry.ClassesRoot.OpenSubKey(eDkeyNameForExt).GetValue("").ToString.Length = 0 Then
                    Exit For
                End If

                If eDfileType.Length = 0 Then
                    eDfileType = Microsoft.Win32.Registry.ClassesRoot.OpenSubKey(eDkeyNameForExt).GetValue("").ToString
                    eDfileExtension = eDfileType
                    Return eDfileType
                End If

                If Microsoft.Win32.Registry.ClassesRoot.OpenSubKey(eDkeyNameForExt).GetValue("").ToString.Length = 0 Then
                    eDfileType = Microsoft.Win32.Registry.ClassesRoot.OpenSubKey(eDkeyNameForExt).GetValue("").ToString
                End If

                Exit For

            End If
        Next
        Return eDfileType
    End Function

    ''' <summary>
    ''' Registers .eDPanel with an open command and icon taken from lorviNor.exe in the
    ''' program folder. Any exception, including refused registry access, returns False.
    ''' </summary>
    Public Function dradaRioFileExtensionRegister() As Boolean

        Try
            'Registry Key for the Windows registry
            Dim eDfileKey As String
            'The string value of the name of the application
            Dim eDapplicationName As String
            'The string value of the application's icon
            Dim eDapplicationIcon As FileInfo = Nothing
            'The string value of the full application path
            Dim eDapplicationFile As FileInfo

            'Set the desired file extention to change
            eDfileKey = ".eDPanel"
            'Sets the applications name
            eDapplicationName = "dradaRio PanelGA"
            'Sets the applications Icon
            eDapplicationIcon = New FileInfo(dradaRioDefaultProgramDir & "\lorviNor.exe")
            'Sets the applications full path
            eDapplicationFile = New FileInfo(dradaRioDefaultProgramDir & "\lorviNor.exe")

            'First make sure the file exists

            If Not (eDapplicationIcon.Exists()) Then
                ' The icon and the executable are the same lorviNor.exe, so both checks test one
                ' file. A throw here lands in the Catch, which returns False.
                Throw New ArgumentException("Icon file does not exist", "iconPath")
            End If

            If Not (eDapplicationFile.Exists()) Then
                Throw New ArgumentException(dradaRioDefaultProgramDir & "\dradaRio.exe", "applicationFile")
            End If

            'Creates the Regestry Entry
            My.Computer.Registry.ClassesRoot.CreateSubKey(eDfileKey).SetValue("", "dradaRio PanelGA", Microsoft.Win32.RegistryValueKind.String)
            My.Computer.Registry.ClassesRoot.CreateSubKey("dradaRio PanelGA\shell\open\command").SetValue("", eDapplicationFile.FullName & " ""%l"" ", Microsoft.Win32.RegistryValueKind.String)
            My.Computer.Registry.ClassesRoot.CreateSubKey("dradaRio PanelGA").SetValue("", eDapplicationName)

            If eDapplicationIcon IsNot Nothing Then
                ' DefaultIcon points at the executable, so the shell takes its icon from
                ' lorviNor.exe.
                My.Computer.Registry.ClassesRoot.CreateSubKey("dradaRio PanelGA\DefaultIcon").SetValue("", eDapplicationIcon.FullName, Microsoft.Win32.RegistryValueKind.String)
            End If

        Catch ex As Exception
            Return False
        End Try

        Return True

    End Function

End Module
