Imports System.IO

Partial Public Class eDKProjectPanelGAF
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

#Region "Panel GA View"

    ''' <summary>
    ''' Prepares the view for the project eDOpenProject has just read into
    ''' dradaRioProjectPanelGATable: the panel list, the drawing pad, the cubicle categories and the
    ''' scale pop-up. The form lives on between projects, so each step can run again.
    ''' </summary>
    Public Sub eDKWPanel_Load()
        eDProjectPanelListRetrieve()
        If Not eDDrawingPanel.Controls.Contains(eDDrawingPad) Then
            eDDrawingPanel.Controls.Add(eDDrawingPad)
            AddHandler eDDrawingPad.eDBlockDeleted, AddressOf eDDeletedCubicleBlockLocal
            eDPopUpForm.Controls.Add(eDCubicleScalePanel)
            ' The last rows (the cubicle list, the new length) take their table's spare height, as
            ' .NET gives it; Mono gives it to the empty row above and squeezes or cuts them.
            TableLayoutPanel1.RowStyles(4) = New RowStyle(SizeType.Percent, 100)
            TableLayoutPanel2.RowStyles(4) = New RowStyle(SizeType.Percent, 100)
        End If
        ' The library is read on a worker thread at start; the categories need it complete.
        eDThreadPanelCubicleLoad.Join()
        eDCubicleCategoryT.Items.Clear()
        eDCubicleNameListDG.Rows.Clear()
        If dradaRioPanelCubicleTable.Rows.Count > 0 Then
            dradaRioGetDistinctTableColumnData(eDCubicleCategoryT, dradaRioPanelCubicleTable, "Cubicle Category")
        End If
        eDPanelCloseScene()
    End Sub

    ''' <summary>
    ''' Lists the project's panels, one row a panel.
    ''' </summary>
    Private Sub eDProjectPanelListRetrieve()
        ProjectPanelListDG.Rows.Clear()
        For Each eDPanelRow As DataRow In dradaRioProjectPanelGATable.Rows
            ProjectPanelListDG.Rows.Add(eDPanelRow("Panel ID"), eDPanelRow("Design By"), eDPanelRow("Revision No"), eDPanelRow("Revision Date"))
        Next
    End Sub

    ''' <summary>
    ''' The opened panel's drawing page with its save, close and cubicle buttons.
    ''' </summary>
    Private Sub eDPanelEditingScene()
        eDPanelListFlyout.Close()
        eDPanelSaveB.Visible = True
        eDPanelEditCancelB.Visible = True
        eDCubicleLibraryB.Visible = True
        eDKDWPanelGA.SelectedPage = eDDRGB
    End Sub

    ''' <summary>
    ''' Back to the panel list: the pad and the BOM are emptied and nothing is open.
    ''' </summary>
    Private Sub eDPanelCloseScene()
        Lcad.DrwNew(eDDrawingPad.eDBDraw, "", eDDrawingPad.eDBWind)
        eDPanelBOMDG.Rows.Clear()
        eDKDWPanelGA.Tag = ""
        eDPanelName.ExtraText = "None"
        PanelIDT.Text = ""
        PanelIDT.Enabled = True
        eDPanelSaveB.Visible = False
        eDPanelEditCancelB.Visible = False
        eDCubicleLibraryB.Visible = False
        eDCubicleFlyout.Close()
        eDKDWPanelGA.SelectedPage = eDDRGB
        eDPanelListFlyout.Show()
    End Sub

    Private Sub eDArrangeExcel(ByVal eDRows As Integer, ByVal eDKind As String)
        dradaRioArrangeExcel(eDSpreadSheet, eDRows, eDKind)
    End Sub

    ''' <summary>
    ''' Adds a panel from the title fields to the project and stores it, as the other panel
    ''' buttons do. The Panel ID must be given and new to the project.
    ''' </summary>
    Private Sub NewPanelB_Click(sender As Object, e As EventArgs) Handles NewPanelB.Click
        If PanelIDT.Text = "" Then
            dradaRioTaskDLG(dradaRioErrorMsgHeader(3), "Enter Panel ID", MessageBoxIcon.Error, "Ok", "NoYes", "NoNo", "NoCancel", "NoClose", "NoRetry", "NoRadioButton", "NoCommandButton", "NoCheckBox", False, Nothing, Nothing, MessageBoxIcon.Error)
            Exit Sub
        End If
        If dradaRioProjectPanelGATable.Select("[Panel ID] = '" & Replace(PanelIDT.Text, "'", "''") & "'").Length > 0 Then
            dradaRioTaskDLG(dradaRioErrorMsgHeader(3), "Panel ID Already Exist. Enter Unique Panel ID", MessageBoxIcon.Error, "Ok", "NoYes", "NoNo", "NoCancel", "NoClose", "NoRetry", "NoRadioButton", "NoCommandButton", "NoCheckBox", False, Nothing, PanelIDT.Text, MessageBoxIcon.Error)
            Exit Sub
        End If
        Dim eDPanelRow As DataRow = dradaRioProjectPanelGATable.NewRow
        eDPanelRow("Panel ID") = PanelIDT.Text
        eDPanelRow("Design By") = DesignByT.Text
        eDPanelRow("Revision No") = RevisionNoT.Text
        eDPanelRow("Revision Date") = RevisionDateT.Value
        eDPanelRow("Remarks") = RemarksT.Text
        dradaRioProjectPanelGATable.Rows.Add(eDPanelRow)
        dradaRioDataTableStore(dradaRioProjectPanelGATable, dradaRioProjectPanelGAMDBConnection)
        dradaRioProjectPanelGATable = dradaRioDataTableRead("Panel GA", dradaRioProjectPanelGAMDBConnection)
        eDProjectPanelListRetrieve()
        PanelIDT.Text = ""
    End Sub

    ''' <summary>
    ''' The view leaving the main window (the project closed) takes its flyouts with it.
    ''' </summary>
    Private Sub eDKDWPanelGA_ParentChanged(sender As Object, e As EventArgs) Handles eDKDWPanelGA.ParentChanged
        ' Looked at once the move is over: a view moving into the main window passes through no parent.
        If eDKDWPanelGA.Parent IsNot Nothing Then Exit Sub
        eDMainF.BeginInvoke(New Action(Sub()
                                           If eDKDWPanelGA.Parent IsNot Nothing Then Exit Sub
                                           eDPanelListFlyout.Close()
                                           eDCubicleFlyout.Close()
                                       End Sub))
    End Sub

    Private Sub eDKProjectPanelGAF_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If eDKDWPanelGA.Tag = "*" Then
            If dradaRioTaskDLG(dradaRioErrorMsgHeader(3), "Close Panel Data Without Saving?", MessageBoxIcon.Question, "NoOk", "Yes", "No", "NoCancel", "NoClose", "NoRetry", "NoRadioButton",
                              "NoCommandButton", "NoCheckBox", False, Nothing, eDPanelName.ExtraText, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                e.Cancel = True
            End If
        End If
    End Sub

#End Region

End Class
