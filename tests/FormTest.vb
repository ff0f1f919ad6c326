' Form1 reads and writes MyDt.xml and ObvoRo.int in the current folder, so the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Gives each test its own temporary current folder and drives Form1 as a user would.
''' </summary>
Public MustInherit Class FormTest
    Implements IDisposable

    Protected ReadOnly Dir As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Private ReadOnly OldDir As String = Environment.CurrentDirectory

    Protected Sub New()
        Directory.CreateDirectory(Dir)
        Environment.CurrentDirectory = Dir
    End Sub

    Protected Function Start() As Form1
        Dim f As New Form1
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    ''' <summary>
    ''' Hands the next dialog that opens over Form1 to answer, while the caller's modal call runs.
    ''' </summary>
    Protected Sub Answer(ByVal answer As Action(Of Form))
        Dim t As New Timer
        t.Interval = 100
        AddHandler t.Tick, Sub()
                               Dim dlg As Form = Nothing
                               For Each f As Form In Application.OpenForms
                                   If Not TypeOf f Is Form1 AndAlso f.Visible Then dlg = f
                               Next
                               If dlg Is Nothing Then Return
                               t.Dispose()
                               answer(dlg)
                           End Sub
        t.Start()
    End Sub

    ''' <summary>
    ''' Runs FolderOpen and answers its folder dialog with folder.
    ''' </summary>
    Protected Sub OpenFolder(ByVal f As Form1, ByVal folder As String)
        f.FolderBrowserDialog1.SelectedPath = folder
        Answer(Sub(dlg) dlg.AcceptButton.PerformClick())
        f.FolderOpen()
    End Sub

    Protected Function MakeFolder(ByVal name As String, ByVal ParamArray files() As String) As String
        Dim folder As String = Path.Combine(Dir, name)
        Directory.CreateDirectory(folder)
        For Each file As String In files
            IO.File.WriteAllText(Path.Combine(folder, file), file)
        Next
        Return folder
    End Function

    ''' <summary>
    ''' Writes MyDt.xml as Save writes it; each row is fName, Title, SvTime, Path.
    ''' </summary>
    Protected Sub WriteData(ByVal ParamArray rows()() As String)
        Dim ds As New DataSet
        Dim dt As DataTable = ds.Tables.Add("Table1")
        For Each c As String In New String() {"fName", "Title", "SvTime", "Path"}
            dt.Columns.Add(c)
        Next
        For Each r As String() In rows
            dt.Rows.Add(r)
        Next
        ds.WriteXml(Path.Combine(Dir, "MyDt.xml"))
    End Sub

    ''' <summary>
    ''' The rows the grid shows, as "fName|Title|Path".
    ''' </summary>
    Protected Function Shown(ByVal f As Form1) As String()
        Dim dv As DataView = f.DataGrid1.DataSource
        Return dv.Cast(Of DataRowView)().Select(Function(r) Row(r.Row)).ToArray()
    End Function

    ''' <summary>
    ''' The rows MyDt.xml holds, as "fName|Title|Path".
    ''' </summary>
    Protected Function Saved() As String()
        Dim ds As New DataSet
        ds.ReadXml(Path.Combine(Dir, "MyDt.xml"))
        Return ds.Tables(0).Rows.Cast(Of DataRow)().Select(Function(r) Row(r)).ToArray()
    End Function

    Private Function Row(ByVal r As DataRow) As String
        Return r("fName") & "|" & r("Title") & "|" & r("Path")
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each f As Form In New List(Of Form)(Application.OpenForms.Cast(Of Form)())
            f.Dispose()
        Next
        Environment.CurrentDirectory = OldDir
        Directory.Delete(Dir, True)
    End Sub

End Class
