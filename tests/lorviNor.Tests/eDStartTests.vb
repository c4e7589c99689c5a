''' <summary>
''' The program's start, main window, settings and support jobs, through the program's own code.
''' </summary>
Public Class eDStartTests

    <Fact>
    Public Sub Start_ShowsMainWindowAndLeavesOnlyTheEncryptedHalves()
        OnUi(Sub()
                 Start()
                 Assert.True(Seen("Program File(s) BackUp Is Not Created"))
                 Assert.Equal({"Project", "Setting", "Support"}, eDMain.eDKRibbon.RibbonTabs.Select(Function(t) t.Text).ToArray)
                 Assert.Equal("Loaded", eDMain.eDPanelCubicleLoading.Text)
                 Assert.Equal("Loaded", eDMain.eDProjectPanelGALoading.Text)
                 Assert.True(Application.OpenForms.Cast(Of Form).Any(Function(f) All(f).Any(Function(c) c.Text.Contains("First Time Running"))))
                 Assert.False(File.Exists(Path.Combine(eDProgramDir, "lorviNor.eDB")))
                 Assert.True(File.Exists(Path.Combine(eDProgramDir, "lorviNor.eDB.1")) And File.Exists(Path.Combine(eDProgramDir, "lorviNor.eDB.2")))
                 Finish()
             End Sub)
    End Sub

End Class
