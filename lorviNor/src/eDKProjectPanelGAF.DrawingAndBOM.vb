' Part of the panel GA form: it exports a panel's stored drawing to a DWG file, places library
' cubicles in the drawing pad, and keeps the BOM grid in step with them. Each library lookup
' stores its matches in the shared eDPanelGlobal.dradaRioRecordRow, so a lookup overwrites the
' rows of the previous one. Inserting a cubicle runs in a fixed order. It validates the ID, writes
' the stored block bytes to a temp DWG, adds and scales the block, and places it Quantity times.
' It then writes the stored spreadsheet to a temp workbook and copies its rows into the BOM under
' the new ID. Removing a block prunes that ID's BOM rows, and grid buttons add rows, delete rows
' or paste clipboard text.
Option Strict Off
Option Explicit On

Imports System
Imports System.IO
Imports System.IO.Directory
Imports System.Runtime.InteropServices.Marshal
Imports System.Math
Imports eDCrypt
Imports unvell.ReoGrid
Imports ComponentFactory.Krypton.Toolkit
Imports System.Data
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Runtime.InteropServices
Imports System.ComponentModel
Imports unvell.ReoGrid.Formula
Imports unvell.ReoGrid.CellTypes


Partial Public Class eDKProjectPanelGAF
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    ''' <summary>
    ''' Declared WithEvents so that Handles clauses in this class can bind to them;
    ''' eDCubicleCategoryT's SelectedIndexChanged handler below depends on it.
    ''' </summary>
    Private WithEvents eDCubicleIDT As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents eDCubicleQtyT As DevComponents.Editors.DoubleInput
    Private WithEvents eDCubicleCategoryT As DevComponents.DotNetBar.Controls.ComboBoxEx

#Region "Export Drawing To Outside Drawing"
    Private Sub ExportToDWGPanelB_Click(sender As Object, e As EventArgs) Handles ExportToDWGPanelB.Click
        If ProjectPanelListDG.SelectedRows.Count <= 0 Then
            eDPanelGlobal.dradaRioTaskDLG(eDPanelGlobal.dradaRioErrorMsgHeader(2), "Select Panel ID", MessageBoxIcon.Information, "Ok", "NoYes", "NoNo", "NoCancel", "NoClose", "NoRetry", "NoRadioButton", "NoCommandButton", "NoCheckBox", False, Nothing, Nothing, MessageBoxIcon.Information)
            Exit Sub
        End If
        ' Single quotes in the selected Panel ID are doubled so the DataTable.Select filter stays
        ' a valid string literal; no match leaves the handler silent.
        eDPanelGlobal.dradaRioRecordRow = eDPanelGlobal.dradaRioProjectPanelGATable.Select("[Panel ID] = '" & Replace(ProjectPanelListDG.SelectedRows(0).Cells("PanelIDGD").Value & "", "'", "''") & "'")
        If Enumerable.Count(eDPanelGlobal.dradaRioRecordRow) > 0 Then
            ' A DBNull drawing column means no DWG bytes were ever stored for this panel, so
            ' nothing is offered for saving.
            If IsDBNull(eDPanelGlobal.dradaRioRecordRow(0).Item("Panel Drawing")) = False Then
                ' An empty return from the dialog helper means the user cancelled; the chosen path
                ' is then read back from eDMainF.eDOpenDlg.Tag rather than from this return value.
                If eDPanelGlobal.dradaRioOpenSaveDLG("*.dwg", "Save") = "" Then Exit Sub
                Try
                    eDDrawingByteData = CType(eDPanelGlobal.dradaRioRecordRow(0).Item("Panel Drawing"), Byte())
                    ' File.WriteAllBytes creates or overwrites the target, so saving over an
                    ' existing DWG replaces it without a further prompt.
                    File.WriteAllBytes(eDMainF.eDOpenDlg.Tag, eDDrawingByteData)
                    eDPanelGlobal.dradaRioTaskDLG(eDPanelGlobal.dradaRioErrorMsgHeader(7), "Panel Drawing Is Saved Successfully", MessageBoxIcon.Information, "Ok", "NoYes", "NoNo", "NoCancel", "NoClose", "NoRetry", "NoRadioButton", "NoCommandButton", "NoCheckBox", False, Nothing, eDMainF.eDOpenDlg.Tag, MessageBoxIcon.Information)
                Catch ex As Exception
                    eDPanelGlobal.dradaRioTaskDLG(eDPanelGlobal.dradaRioErrorMsgHeader(2), ex.Message, MessageBoxIcon.Error, "Ok", "NoYes", "NoNo", "NoCancel", "NoClose", "NoRetry", "NoRadioButton", "NoCommandButton", "NoCheckBox", False, Nothing, Nothing, MessageBoxIcon.Error)
                End Try
            Else
                eDPanelGlobal.dradaRioTaskDLG(eDPanelGlobal.dradaRioErrorMsgHeader(3), "Panel GA Is Not Available In Panel Data", MessageBoxIcon.Information, "Ok", "NoYes", "NoNo", "NoCancel", "NoClose", "NoRetry", "NoRadioButton", "NoCommandButton", "NoCheckBox", False, Nothing, Nothing, MessageBoxIcon.Information)
            End If
        End If
    End Sub
