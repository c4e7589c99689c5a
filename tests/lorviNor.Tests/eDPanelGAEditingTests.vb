Imports unvell.ReoGrid

''' <summary>
''' Panel GA editing: a panel's drawing and BOM opened, saved, deleted, left, cubicles
''' inserted and erased, BOM rows and exports, one short test per job through the form's own
''' handlers, then the refusals and the BOM round trip through the workbook.
''' </summary>
Public Class eDPanelGAEditingTests

    ''' <summary>
    ''' This holds the project file made by Project; ReopenProject answers the open-file dialog with
    ''' it.
    ''' </summary>
    Private Shared eDProjectPath As String
    ''' <summary>
    ''' Two rows of six columns each, in the same column order the Cubicle Library sheet uses.
    ''' </summary>
    Private Shared ReadOnly eDIncomerBOM As String()() = {New String() {"800A", "ACB", "3P 50kA", "ABB", "E2.2", "1"}, New String() {"1A", "CT", "800/1A 15VA", "Kappa", "KCT-80", "3"}}

    ''' <summary>
    ''' The library gets one cubicle, "Incomer 800A" (category Incomer): an 800 x 2000 frame and
    ''' eDIncomerBOM, made through the stand-ins as the Cubicle Library screen stores them. Then a
    ''' new project with panels P1 and P2, shown in the Panel GA view.
    ''' </summary>
    Private Shared Function Project() As eDKProjectPanelGAF
        Start()
        ' A new folder for the frame drawing and BOM workbook files made below.
        Dim eDDir = eDPanelGAProjectTests.NewFolder
        Dim eDDrawing = Lcad.CreateDrawing
        ' The drawing window needs a host control; a bare new Control serves, since nothing is
        ' shown.
        Dim eDWindow = Lcad.CreateWindow(New Control, eDDrawing)
        Lcad.PropPutHandle(IntPtr.Zero, 5531, Lcad.DrwAddBlockFile(eDDrawing, "FRAME", "none", 1, 0))
        Lcad.WndExeCommand(eDWindow, 216, 2)
        ' The drawing is saved to a file because the library row stores the file's bytes.
        Lcad.DrwSave(eDDrawing, Path.Combine(eDDir, "frame.dwg"), 1, eDWindow)
        Using eDSheet As New ReoGridControl
            ' Row r goes to sheet row r + 2 and columns 0 to 5 go to A to F, as AddCubicle lays
            ' them out; A1 gets a header.
            For eDRow = 0 To eDIncomerBOM.Length - 1
                For eDColumn = 0 To 5
                    eDSheet.CurrentWorksheet.Cells(Chr(65 + eDColumn) & (eDRow + 2)).Data = eDIncomerBOM(eDRow)(eDColumn)
                Next
            Next
            eDSheet.CurrentWorksheet.Cells("A1").Data = "Rating"
            eDSheet.Save(Path.Combine(eDDir, "bom.xlsx"), IO.FileFormat.Excel2007)
        End Using
        ' The values go in column order: ID, name, category, drawing bytes, then workbook bytes.
        dradaRioPanelCubicleTable.Rows.Add(1, "Incomer 800A", "Incomer", File.ReadAllBytes(Path.Combine(eDDir, "frame.dwg")), File.ReadAllBytes(Path.Combine(eDDir, "bom.xlsx")))
        eDProjectPath = eDPanelGAProjectTests.NewProject(eDDir, "Edit")
        eDPanelGAProjectTests.NewPanel("P1")
        eDPanelGAProjectTests.NewPanel("P2")
        Return eDPanelGAProjectTests.PanelGA
    End Function

    Private Shared Sub Click(eDItem As Object)
        ' RaiseClick calls OnClick on a control, and otherwise invokes the item's ClickEvent
        ' delegate directly, so items on a hidden ribbon or flyout still run their handlers.
        RaiseClick(eDItem)
    End Sub

    ''' <summary>Selects panel eDID in the list and presses Open.</summary>
    Private Shared Sub OpenPanel(eDForm As eDKProjectPanelGAF, eDID As String)
        Pick(eDForm.ProjectPanelListDG, eDID)
        Click(eDForm.OpenPanelB)
    End Sub

    ''' <summary>
    ''' Picks the row whose first cell reads eDText once the list is on screen, as a user does: a list
    ''' shown later (the panel list's flyout waits for the view) sets its first row current then.
    ''' </summary>
    Private Shared Sub Pick(eDGrid As DataGridView, eDText As String)
        ' The wait keeps pumping messages until the grid is on screen, and throws a
        ' TimeoutException after 20 seconds.
        WaitFor(Function() eDGrid.Visible)
        eDGrid.CurrentCell = eDGrid.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells(0).Value) = eDText).Cells(0)
    End Sub

    ''' <summary>The pad's drawing window (the Lcad stand-in's view control).</summary>
    Private Shared Function Pad(eDForm As eDKProjectPanelGAF) As Control
        ' The pad's first child is the drawing window whose Private members Inserts and Job6 read.
        Return eDForm.eDDrawingPad.Controls(0)
    End Function

    ''' <summary>The block names of the inserts the pad shows, left to right.</summary>
    Private Shared Function Inserts(eDForm As eDKProjectPanelGAF) As String()
        ' This walks the window's Private D field to its Inserts list and takes each insert's
        ' B.Name, in list order.
        Return CType(Prop(Prop(Pad(eDForm), "D"), "Inserts"), IEnumerable).Cast(Of Object).Select(Function(i) CStr(Prop(Prop(i, "B"), "Name"))).ToArray
    End Function

    Private Shared Function BOM(eDForm As eDKProjectPanelGAF) As String()
        ' Each row is seven cells joined with "|". An empty cell gives an empty string, so a blank
        ' row reads "||||||", and an F1 row reads "F1|800A|ACB|3P 50kA|ABB|E2.2|1".
        Return Enumerable.Range(0, eDForm.eDPanelBOMDG.Rows.Count).Select(Function(r) String.Join("|", Enumerable.Range(0, 7).Select(Function(c) CStr(eDForm.eDPanelBOMDG.Rows(r).Cells(c).Value)))).ToArray
    End Function

    ''' <summary>
    ''' Inserts the library's cubicle as a user does: the Cubicle List opened, the category and
    ''' cubicle chosen, ID and quantity typed, Insert pressed; the scale pop-up is answered by eDScale.
    ''' </summary>
    Private Shared Sub InsertCubicle(eDForm As eDKProjectPanelGAF, eDID As String, eDQty As Double, Optional eDScale As Object = "Close This")
        Click(eDForm.eDCubicleLibraryB)
        ' "Incomer" is the only category the library holds.
        CType(Prop(eDForm, "eDCubicleCategoryT"), ComboBox).SelectedItem = "Incomer"
        Pick(eDForm.eDCubicleNameListDG, "Incomer 800A")
        ' Prop returns Object, so .Text and .Value are resolved late-bound at run time.
        Prop(eDForm, "eDCubicleIDT").Text = eDID
        Prop(eDForm, "eDCubicleQtyT").Value = eDQty
        ' The scale answer is queued before Insert. The default clicks the pop-up's close button,
        ' an Action(Of Form) works the pop-up itself, and "Ok" answers a refusal when no pop-up
        ' comes.
        Answer(eDScale)
        Click(eDForm.eDInsertCubicleB)
    End Sub

    Private Shared Sub SavePanel(eDForm As eDKProjectPanelGAF, ParamArray eDAnswers() As Object)
        ' The Object array is handed over as the ParamArray itself, so each answer is queued
        ' separately, in order.
        Answer(eDAnswers)
        Click(eDForm.eDPanelSaveB)
    End Sub

    ''' <summary>Closes the project (eDClose answers its question) and opens it again.</summary>
    Private Shared Sub ReopenProject(ParamArray eDClose() As Object)
        ' The close answers come first, then the open-file dialog's answer, because answers are
        ' used in queue order.
        Answer(eDClose.Concat({eDPanelGAProjectTests.FileDialog(eDProjectPath)}).ToArray)
        eDPanelGAProjectTests.CloseProject()
        ' The main window's Open Project item is raised directly, and the file dialog answer above
        ' picks the project.
        RaiseClick(Prop(eDMain, "eDKRGBOpenProject"))
    End Sub

    <Fact>
    Public Sub PanelGAEditing_Job1_OpenPanelShowsItsPagesBlankWhenNeverSaved()
        OnUi(Sub()
                 Dim eDForm = Project()
                 OpenPanel(eDForm, "P2")
                 Assert.Equal("P2", eDForm.eDPanelName.ExtraText)
                 Assert.Same(eDForm.eDDRGB, eDForm.eDKDWPanelGA.SelectedPage)
                 ' And evaluates all three sides, so each button must be visible.
                 Assert.True(eDForm.eDPanelSaveB.Visible And eDForm.eDPanelEditCancelB.Visible And eDForm.eDCubicleLibraryB.Visible)
                 Assert.False(eDForm.eDPanelListFlyPanel.Visible)
                 ' The Panel ID box is disabled while a panel is open.
                 Assert.False(Prop(eDForm, "PanelIDT").Enabled)
                 Assert.Empty(Inserts(eDForm))
                 Assert.Empty(BOM(eDForm))
                 Finish()
             End Sub)
    End Sub

    <Fact>
    Public Sub PanelGAEditing_Job2_SavedPanelReopensWithItsInsertsAndRows()
        OnUi(Sub()
                 Dim eDForm = Project()
                 OpenPanel(eDForm, "P1")
                 ' A quantity of 2 places two inserts, both named F1.
                 InsertCubicle(eDForm, "f1", 2)
                 SavePanel(eDForm, "Yes", "Ok")
                 ' Dialog texts are recorded as the controls' raw Text, where && shows as one &.
                 Saw("Panel Drawing && BOM Saved Successfully")
                 Assert.Equal("", eDForm.eDKDWPanelGA.Tag)
                 ' Nothing is unsaved after the save, so the close asks nothing and no answer is
                 ' queued for it.
                 ReopenProject()
                 OpenPanel(eDForm, "P1")
                 Assert.Equal({"F1", "F1"}, Inserts(eDForm))
                 ' The BOM is not multiplied by quantity: two library rows at quantity 2 give two
                 ' rows, each headed F1.
                 Assert.Equal(eDIncomerBOM.Select(Function(r) "F1|" & String.Join("|", r)).ToArray, BOM(eDForm))
                 Finish()
             End Sub)
    End Sub

    <Fact>
    Public Sub PanelGAEditing_Job3_DeletePanelAsksThenLeavesListAndFile()
        OnUi(Sub()
                 Dim eDForm = Project()
                 Pick(eDForm.ProjectPanelListDG, "P2")
                 ' "No" keeps P2 in the list.
                 Answer("No")
                 Click(eDForm.DeletePanelB)
                 Saw("Delete Panel GA && BOM? P2")
                 Assert.Equal({"P1", "P2"}, eDPanelGAProjectTests.PanelIDs)
                 Answer("Yes")
                 Click(eDForm.DeletePanelB)
                 Assert.Equal({"P1"}, eDPanelGAProjectTests.PanelIDs)
                 ReopenProject("No")
                 ' The reopened project still lacks P2, so the delete was stored.
                 Assert.Equal({"P1"}, eDPanelGAProjectTests.PanelIDs)
                 Finish()
             End Sub)
    End Sub

    <Fact>
    Public Sub PanelGAEditing_Job4_CancelEditingAsksThenBackToThePanelList()
        OnUi(Sub()
                 Dim eDForm = Project()
                 OpenPanel(eDForm, "P1")
                 ' "No" keeps editing, so P1 stays open.
                 Answer("No")
                 Click(eDForm.eDPanelEditCancelB)
                 Saw("Close Panel Data Without Saving?")
                 Assert.Equal("P1", eDForm.eDPanelName.ExtraText)
                 Answer("Yes")
                 Click(eDForm.eDPanelEditCancelB)
                 Assert.Equal("None", eDForm.eDPanelName.ExtraText)
                 Assert.False(eDForm.eDPanelSaveB.Visible)
                 ' The panel list flyout comes back a moment later, so the test waits up to five
                 ' seconds for it.
                 WaitFor(Function() eDForm.eDPanelListFlyPanel.Visible, 5)
                 Finish()
             End Sub)
    End Sub

    <Fact>
    Public Sub PanelGAEditing_Job5_InsertCubicleScaledAndItsRowsUnderTheID()
        OnUi(Sub()
                 Dim eDForm = Project()
                 OpenPanel(eDForm, "P1")
                 Dim eDSize = ""
                 ' The Action runs on the pop-up through BeginInvoke. It reads the current size,
                 ' sets 1200 x 2000 and clicks "Select New Dimension".
                 InsertCubicle(eDForm, "f1", 3, New Action(Of Form)(Sub(f)
                                                                        eDSize = eDForm.eDCDExistingL.Value & " x " & eDForm.eDCDExistingH.Value
                                                                        eDForm.eDCDNewL.Value = 1200
                                                                        eDForm.eDCDNewH.Value = 2000
                                                                        All(f).OfType(Of Button).First(Function(b) b.Text = "Select New Dimension").PerformClick()
                                                                    End Sub))
                 ' The pop-up showed the library frame's size.
                 Assert.Equal("800 x 2000", eDSize)
                 Assert.Equal({"F1", "F1", "F1"}, Inserts(eDForm))
                 Dim eDBlock = Lcad.DrwGetObjectByName(eDForm.eDDrawingPad.eDBDraw, 10, "F1")
                 Assert.Equal(1200.0, Lcad.PropGetFloat(eDBlock, 4837))
                 ' These are the values the scaled F1 insert reports.
                 Assert.Equal(3000.0, Lcad.PropGetFloat(eDBlock, 4838))
                 InsertCubicle(eDForm, "f2", 1)
                 Assert.Equal({"F1", "F1", "F1", "F2"}, Inserts(eDForm))
                 ' Each cubicle adds the library's two BOM rows whatever its quantity: F1 at 3 and
                 ' F2 at 1 give two rows each.
                 Assert.Equal({"F1", "F1", "F2", "F2"}, BOM(eDForm).Select(Function(r) r.Split("|"c)(0)).ToArray)
                 ' The ID box is cleared after each insert.
                 Assert.Equal("", Prop(eDForm, "eDCubicleIDT").Text)
                 ' "*" marks unsaved changes after the inserts.
                 Assert.Equal("*", eDForm.eDKDWPanelGA.Tag)
                 Finish()
             End Sub)
    End Sub

    <Fact>
    Public Sub PanelGAEditing_Job6_ErasingAnInsertOnThePadRemovesItsRows()
        OnUi(Sub()
                 Dim eDForm = Project()
                 OpenPanel(eDForm, "P1")
                 InsertCubicle(eDForm, "f1", 1)
                 InsertCubicle(eDForm, "f2", 1)
                 ' One blank row goes after the four cubicle rows.
                 eDForm.eDBOMAddRowsValue.Text = "1"
                 eDForm.eDBOMAddRows.PerformClick()
                 ' A click on the right-hand insert (F2) selects it; Delete erases it.
                 Dim eDPad = Pad(eDForm)
                 ' Inserts(1) is F2, the second insert; the test takes its rectangle and clicks
                 ' the middle of it.
                 Dim eDAt = CType(Invoke(eDPad, "Rect", CType(Prop(Prop(eDPad, "D"), "Inserts"), IList)(1)), RectangleF)
                 Invoke(eDPad, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, CInt(eDAt.X + eDAt.Width / 2), CInt(eDAt.Y + eDAt.Height / 2), 0))
                 Invoke(eDPad, "OnKeyDown", New KeyEventArgs(Keys.Delete))
                 Assert.Equal({"F1"}, Inserts(eDForm))
                 ' Erasing F2 removes its two rows and keeps F1's rows and the blank row.
                 Assert.Equal({"F1", "F1", ""}, BOM(eDForm).Select(Function(r) r.Split("|"c)(0)).ToArray)
                 Finish()
             End Sub)
    End Sub

    <Fact>
    Public Sub PanelGAEditing_Job7_BOMRowsAddDeletePasteAndDeleteAll()
        OnUi(Sub()
                 Dim eDForm = Project()
                 OpenPanel(eDForm, "P1")
                 ' The BOM page is shown so the grid is on screen for real key input.
                 eDForm.eDKDWPanelGA.SelectedPage = eDForm.eDBOMB
                 Dim eDGrid = eDForm.eDPanelBOMDG
                 eDForm.eDBOMAddRowsValue.Text = "3"
                 eDForm.eDBOMAddRows.PerformClick()
                 Assert.Equal(3, eDGrid.Rows.Count)
                 eDGrid.ClearSelection()
                 ' Row 1 of the three blank rows is selected, and deleting it leaves two.
                 DirectCast(eDGrid, DataGridView).Rows(1).Selected = True
                 eDForm.eDBOMDeleteSelectedRows.PerformClick()
                 Assert.Equal(2, eDGrid.Rows.Count)
                 ' Two lines on the clipboard: three fields, then two.
                 Clipboard.SetText("F9" & vbTab & "63A" & vbTab & "MCCB" & vbCrLf & "F9" & vbTab & "10A" & vbCrLf)
                 ' Ctrl+V pressed and let go on the keyboard, the pointer over the grid, as a user does:
                 ' it pastes, and no cell is left in editing.
                 eDGrid.Focus()
                 ' xdotool sends real key presses to the grid's window, with the pointer moved
                 ' over it first. It runs once here, with no retry.
                 Dim eDKeys = Process.Start("xdotool", "mousemove --window " & eDGrid.Handle.ToString & " 5 30 key ctrl+v")
                 WaitFor(Function() eDKeys.HasExited)
                 ' The paste fills exactly two rows, and fields it lacks are left empty, as in
                 ' "F9|10A|||||".
                 WaitFor(Function() BOM(eDForm).SequenceEqual({"F9|63A|MCCB||||", "F9|10A|||||"}))
                 Assert.False(eDGrid.IsCurrentCellInEditMode)
                 Answer("Yes")
                 eDForm.eDBOMDeleteAllRows.PerformClick()
                 Saw("Delete All Rows ?")
                 Assert.Empty(BOM(eDForm))
                 Finish()
             End Sub)
    End Sub

    <Fact>
    Public Sub PanelGAEditing_Job8_ExportsWriteTheStoredBytesOrSayThereAreNone()
        OnUi(Sub()
                 Dim eDForm = Project()
                 OpenPanel(eDForm, "P1")
                 InsertCubicle(eDForm, "f1", 1)
                 ' The P1 record read next holds the bytes this save stored.
                 SavePanel(eDForm, "Yes", "Ok")
                 Dim eDDir = eDPanelGAProjectTests.NewFolder
                 Dim eDRecord = dradaRioProjectPanelGATable.Select("[Panel ID] = 'P1'")(0)
                 Pick(eDForm.ProjectPanelListDG, "P1")
                 ' The file dialog gets the target path, then "Ok" answers the success message.
                 Answer(eDPanelGAProjectTests.FileDialog(Path.Combine(eDDir, "P1.dwg")), "Ok")
                 Click(eDForm.ExportToDWGPanelB)
                 Saw("Panel Drawing Is Saved Successfully")
                 ' The exported file holds exactly the stored drawing bytes.
                 Assert.Equal(CType(eDRecord("Panel Drawing"), Byte()), File.ReadAllBytes(Path.Combine(eDDir, "P1.dwg")))
                 Answer(eDPanelGAProjectTests.FileDialog(Path.Combine(eDDir, "P1.xlsx")), "Ok")
                 Click(eDForm.ExportToExcelPanelB)
                 Saw("Panel Material (BOM) Data Is Saved Successfully")
                 Assert.Equal(CType(eDRecord("Panel BOM"), Byte()), File.ReadAllBytes(Path.Combine(eDDir, "P1.xlsx")))
                 Pick(eDForm.ProjectPanelListDG, "P2")
                 ' P2 was never saved, so each export refuses; one "Ok" is queued for each
                 ' refusal.
                 Answer("Ok", "Ok")
                 Click(eDForm.ExportToDWGPanelB)
                 Click(eDForm.ExportToExcelPanelB)
                 Saw("Panel GA Is Not Available In Panel Data")
                 ' Both refusals are found because seen dialogs are only cleared by Answer.
                 Saw("Panel Material (BOM) Is Not Available In Panel Data")
                 Finish()
             End Sub)
    End Sub

    <Fact>
    Public Sub PanelGAEditing_Refusals_NoPanelSelectedEmptyBOMAndCubicleInsert()
        OnUi(Sub()
                 Dim eDForm = Project()
                 ' With no panel selected, Open refuses with "Select Panel ID".
                 eDForm.ProjectPanelListDG.ClearSelection()
                 Answer("Ok")
                 Click(eDForm.OpenPanelB)
                 Saw("Select Panel ID")
                 OpenPanel(eDForm, "P2")
                 ' A never-saved P2 has no BOM rows, so Save refuses with "No (Panel BOM) Data To
                 ' Store".
                 SavePanel(eDForm, "Yes", "Ok", "Ok")
                 Saw("No (Panel BOM) Data To Store")
                 ' P2, still open, deleted from the list: Save finds no record to store into.
                 Pick(eDForm.ProjectPanelListDG, "P2")
                 ' "Yes" confirms the delete, and "Ok" is queued for Save's refusal that follows.
                 Answer("Yes", "Ok")
                 Click(eDForm.DeletePanelB)
                 Click(eDForm.eDPanelSaveB)
                 Saw("Panel Data Is Not Available In Project Data")
                 OpenPanel(eDForm, "P1")
                 ' An empty ID is refused, so "Ok" answers the refusal and no pop-up comes.
                 InsertCubicle(eDForm, "", 1, "Ok")
                 Saw("Enter Cubicle ID")
                 InsertCubicle(eDForm, "f1", 1)
                 ' "F1" clashes with the "f1" already inserted, since IDs are stored upper-cased.
                 InsertCubicle(eDForm, "F1", 1, "Ok")
                 Saw("Cubicle ID Already Exist")
                 ' With a fresh ID but no cubicle selected, Insert refuses with "Select Cubicle To
                 ' Add".
                 eDForm.eDCubicleNameListDG.ClearSelection()
                 Prop(eDForm, "eDCubicleIDT").Text = "f2"
                 Answer("Ok")
                 Click(eDForm.eDInsertCubicleB)
                 Saw("Select Cubicle To Add")
                 ' Only the first good insert went through.
                 Assert.Equal({"F1"}, Inserts(eDForm))
                 Finish()
             End Sub)
    End Sub

    ''' <summary>BOM cells of several kinds go through the workbook and come back as they were typed.</summary>
    <Fact>
    Public Sub PanelGAEditing_BOMRoundTripThroughTheWorkbook()
        OnUi(Sub()
                 Dim eDForm = Project()
                 OpenPanel(eDForm, "P1")
                 ' The cells hold a comma, quotes, an ampersand, a decimal and empty fields, all
                 ' of which must survive the workbook.
                 Dim eDRows = {"Q1|630A|ACB 3P|50 kA, 415 V|Siemens|3WL1|1", "Q1|||Busbar 'Cu' 40x10|||2.5", "Q2|0.5A|MCB|C-curve & 6 kA|ABB|S201|12"}
                 Clipboard.SetText(String.Join(vbCrLf, eDRows.Select(Function(r) r.Replace("|", vbTab))))
                 eDForm.eDBOMAddRowsValue.Text = "3"
                 eDForm.eDBOMAddRows.PerformClick()
                 ' The paste fills the three blank rows added just above.
                 eDForm.eDBOMPasteFromExcel.PerformClick()
                 Assert.Equal(eDRows, BOM(eDForm))
                 SavePanel(eDForm, "Yes", "Ok")
                 ' Nothing is unsaved after the save, so Cancel asks nothing and no answer is
                 ' queued for it.
                 Click(eDForm.eDPanelEditCancelB)
                 OpenPanel(eDForm, "P1")
                 ' Reopening reads the rows back from the stored workbook, so they must match what
                 ' was typed.
                 Assert.Equal(eDRows, BOM(eDForm))
                 Finish()
             End Sub)
    End Sub

End Class
