Imports System.Data.OleDb
Imports System.IO
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Metro
Imports System.IO.Compression
Imports DevComponents.DotNetBar.Controls
Imports ComponentFactory.Krypton.Navigator
Imports DevComponents.Editors
Imports DevComponents.DotNetBar.Rendering
Imports eDCrypt
Imports Microsoft.Win32
Imports System.Data.OleDb.OleDbDataAdapter
Imports System.Security.AccessControl
Imports System.Security.Principal
Imports System.Reflection
Imports System.Diagnostics
''' <summary>
''' Shared helpers and state for the setup program: reading Access tables through OleDb, showing
''' messages through one task-dialog wrapper, checking and writing registry entries, granting folder
''' rights, encrypting files and making backups. The program database is kept on disk as an
''' encrypted file cut into two halves. dradaRioJoinDatabase rebuilds and decrypts it, and
''' dradaRioSplitDataBase encrypts and cuts it again, so code that touches the database must sit
''' between a join and a split on the same folder. Both of them reuse the module's StreamReader and
''' StreamWriter fields. Dialog headers come from dradaRioErrorMsgHeader, so
''' dradaRioErrorMsgHeaderInitialisation must run before the first dialog is shown.
''' </summary>
Module eDPanelSGlobal

#Region "*** dradaRio Global Variables ***"

#Region "*** Public Global Variables ***"


    ''' <summary>
    ''' Sixteen slots, 0 to 15. dradaRioErrorMsgHeaderInitialisation fills 0 to 14, so slot 15 stays
    ''' Nothing. Callers pick a header by index, such as 0 for a fatal error or 7 after a save.
    ''' </summary>
    Public dradaRioErrorMsgHeader(15) As String
    ''' <summary>
    ''' These three commands are the custom buttons and radio buttons that dradaRioTaskDLG can add.
    ''' Executing one closes the dialog with User1, User2 or User3.
    ''' </summary>
    Public dradaRioCommand1 As New DevComponents.DotNetBar.Command
    Public dradaRioCommand2 As New DevComponents.DotNetBar.Command
    Public dradaRioCommand3 As New DevComponents.DotNetBar.Command
    ''' <summary>
    ''' Nothing until it is assigned. dradaRioSplitDataBase reads its State, so it must be assigned
    ''' before a split.
    ''' </summary>
    Public dradaRioMainConnection As OleDbConnection
    Public dradaRioTempConnection As OleDbConnection
    Public dradaRioDBCommand As OleDbCommand
    ''' <summary>
    ''' Shared by dradaRioSplitDataBase and dradaRioJoinDatabase, which leave both closed but still
    ''' assigned.
    ''' </summary>
    Public dradaRioStreamWriter As StreamWriter
    Public dradaRioStreamReader As StreamReader
    Public dradaRioDataTable As DataTable
    Public dradaRioDataTableContent As DataTable
    Public dradaRioLicenseeNameFromWeb As String
    Public dradaRioModulesListFromWeb As String
    Public dradaRioSoftwareIDT As String
    ''' <summary>
    ''' Replaced with a new instance on each encrypt or decrypt call.
    ''' </summary>
    Private eDEnCryptDecrypt As eDCrypt.eDCrypt

#End Region


#Region "***** dradaRio Global Functions *****"
#Region "*** Database Functions ***"

#Region "*** dradaRioDataTableRead ***"
    ''' <summary>
    ''' Reads a whole table into a new DataTable. The name is wrapped in brackets with any ]
    ''' doubled, so Panel]Data becomes [Panel]]Data] and stays one identifier. Fill opens a closed
    ''' connection and closes it again, so the caller may pass the connection closed.
    ''' </summary>
    Function dradaRioDataTableRead(ByVal eDTableName As String,
                            ByVal eDConnection As OleDbConnection) As DataTable

        Dim eDDataAdapter As New OleDbDataAdapter
        Dim eDDataSet As New DataSet

        eDDataSet.Reset()
        eDDataAdapter = New OleDbDataAdapter("SELECT * FROM [" +
                                             eDTableName.Replace("]", "]]") + "]",
                                             eDConnection)
        If eDDataAdapter Is Nothing Then
            Return Nothing
        Else
            ' The DataSet is new and empty, so the table Fill creates here is the only one, and
            ' Tables(0) below is that table.
            eDDataAdapter.Fill(eDDataSet, eDTableName)
        End If
        Return eDDataSet.Tables(0)
    End Function
#End Region

#End Region