#End Region
#Region "Insert Cubicle"
    Private Sub eDInsertCubicleB_Click(sender As Object, e As EventArgs) Handles eDInsertCubicleB.Click
        ' The drawing page is brought to the front first, so the block insertion and placement
        ' below run against a visible drawing window.
        eDKDWPanelGA.SelectedPage = eDDRGB
        Dim eDSelectedCubicleName As String
        Dim iCount As Integer
        Dim i As Integer
        If eDCubicleIDT.Text = "" Then
            eDPanelGlobal.dradaRioTaskDLG(eDPanelGlobal.dradaRioErrorMsgHeader(3), "Enter Cubicle ID", MessageBoxIcon.Error, "Ok", "NoYes", "NoNo", "NoCancel", "NoClose", "NoRetry", "NoRadioButton", "NoCommandButton", "NoCheckBox", False, Nothing, Nothing, MessageBoxIcon.Error)
            Exit Sub
        End If
        If eDPanelBOMDG.Rows.Count > 0 Then
            For i = 0 To eDPanelBOMDG.Rows.Count - 1
                ' The ID typed is upper-cased before comparing, and every BOM row this method adds
                ' stores the upper-cased ID, so "c1" and "C1" count as the same cubicle.
                If eDPanelBOMDG.Rows(i).Cells("Feeder_ID").Value = eDCubicleIDT.Text.ToUpper() Then
                    eDPanelGlobal.dradaRioTaskDLG(eDPanelGlobal.dradaRioErrorMsgHeader(3), "Cubicle ID Already Exist. Enter Unqiue Cubicle ID", MessageBoxIcon.Error, "Ok", "NoYes", "NoNo", "NoCancel", "NoClose", "NoRetry", "NoRadioButton", "NoCommandButton", "NoCheckBox", False, Nothing, Nothing, MessageBoxIcon.Error)
                    Exit Sub
                End If
            Next
        End If
        If eDCubicleNameListDG.SelectedRows.Count <= 0 Then
            eDPanelGlobal.dradaRioTaskDLG(eDPanelGlobal.dradaRioErrorMsgHeader(3), "Select Cubicle To Add", MessageBoxIcon.Error, "Ok", "NoYes", "NoNo", "NoCancel", "NoClose", "NoRetry", "NoRadioButton", "NoCommandButton", "NoCheckBox", False, Nothing, Nothing, MessageBoxIcon.Error)
            Exit Sub
        End If
        eDSelectedCubicleName = eDCubicleNameListDG.SelectedRows(0).Cells("eDCubicleNameGD").Value
        ' Looks the selected name up in the cubicle library table; only the first match is used
        ' below, so duplicate names resolve to whichever row Select returns first.
        eDPanelGlobal.dradaRioRecordRow = eDPanelGlobal.dradaRioPanelCubicleTable.Select("[Cubicle Name]='" & Replace(eDSelectedCubicleName, "'", "''") & "'")
        If Enumerable.Count(eDPanelGlobal.dradaRioRecordRow) > 0 Then
            If IsDBNull(eDPanelGlobal.dradaRioRecordRow(0).Item("Cubicle Image")) = False Then
                Try
                    eDDrawingByteData = CType(eDPanelGlobal.dradaRioRecordRow(0).Item("Cubicle Image"), Byte())
                    ' The block goes through a fixed temp file in the program directory, which is
                    ' overwritten on every insertion, because the block-adding call takes a file
                    ' path rather than bytes.
                    File.WriteAllBytes(eDPanelGlobal.dradaRioDefaultProgramDir & "\eDCubicleBlockTemp.dwg", eDDrawingByteData)
                    If File.Exists(eDPanelGlobal.dradaRioDefaultProgramDir & "\eDCubicleBlockTemp.dwg") = True Then
                        ' The block is registered under the upper-cased cubicle ID, and
                        ' eDCreateCubicleBlocksInDrawing looks it up again by that same name, so
                        ' the two strings must match.
                        Call Lcad.DrwAddBlockFile(eDDrawingPad.eDBDraw, eDCubicleIDT.Text.ToUpper(), eDPanelGlobal.dradaRioDefaultProgramDir & "\eDCubicleBlockTemp.dwg", 1, 0)
                        Call eDCreateCubicleBlocksInDrawing(eDCubicleIDT.Text.ToUpper())
                        ' The drawing handle is re-read from the window after placement, so later
                        ' calls use whatever drawing the window now reports.
                        eDDrawingPad.eDBDraw = Lcad.PropGetHandle(eDDrawingPad.eDBWind, 324)
                    Else
                        eDPanelGlobal.dradaRioTaskDLG(eDPanelGlobal.dradaRioErrorMsgHeader(1), "Data Reading Error", MessageBoxIcon.Error, "Ok", "NoYes", "NoNo", "NoCancel", "NoClose", "NoRetry", "NoRadioButton", "NoCommandButton", "NoCheckBox", False, Nothing, "Contact Software Administrator", MessageBoxIcon.Error)
                    End If
                Catch ex As Exception
                    eDPanelGlobal.dradaRioTaskDLG(eDPanelGlobal.dradaRioErrorMsgHeader(2), ex.Message, MessageBoxIcon.Error, "Ok", "NoYes", "NoNo", "NoCancel", "NoClose", "NoRetry", "NoRadioButton", "NoCommandButton", "NoCheckBox", False, Nothing, Nothing, MessageBoxIcon.Error)
                End Try
            Else
                eDPanelGlobal.dradaRioTaskDLG(eDPanelGlobal.dradaRioErrorMsgHeader(3), "Cubicle Drawing Is Not Available In Library", MessageBoxIcon.Information, "Ok", "NoYes", "NoNo", "NoCancel", "NoClose", "NoRetry", "NoRadioButton", "NoCommandButton", "NoCheckBox", False, Nothing, Nothing, MessageBoxIcon.Information)
            End If
            ' Runs whether or not the block drawing was available, so a cubicle without a drawing
            ' can still bring its material rows into the BOM.
            eDArrangeExcel(1, "Cubicle")
            If IsDBNull(eDPanelGlobal.dradaRioRecordRow(0).Item("Cubicle Data")) = False Then
                Try
                    If eDCubicleIDT.Text = "" Then Exit Sub
                    eDSpreadsheetByteData = CType(eDPanelGlobal.dradaRioRecordRow(0).Item("Cubicle Data"), Byte())
                    File.WriteAllBytes(eDPanelGlobal.dradaRioDefaultProgramDir & "\eDBlockTemp.xlsx", eDSpreadsheetByteData)
                    If File.Exists(eDPanelGlobal.dradaRioDefaultProgramDir & "\eDBlockTemp.xlsx") = True Then
                        eDSpreadSheet.Load(eDPanelGlobal.dradaRioDefaultProgramDir & "\eDBlockTemp.xlsx", unvell.ReoGrid.IO.FileFormat.Excel2007)
                        eDWorkSheet = eDSpreadSheet.CurrentWorksheet
                        ' Row 1 of the workbook is skipped as a header, and reading stops at the
                        ' first row whose column A is empty. For example, data in rows 2–5 with
                        ' row 6 blank adds four BOM rows.
                        For iCount = 2 To eDWorkSheet.Rows
                            If eDWorkSheet.Cells("A" & iCount.ToString()).Data Is Nothing Then
                                Exit For
                            End If
                            ' Each new row is added at the end and then filled through RowCount -
                            ' 1, so the cell writes always target the row just appended.
                            eDRowInfo = eDPanelBOMDG.Rows.NewRow
                            eDPanelBOMDG.Rows.Add(eDRowInfo)
                            eDPanelBOMDG.Rows(eDPanelBOMDG.RowCount - 1).Cells("Feeder_ID").Value = eDCubicleIDT.Text.ToUpper()
                            ' Columns A–F map in order to Rating, Name, Specification, Make, Cat
                            ' No and Qty; the Feeder_ID always comes from the text box, not the
                            ' sheet.
                            eDPanelBOMDG.Rows(eDPanelBOMDG.RowCount - 1).Cells("Feeder_Rating").Value = eDWorkSheet.Cells("A" & iCount.ToString()).Data
                            eDPanelBOMDG.Rows(eDPanelBOMDG.RowCount - 1).Cells("Feeder_Name").Value = eDWorkSheet.Cells("B" & iCount.ToString()).Data
                            eDPanelBOMDG.Rows(eDPanelBOMDG.RowCount - 1).Cells("Feeder_Specification").Value = eDWorkSheet.Cells("C" & iCount.ToString()).Data
                            eDPanelBOMDG.Rows(eDPanelBOMDG.RowCount - 1).Cells("Feeder_Make").Value = eDWorkSheet.Cells("D" & iCount.ToString()).Data
                            eDPanelBOMDG.Rows(eDPanelBOMDG.RowCount - 1).Cells("Feeder_Cat_No").Value = eDWorkSheet.Cells("E" & iCount.ToString()).Data
                            eDPanelBOMDG.Rows(eDPanelBOMDG.RowCount - 1).Cells("Feeder_Qty").Value = eDWorkSheet.Cells("F" & iCount.ToString()).Data
                        Next iCount
                    Else
                        eDPanelGlobal.dradaRioTaskDLG(eDPanelGlobal.dradaRioErrorMsgHeader(1), "Data Reading Error", MessageBoxIcon.Error, "Ok", "NoYes", "NoNo", "NoCancel", "NoClose", "NoRetry", "NoRadioButton", "NoCommandButton", "NoCheckBox", False, Nothing, "Contact Software Administrator", MessageBoxIcon.Error)
                    End If
                Catch ex As Exception
                    eDPanelGlobal.dradaRioTaskDLG(eDPanelGlobal.dradaRioErrorMsgHeader(2), ex.Message, MessageBoxIcon.Error, "Ok", "NoYes", "NoNo", "NoCancel", "NoClose", "NoRetry", "NoRadioButton", "NoCommandButton", "NoCheckBox", False, Nothing, Nothing, MessageBoxIcon.Error)
                End Try
            Else
                eDPanelGlobal.dradaRioTaskDLG(eDPanelGlobal.dradaRioErrorMsgHeader(3), "Cubicle Material Data Is Not Available In Library", MessageBoxIcon.Information, "Ok", "NoYes", "NoNo", "NoCancel", "NoClose", "NoRetry", "NoRadioButton", "NoCommandButton", "NoCheckBox", False, Nothing, Nothing, MessageBoxIcon.Information)
            End If
            ' Set on every path that found the library row, even when the drawing or the material
            ' data was missing or failed to load.
            eDKDWPanelGA.Tag = "*"
        Else
            eDPanelGlobal.dradaRioTaskDLG(eDPanelGlobal.dradaRioErrorMsgHeader(3), "Cubicle Data Is Not Available In Library", MessageBoxIcon.Information, "Ok", "NoYes", "NoNo", "NoCancel", "NoClose", "NoRetry", "NoRadioButton", "NoCommandButton", "NoCheckBox", False, Nothing, Nothing, MessageBoxIcon.Information)
            Exit Sub
        End If
        ' Cleared only after a library row was found; the early exits above leave the typed ID in
        ' place for correction.
        eDCubicleIDT.Text = ""
    End Sub
