''' <summary>
''' The grid's jobs: open folder, save, back to saved, the folder list, 不在削除 and 関連実行.
''' </summary>
Public Class GridTests
    Inherits FormTest

    ''' <summary>
    ''' Writes run.sh into folder: an executable that leaves the file it returns.
    ''' </summary>
    Private Function MakeRunner(ByVal folder As String) As String
        Dim ran As String = Path.Combine(Dir, "ran")
        File.WriteAllText(Path.Combine(folder, "run.sh"), "#!/bin/sh" & vbLf & "touch '" & ran & "'" & vbLf)
        Diagnostics.Process.Start("chmod", "+x " & Path.Combine(folder, "run.sh")).WaitForExit()
        Return ran
    End Function

    Private Sub AssertRan(ByVal ran As String)
        For i As Integer = 1 To 100
            If File.Exists(ran) Then Return
            Threading.Thread.Sleep(100)
        Next
        Assert.True(File.Exists(ran), "run.sh did not run")
    End Sub

    <Fact>
    Public Sub OpenFolderListsEveryFileNewestFirst()
        Dim a As String = MakeFolder("A", "old.txt", "new.txt", "shared.txt")
        File.SetLastWriteTime(Path.Combine(a, "new.txt"), #12/2/2026 10:00:00 AM#)
        File.SetLastWriteTime(Path.Combine(a, "shared.txt"), #12/1/2026 10:00:00 AM#)
        WriteData({"old.txt", "kept", "2026/01/01 10:00:00", a},
                  {"shared.txt", "from B", "2026/11/01 10:00:00", "/data/B"})
        Dim f As Form1 = Start()
        OpenFolder(f, a)
        Assert.Equal({"new.txt||" & a, "shared.txt|from B|" & a, "old.txt|kept|" & a}, Shown(f))
    End Sub

    <Fact>
    Public Sub SaveWritesEveryFolder()
        Dim a As String = MakeFolder("A", "a.txt")
        WriteData({"b.txt", "in B", "2026/12/01 10:00:00", "/data/B"})
        Dim f As Form1 = Start()
        OpenFolder(f, a)
        CType(f.DataGrid1.DataSource, DataView)(0)("Title") = "in A"
        f.mnuSave.PerformClick()
        Assert.Equal({"a.txt|in A|" & a, "b.txt|in B|/data/B"}, Saved().OrderBy(Function(r) r).ToArray())
    End Sub

    <Fact>
    Public Sub OpenButtonGoesBackToSaved()
        WriteData({"a.txt", "saved", "2026/12/01 10:00:00", "/data/A"})
        Dim f As Form1 = Start()
        CType(f.DataGrid1.DataSource, DataView)(0)("Title") = "unsaved"
        f.btnOpen.PerformClick()
        Assert.Equal({"a.txt|saved|/data/A"}, Shown(f))
    End Sub

    <Fact>
    Public Sub ChosenFolderIsShownAndUsed()
        Dim b As String = MakeFolder("B")
        Dim ran As String = MakeRunner(b)
        WriteData({"a.txt", "in A", "2026/12/01 10:00:00", "/data/A"},
                  {"run.sh", "runs", "2026/12/02 10:00:00", b},
                  {"gone.txt", "gone", "2026/12/01 10:00:00", b})
        Dim f As Form1 = Start()
        f.cmbPath.SelectedIndex = f.cmbPath.Items.IndexOf(b)
        Assert.Equal({"run.sh|runs|" & b, "gone.txt|gone|" & b}, Shown(f))

        f.mnuDel.PerformClick()
        Assert.Equal({"run.sh|runs|" & b}, Shown(f))
        f.mnuExec.PerformClick()
        AssertRan(ran)
    End Sub

    <Fact>
    Public Sub DeleteMissingDropsOnlyGoneFilesOfTheFolder()
        Dim a As String = MakeFolder("A", "here.txt")
        WriteData({"here.txt", "", "2026/12/02 10:00:00", a},
                  {"gone.txt", "", "2026/12/01 10:00:00", a},
                  {"other.txt", "", "2026/12/01 10:00:00", "/data/other"})
        Dim f As Form1 = Start()
        OpenFolder(f, a)
        f.btnDel.PerformClick()
        Assert.Equal({"here.txt||" & a}, Shown(f))
        f.Save()
        Assert.Equal({"here.txt||" & a, "other.txt||/data/other"}, Saved())
    End Sub

    <Fact>
    Public Sub ExecRunsTheSelectedFile()
        Dim a As String = MakeFolder("A")
        Dim f As Form1 = Start()
        ' Fault: in a folder with no files, Run stopped the program.
        OpenFolder(f, a)
        f.btnExec.PerformClick()

        Dim ran As String = MakeRunner(a)
        OpenFolder(f, a)
        f.btnExec.PerformClick()
        AssertRan(ran)
    End Sub

    ' Fault: a note typed into the blank row below the last was saved with no file or folder,
    ' and every later start stopped on it.
    <Fact>
    Public Sub NoBlankRowToTypeInto()
        Dim a As String = MakeFolder("A", "a.txt")
        Dim f As Form1 = Start()
        OpenFolder(f, a)
        ' The user clicks the 説明 cell below the last row and types.
        f.DataGrid1.CurrentCell = New DataGridCell(1, 1)
        f.DataGrid1(f.DataGrid1.CurrentCell.RowNumber, 1) = "memo"
        f.BindingContext(f.DataGrid1.DataSource).EndCurrentEdit()
        f.Save()
        Assert.Equal({"a.txt|memo|" & a}, Saved())
    End Sub

    ' Fault: the first open, with no MyDt.xml yet, stopped with a column type mismatch.
    <Fact>
    Public Sub FirstOpenWithoutDataFile()
        Dim a As String = MakeFolder("A", "a.txt")
        Dim f As Form1 = Start()
        OpenFolder(f, a)
        Assert.Equal({"a.txt||" & a}, Shown(f))
    End Sub

    ' Fault: opening a saved folder from another one reloaded MyDt.xml and lost its new file.
    <Fact>
    Public Sub OpeningASavedFolderShowsItsNewFile()
        Dim b As String = MakeFolder("B", "old.txt", "new.txt")
        File.SetLastWriteTime(Path.Combine(b, "new.txt"), #12/2/2026 10:00:00 AM#)
        WriteData({"a.txt", "", "2026/12/01 10:00:00", "/data/A"},
                  {"old.txt", "saved", "2026/01/01 10:00:00", b})
        Dim f As Form1 = Start()
        OpenFolder(f, b)
        Assert.Equal({"new.txt||" & b, "old.txt|saved|" & b}, Shown(f))
    End Sub

    ' Fault: a name shared with a newer row of another folder was added again at each open.
    <Fact>
    Public Sub SharedNameGetsOneRowPerFolder()
        Dim a As String = MakeFolder("A", "x.txt")
        Dim b As String = MakeFolder("B", "x.txt")
        WriteData({"x.txt", "desc A", "2026/12/10 10:00:00", a},
                  {"x.txt", "desc B", "2026/12/01 10:00:00", b})
        Dim f As Form1 = Start()
        OpenFolder(f, b)
        OpenFolder(f, b)
        Assert.Equal({"x.txt|desc B|" & b}, Shown(f))
    End Sub

End Class
