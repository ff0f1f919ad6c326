''' <summary>
''' Start, the three dialogs and 終了.
''' </summary>
Public Class StartTests
    Inherits FormTest

    <Fact>
    Public Sub StartWritesDefaultSettings()
        Start()
        Assert.Contains("説明.Width     = 350", File.ReadAllText("ObvoRo.int"))
    End Sub

    <Fact>
    Public Sub StartListsSavedFoldersAndShowsTheFirst()
        WriteData({"b.txt", "in B", "2026/12/01 10:00:00", "/data/B"},
                  {"a.txt", "in A", "2026/12/01 10:00:00", "/data/A"})
        Dim f As Form1 = Start()
        Assert.Equal(New Object() {"/data/A", "/data/B"}, f.cmbPath.Items.Cast(Of Object)().ToArray())
        Assert.Equal({"a.txt|in A|/data/A"}, Shown(f))
    End Sub

    ' Fault: a save before any folder was opened left a file with no table, and the next start,
    ' or 戻す with a folder typed into the list, stopped on it.
    <Fact>
    Public Sub StartAfterSavingNothing()
        Start().mnuSave.PerformClick()
        Dim f As Form1 = Start()
        Dim a As String = MakeFolder("A", "a.txt")
        f.cmbPath.Text = a
        f.btnOpen.PerformClick()
        OpenFolder(f, a)
        f.Save()
        Assert.Equal({"a.txt||" & a}, Saved())
    End Sub

    ' Fault: a width that is not a number stopped the start.
    <Fact>
    Public Sub StartKeepsTheDefaultForAWidthThatIsNotANumber()
        File.WriteAllText("ObvoRo.int", "説明.Width = wide" & vbCrLf & "ﾌｧｲﾙ名.Width = 200" & vbCrLf)
        Dim f As Form1 = Start()
        Assert.Equal(350, f.DataGrid1.TableStyles(0).GridColumnStyles("Title").Width)
        Assert.Equal(200, f.DataGrid1.TableStyles(0).GridColumnStyles("fName").Width)
    End Sub

    <Fact>
    Public Sub SettingsEditorShowsAndSavesObvoRoInt()
        WriteData({"a.txt", "", "2026/12/01 10:00:00", "/data/A"})
        Dim f As Form1 = Start()
        Dim seen As String = ""
        Answer(Sub(dlg)
                   Dim cf As fEdit = dlg
                   seen = cf.txtConfig.Text
                   cf.txtConfig.Text = Replace(seen, "= 350", "= 600")
                   cf.btnSave.PerformClick()
               End Sub)
        f.ConfigEdit()
        Assert.Contains("説明.Width     = 350", seen)
        Assert.Contains("説明.Width     = 600", File.ReadAllText("ObvoRo.int"))
        f.Dispose()

        ' The next start reads the new width.
        Dim again As Form1 = Start()
        Assert.Equal(600, again.DataGrid1.TableStyles(0).GridColumnStyles("Title").Width)
    End Sub

    <Fact>
    Public Sub VersionMenuShowsTheVersion()
        Dim f As Form1 = Start()
        Dim seen As String = ""
        Answer(Sub(dlg)
                   seen = CType(dlg, fHelp).lblVersion.Text
                   dlg.AcceptButton.PerformClick()
               End Sub)
        f.MenuItem5.PerformClick()
        Assert.Equal("ObvoRo V0.7.03", seen)
    End Sub

    <Fact>
    Public Sub HelpButtonOpensTheUsageBox()
        Dim f As Form1 = Start()
        Dim opened As Boolean = False
        Answer(Sub(dlg)
                   opened = TypeOf dlg Is fUsage
                   dlg.AcceptButton.PerformClick()
               End Sub)
        ' A click moves the focus from the grid to the button first.
        f.btnHelp.Select()
        f.btnHelp.PerformClick()
        Assert.True(opened)
    End Sub

    <Fact>
    Public Sub ExitClosesTheWindow()
        Dim f As Form1 = Start()
        f.mnuExit.PerformClick()
        Assert.True(f.IsDisposed)
    End Sub

End Class