#End Region
#Region "Create Cubicle Blocks In Drawing"
    Private Sub eDCreateCubicleBlocksInDrawing(ByVal eDBlockName As String)
        ' The code 10 and the block name select the block definition just added by
        ' DrwAddBlockFile; scaling must happen before it is selected and placed.
        eDDrawingPad.eDBBlock = Lcad.DrwGetObjectByName(eDDrawingPad.eDBDraw, 10, eDBlockName)
        Call eDBlockScale(eDDrawingPad.eDBBlock)
        Call Lcad.BlockSelectEnt(eDDrawingPad.eDBBlock, eDDrawingPad.eDBBlock, -1)
        Call Lcad.PropPutHandle(0, 5531, eDDrawingPad.eDBBlock)
        ' The flyout is closed before the placement command runs, and the command is issued once
        ' per requested copy.
        If eDCubicleQtyT.Value = 1 Then
            eDCubicleFlyout.Close()
            Call Lcad.WndExeCommand(eDDrawingPad.eDBWind, 216, 2)
        Else
            eDCubicleFlyout.Close()
            ' The loop runs while the counter stays at or below Value - 1. Value 3 gives 0,1,2 and
            ' three placements, 2.5 gives 0,1 and two, and 0 or less gives none.
            For iCount As Double = 0 To eDCubicleQtyT.Value - 1
                Call Lcad.WndExeCommand(eDDrawingPad.eDBWind, 216, 2)
            Next iCount
        End If
        ' Focus returns to the drawing window so the user can act on the placed block straight
        ' away.
        Call Lcad.WndSetFocus(eDDrawingPad.eDBWind)
    End Sub
