''' <summary>
''' The Cubicle Library maintenance screen (eDCubicleLibraryF): one short test per job through
''' the form's own handlers, then the refusals. Each test lays fresh data files, runs the program's
''' start routine and works on a new, shown instance of the form.
''' </summary>
Public Class eDCubicleLibraryTests

    ''' <summary>
    ''' The program's start routine on fresh data files (its first-run notice answered; the main
    ''' window is not needed), and a new library screen, shown and loaded.
    ''' </summary>
    Private Function Library() As eDCubicleLibraryF
        ' Fresh() lays new data files, and the start routine then shows its first-run notice. The
        ' "Ok" is queued before that notice appears; a dialog left unanswered is closed after ten
        ' seconds and fails the test.
        Fresh()
        Answer("Ok")
        dradaRioGlobalsInitialisation()
        ' This is a new instance, not the program's default form instance, so each test starts
        ' from its own empty grid and pads.
        Dim eDForm As New eDCubicleLibraryF
        eDForm.Show()
        ' The Load handler is called directly so the category list and cubicle grid are filled
        ' before the test reads them.
        eDForm.eDCubicleLibraryF_Load()
        Return eDForm
    End Function

    ''' <summary>Clicks a button through its Private handler.</summary>
    Private Shared Sub Click(eDForm As Form, eDHandler As String)
        ' The call goes through reflection, so Private handlers can be reached. Nothing and
        ' EventArgs.Empty fill the usual sender and e parameters, and an exception inside the
        ' handler comes back wrapped in a TargetInvocationException.
        Invoke(eDForm, eDHandler, Nothing, EventArgs.Empty)
    End Sub

    ''' <summary>Selects the listed cubicle called eDName, as a click on its row does.</summary>
    Private Shared Sub Pick(eDForm As eDCubicleLibraryF, eDName As String)
        ' First throws when no row's first cell equals eDName, so picking a name the grid does not
        ' list fails at this line.
        Dim eDRow = eDForm.eDCubicleNameListDG.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells(0).Value = eDName)
        ' Moving the current cell selects the row, which sets off the same grid events a click
        ' does; Job3 relies on this to switch the form to its preview page.
        eDForm.eDCubicleNameListDG.CurrentCell = eDRow.Cells(0)
    End Sub

    ''' <summary>
    ''' New, a name and category, a 1200 x 3000 frame on the pad (the Lcad stand-in has no drawing
    ''' tools, so the test makes the insert a CAD command would), BOM rows typed in the sheet, Save.
    ''' </summary>
    Private Shared Sub AddCubicle(eDForm As eDCubicleLibraryF, eDName As String, eDCategory As String, ParamArray eDBOM()() As String)
        ' New comes first, so the name, category, frame and rows set below all belong to a fresh
        ' editing session.
        eDForm.eDCubicleNewCM.PerformClick()
        eDForm.eDCubicleNameT.Text = eDName
        eDForm.eDCubicleCategoryT.Text = eDCategory
        Dim eDPad = eDForm.eDDrawingPad
        ' The block is named FRAME; Job3 later finds it by that name in both the edit pad and the
        ' preview pad.
        Dim eDBlock = Lcad.DrwAddBlockFile(eDPad.eDBDraw, "FRAME", "none", 1, 0)
        ' The block is scaled by 1.5 before it is placed; Job2 reads 1200.0 back from the inserted
        ' cubicle.
        Lcad.BlockScale(eDBlock, 0, 0, 1.5, -1)
        ' This call and the next, with their fixed numbers, place the block as an insert in the
        ' pad's drawing, the step a CAD command would take.
        Lcad.PropPutHandle(IntPtr.Zero, 5531, eDBlock)
        Lcad.WndExeCommand(eDPad.eDBWind, 216, 2)
        ' BOM row r goes to sheet row r + 2, leaving row 1 free, and column c goes to the letter
        ' Chr(65 + c), A to F. For example, eDBOM(1)(3) lands in D3. Each row needs at least six
        ' entries or the index throws.
        For eDRow = 0 To eDBOM.Length - 1
            For eDColumn = 0 To 5
                eDForm.eDSpreadSheet.CurrentWorksheet.Cells(Chr(65 + eDColumn) & (eDRow + 2)).Data = eDBOM(eDRow)(eDColumn)
            Next
        Next
        ' Answer also clears the dialogs seen so far, so the Seen check below can only match a
        ' dialog from this save.
        Answer("Ok")
        Click(eDForm, "eDCubicleSaveB_Click")
        ' Seen is a substring match on the dialog's title and control texts, so the phrase only
        ' has to appear somewhere in the confirmation.
        Assert.True(Seen("Saved Successfully"))
    End Sub

    Private Shared Function Names(eDForm As eDCubicleLibraryF) As String()
        ' Names come back in grid order, which the Equal checks in Job1 depend on.
        Return eDForm.eDCubicleNameListDG.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(0).Value)).ToArray
    End Function

    <Fact>
    Public Sub CubicleLibrary_Job1_ListsCategoriesAndCubicles_CategoryFilters()
        OnUi(Sub()
                 Dim eDForm = Library()
                 ' Fresh data files start with an empty library.
                 Assert.Empty(Names(eDForm))
                 AddCubicle(eDForm, "Incomer 800A", "Incomer", {"800A", "ACB", "3P 50kA", "ABB", "E2.2", "1"})
                 AddCubicle(eDForm, "Outgoing 63A", "Outgoing", {"63A", "MCCB", "3P 36kA", "ABB", "XT1", "4"})
                 ' A second instance, loaded after both saves, shows that categories and names
                 ' come from stored data and not from the first form's controls.
                 Dim eDAgain As New eDCubicleLibraryF
                 eDAgain.Show()
                 eDAgain.eDCubicleLibraryF_Load()
                 ' Each category is listed once, in this order, so index 1 below is "Outgoing".
                 Assert.Equal({"Incomer", "Outgoing"}, eDAgain.eDCubicleCategoryT.Items.Cast(Of Object).Select(Function(c) CStr(c)).ToArray)
                 Assert.Equal({"Incomer 800A", "Outgoing 63A"}, Names(eDAgain))
                 ' Choosing a category narrows the cubicle list to that category's rows.
                 eDAgain.eDCubicleCategoryT.SelectedIndex = 1
                 Assert.Equal({"Outgoing 63A"}, Names(eDAgain))
                 eDAgain.Dispose()
                 eDForm.Dispose()
             End Sub)
    End Sub

    <Fact>
    Public Sub CubicleLibrary_Job2_NewCubicleSaved_InsertsInPanelGA()
        OnUi(Sub()
                 Dim eDForm = Library()
                 ' Two BOM rows: the MCCB row, then a CT row whose make is Kappa.
                 AddCubicle(eDForm, "Feeder 100A", "Feeder", {"100A", "MCCB", "4P 25kA", "L&T", "DN0-100", "2"}, {"100A", "CT", "100/5", "Kappa", "CT-1", "3"})
                 ' An empty Tag after a save marks no unsaved changes; the Panel GA tests see "*"
                 ' after an edit.
                 Assert.Equal("", eDForm.eDKDWCubicleGA.Tag)
                 ' Single throws unless exactly one stored row has this name.
                 Dim eDRecord = dradaRioPanelCubicleTable.Select("[Cubicle Name] = 'Feeder 100A'").Single
                 Assert.Equal("Feeder", eDRecord("Cubicle Category"))
                 ' In the Panel GA form: the category lists it, and the insert brings its block and BOM.
                 Dim eDPanel As New eDKProjectPanelGAF
                 ' The Panel GA form is loaded without being shown; its cubicle list reads the
                 ' same shared cubicle table.
                 eDPanel.eDKWPanel_Load()
                 ' Setting the category text narrows the panel's list, so row 0 is the cubicle
                 ' just saved.
                 CType(Prop(eDPanel, "eDCubicleCategoryT"), ComboBox).Text = "Feeder"
                 Assert.Equal("Feeder 100A", eDPanel.eDCubicleNameListDG.Rows(0).Cells(0).Value)
                 eDPanel.eDCubicleNameListDG.Rows(0).Selected = True
                 ' The ID is typed in lower case; the insert and its BOM rows carry it as "F1".
                 CType(Prop(eDPanel, "eDCubicleIDT"), TextBox).Text = "f1"
                 CType(Prop(eDPanel, "eDCubicleQtyT"), DevComponents.Editors.DoubleInput).Value = 1
                 ' The scale pop-up is closed unchanged, as its Close button does.
                 Dim eDTimer As New Timer With {.Interval = 200}
                 ' The insert opens a modal scale pop-up and Click does not return until it
                 ' closes. This UI-thread timer keeps ticking during the modal loop and closes the
                 ' pop-up; the ?. skips ticks when no pop-up is open.
                 AddHandler eDTimer.Tick, Sub() Application.OpenForms.OfType(Of eDPopUpF).FirstOrDefault?.Close()
                 eDTimer.Start()
                 Click(eDPanel, "eDInsertCubicleB_Click")
                 ' Disposing the timer stops it, so it cannot close pop-ups in later tests.
                 eDTimer.Dispose()
                 Dim eDBlock = Lcad.DrwGetObjectByName(eDPanel.eDDrawingPad.eDBDraw, 10, "F1")
                 Assert.NotEqual(IntPtr.Zero, eDBlock)
                 Assert.Equal(1200.0, Lcad.PropGetFloat(eDBlock, 4837))
                 ' Each library BOM row gives one panel row, so two rows here.
                 Assert.Equal(2, eDPanel.eDPanelBOMDG.Rows.Count)
                 ' Rows keep the library sheet's order: row 0 is the MCCB row, and row 1 is the CT
                 ' row.
                 Assert.Equal("MCCB", eDPanel.eDPanelBOMDG.Rows(0).Cells("Feeder_Name").Value)
                 Assert.Equal("Kappa", eDPanel.eDPanelBOMDG.Rows(1).Cells("Feeder_Make").Value)
                 Assert.Equal("F1", eDPanel.eDPanelBOMDG.Rows(1).Cells("Feeder_ID").Value)
                 eDPanel.Dispose()
                 eDForm.Dispose()
             End Sub)
    End Sub

    <Fact>
    Public Sub CubicleLibrary_Job3_OpenShowsDrawingAndBOM_ChangeAndSave()
        OnUi(Sub()
                 Dim eDForm = Library()
                 AddCubicle(eDForm, "Bus Coupler", "Coupler", {"1600A", "ACB", "4P 65kA", "Siemens", "3WL", "1"})
                 ' Close ends the editing session left by AddCubicle, so the list is back to
                 ' previewing.
                 Click(eDForm, "eDCubicleCloseB_Click")
                 Pick(eDForm, "Bus Coupler")
                 ' The preview page shows the selected cubicle.
                 Assert.Same(eDForm.eDSHOWB, eDForm.eDKDWCubicleGA.SelectedPage)
                 Assert.NotEqual(IntPtr.Zero, Lcad.DrwGetObjectByName(eDForm.eDDrawingPadShow.eDBDraw, 10, "FRAME"))
                 ' B2 is the first BOM row's second column: the "ACB" typed by AddCubicle.
                 Assert.Equal("ACB", eDForm.eDSpreadSheetShow.CurrentWorksheet.Cells("B2").Data)
                 ' Open loads the selected cubicle into the edit page: drawing, sheet, name and
                 ' category.
                 eDForm.eDCubicleOpenCM.PerformClick()
                 Assert.Same(eDForm.eDDRGB, eDForm.eDKDWCubicleGA.SelectedPage)
                 Assert.NotEqual(IntPtr.Zero, Lcad.DrwGetObjectByName(eDForm.eDDrawingPad.eDBDraw, 10, "FRAME"))
                 Assert.Equal("Siemens", eDForm.eDSpreadSheet.CurrentWorksheet.Cells("D2").Data)
                 Assert.Equal("Bus Coupler", eDForm.eDCubicleNameT.Text)
                 Assert.Equal("Coupler", eDForm.eDCubicleCategoryT.Text)
                 eDForm.eDSpreadSheet.CurrentWorksheet.Cells("D2").Data = "ABB"
                 ' Saving under a name that exists asks "Save Cubicle Drawing" first (Yes), then
                 ' confirms (Ok).
                 Answer("Yes", "Ok")
                 Click(eDForm, "eDCubicleSaveB_Click")
                 Assert.True(Seen("Save Cubicle Drawing"))
                 ' Still one row, so the save overwrote the record and did not add one.
                 Assert.Single(dradaRioPanelCubicleTable.Rows)
                 Click(eDForm, "eDCubicleCloseB_Click")
                 Pick(eDForm, "Bus Coupler")
                 Assert.Equal("ABB", eDForm.eDSpreadSheetShow.CurrentWorksheet.Cells("D2").Data)
                 eDForm.Dispose()
             End Sub)
    End Sub

    <Fact>
    Public Sub CubicleLibrary_Job4_CopyUnderNewName_DeleteAsksFirst()
        OnUi(Sub()
                 Dim eDForm = Library()
                 AddCubicle(eDForm, "Incomer 800A", "Incomer", {"800A", "ACB", "3P 50kA", "ABB", "E2.2", "1"})
                 Click(eDForm, "eDCubicleCloseB_Click")
                 Pick(eDForm, "Incomer 800A")
                 ' The name box holds the new name, and Copy stores the selected cubicle under it.
                 eDForm.eDCubicleNameT.Text = "Incomer 1000A"
                 Answer("Ok")
                 eDForm.eDCubicleCopyCM.PerformClick()
                 Dim eDCopy = dradaRioPanelCubicleTable.Select("[Cubicle Name] = 'Incomer 1000A'").Single
                 Dim eDOriginal = dradaRioPanelCubicleTable.Select("[Cubicle Name] = 'Incomer 800A'").Single
                 Assert.Equal("Incomer", eDCopy("Cubicle Category"))
                 ' The copy's image and data bytes match the original's byte for byte.
                 Assert.Equal(CType(eDOriginal("Cubicle Image"), Byte()), CType(eDCopy("Cubicle Image"), Byte()))
                 Assert.Equal(CType(eDOriginal("Cubicle Data"), Byte()), CType(eDCopy("Cubicle Data"), Byte()))
                 Assert.Contains("Incomer 1000A", Names(eDForm))
                 Pick(eDForm, "Incomer 800A")
                 ' "No" to the delete question leaves both records in place.
                 Answer("No")
                 eDForm.eDCubicleDeleteCM.PerformClick()
                 Assert.True(Seen("Delete Cubicle Drawing"))
                 Assert.Equal(2, dradaRioPanelCubicleTable.Rows.Count)
                 Pick(eDForm, "Incomer 800A")
                 Answer("Yes")
                 eDForm.eDCubicleDeleteCM.PerformClick()
                 ' This reads the table back through the database connection, so the delete
                 ' reached the stored file and not only the in-memory table.
                 Assert.Equal({"Incomer 1000A"}, dradaRioDataTableRead("Cubicle Defination", dradaRioCubicleMDBConnection).Rows.Cast(Of DataRow).Select(Function(r) CStr(r("Cubicle Name"))).ToArray)
                 Assert.Equal({"Incomer 1000A"}, Names(eDForm))
                 eDForm.Dispose()
             End Sub)
    End Sub

    <Fact>
    Public Sub CubicleLibrary_Job5_Refusals()
        OnUi(Sub()
                 Dim eDForm = Library()
                 AddCubicle(eDForm, "Incomer 800A", "Incomer", {"800A", "ACB", "3P 50kA", "ABB", "E2.2", "1"})
                 Click(eDForm, "eDCubicleCloseB_Click")
                 ' With no row selected, Open, Copy and Delete each refuse with "Select Cubicle".
                 eDForm.eDCubicleNameListDG.ClearSelection()
                 For Each eDItem In {eDForm.eDCubicleOpenCM, eDForm.eDCubicleCopyCM, eDForm.eDCubicleDeleteCM}
                     ' Answer is called again for each item because it clears the seen dialogs, so
                     ' each Seen checks only that item's own refusal.
                     Answer("Ok")
                     eDItem.PerformClick()
                     Assert.True(Seen("Select Cubicle"), eDItem.Text)
                 Next
                 ' None of the refusals left the preview page.
                 Assert.Same(eDForm.eDSHOWB, eDForm.eDKDWCubicleGA.SelectedPage)
                 ' A copy under a name already taken, and a save without a name, are refused too.
                 Pick(eDForm, "Incomer 800A")
                 ' The copy name is the selected cubicle's own name, which is already taken.
                 eDForm.eDCubicleNameT.Text = "Incomer 800A"
                 Answer("Ok")
                 eDForm.eDCubicleCopyCM.PerformClick()
                 Assert.True(Seen("Cubicle Name Already Exist"))
                 eDForm.eDCubicleNewCM.PerformClick()
                 Answer("Ok")
                 Click(eDForm, "eDCubicleSaveB_Click")
                 Assert.True(Seen("Enter Cubicle Name"))
                 ' After both refusals the stored table still holds only the one cubicle.
                 Assert.Single(dradaRioDataTableRead("Cubicle Defination", dradaRioCubicleMDBConnection).Rows)
                 ' Unsaved work: closing the session or the form asks first.
                 Answer("No")
                 ' The unsaved New session makes Close ask first; "No" keeps the edit page.
                 Click(eDForm, "eDCubicleCloseB_Click")
                 Assert.True(Seen("Close Cubicle Data Without Saving?"))
                 Assert.Same(eDForm.eDDRGB, eDForm.eDKDWCubicleGA.SelectedPage)
                 ' Closing the form asks the same question, and "No" cancels the close, so the
                 ' form stays visible.
                 Answer("No")
                 eDForm.Close()
                 Assert.True(eDForm.Visible)
                 Answer("Yes")
                 ' "Yes" lets the close go ahead; a closed modeless form is disposed, so no
                 ' Dispose follows.
                 eDForm.Close()
                 Assert.False(eDForm.Visible)
             End Sub)
    End Sub

End Class
