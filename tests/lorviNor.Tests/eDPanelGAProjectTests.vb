''' <summary>
''' Panel GA projects: new, open, recent, start with a path, close and the panel list,
''' one short test per job through the program's own code, then the recent-list rules and the
''' refusals. Project files go to a new temporary folder per test.
''' </summary>
Public Class eDPanelGAProjectTests

    ''' <summary>The Panel GA form the main window shows (its default instance).</summary>
    Public Shared Function PanelGA() As eDKProjectPanelGAF
        Return lorviNor.My.MyProject.Forms.eDKProjectPanelGAF
    End Function

    Public Shared Function NewFolder() As String
        Return Directory.CreateDirectory(Path.Combine(Path.GetTempPath, Path.GetRandomFileName)).FullName
    End Function

    ''' <summary>Answers Mono's file dialog as a user does: the name typed, then Open or Save pressed.</summary>
    Public Shared Function FileDialog(eDPath As String) As Action(Of Form)
        Return Sub(f)
                   Dim eDLabel = All(f).OfType(Of Label).First(Function(l) l.Text = "File name:")
                   All(f).OfType(Of ComboBox).First(Function(c) c.Top = eDLabel.Top).Text = eDPath
                   All(f).OfType(Of Button).First(Function(b) b.Text = "Open" OrElse b.Text = "Save").PerformClick()
               End Sub
    End Function

    ''' <summary>A new project NAME.eDPanel in eDDir through the ribbon's New button, open in the view
    ''' (eDMore answers the dialogs after the file dialog).</summary>
    Public Shared Function NewProject(eDDir As String, eDName As String, ParamArray eDMore() As Object) As String
        Dim eDPath = Path.Combine(eDDir, eDName & ".eDPanel")
        Answer(New Object() {FileDialog(eDPath)}.Concat(eDMore).ToArray)
        RaiseClick(Prop(eDMain, "eDKRGBNewProject"))
        Assert.Equal("dradaRio - PanelGA : " & eDName.ToUpper, eDMain.Text)
        Return eDPath
    End Function

    ''' <summary>Adds a panel through the title fields and New Panel, as a user does.</summary>
    Public Shared Sub NewPanel(eDID As String, Optional eDDesigner As String = "JP")
        Dim eDForm = PanelGA()
        Prop(eDForm, "PanelIDT").Text = eDID
        eDForm.DesignByT.Text = eDDesigner
        RaiseClick(eDForm.NewPanelB)
    End Sub

    Public Shared Function PanelIDs() As String()
        Return PanelGA.ProjectPanelListDG.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("PanelIDGD").Value)).ToArray
    End Function

    Public Shared Sub CloseProject()
        RaiseClick(Prop(eDMain, "eDKQAClose"))
    End Sub

    Private Shared Function Recent() As String()
        Return CType(Prop(eDMain, "eDKRecentProjects"), ListBox).Items.Cast(Of Object).Select(Function(i) i.ToString).ToArray
    End Function

    Private Shared Function ViewShown() As Boolean
        Return eDMain.eDMainPanel.Controls.Contains(PanelGA.eDKDWPanelGA)
    End Function

    ''' <summary>Clicks the recent list's row, as a user's click on it does.</summary>
    Private Shared Sub ClickRecent(eDRow As Integer)
        Dim eDList = CType(Prop(eDMain, "eDKRecentProjects"), ListBox)
        Invoke(eDList, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 20, eDRow * eDList.ItemHeight + 5, 0))
    End Sub

    <Fact>
    Public Sub PanelGA_Job1_NewProjectOpensTheViewAndReplacesAnExistingFile()
        OnUi(Sub()
                 Start()
                 Dim eDDir = NewFolder()
                 Dim eDPath = NewProject(eDDir, "Plant1")
                 Assert.True(File.Exists(eDPath))
                 Assert.True(ViewShown())
                 WaitFor(Function() PanelGA.eDPanelListFlyPanel.Visible, 5)
                 NewPanel("P1")
                 CloseProject()
                 ' The file dialog asks to replace it (OK); the project folder exists (the program's), so
                 ' the program replaces it unasked.
                 NewProject(eDDir, "Plant1", "OK")
                 Assert.Empty(PanelIDs())
                 Finish()
             End Sub)
    End Sub

    <Fact>
    Public Sub PanelGA_Job2_OpenProjectFromTheAppMenu_CancelDoesNothing()
        OnUi(Sub()
                 Start()
                 Dim eDPath = Path.Combine(NewFolder, "Plant2.eDPanel")
                 File.Copy(Path.Combine(eDProgramDir, "dradaRioProjectPanelGA.eDB"), eDPath)
                 Answer("Cancel")
                 RaiseClick(Prop(eDMain, "eDKCMOpen"))
                 Assert.False(ViewShown())
                 Assert.Equal("dradaRio - No Project", eDMain.Text)
                 Answer(FileDialog(eDPath))
                 RaiseClick(Prop(eDMain, "eDKCMOpen"))
                 Assert.True(ViewShown())
                 Assert.Equal("dradaRio - PanelGA : PLANT2", eDMain.Text)
                 Finish()
             End Sub)
    End Sub

    <Fact>
    Public Sub PanelGA_Job3_RecentProjectsNewestFirstKeptAcrossStartsAndOpenOnClick()
        OnUi(Sub()
                 Start()
                 Dim eDDir = NewFolder()
                 Dim eDFirst = NewProject(eDDir, "First")
                 CloseProject()
                 NewProject(eDDir, "Second")
                 CloseProject()
                 Assert.Equal({"Second.eDPanel", "First.eDPanel"}, Recent())
                 Assert.Equal({"Second.eDPanel", "First.eDPanel"}, eDMain.eDKRibbon.RibbonAppButton.AppButtonRecentDocs.Select(Function(d) d.Text).ToArray)
                 Finish()
                 Start(False)
                 Assert.Equal({"Second.eDPanel", "First.eDPanel"}, Recent())
                 ClickRecent(1)
                 Assert.Equal("dradaRio - PanelGA : FIRST", eDMain.Text)
                 Assert.Equal({"First.eDPanel", "Second.eDPanel"}, Recent())
                 CloseProject()
                 File.Delete(eDFirst)
                 Answer("Ok")
                 ClickRecent(0)
                 Saw("Project is not Available in Destination Path.")
                 Assert.False(ViewShown())
                 Finish()
             End Sub)
    End Sub

    ''' <summary>Starts as the program does with a path on its command line (Sub Main puts it in the main window's Tag).</summary>
    Private Shared Sub StartWith(eDPath As String)
        Finish()
        lorviNor.My.MyProject.Forms.eDMainF = Nothing
        lorviNor.My.MyProject.Forms.eDACDCPowerCalculatorF = Nothing
        lorviNor.My.MyProject.Forms.eDKProjectPanelGAF = Nothing
        Answer("Ok", "Ok")
        dradaRioGlobalsInitialisation()
        eDMain.Tag = eDPath
        eDMain.Show()
        WaitFor(Function() eDMain.eDSBReady.Text = "Ready" AndAlso Recent().Length > 0)
    End Sub

    <Fact>
    Public Sub PanelGA_Job4_StartWithAProjectPathOpensIt()
        OnUi(Sub()
                 Start()
                 Dim eDDir = NewFolder()
                 NewProject(eDDir, "Before")
                 CloseProject()
                 Dim eDPath = Path.Combine(eDDir, "Argument.eDPanel")
                 File.Copy(Path.Combine(eDProgramDir, "dradaRioProjectPanelGA.eDB"), eDPath)
                 StartWith(eDPath)
                 Assert.Equal("dradaRio - PanelGA : ARGUMENT", eDMain.Text)
                 Assert.True(ViewShown())
                 Assert.Equal({"Argument.eDPanel", "Before.eDPanel"}, Recent())
                 Finish()
             End Sub)
    End Sub

    <Fact>
    Public Sub PanelGA_Job5_CloseProjectAsksForAModifiedDrawingThenTheStartPageComesBack()
        OnUi(Sub()
                 Start()
                 NewProject(NewFolder, "Plant5")
                 Assert.True(eDMain.eDKRibbon.MinimizedMode)
                 ' Closed with the panel list on screen, as a user sees it.
                 WaitFor(Function() PanelGA.eDPanelListFlyPanel.Visible, 5)
                 PanelGA.eDKDWPanelGA.Tag = "*"
                 Answer("No")
                 RaiseClick(Prop(eDMain, "eDKCMClose"))
                 Saw("Drawing Is Modified. Save && Exit...?")
                 Assert.False(ViewShown())
                 ' The view's flyouts close once the view has left the window, on the next message.
                 WaitFor(Function() Not PanelGA.eDPanelListFlyPanel.Visible, 5)
                 Assert.False(eDMain.eDKRibbon.MinimizedMode)
                 Assert.True(Prop(eDMain, "eDKRTProject").Visible)
                 Assert.Equal("dradaRio - No Project", eDMain.Text)
                 Finish()
             End Sub)
    End Sub

    <Fact>
    Public Sub PanelGA_Job6_NewPanelJoinsTheListAndTheProjectFile()
        OnUi(Sub()
                 Start()
                 Dim eDPath = NewProject(NewFolder, "Plant6")
                 NewPanel("P1", "Asha")
                 NewPanel("P2")
                 Assert.Equal({"P1", "P2"}, PanelIDs())
                 Assert.Equal("Asha", PanelGA.ProjectPanelListDG.Rows(0).Cells("DesignByDG").Value)
                 Assert.Equal("", Prop(PanelGA, "PanelIDT").Text)
                 CloseProject()
                 Answer(FileDialog(eDPath))
                 RaiseClick(Prop(eDMain, "eDKRGBOpenProject"))
                 Assert.Equal({"P1", "P2"}, PanelIDs())
                 Finish()
             End Sub)
    End Sub

    ''' <summary>Order (newest last in the list kept, first on screen), a reopened one moved to the end, at most 10, and files gone dropped at the next start.</summary>
    <Fact>
    Public Sub PanelGA_RecentRules_OrderMoveLimitAndStaleEntries()
        OnUi(Sub()
                 Start()
                 Dim eDDir = NewFolder()
                 Dim eDPaths = Enumerable.Range(1, 12).Select(Function(i) Path.Combine(eDDir, "R" & i & ".eDPanel")).ToList
                 For Each eDPath In eDPaths
                     File.WriteAllText(eDPath, "")
                     Invoke(eDMain, "eDAddToMRU", eDPath)
                 Next
                 Assert.Equal(Enumerable.Range(3, 10).Reverse.Select(Function(i) "R" & i & ".eDPanel").ToArray, Recent())
                 Invoke(eDMain, "eDAddToMRU", eDPaths(4))
                 Assert.Equal({"R5.eDPanel", "R12.eDPanel", "R11.eDPanel"}, Recent().Take(3).ToArray)
                 Assert.Equal(10, Recent().Length)
                 Assert.Equal(eDPaths.Skip(2).Where(Function(p) p <> eDPaths(4)).Concat({eDPaths(4)}).ToArray, File.ReadAllLines(Path.Combine(eDProgramDir, "lorviNor.eDMRU")))
                 File.Delete(eDPaths(11))
                 Finish()
                 Start(False)
                 Assert.Equal({"R5.eDPanel", "R11.eDPanel", "R10.eDPanel"}, Recent().Take(3).ToArray)
                 Assert.Equal(9, Recent().Length)
                 Finish()
             End Sub)
    End Sub

    <Fact>
    Public Sub PanelGA_Refusals_EmptyOrExistingPanelIDAndAnOverwriteDeclined()
        OnUi(Sub()
                 Start()
                 Dim eDDir = NewFolder()
                 Dim eDPath = NewProject(eDDir, "Refuse")
                 Answer("Ok")
                 NewPanel("")
                 Saw("Enter Panel ID")
                 NewPanel("P1")
                 Answer("Ok")
                 NewPanel("P1")
                 Saw("Panel ID Already Exist. Enter Unique Panel ID")
                 Assert.Equal({"P1"}, PanelIDs())
                 CloseProject()
                 ' Without the project folder an existing file is not replaced unasked.
                 dradaRioDefaultProjectDir = Path.Combine(eDDir, "gone")
                 Answer(FileDialog(eDPath), "OK", "No")
                 RaiseClick(Prop(eDMain, "eDKQANew"))
                 Saw("Project Already Exists. Overwrite?")
                 Assert.False(ViewShown())
                 Answer(FileDialog(eDPath), "OK", "Yes")
                 eDMain.eDKNewPanelGA.PerformClick()
                 Assert.True(ViewShown())
                 Assert.Empty(PanelIDs())
                 Finish()
             End Sub)
    End Sub

End Class