#End Region
#Region "Block Scale"
    Private Sub eDBlockScale(ByVal eDBBlock As IntPtr)
        Dim eDLScale As Double
        Dim eDHScale As Double
        Dim eDLengthRatio As Double
        Dim eDHeightRatio As Double
        ' The current scale factors are read first and passed unchanged to BlockScale together
        ' with the ratio chosen below.
        eDLScale = Lcad.PropGetFloat(eDBBlock, 4801)
        eDHScale = Lcad.PropGetFloat(eDBBlock, 4802)
        eDCDExistingL.Value = Lcad.PropGetFloat(eDBBlock, 4837)
        eDCDExistingH.Value = Lcad.PropGetFloat(eDBBlock, 4838)
        eDCDNewL.Value = eDCDExistingL.Value
        eDCDNewH.Value = eDCDExistingH.Value
        ' Reset before the modal popup, so closing it any way other than eDSelectCD leaves the
        ' flag False and the block unscaled.
        eDCubicleDimensionChange = False
        ' ShowDialog blocks until eDSelectCD or eDCloseCD closes the popup and sets the flag.
        eDPopUpForm.ShowDialog(Me)
        If eDCubicleDimensionChange = True Then
            eDLengthRatio = eDCDNewL.Value / eDCDExistingL.Value
            eDHeightRatio = eDCDNewH.Value / eDCDExistingH.Value
            ' The larger of the two ratios is applied as a single factor. Existing 600×2000
            ' resized to 800×2200 gives 1.333 and 1.1, so 1.333 is used; equal ratios take the
            ' Else branch with the same value.
            If eDLengthRatio < eDHeightRatio Then
                Call Lcad.BlockScale(eDBBlock, eDLScale, eDHScale, eDHeightRatio, -1)
            Else
                Call Lcad.BlockScale(eDBBlock, eDLScale, eDHScale, eDLengthRatio, -1)
            End If
        End If
    End Sub
    Private Sub eDSelectCD_Click(sender As Object, e As EventArgs) Handles eDSelectCD.Click
        ' Marks the new dimensions as accepted; eDBlockScale reads this flag after ShowDialog
        ' returns.
        eDCubicleDimensionChange = True
        eDPopUpForm.Close()
    End Sub
    Private Sub eDCloseCD_Click(sender As Object, e As EventArgs) Handles eDCloseCD.Click
        eDCubicleDimensionChange = False
        eDPopUpForm.Close()
    End Sub
