''' <summary>
''' "dradaRio Software Options": the default directories and the backup location, kept in row 0
''' of the Options table. The program folder is where the program runs and is shown only.
''' </summary>
Public Class eDOptions

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub eDOptions_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        eDProgramT.Text = dradaRioDefaultProgramDir
        eDLibraryT.Text = dradaRioDefaultLibraryDir
        eDProjectT.Text = dradaRioDefaultProjectDir
        eDReportT.Text = dradaRioDefaultReportDir
        eDBackUpT.Text = dradaRioDefaultBackUpDir
    End Sub

    ''' <summary>
    ''' Each browse button fills the text box of its own row, whose name differs only in the last
    ''' letter.
    ''' </summary>
    Private Sub eDBrowseB_Click(sender As Object, e As EventArgs) Handles eDLibraryB.Click, eDProjectB.Click, eDReportB.Click, eDBackUpB.Click
        Dim eDText As TextBox = Controls(Mid(sender.Name, 1, Len(sender.Name) - 1) & "T")
        eDFolderDlg.SelectedPath = eDText.Text
        If eDFolderDlg.ShowDialog(Me) = DialogResult.OK Then eDText.Text = eDFolderDlg.SelectedPath
    End Sub

    Private Sub eDOptionsSaveB_Click(sender As Object, e As EventArgs) Handles eDOptionsSaveB.Click
        dradaRioDefaultLibraryDir = eDLibraryT.Text
        dradaRioDefaultProjectDir = eDProjectT.Text
        dradaRioDefaultReportDir = eDReportT.Text
        dradaRioDefaultBackUpDir = eDBackUpT.Text
        dradaRioDirectoryTable.Rows(0).Item("DefaultLibraryDirectory") = eDLibraryT.Text
        dradaRioDirectoryTable.Rows(0).Item("DefaultProjectDirectory") = eDProjectT.Text
        dradaRioDirectoryTable.Rows(0).Item("DefaultReportDirectory") = eDReportT.Text
        dradaRioDirectoryTable.Rows(0).Item("UserBackupDirectory") = eDBackUpT.Text
        ' At rest the program database is only the two encrypted halves.
        dradaRioJoinDataBase()
        dradaRioDataTableStore(dradaRioDirectoryTable, dradaRioMDBConnection)
        dradaRioSplitDataBase()
        dradaRioTaskDLG(dradaRioErrorMsgHeader(7), "Options Saved Successfully", MessageBoxIcon.Information, "Ok", "NoYes", "NoNo", "NoCancel", "NoClose", "NoRetry", "NoRadioButton", "NoCommandButton", "NoCheckBox", False, Nothing, Nothing, MessageBoxIcon.Information)
        DialogResult = DialogResult.OK
    End Sub

End Class
