Imports System.IO
Imports ComponentFactory.Krypton.Toolkit
Imports unvell.ReoGrid

''' <summary>
''' The Cubicle Library maintenance screen's work: the library's lists, New, Open, Save, Copy and
''' Delete of a cubicle (its drawing and its BOM workbook) and the BOM sheet's rows, after the
''' Panel GA form's own open, save and delete code. eDRecordNo holds the PID of the cubicle open
''' for editing, 0 for a new one.
''' </summary>
Partial Public Class eDCubicleLibraryF

    ''' <summary>
    ''' Prepares the screen the ribbon's Cubicle Library button shows: the pads, the category and
    ''' cubicle lists from the library, and nothing open. The form lives on, so each step can run again.
    ''' </summary>
    Public Sub eDCubicleLibraryF_Load()
        If Not eDDrawingPanel.Controls.Contains(eDDrawingPad) Then
            eDDrawingPanel.Controls.Add(eDDrawingPad)
            eDDrawingPanelShow.Controls.Add(eDDrawingPadShow)
        End If
        ' The library is read on a worker thread at start; the lists need it complete.
        eDThreadPanelCubicleLoad.Join()
        eDCubicleCopyB.Enabled = ButtonEnabled.True
        eDCubicleDeleteB.Enabled = ButtonEnabled.True
        eDCubicleCategoryT.Text = ""
        eDCubicleScene(False, "")
    End Sub

    ''' <summary>
    ''' Lists the categories, then the cubicles of the category shown (all of them when it names
    ''' none), selecting the one named in eDCubicleNameT.
    ''' </summary>
    Private Sub eDCubicleListLoad()
        Dim eDCategory As String = eDCubicleCategoryT.Text
        eDCubicleCategoryT.Items.Clear()
        If dradaRioPanelCubicleTable.Rows.Count > 0 Then
            dradaRioGetDistinctTableColumnData(eDCubicleCategoryT, dradaRioPanelCubicleTable, "Cubicle Category")
        End If
        eDCubicleCategoryT.Text = eDCategory
        eDCubicleCategoryT_SelectedIndexChanged(Nothing, Nothing)
    End Sub

    Private Sub eDCubicleCategoryT_SelectedIndexChanged(sender As Object, e As EventArgs) Handles eDCubicleCategoryT.SelectedIndexChanged
        dradaRioRecordRow = dradaRioPanelCubicleTable.Select("[Cubicle Category] = '" & Replace(eDCubicleCategoryT.Text, "'", "''") & "'")
        If dradaRioRecordRow.Length = 0 Then dradaRioRecordRow = dradaRioPanelCubicleTable.Select()
        eDCubicleNameListDG.Rows.Clear()
        For Each eDRecord As DataRow In dradaRioRecordRow
            eDCubicleNameListDG.Rows.Add(eDRecord("Cubicle Name"))
            ' The row header tooltip shows the record's PID, as in the Panel GA list.
            eDCubicleNameListDG.Rows(eDCubicleNameListDG.Rows.Count - 1).HeaderCell.ToolTipText = eDRecord("PID")
        Next
        eDCubicleNameListDG.ClearSelection()
        For Each eDListRow As DataGridViewRow In eDCubicleNameListDG.Rows
            If eDListRow.Cells(0).Value = eDCubicleNameT.Text Then eDListRow.Selected = True
        Next
        eDCubicleNameListDG_SelectionChanged(Nothing, Nothing)
    End Sub

    ''' <summary>The preview page shows the drawing and BOM of the cubicle selected in the list.</summary>
    Private Sub eDCubicleNameListDG_SelectionChanged(sender As Object, e As EventArgs) Handles eDCubicleNameListDG.SelectionChanged
        eDCubicleShow(eDSelectedCubicle(False), eDDrawingPadShow, eDSpreadSheetShow)
    End Sub

    ''' <summary>
    ''' The library record of the cubicle selected in the list, or Nothing; with eDRefuse, no
    ''' selection is told to the user as the Panel GA form tells it.
    ''' </summary>
    Private Function eDSelectedCubicle(eDRefuse As Boolean) As DataRow
        If eDCubicleNameListDG.SelectedRows.Count > 0 Then
            dradaRioRecordRow = dradaRioPanelCubicleTable.Select("[Cubicle Name] = '" & Replace(eDCubicleNameListDG.SelectedRows(0).Cells(0).Value, "'", "''") & "'")
            If dradaRioRecordRow.Length > 0 Then Return dradaRioRecordRow(0)
        End If
        If eDRefuse Then eDMessage(2, "Select Cubicle", MessageBoxIcon.Asterisk)
        Return Nothing
    End Function

    ''' <summary>Empties eDPad and eDSheet, then shows eDRecord's stored drawing and BOM there.</summary>
    Private Sub eDCubicleShow(eDRecord As DataRow, eDPad As eDDrgPad, eDSheet As ReoGridControl)
        Lcad.DrwNew(eDPad.eDBDraw, "", eDPad.eDBWind)
        dradaRioArrangeExcel(eDSheet, 1, "Cubicle")
        If eDRecord Is Nothing Then Exit Sub
        Try
            ' The stored bytes go through temp files because LiteCAD and ReoGrid load from a path.
            If Not IsDBNull(eDRecord("Cubicle Image")) Then
                File.WriteAllBytes(dradaRioDefaultProgramDir & "\eDCubicleTemp.dwg", eDRecord("Cubicle Image"))
                Lcad.DrwLoad(eDPad.eDBDraw, dradaRioDefaultProgramDir & "\eDCubicleTemp.dwg", eDPad.eDBWind)
                eDPad.eDBDraw = Lcad.PropGetHandle(eDPad.eDBWind, 324)
            End If
            If Not IsDBNull(eDRecord("Cubicle Data")) Then
                File.WriteAllBytes(dradaRioDefaultProgramDir & "\eDCubicleTemp.xlsx", eDRecord("Cubicle Data"))
                eDSheet.Load(dradaRioDefaultProgramDir & "\eDCubicleTemp.xlsx", unvell.ReoGrid.IO.FileFormat.Excel2007)
            End If
        Catch ex As Exception
            eDMessage(2, ex.Message, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Editing (the drawing and BOM pages, Save and Close offered, the unsaved mark set) or back to
    ''' the library with nothing open.
    ''' </summary>
    Private Sub eDCubicleScene(eDEditing As Boolean, eDName As String)
        If Not eDEditing Then
            eDCubicleShow(Nothing, eDDrawingPad, eDSpreadSheet)
            eDRecordNo = 0
            eDCubicleNameT.Text = ""
            eDCubicleListLoad()
        End If
        eDCubicleName.ExtraText = eDName
        eDDRGB.Enabled = eDEditing
        eDBOMB.Enabled = eDEditing
        eDCubicleSaveB.Enabled = If(eDEditing, ButtonEnabled.True, ButtonEnabled.False)
        eDCubicleCloseB.Enabled = eDCubicleSaveB.Enabled
        eDKDWCubicleGA.Tag = If(eDEditing, "*", "")
        eDKDWCubicleGA.SelectedPage = If(eDEditing, eDDRGB, eDSHOWB)
    End Sub

    Private Function eDMessage(eDHeader As Integer, eDText As String, eDIcon As MessageBoxIcon, Optional eDYesNo As Boolean = False) As DialogResult
        Return dradaRioTaskDLG(dradaRioErrorMsgHeader(eDHeader), eDText, eDIcon, If(eDYesNo, "NoOk", "Ok"), If(eDYesNo, "Yes", "NoYes"), If(eDYesNo, "No", "NoNo"), "NoCancel", "NoClose", "NoRetry", "NoRadioButton", "NoCommandButton", "NoCheckBox", False, Nothing, Nothing, eDIcon)
    End Function

    ''' <summary>
    ''' Whether the name in eDCubicleNameT is refused for the cubicle with PID eDPID (0: a new one):
    ''' it must be given and belong to no other cubicle.
    ''' </summary>
    Private Function eDNameRefused(eDPID As Integer) As Boolean
        If eDCubicleNameT.Text = "" Then
            eDMessage(3, "Enter Cubicle Name", MessageBoxIcon.Error)
            Return True
        End If
        If dradaRioPanelCubicleTable.Select("[Cubicle Name] = '" & Replace(eDCubicleNameT.Text, "'", "''") & "' AND [PID] <> " & eDPID).Length > 0 Then
            eDMessage(3, "Cubicle Name Already Exist. Enter Unique Cubicle Name", MessageBoxIcon.Error)
            Return True
        End If
        Return False
    End Function

    ''' <summary>Writes the table to the library and reads it back, then lists it again.</summary>
    Private Sub eDCubicleStore()
        dradaRioDataTableStore(dradaRioPanelCubicleTable, dradaRioCubicleMDBConnection)
        dradaRioPanelCubicleTable = dradaRioDataTableRead("Cubicle Defination", dradaRioCubicleMDBConnection)
        eDCubicleListLoad()
    End Sub

    ''' <summary>An empty drawing and BOM sheet for a cubicle named in eDCubicleNameT when saved.</summary>
    Private Sub eDCubicleNewB_Click(sender As Object, e As EventArgs) Handles eDCubicleNewB.Click, eDCubicleNewCM.Click
        Lcad.DrwNew(eDDrawingPad.eDBDraw, "", eDDrawingPad.eDBWind)
        dradaRioArrangeExcel(eDSpreadSheet, 1 + Val(eDBOMAddRowsValue.Text), "Cubicle")
        eDRecordNo = 0
        eDCubicleNameT.Text = ""
        eDCubicleScene(True, "New")
    End Sub

    ''' <summary>Opens the selected cubicle's drawing and BOM for editing; the preview stays on it.</summary>
    Private Sub eDCubicleOpenB_Click(sender As Object, e As EventArgs) Handles eDCubicleOpenB.Click, eDCubicleOpenCM.Click
        eDRow = eDSelectedCubicle(True)
        If eDRow Is Nothing Then Exit Sub
        eDCubicleShow(eDRow, eDDrawingPad, eDSpreadSheet)
        eDRecordNo = eDRow("PID")
        eDCubicleNameT.Text = eDRow("Cubicle Name")
        eDCubicleCategoryT.Text = eDRow("Cubicle Category") & ""
        eDCubicleScene(True, eDCubicleNameT.Text)
    End Sub

    ''' <summary>
    ''' Stores the pad's drawing and the BOM sheet under the name and category given, into the open
    ''' cubicle's record (asking first) or a new one.
    ''' </summary>
    Private Sub eDCubicleSaveB_Click(sender As Object, e As EventArgs) Handles eDCubicleSaveB.Click
        If eDNameRefused(eDRecordNo) Then Exit Sub
        If eDCubicleCategoryT.Text = "" Then
            eDMessage(3, "Enter Cubicle Category", MessageBoxIcon.Error)
            Exit Sub
        End If
        dradaRioRecordRow = dradaRioPanelCubicleTable.Select("[PID] = " & eDRecordNo)
        If dradaRioRecordRow.Length > 0 Then
            If eDMessage(3, "Save Cubicle Drawing && BOM?", MessageBoxIcon.Question, True) = DialogResult.No Then Exit Sub
            eDRow = dradaRioRecordRow(0)
        Else
            eDRow = dradaRioPanelCubicleTable.Rows.Add()
        End If
        eDRow("Cubicle Name") = eDCubicleNameT.Text
        eDRow("Cubicle Category") = eDCubicleCategoryT.Text
        Lcad.DrwSave(eDDrawingPad.eDBDraw, dradaRioDefaultProgramDir & "\eDCubicleTemp.dwg", 1, eDDrawingPad.eDBWind)
        eDRow("Cubicle Image") = File.ReadAllBytes(dradaRioDefaultProgramDir & "\eDCubicleTemp.dwg")
        eDSpreadSheet.Save(dradaRioDefaultProgramDir & "\eDCubicleTemp.xlsx", unvell.ReoGrid.IO.FileFormat.Excel2007)
        eDRow("Cubicle Data") = File.ReadAllBytes(dradaRioDefaultProgramDir & "\eDCubicleTemp.xlsx")
        eDCubicleStore()
        eDRecordNo = dradaRioPanelCubicleTable.Select("[Cubicle Name] = '" & Replace(eDCubicleNameT.Text, "'", "''") & "'")(0)("PID")
        eDCubicleScene(True, eDCubicleNameT.Text)
        eDKDWCubicleGA.Tag = ""
        eDMessage(7, "Cubicle Drawing && BOM Saved Successfully", MessageBoxIcon.Information)
    End Sub

    ''' <summary>Adds a copy of the selected cubicle under the new name given in eDCubicleNameT.</summary>
    Private Sub eDCubicleCopyB_Click(sender As Object, e As EventArgs) Handles eDCubicleCopyB.Click, eDCubicleCopyCM.Click
        eDRow = eDSelectedCubicle(True)
        If eDRow Is Nothing OrElse eDNameRefused(0) Then Exit Sub
        Dim eDCopy As DataRow = dradaRioPanelCubicleTable.Rows.Add(eDRow.ItemArray)
        eDCopy("PID") = DBNull.Value
        eDCopy("Cubicle Name") = eDCubicleNameT.Text
        eDCubicleStore()
        eDMessage(7, "Cubicle Data Copied Successfully", MessageBoxIcon.Information)
    End Sub

    ''' <summary>Deletes the selected cubicle's record, drawing and BOM together, after confirmation.</summary>
    Private Sub eDCubicleDeleteB_Click(sender As Object, e As EventArgs) Handles eDCubicleDeleteB.Click, eDCubicleDeleteCM.Click
        eDRow = eDSelectedCubicle(True)
        If eDRow Is Nothing Then Exit Sub
        If eDMessage(8, "Delete Cubicle Drawing && BOM? " & eDRow("Cubicle Name"), MessageBoxIcon.Question, True) = DialogResult.No Then Exit Sub
        eDRow.Delete()
        eDCubicleStore()
    End Sub

    ''' <summary>Ends the editing session, asking first whenever the unsaved mark is set.</summary>
    Private Sub eDCubicleCloseB_Click(sender As Object, e As EventArgs) Handles eDCubicleCloseB.Click
        If eDKDWCubicleGA.Tag = "*" AndAlso eDMessage(3, "Close Cubicle Data Without Saving?", MessageBoxIcon.Question, True) = DialogResult.No Then Exit Sub
        eDCubicleScene(False, "")
    End Sub

    Private Sub eDCubicleLibraryF_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If eDKDWCubicleGA.Tag = "*" AndAlso eDMessage(3, "Close Cubicle Data Without Saving?", MessageBoxIcon.Question, True) = DialogResult.No Then e.Cancel = True
    End Sub

    Private Sub eDBOMAddRows_Click(sender As Object, e As EventArgs) Handles eDBOMAddRows.Click
        ' Zero, a negative number or no number adds no rows.
        If Val(eDBOMAddRowsValue.Text) > 0 Then eDSpreadSheet.CurrentWorksheet.Rows += CInt(Val(eDBOMAddRowsValue.Text))
    End Sub

    Private Sub eDBOMDeleteRows_Click(sender As Object, e As EventArgs) Handles eDBOMDeleteRows.Click, eDBOMFlyPanelDeleteRows.Click
        If eDMessage(8, "Delete All Rows ?", MessageBoxIcon.Question, True) = DialogResult.Yes Then dradaRioArrangeExcel(eDSpreadSheet, 1, "Cubicle")
    End Sub

End Class