#End Region
#Region "Delete Cubicle"
    Private Sub eDDeletedCubicleBlockLocal()
        Dim eDRowCount As Integer
        If eDPanelBOMDG.Rows.Count > 0 Then
            ' Walks from the last row to the first so RemoveAt does not shift rows that are still
            ' to be checked.
            For eDRowCount = eDPanelBOMDG.Rows.Count - 1 To 0 Step -1
                ' CompareTo is case-sensitive here. Rows match only when Feeder_ID equals the
                ' block name exactly; a row with no ID (added blank) reads as "".
                If (eDPanelBOMDG.Rows(eDRowCount).Cells("Feeder_ID").Value & "").CompareTo(eDDrawingPad.eDDeletedBlockName.ToString) = 0 Then
                    eDPanelBOMDG.Rows.RemoveAt(eDRowCount)
                End If
            Next eDRowCount
        End If

    End Sub
#End Region
#Region "Cubicle Library Flyout"
    Private Sub eDCubicleLibraryB_Click(sender As Object, e As EventArgs) Handles eDCubicleLibraryB.Click
        eDCubicleFlyout.Show()
    End Sub
    Private Sub eDCubicleFlyPanelClose_Click(sender As Object, e As EventArgs) Handles eDCubicleFlyPanelClose.Click
        eDCubicleFlyout.Close()
    End Sub