#Region "*** Message Box, Error Handling Functions ###dradaRio ToolTip###"

#Region "dradaRioErrorMsgHeaderInitialisation"
    ''' <summary>
    ''' Fills the fixed titles used as dialog headers. Callers depend on these indices, so moving a
    ''' title to another index changes every dialog that uses it.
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
    End Sub
#End Region

#Region "dradaRioTaskDLG"
    ''' <summary>
    ''' Wraps the DotNetBar TaskDialog behind MessageBox-like arguments and returns a Windows Forms
    ''' DialogResult. Each standard button is switched on only by its exact word ("Ok", "Yes", "No",
    ''' "Cancel", "Close", "Retry"). Any other string, such as the "NoYes" that callers pass, leaves
    ''' it off. eDRadioB and eDCommandButton take "1", "2" or "3" to add that many of the shared
    ''' commands. For example, "Ok" with "NoYes" and "NoNo" gives a single OK button, and pressing
    ''' it returns DialogResult.OK.
    ''' </summary>
    Public Function dradaRioTaskDLG(ByVal eDMSGHeader As String, ByVal eDPMSG As String,
                                  ByVal eDIcon As System.Windows.Forms.MessageBoxIcon,
                                  ByVal eDOkB As String, ByVal eDYesB As String,
                                  ByVal eDNoB As String, ByVal eDCancelB As String,
                                  ByVal eDCloseB As String, ByVal eDRetryB As String,
                                  ByVal eDRadioB As String, ByVal eDCommandButton As String,
                                  ByVal eDChBoxText As String, ByVal eDChBoxState As Boolean,
                                  ByVal eDFooterText As String, ByVal eDFooterTextHL As String,
                                  ByVal eDFooterIcon As System.Windows.Forms.MessageBoxIcon) As System.Windows.Forms.DialogResult

        Dim eDTaskButton As eTaskDialogButton
        Dim eDStyleM As New DevComponents.DotNetBar.StyleManager
        Dim eDResult As eTaskDialogResult
        Dim eDTDInfo As DevComponents.DotNetBar.TaskDialogInfo
        eDTDInfo = New DevComponents.DotNetBar.TaskDialogInfo

        ' Removing the handlers first keeps each command at one handler however many times the
        ' dialog is shown. RemoveHandler on a handler that is not attached does nothing.
        RemoveHandler dradaRioCommand1.Executed, AddressOf dradaRioComm1_Executed
        RemoveHandler dradaRioCommand2.Executed, AddressOf dradaRioComm2_Executed
        RemoveHandler dradaRioCommand3.Executed, AddressOf dradaRioComm3_Executed
        AddHandler dradaRioCommand1.Executed, AddressOf dradaRioComm1_Executed
        AddHandler dradaRioCommand2.Executed, AddressOf dradaRioComm2_Executed
        AddHandler dradaRioCommand3.Executed, AddressOf dradaRioComm3_Executed
        eDTDInfo.FormCloseEnabled = True
        eDTDInfo.TopMost = True 'not show Task DLG on top when multi forms opened
        ' The flags start at zero and are ORed together, so passing "Ok" and "Cancel" gives both
        ' buttons.
        If eDOkB = "Ok" Then eDTaskButton = eDTaskButton Or eTaskDialogButton.Ok
        If eDYesB = "Yes" Then eDTaskButton = eDTaskButton Or eTaskDialogButton.Yes
        If eDNoB = "No" Then eDTaskButton = eDTaskButton Or eTaskDialogButton.No
        If eDCancelB = "Cancel" Then eDTaskButton = eDTaskButton Or eTaskDialogButton.Cancel
        If eDCloseB = "Close" Then eDTaskButton = eDTaskButton Or eTaskDialogButton.Close
        If eDRetryB = "Retry" Then eDTaskButton = eDTaskButton Or eTaskDialogButton.Retry
        If eDChBoxState = False Then eDChBoxText = ""
        eDTDInfo.Title = "dradaRio"
        eDTDInfo.Header = eDMSGHeader
        eDTDInfo.Text = eDPMSG
        ' The first matching Case wins. Information has the same value as Asterisk, and Stop the
        ' same as Error. So Information shows the blue shield bar and Stop shows the red error
        ' bar.
        Select Case eDIcon
            Case MessageBoxIcon.Question
                eDTDInfo.TaskDialogIcon = eTaskDialogIcon.SecurityQuestionBar
            Case MessageBoxIcon.Exclamation
                eDTDInfo.TaskDialogIcon = eTaskDialogIcon.SecurityWarningYellowBar
            Case MessageBoxIcon.Error
                eDTDInfo.TaskDialogIcon = eTaskDialogIcon.SecurityErrorRedBar
            Case MessageBoxIcon.Asterisk
                eDTDInfo.TaskDialogIcon = eTaskDialogIcon.SecurityShieldBlueBar
            Case MessageBoxIcon.None
                eDTDInfo.TaskDialogIcon = eTaskDialogIcon.None
            Case MessageBoxIcon.Stop
                eDTDInfo.TaskDialogIcon = eTaskDialogIcon.SecurityError
            Case MessageBoxIcon.Error
                eDTDInfo.TaskDialogIcon = eTaskDialogIcon.SecurityError
            Case MessageBoxIcon.Exclamation
                eDTDInfo.TaskDialogIcon = eTaskDialogIcon.SecurityWarning
            Case MessageBoxIcon.Information
                eDTDInfo.TaskDialogIcon = eTaskDialogIcon.Information
        End Select
        eDTDInfo.DialogButtons = eDTaskButton
        ' VB string + treats Nothing as empty. With only eDFooterText given, the footer is that
        ' text followed by a line break.
        If (eDFooterText Is Nothing) And (eDFooterTextHL Is Nothing) Then
            eDTDInfo.FooterText = Nothing
        Else
            eDTDInfo.FooterText = eDFooterText + vbCrLf + eDFooterTextHL
        End If
        ' Footer images come by index from eDSMainSetup.eDMsgBoxIcon, and the first matching Case
        ' decides where values repeat. Information maps to image 1, Stop and Error to 2, Warning
        ' and Exclamation to 3, Question to 5, and None removes the image.
        Select Case eDFooterIcon
            Case MessageBoxIcon.Information  'Asterisk
                eDTDInfo.FooterImage = eDSMainSetup.eDMsgBoxIcon.Images.Item(1)
            Case MessageBoxIcon.Stop ' Error 
                eDTDInfo.FooterImage = eDSMainSetup.eDMsgBoxIcon.Images.Item(2)
            Case MessageBoxIcon.Warning 'Exclamation
                eDTDInfo.FooterImage = eDSMainSetup.eDMsgBoxIcon.Images.Item(3)
            Case MessageBoxIcon.Error
                eDTDInfo.FooterImage = eDSMainSetup.eDMsgBoxIcon.Images.Item(4)
            Case MessageBoxIcon.Information ' Asterisk 
                eDTDInfo.FooterImage = eDSMainSetup.eDMsgBoxIcon.Images.Item(0)
            Case MessageBoxIcon.None
                eDTDInfo.FooterImage = Nothing
            Case MessageBoxIcon.Question
                eDTDInfo.FooterImage = eDSMainSetup.eDMsgBoxIcon.Images.Item(5)
            Case MessageBoxIcon.Error ' Hand
                eDTDInfo.FooterImage = eDSMainSetup.eDMsgBoxIcon.Images.Item(6)
            Case MessageBoxIcon.Warning 'Exclamation
                eDTDInfo.FooterImage = eDSMainSetup.eDMsgBoxIcon.Images.Item(7)
        End Select
        ' Any value other than the four listed leaves Buttons at the TaskDialogInfo default.
        Select Case eDCommandButton
            Case "NoCommandButton"
                eDTDInfo.Buttons = Nothing
            Case "1"
                Dim eDButtons(0) As DevComponents.DotNetBar.Command
                eDButtons(0) = dradaRioCommand1
                eDTDInfo.Buttons = eDButtons
            Case "2"
                Dim eDButtons(1) As DevComponents.DotNetBar.Command
                eDButtons(0) = dradaRioCommand1
                eDButtons(1) = dradaRioCommand2
                eDTDInfo.Buttons = eDButtons
            Case "3"
                Dim eDButtons(2) As DevComponents.DotNetBar.Command
                eDButtons(0) = dradaRioCommand1
                eDButtons(1) = dradaRioCommand2
                eDButtons(2) = dradaRioCommand3
                eDTDInfo.Buttons = eDButtons
        End Select
        ' The radio buttons reuse the same three commands as the command buttons. Picking one
        ' therefore also closes the dialog through its Executed handler.
        Select Case eDRadioB
            Case "NoRadioButton"
                eDTDInfo.RadioButtons = Nothing
            Case "1"
                Dim eDButtons(0) As DevComponents.DotNetBar.Command
                eDButtons(0) = dradaRioCommand1
                eDTDInfo.RadioButtons = eDButtons
            Case "2"
                Dim eDButtons(1) As DevComponents.DotNetBar.Command
                eDButtons(0) = dradaRioCommand1
                eDButtons(1) = dradaRioCommand2
                eDTDInfo.RadioButtons = eDButtons
            Case "3"
                Dim eDButtons(2) As DevComponents.DotNetBar.Command
                eDButtons(0) = dradaRioCommand1
                eDButtons(1) = dradaRioCommand2
                eDButtons(2) = dradaRioCommand3
                eDTDInfo.RadioButtons = eDButtons
        End Select
        eDSMainSetup.Focus()
        eDTDInfo.DialogColor = eTaskDialogBackgroundColor.White
        eDStyleM.ManagerStyle = eStyle.Office2010Silver
        ' Blocks until the dialog closes, either through a standard button or through a command
        ' handler calling TaskDialog.Close.
        eDResult = TaskDialog.Show(eDTDInfo)
        ' Custom commands map onto standard results: User1 to Yes, User2 to No, User3 to Cancel.
        ' Close and any unlisted result count as Cancel, so callers need only test the usual
        ' values.
        Select Case eDResult
            Case eTaskDialogResult.Cancel
                Return System.Windows.Forms.DialogResult.Cancel
            Case eTaskDialogResult.Close
                Return System.Windows.Forms.DialogResult.Cancel
            Case eTaskDialogResult.No
                Return System.Windows.Forms.DialogResult.No
            Case eTaskDialogResult.None
                Return System.Windows.Forms.DialogResult.None
            Case eTaskDialogResult.Ok
                Return System.Windows.Forms.DialogResult.OK
            Case eTaskDialogResult.Retry
                Return System.Windows.Forms.DialogResult.Retry
            Case eTaskDialogResult.Yes
                Return System.Windows.Forms.DialogResult.Yes
            Case eTaskDialogResult.User1
                Return System.Windows.Forms.DialogResult.Yes
            Case eTaskDialogResult.User2
                Return System.Windows.Forms.DialogResult.No
            Case eTaskDialogResult.User3
                Return System.Windows.Forms.DialogResult.Cancel
            Case Else
                Return System.Windows.Forms.DialogResult.Cancel
        End Select
    End Function

#Region "dradaRioComm1_Executed"
    ''' <summary>
    ''' dradaRioTaskDLG attaches this to dradaRioCommand1.Executed. The User1 result it closes with
    ''' becomes DialogResult.Yes there.
    ''' </summary>
    Public Sub dradaRioComm1_Executed()
        TaskDialog.Close(eTaskDialogResult.User1)
    End Sub
#End Region

#Region "dradaRioComm2_Executed"
    Public Sub dradaRioComm2_Executed()
        TaskDialog.Close(eTaskDialogResult.User2)
    End Sub
#End Region

#Region "dradaRioComm3_Executed"
    Public Sub dradaRioComm3_Executed()
        TaskDialog.Close(eTaskDialogResult.User3)
    End Sub
#End Region


#End Region
#Region "dradaRioInputValidityCheck"
    ''' <summary>
    ''' Checks the controls in order and stops at the first empty one, showing eDMsg under
    ''' eDMsgHeader once and returning False. Controls of other types are skipped, and an empty list
    ''' returns True.
    ''' </summary>
    Public Function dradaRioInputValidityCheck(ByVal eDMsgHeader As String,
                                             ByVal eDMsg As String, ByVal ParamArray eDControls() As Control) As Boolean
        For Each eDControl As Control In eDControls
            If TypeOf eDControl Is DoubleInput Then
                Dim eDDInput As DoubleInput
                eDDInput = eDControl
                ' A DoubleInput is required only when its minimum is above zero, and then a value
                ' of 0 counts as empty. With MinValue 1 and Value 0 the check fails; with MinValue
                ' 0 any value passes.
                If eDDInput.MinValue > 0 Then
                    If (eDDInput.ToString = "") Or (eDDInput.Value = 0) Then
                        dradaRioTaskDLG(eDMsgHeader, eDMsg,
                               MessageBoxIcon.Error, "Ok",
                               "NoYes", "NoNo",
                               "NoCancel", "NoClose", "NoRetry",
                               "NoRadioButton",
                               "NoCommandButton", "NoCheckBox",
                               False,
                               Nothing,
                               Nothing, MessageBoxIcon.Information)
                        Return False
                    End If
                End If
            ElseIf TypeOf eDControl Is ComboBoxEx Then
                Dim eDCBox As ComboBoxEx
                eDCBox = eDControl
                If eDCBox.Text = "" Then
                    dradaRioTaskDLG(eDMsgHeader, eDMsg,
                       MessageBoxIcon.Error, "Ok",
                       "NoYes", "NoNo",
                       "NoCancel", "NoClose", "NoRetry",
                       "NoRadioButton",
                       "NoCommandButton", "NoCheckBox",
                       False,
                       Nothing,
                       Nothing, MessageBoxIcon.Information)
                    Return False
                End If
            ElseIf TypeOf eDControl Is TextBoxX Then
                Dim eDTBox As TextBoxX
                eDTBox = eDControl
                If eDTBox.Text = "" Then
                    dradaRioTaskDLG(eDMsgHeader, eDMsg,
                       MessageBoxIcon.Error, "Ok",
                       "NoYes", "NoNo",
                       "NoCancel", "NoClose", "NoRetry",
                       "NoRadioButton",
                       "NoCommandButton", "NoCheckBox",
                       False,
                       Nothing,
                       Nothing, MessageBoxIcon.Information)
                    Return False
                End If
            End If
        Next
        Return True
    End Function
#End Region
#End Region
    ''' <summary>
    ''' Turns the plain database in eDDestinationPath into the two stored halves. The connection is
    ''' closed so the file is free, and the file is encrypted in place. Its first half goes to
    ''' lorviNor.eDB.1 and the rest to lorviNor.eDB.2, and then the plain-named file is deleted.
    ''' dradaRioJoinDatabase reverses these steps.
    ''' </summary>
    Public Sub dradaRioSplitDataBase(ByVal eDDestinationPath As String)
        If dradaRioMainConnection.State = ConnectionState.Open Then
            dradaRioMainConnection.Close()
        End If
        dradaRioEncryptFile(eDDestinationPath + "\lorviNor.eDB", eDDestinationPath + "\eDTemp.eD")
        Try
            dradaRioStreamReader = New StreamReader(eDDestinationPath + "\lorviNor.eDB")
            dradaRioStreamWriter = New StreamWriter(eDDestinationPath + "\\lorviNor.eDB.1")
            ' Bytes go through BaseStream, so no text encoding touches them. The reader's position
            ' carries on from the first loop into the second. For a 10-byte file each loop copies
            ' 5 bytes: bytes 0 to 4, then 5 to 9.
            For i As Long = 0 To Convert.ToInt64(dradaRioStreamReader.BaseStream.Length / 2) - 1
                dradaRioStreamWriter.BaseStream.WriteByte(dradaRioStreamReader.BaseStream.ReadByte)
            Next
            dradaRioStreamWriter.Close()
            ' Creating a StreamWriter on an existing path overwrites the file, so older halves are
            ' replaced.
            dradaRioStreamWriter = New StreamWriter(eDDestinationPath + "\\lorviNor.eDB.2")
            For i As Long = 0 To Convert.ToInt64(dradaRioStreamReader.BaseStream.Length / 2) - 1
                dradaRioStreamWriter.BaseStream.WriteByte(dradaRioStreamReader.BaseStream.ReadByte)
            Next
            dradaRioStreamWriter.Close()
            dradaRioStreamReader.Close()
        Finally
            ' An IO error on the way leaves neither file open.
            If dradaRioStreamReader IsNot Nothing Then dradaRioStreamReader.Close()
            If dradaRioStreamWriter IsNot Nothing Then dradaRioStreamWriter.Close()
        End Try
        ' Afterwards only the two encrypted halves remain.
        File.Delete(eDDestinationPath + "\lorviNor.eDB")
    End Sub

    ''' <summary>
    ''' Joins lorviNor.eDB.1 and then lorviNor.eDB.2 into lorviNor.eDB, deletes the halves and
    ''' decrypts the result in place. The order of the halves must match dradaRioSplitDataBase; if
    ''' it is swapped, the bytes come out of order before decryption.
    ''' </summary>
    Public Sub dradaRioJoinDatabase(ByVal eDDestinationPath As String)

        Try
            dradaRioStreamWriter = New StreamWriter(eDDestinationPath + "\lorviNor.eDB")
            dradaRioStreamReader = New StreamReader(eDDestinationPath + "\lorviNor.eDB.1")
            For i As Long = 0 To dradaRioStreamReader.BaseStream.Length - 1
                dradaRioStreamWriter.BaseStream.WriteByte(dradaRioStreamReader.BaseStream.ReadByte)
            Next
            dradaRioStreamReader.Close()
            dradaRioStreamReader = New StreamReader(eDDestinationPath + "\lorviNor.eDB.2")
            For i As Long = 0 To dradaRioStreamReader.BaseStream.Length - 1
                dradaRioStreamWriter.BaseStream.WriteByte(dradaRioStreamReader.BaseStream.ReadByte)
            Next
            dradaRioStreamReader.Close()
            dradaRioStreamWriter.Close()
        Finally
            ' An IO error on the way leaves neither file open.
            If dradaRioStreamReader IsNot Nothing Then dradaRioStreamReader.Close()
            If dradaRioStreamWriter IsNot Nothing Then dradaRioStreamWriter.Close()
        End Try
        ' The halves are deleted before decryption. If dradaRioDecryptFile fails, only the
        ' encrypted joined file remains, and that call then ends the program.
        File.Delete(eDDestinationPath + "\lorviNor.eDB.1")
        File.Delete(eDDestinationPath + "\lorviNor.eDB.2")
        dradaRioDecryptFile(eDDestinationPath + "\lorviNor.eDB", eDDestinationPath + "\eDTemp.eD")
    End Sub

#End Region

#Region "*** Software Security Functions ***"

#Region "dradaRioInstallationRegistryCheck:Creating registry subkey"
    ''' <summary>
    ''' Returns True only when the value was absent and has now been written, so a caller can tell a
    ''' first installation from a repeat one. GetValue with a full key path returns Nothing when
    ''' either the key or the value is missing. Writing under HKEY_LOCAL_MACHINE needs administrator
    ''' rights.
    ''' </summary>
    Public Function dradaRioInstallationRegistryCheck() As Boolean
        If My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\EVTAVIO", "lorviNor", Nothing) Is Nothing Then
            My.Computer.Registry.LocalMachine.CreateSubKey("SOFTWARE\EVTAVIO")
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\EVTAVIO", "lorviNor", "1.0.0.0")
            Return True
        End If
        Return False
    End Function
#End Region

#Region "dradaRioDotNetFrameWorkCheck"
    ''' <summary>
    ''' Reads the 32-bit registry view. A Release value under the v4 Full key is present from .NET
    ''' Framework 4.5 onward, so True means at least that version. OpenSubKey returns Nothing for a
    ''' missing key, and AndAlso checks for that before GetValue is called.
    ''' </summary>
    Public Function dradaRioDotNetFrameWorkCheck() As Boolean
        Using Key As RegistryKey = RegistryKey.OpenBaseKey(RegistryHive.LocalMachine,
                                 RegistryView.Registry32).OpenSubKey("SOFTWARE\Microsoft\NET Framework Setup\NDP\v4\Full\")
            Return Key IsNot Nothing AndAlso Key.GetValue("Release") IsNot Nothing
        End Using
    End Function
#End Region


#Region "dradaRioFolderGrantAccess"
    ''' <summary>
    ''' Adds an allow rule giving the built-in Users group Modify rights. ContainerInherit and
    ''' ObjectInherit pass the rule to subfolders and files, and NoPropagateInherit limits that to
    ''' the folder's direct children. Any failure, such as a missing folder or too few rights,
    ''' returns False instead of throwing.
    ''' </summary>
    Public Function dradaRioFolderGrantAccess(ByVal eDFolderLocation As String) As Boolean
        Try
            Dim eDDirectoryInfo As New DirectoryInfo(eDFolderLocation)
            Dim eDDirectorySecurity As DirectorySecurity = eDDirectoryInfo.GetAccessControl()
            eDDirectorySecurity.AddAccessRule(New FileSystemAccessRule _
          (New SecurityIdentifier(WellKnownSidType.BuiltinUsersSid, Nothing), _
            FileSystemRights.Modify, _
            InheritanceFlags.ContainerInherit Or InheritanceFlags.ObjectInherit, _
            PropagationFlags.NoPropagateInherit, AccessControlType.Allow))
            eDDirectoryInfo.SetAccessControl(eDDirectorySecurity)
            Return True
        Catch Ex As Exception
            Return False
        End Try
    End Function
#End Region

#End Region

#Region "***Operating System Functions ***"
#Region "Setup - Creating file extension on user operation or during installation process"
#Region "dradaRioFileExtensionRegistryCheck"
    ''' <summary>
    ''' Looks through the top-level keys of HKEY_CLASSES_ROOT for the given extension with a dot
    ''' added, ignoring case, and returns that key's default value, the program id. After
    ''' dradaRioFileExtensionRegister has run, "eDPanel" finds .eDPanel and returns "lorviNor
    ''' Project Files". With no such key the result is an empty string.
    ''' </summary>
    Public Function dradaRioFileExtensionRegistryCheck(ByVal eDfileExtension As String) As String
        Dim eDExtensionResult As String = ""
        Dim eDSubKeyName As String
        For Each eDSubKeyName In Microsoft.Win32.Registry.ClassesRoot.GetSubKeyNames
            If String.IsNullOrEmpty(eDSubKeyName) = True Then
                Continue For
            ElseIf String.Compare(eDSubKeyName, "." + eDfileExtension, True) = 0 Then
                If Registry.ClassesRoot.OpenSubKey(eDSubKeyName).GetValue("").ToString.Length = 0 Then
                    Exit For
                ElseIf eDExtensionResult.Length = 0 Then
                    eDExtensionResult = Registry.ClassesRoot.OpenSubKey(eDSubKeyName).GetValue("").ToString
                    eDfileExtension = eDExtensionResult
                    Return eDExtensionResult
                ElseIf Registry.ClassesRoot.OpenSubKey(eDSubKeyName).GetValue("").ToString.Length = 0 Then
                    eDExtensionResult = Registry.ClassesRoot.OpenSubKey(eDSubKeyName).GetValue("").ToString
                End If
                Exit For
            End If
        Next
        Return eDExtensionResult
    End Function
#End Region

#Region "dradaRioFileExtensionRegister"
    ''' <summary>
    ''' Registers .eDPanel under the program id "lorviNor Project Files", with an open command and a
    ''' default icon. Both are taken from lorviNor.exe in the lorviNor subfolder of
    ''' eDDestinationLocation. A missing exe throws inside the Try, so the function returns False
    ''' before writing anything.
    ''' </summary>
    Public Function dradaRioFileExtensionRegister(ByVal eDDestinationLocation As String) As Boolean
        Try
            Dim eDFileExtension As String
            Dim eDProgId As String
            eDFileExtension = ".eDPanel"
            eDProgId = "lorviNor Project Files"

            Dim eDIconFile As FileInfo = Nothing
            Dim eDAppFile As New FileInfo(eDDestinationLocation + "\lorviNor\lorviNor.exe")
            eDIconFile = New FileInfo(eDDestinationLocation + "\lorviNor\lorviNor.exe")
            If eDIconFile.Exists = False Then
                Throw New ArgumentException("Icon file does not exist", "iconPath")
            End If
            If eDAppFile.Exists = False Then
                Throw New ArgumentException(eDDestinationLocation + "\dradaRio\lorviNor.exe", "applicationFile")
            End If
            'Associate the extension with its program id
            My.Computer.Registry.ClassesRoot.CreateSubKey(eDFileExtension).SetValue("",
                                                          eDProgId,
                                                          Microsoft.Win32.RegistryValueKind.String)
            ' %l stands for the opened file's long path. The quotes keep a path with spaces as one
            ' argument, which eDStart.Main receives as eDArgs(0) and places in the main form's
            ' Tag.
            My.Computer.Registry.ClassesRoot.CreateSubKey("lorviNor Project Files\shell\open\command").SetValue("",
                       eDAppFile.FullName + " ""%l"" ",
                       Microsoft.Win32.RegistryValueKind.String)
            My.Computer.Registry.ClassesRoot.CreateSubKey(eDProgId).SetValue("", eDProgId)
            If (Not eDIconFile Is Nothing) Then
                ' Pointing DefaultIcon at the exe uses the first icon stored inside it.
                My.Computer.Registry.ClassesRoot.CreateSubKey("lorviNor Project Files\DefaultIcon").SetValue("",
                                   eDIconFile.FullName,
                                   Microsoft.Win32.RegistryValueKind.String)
            End If
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
#End Region
#End Region
#End Region

#Region "***Encryption & Decryption"

    ''' <summary>
    ''' Encrypts eDFileName in place by way of eDTempFileName. The encrypted copy is written to the
    ''' temp file, the original is deleted, and the temp is copied back under the original name and
    ''' removed. Any failure shows a fatal dialog naming the file, and then End stops the whole
    ''' program, so callers never get an exception or a return after a failure.
    ''' </summary>
    Public Sub dradaRioEncryptFile(ByVal eDFileName As String, ByVal eDTempFileName As String)

        Try
            eDEnCryptDecrypt = New eDCrypt.eDCrypt
            eDEnCryptDecrypt.eDEncryptFile(eDFileName, eDTempFileName, "<file-encryption-key>")
            File.Delete(eDFileName)
            File.Copy(eDTempFileName, eDFileName)
            File.Delete(eDTempFileName)
        Catch ex As Exception
            dradaRioTaskDLG(dradaRioErrorMsgHeader(0), ex.Message + " >> " + eDFileName,
                                     MessageBoxIcon.Error,
                                     "Ok",
                                     "NoYes", "NoNo",
                                     "NoCancel", "NoClose", "NoRetry",
                                     "NoRadioButton",
                                     "NoCommandButton", "NoCheckBox",
                                     False,
                                     "Encryption Error : Contact Software Administrator",
                                     "www.vendor.example", MessageBoxIcon.Information)
            End
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same in-place pattern as dradaRioEncryptFile, with decryption instead. A failure
    ''' here also ends the program.
    ''' </summary>
    Public Sub dradaRioDecryptFile(ByVal eDFileName As String, ByVal eDTempFileName As String)
        Try
            eDEnCryptDecrypt = New eDCrypt.eDCrypt
            eDEnCryptDecrypt.eDDecryptFile(eDFileName, eDTempFileName, "<file-encryption-key>")
            File.Delete(eDFileName)
            File.Copy(eDTempFileName, eDFileName)
            File.Delete(eDTempFileName)
        Catch ex As Exception
            dradaRioTaskDLG(dradaRioErrorMsgHeader(0), ex.Message + " >> " + eDFileName,
                                     MessageBoxIcon.Error,
                                     "Ok",
                                     "NoYes", "NoNo",
                                     "NoCancel", "NoClose", "NoRetry",
                                     "NoRadioButton",
                                     "NoCommandButton", "NoCheckBox",
                                     False,
                                     "Decryption Error : Contact Software Administrator",
                                     "www.vendor.example", MessageBoxIcon.Information)
            End
        End Try
    End Sub

#End Region

#Region "Creating Back Up Database"
    ''' <summary>
    ''' Copies the stored database halves and two other database files into a lorviNor folder under
    ''' eDDestinationLocation, overwriting older backups. It then appends that folder to
    ''' lorviNor.eDT in eDSourceLocation, one line per backup. A Nothing destination or a missing
    ''' source folder returns False before anything is copied.
    ''' </summary>
    Public Function dradaRioCreateBackUp(ByVal eDSourceLocation As String,
                                        ByVal eDDestinationLocation As String) As Boolean
        If Not eDDestinationLocation Is Nothing Then
            Try
                If Directory.Exists(eDSourceLocation) Then
                    If Not Directory.Exists(eDDestinationLocation + "\lorviNor") Then
                        Directory.CreateDirectory(eDDestinationLocation + "\lorviNor")
                    End If
                Else
                    Return False
                End If
                ' Copying the .1 and .2 halves means the backup holds the encrypted form, not a
                ' joined plain file. Note that dradaRioCubicleLibrary.eDB is saved as
                ' lorviNor.bak.
                File.Copy(eDSourceLocation + "\lorviNor\lorviNor.eDB.1", eDDestinationLocation + "\lorviNor\lorviNor.eDB.1.bak", True)
                File.Copy(eDSourceLocation + "\lorviNor\lorviNor.eDB.2", eDDestinationLocation + "\lorviNor\lorviNor.eDB.2.bak", True)
                File.Copy(eDSourceLocation + "\lorviNor\dradaRioCubicleLibrary.eDB", eDDestinationLocation + "\lorviNor\lorviNor.bak", True)
                File.Copy(eDSourceLocation + "\lorviNor\dradaRioProjectPanelGA.eDB", eDDestinationLocation + "\lorviNor\dradaRioProjectPanelGA.bak", True)
                ' The True argument appends, and the file is created if it is missing.
                Using eDStreamWriter As StreamWriter = New StreamWriter(eDSourceLocation + "\lorviNor.eDT", True)
                    eDStreamWriter.WriteLine(eDDestinationLocation + "\lorviNor")
                End Using
                Return True
            Catch ex As Exception
                Return False
            End Try
        End If
        Return False
    End Function
#End Region
#End Region

End Module
