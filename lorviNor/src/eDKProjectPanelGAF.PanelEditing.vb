' Lets the user open, edit, save, delete and export a panel's general-arrangement drawing and bill
' of materials, both kept as binary columns of the "Panel GA" table. Opening writes the selected
' record's "Panel Drawing" bytes to a temporary .dwg in the program directory and loads it into
' the drawing pad, and writes the "Panel BOM" bytes to a temporary .xlsx that ReoGrid reads into
' the BOM grid. Saving reverses that path: the drawing is saved to the same temp file, the grid is
' written into the worksheet and saved, and both files are read back into the record before the
' table is stored and reloaded. eDKDWPanelGA.Tag is the shared change marker: opening or deleting
' sets it to "*", saving clears it, and closing checks it. eDPanelName.ExtraText carries the open
' panel's ID from opening to saving.
Imports System.IO

Partial Public Class eDKProjectPanelGAF
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    'Panel Viewing And Editing Constants & Variables

    Private WithEvents PanelIDT As DevComponents.DotNetBar.Controls.TextBoxX

#Region "Panel Editing"

    ''' <summary>
    ''' Clears the pad and grid, finds the selected panel's record, then loads the drawing and the
    ''' BOM from it, or starts blank ones where a column is DBNull. It records the panel ID last and
    ''' enters the editing scene; an error while loading the drawing is reported, but the BOM still
    ''' loads and the scene still opens.
    ''' </summary>
    Private Sub OpenPanelB_Click(sender As System.Object, e As System.EventArgs) Handles OpenPanelB.Click

        'Clear Previous Panel

        Lcad.DrwNew(eDDrawingPad.eDBDraw, "", eDDrawingPad.eDBWind)
        ' The marker is cleared first, so a lookup that finds no record leaves no pending change
        ' behind.
        eDKDWPanelGA.Tag = ""
        eDPanelBOMDG.Rows.Clear()

        'No Database Table Data

        If ProjectPanelListDG.SelectedRows.Count <= 0 Then
            dradaRioTaskDLG(dradaRioErrorMsgHeader(2), "Select Panel ID", MessageBoxIcon.Asterisk, "Ok", "NoYes", "NoNo", "NoCancel", "NoClose", "NoRetry", "NoRadioButton", "NoCommandButton", "NoCheckBox", False, Nothing, Nothing, MessageBoxIcon.Asterisk)

            'Database Table Available

        Else

            ' Quotes in the ID are doubled so the filter stays one string literal; for example, an
            ' ID A'1 becomes the filter value 'A''1'.
            dradaRioRecordRow = dradaRioProjectPanelGATable.Select("[Panel ID] = '" & Replace(ProjectPanelListDG.SelectedRows(0).Cells("PanelIDGD").Value, "'", "''") & "'")

            ' Select returns an empty array when no row matches, and then only the information
            ' message in the Else branch runs.
            If dradaRioRecordRow.Count > 0 Then

                'Reading Drawing Data From Database

                If Not IsDBNull(dradaRioRecordRow(0).Item("Panel Drawing")) Then

                    Try

                        eDDrawingByteData = dradaRioRecordRow(0).Item("Panel Drawing")
                        ' The temp file has a fixed name and is overwritten on each open; the save
                        ' path writes and reads the same file.
                        File.WriteAllBytes(dradaRioDefaultProgramDir + "\eDPanelGATemp.dwg", eDDrawingByteData)

                        If System.IO.File.Exists(dradaRioDefaultProgramDir + "\eDPanelGATemp.dwg") Then

                            eDDrawingPad.Visible = True
                            Lcad.DrwNew(eDDrawingPad.eDBDraw, "", eDDrawingPad.eDBWind)
                            Lcad.DrwLoad(eDDrawingPad.eDBDraw, dradaRioDefaultProgramDir + "\eDPanelGATemp.dwg", eDDrawingPad.eDBWind)
                            Lcad.PropPutBool(eDDrawingPad.eDBDraw, 3005, 0)
                            ' The drawing handle is taken again from the window after loading, so
                            ' later calls such as DrwSave in eDPanelSaveB_Click use the drawing
                            ' now shown in the pad.
                            eDDrawingPad.eDBDraw = Lcad.PropGetHandle(eDDrawingPad.eDBWind, 324)
                            ' The "*" marker makes eDPanelEditCancelB_Click ask before closing.
                            eDKDWPanelGA.Tag = "*"

                        Else

                            dradaRioTaskDLG(dradaRioErrorMsgHeader(1), "Data Reading Error", MessageBoxIcon.Error, "Ok", "NoYes", "NoNo", "NoCancel", "NoClose", "NoRetry", "NoRadioButton", "NoCommandButton", "NoCheckBox", False, Nothing, "Contact Software Administrator", MessageBoxIcon.Error)

                        End If

                    Catch ex As Exception

                        dradaRioTaskDLG(dradaRioErrorMsgHeader(2), ex.Message, MessageBoxIcon.Error, "Ok", "NoYes", "NoNo", "NoCancel", "NoClose", "NoRetry", "NoRadioButton", "NoCommandButton", "NoCheckBox", False, Nothing, Nothing, MessageBoxIcon.Error)

                    End Try

                Else

                    ' With no stored drawing, a blank drawing is shown so a new GA can be drawn
                    ' and later saved into the empty column.
                    eDDrawingPad.Visible = True
                    Lcad.DrwNew(eDDrawingPad.eDBDraw, "", eDDrawingPad.eDBWind)
                    Lcad.PropPutBool(eDDrawingPad.eDBDraw, 3005, 0)
                    eDKDWPanelGA.Tag = "*"

                End If

                'Reading Panel Material (BOM) Data From Database

                If Not IsDBNull(dradaRioRecordRow(0).Item("Panel BOM")) Then

                    Try

                        eDPanelBOMDG.Rows.Clear()
                        eDArrangeExcel(1, "PanelGA")
                        eDSpreadsheetByteData = dradaRioRecordRow(0).Item("Panel BOM")
                        File.WriteAllBytes(dradaRioDefaultProgramDir + "\eDPanelGATemp.xlsx", eDSpreadsheetByteData)

                        If System.IO.File.Exists(dradaRioDefaultProgramDir + "\eDPanelGATemp.xlsx") Then

                            eDSpreadSheet.Load(dradaRioDefaultProgramDir + "\eDPanelGATemp.xlsx", unvell.ReoGrid.IO.FileFormat.Excel2007)
                            eDWorkSheet = Me.eDSpreadSheet.CurrentWorksheet

                            ' Row 1 is skipped because the save path writes data from row 2
                            ' onward. Reading stops at the first empty column A; for example, data
                            ' in rows 2 to 5 with A6 empty gives four grid rows.
                            For Row As Integer = 2 To eDWorkSheet.Rows

                                If eDWorkSheet.Cells("A" & Row.ToString).Data Is Nothing Then
                                    Exit For
                                End If

                                eDRowInfo = Me.eDPanelBOMDG.Rows.NewRow
                                eDPanelBOMDG.Rows.Add(eDRowInfo)
                                ' The new row is addressed as the last row (RowCount - 1). Columns
                                ' A to G map to Feeder_ID through Feeder_Qty, the same mapping the
                                ' save loop writes back.
                                eDPanelBOMDG.Rows(eDPanelBOMDG.RowCount - 1).Cells("Feeder_ID").Value = eDWorkSheet.Cells("A" & Row.ToString).Data
                                eDPanelBOMDG.Rows(eDPanelBOMDG.RowCount - 1).Cells("Feeder_Rating").Value = eDWorkSheet.Cells("B" & Row.ToString).Data
                                eDPanelBOMDG.Rows(eDPanelBOMDG.RowCount - 1).Cells("Feeder_Name").Value = eDWorkSheet.Cells("C" & Row.ToString).Data
                                eDPanelBOMDG.Rows(eDPanelBOMDG.RowCount - 1).Cells("Feeder_Specification").Value = eDWorkSheet.Cells("D" & Row.ToString).Data
                                eDPanelBOMDG.Rows(eDPanelBOMDG.RowCount - 1).Cells("Feeder_Make").Value = eDWorkSheet.Cells("E" & Row.ToString).Data
                                eDPanelBOMDG.Rows(eDPanelBOMDG.RowCount - 1).Cells("Feeder_Cat_No").Value = eDWorkSheet.Cells("F" & Row.ToString).Data
                                eDPanelBOMDG.Rows(eDPanelBOMDG.RowCount - 1).Cells("Feeder_Qty").Value = eDWorkSheet.Cells("G" & Row.ToString).Data

                            Next

                            ' The BOM view is shown only after the workbook has been read into the
                            ' grid.
                            eDBOM.Visible = True
                            eDKDWPanelGA.Tag = "*"

                        Else

                            dradaRioTaskDLG(dradaRioErrorMsgHeader(1), "Data Reading Error", MessageBoxIcon.Error, "Ok", "NoYes", "NoNo", "NoCancel", "NoClose", "NoRetry", "NoRadioButton", "NoCommandButton", "NoCheckBox", False, Nothing, "Contact Software Administrator", MessageBoxIcon.Error)

                        End If

                    Catch ex As Exception

                        dradaRioTaskDLG(dradaRioErrorMsgHeader(2), ex.Message, MessageBoxIcon.Error, "Ok", "NoYes", "NoNo", "NoCancel", "NoClose", "NoRetry", "NoRadioButton", "NoCommandButton", "NoCheckBox", False, Nothing, Nothing, MessageBoxIcon.Error)

                    End Try

                Else

                    ' With no stored BOM, an empty grid and a prepared sheet are shown so a BOM
                    ' can be entered and saved.
                    eDPanelBOMDG.Rows.Clear()
                    eDArrangeExcel(1, "PanelGA")
                    eDBOM.Visible = True

                End If

                ' The ID kept in ExtraText is what eDPanelSaveB_Click uses to find the record, and
                ' the ID box is disabled so the key stays fixed while editing.
                eDPanelName.ExtraText = dradaRioRecordRow(0).Item("Panel ID")
                PanelIDT.Text = dradaRioRecordRow(0).Item("Panel ID")
                PanelIDT.Enabled = False

                ' This is reached even when a drawing or BOM load failed, because both Try blocks
                ' catch the error and continue.
                eDPanelEditingScene()

            Else

                dradaRioTaskDLG(dradaRioErrorMsgHeader(3), "Panel Data Is Not Available In Project Data", MessageBoxIcon.Information, "Ok", "NoYes", "NoNo", "NoCancel", "NoClose", "NoRetry", "NoRadioButton", "NoCommandButton", "NoCheckBox", False, Nothing, Nothing, MessageBoxIcon.Information)

            End If

        End If

    End Sub

    ''' <summary>
    ''' Deletes the selected panel's record after a Yes/No confirmation, then refreshes the panel
    ''' list from the reloaded table.
    ''' </summary>
    Private Sub DeletePanelB_Click(sender As System.Object, e As System.EventArgs) Handles DeletePanelB.Click

        'No Database Table Data

        If ProjectPanelListDG.SelectedRows.Count <= 0 Then
            dradaRioTaskDLG(dradaRioErrorMsgHeader(2), "Select Panel ID", MessageBoxIcon.Asterisk, "Ok", "NoYes", "NoNo", "NoCancel", "NoClose", "NoRetry", "NoRadioButton", "NoCommandButton", "NoCheckBox", False, Nothing, Nothing, MessageBoxIcon.Asterisk)

            'Database Table Available

        Else

            dradaRioRecordRow = dradaRioProjectPanelGATable.Select("[Panel ID] = '" & Replace(ProjectPanelListDG.SelectedRows(0).Cells("PanelIDGD").Value, "'", "''") & "'")

            If dradaRioRecordRow.Count > 0 Then

                ' Only a No result stops here; any other result goes on to delete the record.
                If dradaRioTaskDLG(dradaRioErrorMsgHeader(3), "Delete Panel GA && BOM? " & ProjectPanelListDG.SelectedRows(0).Cells("PanelIDGD").Value,
                                             MessageBoxIcon.Question, "NoOk", "Yes", "No", "NoCancel", "NoClose", "NoRetry", "NoRadioButton", "NoCommandButton", "NoCheckBox", False, Nothing,
                                              ProjectPanelListDG.SelectedRows(0).Cells("PanelIDGD").Value, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                    Exit Sub
                End If

                ' DataRow.Delete only marks the row in the in-memory table until the table is
                ' stored.
                dradaRioRecordRow(0).Delete()
                ' The table is stored and then read back, so later Select calls see the database
                ' state. Rows held in dradaRioRecordRow belong to the replaced table afterwards.
                dradaRioDataTableStore(dradaRioProjectPanelGATable, dradaRioProjectPanelGAMDBConnection)
                dradaRioProjectPanelGATable = dradaRioDataTableRead("Panel GA", dradaRioProjectPanelGAMDBConnection)

                eDProjectPanelListRetrieve()
                eDPanelListFlyout.Show()

                ' Setting the marker means a later cancel asks before closing; a save of this
                ' panel finds no record and stops with a message.
                eDKDWPanelGA.Tag = "*"

            End If

        End If

    End Sub

    ''' <summary>
    ''' Writes the open panel's drawing and BOM back into its record. The record is found through
    ''' eDPanelName.ExtraText rather than the list selection, so the save goes to the panel that was
    ''' opened even if the selection has changed.
    ''' </summary>
    Private Sub eDPanelSaveB_Click(sender As System.Object, e As System.EventArgs) Handles eDPanelSaveB.Click

        'No Database Table Data

        If eDPanelName.ExtraText = "" Or eDPanelName.ExtraText = "None" Then
            dradaRioTaskDLG(dradaRioErrorMsgHeader(2), "Select Panel ID", MessageBoxIcon.Asterisk, "Ok", "NoYes", "NoNo", "NoCancel", "NoClose", "NoRetry", "NoRadioButton", "NoCommandButton", "NoCheckBox", False, Nothing, Nothing, MessageBoxIcon.Asterisk)

            'Database Table Available

        Else

            ' The ID is quoted the same way as in OpenPanelB_Click.
            dradaRioRecordRow = dradaRioProjectPanelGATable.Select("[Panel ID] = '" & Replace(eDPanelName.ExtraText, "'", "''") & "'")

            If dradaRioRecordRow.Count > 0 Then

                If dradaRioTaskDLG(dradaRioErrorMsgHeader(3), "Save Panel GA && BOM?", MessageBoxIcon.Question, "NoOk", "Yes", "No", "NoCancel", "NoClose", "NoRetry", "NoRadioButton",
                                          "NoCommandButton", "NoCheckBox", False, Nothing, eDPanelName.ExtraText, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                    Exit Sub
                End If

            Else

                ' The panel was deleted while open: there is no record to store into.
                dradaRioTaskDLG(dradaRioErrorMsgHeader(3), "Panel Data Is Not Available In Project Data", MessageBoxIcon.Information, "Ok", "NoYes", "NoNo", "NoCancel", "NoClose", "NoRetry", "NoRadioButton", "NoCommandButton", "NoCheckBox", False, Nothing, Nothing, MessageBoxIcon.Information)
                Exit Sub

            End If

            'Store Panel Drawing Into Access Database

            If System.IO.File.Exists(dradaRioDefaultProgramDir + "\eDPanelGATemp.dwg") Then System.IO.File.Delete(dradaRioDefaultProgramDir + "\eDPanelGATemp.dwg")

            System.Threading.Thread.Sleep(100)

            ' The old temp file is deleted before this save. If no file is written, the FileStream
            ' open below throws instead of storing bytes from an earlier open.
            Lcad.DrwSave(eDDrawingPad.eDBDraw, dradaRioDefaultProgramDir + "\eDPanelGATemp.dwg", 1, eDDrawingPad.eDBWind)

            ' 100 ms pauses separate deleting, writing and reopening the same temp file.
            System.Threading.Thread.Sleep(100)

            Dim eDDrawingFileStream As New FileStream(dradaRioDefaultProgramDir + "\eDPanelGATemp.dwg", FileMode.Open, FileAccess.Read)
            Dim eDDrawingByteData As Byte()
            ' The array is sized to the file's length; for example, a 40,000-byte file needs
            ' indices 0 to 39,999, which is why Length - 1 is used. This local array hides the
            ' class-level one that OpenPanelB_Click fills.
            ReDim eDDrawingByteData(eDDrawingFileStream.Length - 1)
            eDDrawingFileStream.Read(eDDrawingByteData, 0, eDDrawingFileStream.Length)
            eDDrawingFileStream.Close()

            ' This only sets the in-memory row; the store call below writes it to the database.
            dradaRioRecordRow(0).Item("Panel Drawing") = eDDrawingByteData

            'Store Panel Material (BOM) Into Access Database

            If eDPanelBOMDG.Rows.Count <= 0 Then
                ' An empty grid leaves the stored BOM unchanged, but the drawing is still stored,
                ' because execution continues to the store call.
                dradaRioTaskDLG(dradaRioErrorMsgHeader(3), "No (Panel BOM) Data To Store", MessageBoxIcon.Information, "Ok", "NoYes", "NoNo", "NoCancel", "NoClose", "NoRetry", "NoRadioButton", "NoCommandButton", "NoCheckBox", False, Nothing, Nothing, MessageBoxIcon.Information)
            Else

                eDArrangeExcel(1, "PanelGA")
                ' The second call gets the row count plus 2; for 5 BOM rows that is 7, one past
                ' the last data row (6) written below.
                eDArrangeExcel(eDPanelBOMDG.Rows.Count + 2, "PanelGA")

                eDWorkSheet = Me.eDSpreadSheet.CurrentWorksheet

                For Row As Integer = 0 To eDPanelBOMDG.Rows.Count - 1

                    ' Grid row n goes to sheet row n + 2, matching the read loop that starts at
                    ' row 2; grid row 0 fills A2 to G2. A row with an empty Feeder_ID writes an
                    ' empty A cell, and the open path stops reading at that row.
                    eDWorkSheet.Cells("A" & (Row + 2).ToString).Data = eDPanelBOMDG.Rows(Row).Cells("Feeder_ID").Value
                    eDWorkSheet.Cells("B" & (Row + 2).ToString).Data = eDPanelBOMDG.Rows(Row).Cells("Feeder_Rating").Value
                    eDWorkSheet.Cells("C" & (Row + 2).ToString).Data = eDPanelBOMDG.Rows(Row).Cells("Feeder_Name").Value
                    eDWorkSheet.Cells("D" & (Row + 2).ToString).Data = eDPanelBOMDG.Rows(Row).Cells("Feeder_Specification").Value
                    eDWorkSheet.Cells("E" & (Row + 2).ToString).Data = eDPanelBOMDG.Rows(Row).Cells("Feeder_Make").Value
                    eDWorkSheet.Cells("F" & (Row + 2).ToString).Data = eDPanelBOMDG.Rows(Row).Cells("Feeder_Cat_No").Value
                    eDWorkSheet.Cells("G" & (Row + 2).ToString).Data = eDPanelBOMDG.Rows(Row).Cells("Feeder_Qty").Value

                Next

                If System.IO.File.Exists(dradaRioDefaultProgramDir + "\eDPanelGATemp.xlsx") Then System.IO.File.Delete(dradaRioDefaultProgramDir + "\eDPanelGATemp.xlsx")

                System.Threading.Thread.Sleep(100)

                ' The same delete, pause and save order as for the drawing, using the fixed .xlsx
                ' temp path that the open path reads.
                eDSpreadSheet.Save(dradaRioDefaultProgramDir + "\eDPanelGATemp.xlsx", unvell.ReoGrid.IO.FileFormat.Excel2007)

                Dim eDExcelFileStream As New FileStream(dradaRioDefaultProgramDir + "\eDPanelGATemp.xlsx", FileMode.Open, FileAccess.Read)
                Dim eDExcelByteData As Byte()
                ReDim eDExcelByteData(eDExcelFileStream.Length - 1)
                eDExcelFileStream.Read(eDExcelByteData, 0, eDExcelFileStream.Length)
                eDExcelFileStream.Close()

                ' Both columns are set before the single store call below writes the record.
                dradaRioRecordRow(0).Item("Panel BOM") = eDExcelByteData

            End If

            dradaRioDataTableStore(dradaRioProjectPanelGATable, dradaRioProjectPanelGAMDBConnection)
            dradaRioProjectPanelGATable = dradaRioDataTableRead("Panel GA", dradaRioProjectPanelGAMDBConnection)

            eDProjectPanelListRetrieve()

            ' Clearing the marker lets a cancel right after saving close without the prompt.
            eDKDWPanelGA.Tag = ""

            dradaRioTaskDLG(dradaRioErrorMsgHeader(7), "Panel Drawing && BOM Saved Successfully", MessageBoxIcon.Information, "Ok", "NoYes", "NoNo", "NoCancel", "NoClose", "NoRetry", "NoRadioButton", "NoCommandButton", "NoCheckBox", False, Nothing, Nothing, MessageBoxIcon.Information)

            eDPanelListFlyout.Show()

        End If
    End Sub

    ''' <summary>
    ''' Closes the editor and asks first only when the marker is "*". The prompt's detail text is
    ''' taken from the first selected row of ProjectPanelListDG.
    ''' </summary>
    Private Sub eDPanelEditCancelB_Click(sender As System.Object, e As System.EventArgs) Handles eDPanelEditCancelB.Click

        'Check For Save

        If eDKDWPanelGA.Tag = "*" Then

            If dradaRioTaskDLG(dradaRioErrorMsgHeader(3), "Close Panel Data Without Saving?", MessageBoxIcon.Question, "NoOk", "Yes", "No", "NoCancel", "NoClose", "NoRetry", "NoRadioButton",
                              "NoCommandButton", "NoCheckBox", False, Nothing, ProjectPanelListDG.SelectedRows(0).Cells("PanelIDGD").Value, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If

        End If

        ' Runs after a Yes answer or when no change is marked; the marker itself is not reset
        ' here.
        eDPanelCloseScene()

    End Sub

    ''' <summary>
    ''' Exports the selected panel's stored BOM bytes unchanged to a file the user picks; the grid
    ''' and any unsaved edits are not used.
    ''' </summary>
    Private Sub ExportToExcelPanelB_Click(sender As System.Object, e As System.EventArgs) Handles ExportToExcelPanelB.Click

        'No Database Table Data

        If ProjectPanelListDG.SelectedRows.Count <= 0 Then
            dradaRioTaskDLG(dradaRioErrorMsgHeader(2), "Select Panel ID", MessageBoxIcon.Asterisk, "Ok", "NoYes", "NoNo", "NoCancel", "NoClose", "NoRetry", "NoRadioButton", "NoCommandButton", "NoCheckBox", False, Nothing, Nothing, MessageBoxIcon.Asterisk)

            'Database Table Available

        Else

            dradaRioRecordRow = dradaRioProjectPanelGATable.Select("[Panel ID] = '" & Replace(ProjectPanelListDG.SelectedRows(0).Cells("PanelIDGD").Value, "'", "''") & "'")

            ' When no record matches, the method ends without a message.
            If dradaRioRecordRow.Count > 0 Then

                'Reading Panel Material (BOM) Data From Database

                If Not IsDBNull(dradaRioRecordRow(0).Item("Panel BOM")) Then

                    ' An empty return ends the export without writing anything. Otherwise the code
                    ' writes to the path held in eDMainF.eDOpenDlg.Tag.
                    If dradaRioOpenSaveDLG("*.xlsx", "Save") = "" Then
                        Exit Sub
                    End If

                    Try

                        eDSpreadsheetByteData = dradaRioRecordRow(0).Item("Panel BOM")
                        ' WriteAllBytes creates the target file or overwrites an existing one.
                        File.WriteAllBytes(eDMainF.eDOpenDlg.Tag, eDSpreadsheetByteData)

                        dradaRioTaskDLG(dradaRioErrorMsgHeader(7), "Panel Material (BOM) Data Is Saved Successfully", MessageBoxIcon.Information, "Ok", "NoYes", "NoNo", "NoCancel", "NoClose", "NoRetry", "NoRadioButton",
                                           "NoCommandButton", "NoCheckBox", False, Nothing, eDMainF.eDOpenDlg.Tag, MessageBoxIcon.Information)

                    Catch ex As Exception

                        dradaRioTaskDLG(dradaRioErrorMsgHeader(2), ex.Message, MessageBoxIcon.Error, "Ok", "NoYes", "NoNo", "NoCancel", "NoClose", "NoRetry", "NoRadioButton", "NoCommandButton", "NoCheckBox", False, Nothing, Nothing, MessageBoxIcon.Error)

                    End Try

                Else

                    dradaRioTaskDLG(dradaRioErrorMsgHeader(3), "Panel Material (BOM) Is Not Available In Panel Data", MessageBoxIcon.Information, "Ok", "NoYes", "NoNo", "NoCancel", "NoClose", "NoRetry", "NoRadioButton", "NoCommandButton", "NoCheckBox", False, Nothing, Nothing, MessageBoxIcon.Information)

                End If

            End If

        End If

    End Sub

#End Region

End Class