#End Region
#Region "Panel List Flyout"
    Private Sub eDPanelOpenB_Click(sender As Object, e As EventArgs) Handles eDPanelOpenB.Click
        eDPanelListFlyout.Show()
    End Sub
    Private Sub eDCancelPanelB_Click(sender As Object, e As EventArgs) Handles eDCancelPanelB.Click
        eDPanelListFlyout.Close()
    End Sub
#End Region
#Region "Cubicle Category Select Index Changed"
    Private Sub eDCubicleCategoryT_SelectedIndexChanged(sender As Object, e As EventArgs) Handles eDCubicleCategoryT.SelectedIndexChanged
        Dim eDRecordCount As Integer
        If eDCubicleCategoryT.Text = "" Then Exit Sub
        ' Only the category text is filtered; quotes are doubled for the Select expression.
        eDPanelGlobal.dradaRioRecordRow = eDPanelGlobal.dradaRioPanelCubicleTable.Select("[Cubicle Category]='" & Replace(eDCubicleCategoryT.Text, "'", "''") & "'")
        If Enumerable.Count(eDPanelGlobal.dradaRioRecordRow) > 0 Then
            ' The list is cleared only when the category has matches, so a category with none
            ' leaves the previous names on screen.
            eDCubicleNameListDG.Rows.Clear()
            For eDRecordCount = 0 To Enumerable.Count(eDPanelGlobal.dradaRioRecordRow) - 1
                eDCubicleNameListDG.Rows.Add(eDPanelGlobal.dradaRioRecordRow(eDRecordCount).Item("Cubicle Name"))
                ' Each name row keeps its library PID in the header tooltip, where the user can
                ' see it without a separate column.
                eDCubicleNameListDG.Rows(eDCubicleNameListDG.Rows.Count - 1).HeaderCell.ToolTipText = eDPanelGlobal.dradaRioRecordRow(eDRecordCount).Item("PID")
            Next eDRecordCount
        End If
    End Sub
#End Region
#Region "BOM Flyout Panel"
    Private Sub eDBOMFlyPanelRowsClear_Click(sender As Object, e As EventArgs)
        If ProjectPanelListDG.SelectedRows.Count <= 0 Then
            eDPanelGlobal.dradaRioTaskDLG(eDPanelGlobal.dradaRioErrorMsgHeader(2), "Select Panel ID", MessageBoxIcon.Information, "Ok", "NoYes", "NoNo", "NoCancel", "NoClose", "NoRetry", "NoRadioButton", "NoCommandButton", "NoCheckBox", False, Nothing, Nothing, MessageBoxIcon.Information)
            Exit Sub
        End If
        If eDPanelGlobal.dradaRioTaskDLG(eDPanelGlobal.dradaRioErrorMsgHeader(3), "Delete All Rows Of BOM?", MessageBoxIcon.Question, "NoOk", "Yes", "No", "NoCancel", "NoClose", "NoRetry", "NoRadioButton", "NoCommandButton", "NoCheckBox", False, Nothing, ProjectPanelListDG.SelectedRows(0).Cells("PanelIDGD").Value, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            eDPanelBOMDG.Rows.Clear()
        End If
    End Sub
    Private Sub eDBOMAddRows_Click(sender As Object, e As EventArgs) Handles eDBOMAddRows.Click
        Dim i, eDRowCount As Integer
        ' TryParse accepts only whole numbers; with 3 the loop adds three empty rows at the end of
        ' the grid.
        If Integer.TryParse(eDBOMAddRowsValue.Text, eDRowCount) = True Then
            ' A whole number gates the count; a decimal or text adds none, as do zero and negatives.
            For i = 1 To eDRowCount
                eDRowInfo = eDPanelBOMDG.Rows.NewRow
                eDPanelBOMDG.Rows.Add(eDRowInfo)
            Next
        End If
    End Sub
    Private Sub eDBOMDeleteAllRows_Click(sender As Object, e As EventArgs) Handles eDBOMDeleteAllRows.Click
        ' Clears the grid only when the confirmation returns Yes; any other answer leaves the
        ' rows.
        If eDPanelGlobal.dradaRioTaskDLG(eDPanelGlobal.dradaRioErrorMsgHeader(8), "Delete All Rows ?", MessageBoxIcon.Question, "NoOk", "Yes", "No", "NoCancel", "NoClose", "NoRetry", "NoRadioButton", "NoCommandButton", "NoCheckBox", False, Nothing, Nothing, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            eDPanelBOMDG.Rows.Clear()
        End If
    End Sub
    Private Sub eDBOMDeleteSelectedRows_Click(sender As Object, e As EventArgs) Handles eDBOMDeleteSelectedRows.Click
        If eDPanelBOMDG.SelectedRows.Count <= 0 Then Exit Sub
        ' The selected rows are copied into an array first, because removing rows changes
        ' SelectedRows while it is being walked.
        Dim gridRowArray(eDPanelBOMDG.SelectedRows.Count - 1) As Telerik.WinControls.UI.GridViewDataRowInfo
        eDPanelBOMDG.SelectedRows.CopyTo(gridRowArray, 0)
        For eDCount As Integer = 0 To gridRowArray.Length - 1
            eDPanelBOMDG.Rows.Remove(gridRowArray(eDCount))
        Next
    End Sub
    Private Sub eDBOMInsertRow_Click(sender As Object, e As EventArgs) Handles eDBOMInsertRow.Click
        If eDPanelBOMDG.SelectedRows.Count <= 0 Then Exit Sub
    End Sub

#End Region
#Region "Paste From Excel"
    Private Sub eDPanelBOMDG_KeyDown(sender As Object, e As KeyEventArgs) Handles eDPanelBOMDG.KeyDown
        ' Modifiers must equal Control exactly, so Ctrl+Shift+V or Ctrl+Alt+V does not trigger the
        ' paste.
        If e.Modifiers = Keys.Control Then
            If e.KeyCode = Keys.V Then    ' For CTRL-V to Paste From Excel
                eDBOMPasteFromExcel.PerformClick()
            End If
        End If
    End Sub
    Private Sub eDBOMPasteFromExcel_Click(sender As Object, e As EventArgs) Handles eDBOMPasteFromExcel.Click
        Try
            Dim eDCellRows() As String
            Dim eDcellCols() As String
            Dim eDcellRowCount As Integer
            Dim eDcellColCount As Integer
            Dim eDLoadRowCount As Integer
            Dim eDRowAddColIndex As Integer

            ' Splitting on both CR and LF turns each CRLF into an empty entry between lines; the
            ' empty-line check skips those entries.
            eDCellRows = Clipboard.GetText.Split(vbCrLf.ToCharArray)
            For eDcellRowCount = 0 To eDCellRows.Length - 1
                If eDCellRows(eDcellRowCount) <> "" Then
                    eDcellCols = eDCellRows(eDcellRowCount).Split(vbTab)
                    ' eDRowAddColIndex is never assigned and stays 0, so each pasted line starts
                    ' filling at the grid's first column.
                    eDcellColCount = eDRowAddColIndex
                    For eDcellColIndex As Integer = 0 To eDcellCols.Length - 1
                        ' Extra clipboard columns beyond the grid's last column are dropped for
                        ' that line only; the next line still runs.
                        If eDcellColCount > eDPanelBOMDG.ColumnCount - 1 Then Exit For
                        ' Pasting never adds rows; it fills the existing rows from the top and
                        ' stops the whole paste when they run out. For example, five copied lines
                        ' into three rows fill three.
                        If eDLoadRowCount > eDPanelBOMDG.Rows.Count - 1 Then Exit Sub
                        eDPanelBOMDG.Rows(eDLoadRowCount).Cells(eDcellColCount).Value = eDcellCols(eDcellColIndex)
                        eDcellColCount = eDcellColCount + 1
                    Next
                    ' The target row moves down only for non-empty lines, so blank lines in the
                    ' copied text do not leave gaps.
                    eDLoadRowCount = eDLoadRowCount + 1
                End If
            Next
        Catch ex As Exception
            eDPanelGlobal.dradaRioTaskDLG(eDPanelGlobal.dradaRioErrorMsgHeader(0), ex.Message, MessageBoxIcon.Error, "Ok", "NoYes", "NoNo", "NoCancel", "NoClose", "NoRetry", "NoRadioButton", "NoCommandButton", "NoCheckBox", False, Nothing, Nothing, MessageBoxIcon.Error)
        End Try

    End Sub
    Private Sub eDPanelBOMDG_ViewCellFormatting(sender As Object, e As Telerik.WinControls.UI.CellFormattingEventArgs) Handles eDPanelBOMDG.ViewCellFormatting
        ' Header cells get a bold 11-point font on light gray, and all other cells get a regular
        ' 10-point font on white.
        If TypeOf e.CellElement Is Telerik.WinControls.UI.GridHeaderCellElement Then
            e.CellElement.DrawBorder = True
            e.CellElement.DrawFill = True
            e.CellElement.GradientStyle = Telerik.WinControls.GradientStyles.Solid
            e.CellElement.BackColor = Color.LightGray
            e.CellElement.ForeColor = Color.Maroon
            e.CellElement.Font = New Font("Tahoma", 11, FontStyle.Bold)
        Else
            ' Every property set in the header branch is also set here, so a cell element that is
            ' formatted again cannot keep the header look.
            e.CellElement.DrawBorder = True
            e.CellElement.DrawFill = True
            e.CellElement.GradientStyle = Telerik.WinControls.GradientStyles.Solid
            e.CellElement.BackColor = Color.White
            e.CellElement.ForeColor = Color.Blue
            e.CellElement.Font = New Font("Tahoma", 10, FontStyle.Regular)
        End If

    End Sub
#End Region
End Class
