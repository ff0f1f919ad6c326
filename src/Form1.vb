''' <summary>
''' Keeps, for each folder, a list of its file names with a user-written description and a time
''' stamp, and shows one folder's list in a grid from which a file can be launched. All rows of all
''' folders live in one DataTable, Dt, which sits in the DataSet DS; Save writes DS to MyDt.xml, and
''' on load or on GetMessage that file is read back. FolderOpen lists a chosen folder's files into
''' Dt through GetFileName and AddDr, refreshes the folder combo with GetCmbPath, then filters Dt's
''' default view to that folder. CurPath, the combo text and the default view's RowFilter and Sort
''' are shared by every method, so each display routine sets its own filter and sort rather than
''' relying on what the last call left. Settings come from ObvoRo.int through GetConfig before the
''' grid style is built, because the style is built only once.
''' </summary>
Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows フォーム デザイナで生成されたコード "

    Public Sub New()
        MyBase.New()

        'この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()

    End Sub

#End Region
    ''' <summary>
    ''' Shown as the window title, put in front of the folder path after a folder is chosen, and
    ''' handed to the about box.
    ''' </summary>
    Private Const Ttl As String = "ObvoRo V0.7.03"
    ''' <summary>
    ''' A relative name, so it is resolved against the process's current directory; loading,
    ''' reloading and saving all use it.
    ''' </summary>
    Private Const XmlFile As String = "MyDt.xml"
    ''' <summary>
    ''' Friend, so the rest of the assembly can reach the settings file name; it is also a relative
    ''' path.
    ''' </summary>
    Friend Const InitFile As String = "ObvoRo.int"
    Private DS As New DataSet
    ''' <summary>
    ''' Columns fName, Title, SvTime and Path, in that order; code indexes them by number. When the
    ''' XML file is read, this reference is replaced by the table that DS builds.
    ''' </summary>
    Private Dt As DataTable
    ''' <summary>
    ''' False until the grid shows a folder's rows; until then the run handlers do nothing.
    ''' </summary>
    Private DtGridSw As Boolean = False
    ''' <summary>
    ''' Compared with CurPath on load to tell whether the settings named a folder other than the
    ''' default.
    ''' </summary>
    Private CurPath0 As String = "C:\"
    ''' <summary>
    ''' The folder whose files are listed and run. GetConfig, the folder dialog and the combo
    ''' selection each overwrite it.
    ''' </summary>
    Private CurPath As String = "C:\"
    ''' <summary>
    ''' Grid column widths in pixels. These defaults are replaced by GetConfig; a width of 0, as
    ''' PathLen has, hides that column.
    ''' </summary>
    Private fNameLen As Integer = 140
    Private TitleLen As Integer = 350
    Private SvTimeLen As Integer = 130
    Private PathLen As Integer = 0
    ''' <summary>
    ''' True once Dt is a table inside DS. FolderOpen checks it so that Dt is added only once, since
    ''' adding a table that already belongs to the DataSet throws.
    ''' </summary>
    Private DsGet As Boolean = False

    ''' <summary>
    ''' Windows Forms dialogs such as the folder browser need a single-threaded apartment.
    ''' </summary>
    <STAThread()> _
    Public Shared Sub Main()
        Application.Run(New Form1)
    End Sub

    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        With Screen.PrimaryScreen
            ' Centres the form horizontally and puts it a tenth of the way down the screen: a
            ' 1920-pixel screen and an 800-pixel form give Left = 560.
            Me.Left = (.Bounds.Width - Me.Width) * 0.5
            Me.Top = (.Bounds.Height - Me.Height) * 0.1
        End With

        Me.Text = Ttl
        Label1.Text = ""
        Label2.Text = ""
        cmbPath.Text = ""
        ' This must run before DataGridStyle, which reads the widths only once.
        Call GetConfig()

        Dt = New DataTable
        Dt.TableName = "Table1"
        Dt.Columns.Add(New DataColumn("fName", GetType(String)))
        Dt.Columns.Add(New DataColumn("Title", GetType(String)))
        Dt.Columns.Add(New DataColumn("SvTime", GetType(String)))
        Dt.Columns.Add(New DataColumn("Path", GetType(String)))
        ' Rows come only from the folder's files: the grid offers no blank row to type into.
        Dt.DefaultView.AllowNew = False
        ' The grid starts bound to the empty table: under Mono an unbound DataGrid fails when it
        ' loses the focus.
        DataGrid1.DataSource = Dt.DefaultView
        Call DataGridStyle()

        ' ReadXml builds its own table from the file, so the columns defined above are used only
        ' when no data file exists yet, or when it holds no table because nothing was saved in it.
        If Dir(XmlFile) <> "" Then
            DS.ReadXml(XmlFile)
            ' A file with no table leaves the empty table in place and the combo empty.
            If DS.Tables.Count = 0 Then Exit Sub
            DsGet = True
            ' The grid stays bound to the earlier empty view until a folder is opened or chosen in
            ' the combo.
            Dt = DS.Tables(0)
            Dt.DefaultView.AllowNew = False

            Call GetCmbPath()
            ' CurPath still equals the default "C:\" when the settings named no other folder, and
            ' the first saved folder is shown in that case.
            Select Case CurPath
                Case CurPath0
                    cmbPath.Text = cmbPath.Items(0)
                Case Else
                    cmbPath.Text = CurPath
            End Select


            ' This overrides the choice just made: any non-empty CurPath, "C:\" included, ends up
            ' in the combo. IIf evaluates both branches, so Items(0) is read either way.
            cmbPath.Text = IIf(CurPath <> "", CurPath, cmbPath.Items(0))
            Label1.Text = "前回状態を表示しています。最新状況はファイルを開く[Ctrl+O]を実行してください"
            Label1.ForeColor = Color.Blue
        End If
    End Sub

    ''' <summary>
    ''' Builds the grid's single table style. The style applies to any table named "Table1", which
    ''' includes a table read back from the file. The static flag makes every later call return at
    ''' once, so the widths are applied only on the first call.
    ''' </summary>
    Public Sub DataGridStyle()
        Static DataGridStyleFlg As Boolean
        If DataGridStyleFlg = True Then
            Exit Sub
        End If

        Dim DtGridStl As New DataGridTableStyle
        ' Must equal Dt.TableName, or the grid falls back to its default columns.
        DtGridStl.MappingName = "Table1"
        With DtGridStl
            Dim colstyle As DataGridTextBoxColumn
            colstyle = New DataGridTextBoxColumn
            colstyle.MappingName = "fName"
            colstyle.HeaderText = "ﾌｧｲﾙ名"
            colstyle.Width = fNameLen
            .GridColumnStyles.Add(colstyle)

            colstyle = New DataGridTextBoxColumn
            colstyle.MappingName = "Title"
            colstyle.HeaderText = "説明"
            colstyle.Width = TitleLen
            colstyle.Alignment = HorizontalAlignment.Left
            .GridColumnStyles.Add(colstyle)

            colstyle = New DataGridTextBoxColumn
            colstyle.MappingName = "SvTime"
            colstyle.HeaderText = "作成日時"
            colstyle.Width = SvTimeLen
            colstyle.Alignment = HorizontalAlignment.Left
            .GridColumnStyles.Add(colstyle)

            colstyle = New DataGridTextBoxColumn
            colstyle.MappingName = "Path"
            colstyle.HeaderText = "Pass"
            colstyle.Width = PathLen
            colstyle.Alignment = HorizontalAlignment.Left
            .GridColumnStyles.Add(colstyle)
        End With

        DataGrid1.TableStyles.Add(DtGridStl)
        DataGridStyleFlg = True
    End Sub

    Private Sub mnuExec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExec.Click
        If Not (DtGridSw) Then Exit Sub
        Call MyExec()
    End Sub

    Private Sub btnExec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExec.Click
        If Not (DtGridSw) Then Exit Sub
        Call MyExec()
    End Sub

    ''' <summary>
    ''' Runs the file in the selected row. The CurrencyManager gives the position within the
    ''' filtered, sorted view, and the view item maps that position back to its table row.
    ''' </summary>
    Public Sub MyExec()
        Dim cm As CurrencyManager
        Dim dv As DataView
        Dim dr As DataRow

        cm = Me.BindingContext(DataGrid1.DataSource, DataGrid1.DataMember)
        dv = cm.List
        ' A folder with no files shows no row to run.
        If cm.Position < 0 Then Exit Sub
        dr = dv.Item(cm.Position).Row

        ' The file is looked up under CurPath, not under the row's own Path value.
        Dim fNamePath As String = CurPath + "\" + dr(0).ToString
        If Dir(fNamePath) = "" Then
            MsgBox(fNamePath & ":NotFound", MsgBoxStyle.Critical, "NotFound")
            Exit Sub
        End If

        Try
            ' Process.Start on a document path opens it with the program associated with its type.
            System.Diagnostics.Process.Start(fNamePath)
        Catch ex As Exception
            MsgBox("実行できませんでした(" & ex.Message & ")", MsgBoxStyle.Critical, "実行エラー")
        End Try
        DataGrid1.Focus()
    End Sub

    ''' <summary>
    ''' Fills the combo with each distinct Path once. Sorting first puts equal paths next to each
    ''' other, so a path is added only when it differs from the previous one: A, B, A sorts to A, A,
    ''' B and gives A, B. It leaves the default view unfiltered and sorted by Path.
    ''' </summary>
    Public Sub GetCmbPath()
        Dim n As Integer 'ﾙｰﾌﾟｶｳﾝﾄ
        Dim sFolder As String = ""  'FolderList
        Dim dv As DataView

        cmbPath.Items.Clear()
        dv = Dt.DefaultView
        dv.RowFilter = ""
        dv.Sort = "Path"
        For n = 0 To dv.Count - 1
            If sFolder <> dv(n)("Path") Then
                sFolder = dv(n)("Path")
                cmbPath.Items.Add(sFolder)
            End If
        Next

    End Sub

    Private Sub btnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpen.Click
        Call GetMessage()
    End Sub

    ''' <summary>
    ''' Throws away the rows held in memory and reloads them from the file, then shows the combo
    ''' folder's rows, newest first. Unsaved descriptions and rows added by listing a folder are
    ''' lost.
    ''' </summary>
    Public Sub GetMessage()
        Dim dv As DataView
        If cmbPath.Text = "" Then Exit Sub
        If Dir(XmlFile) = "" Then Exit Sub

        ' Clearing first stops the saved rows from being added on top of the ones already held.
        DS.Clear()
        DS.ReadXml(XmlFile)
        If DS.Tables.Count = 0 Then Exit Sub
        DsGet = True
        Dt = DS.Tables(0)
        dv = Dt.DefaultView

        dv.RowFilter = ""
        ' Quotes are doubled for the filter expression, so D:\a'b becomes 'D:\a''b'.
        dv.RowFilter = "Path='" & Replace(cmbPath.Text, "'", "''") & "'"
        ' SvTime is zero-padded text from year down to seconds, so descending text order is newest
        ' first.
        dv.Sort = "SvTime DESC"
        ' Unbinding first makes the grid rebind even when the same view object is assigned again.
        DataGrid1.DataSource = Nothing
        DataGrid1.DataSource = dv
        DtGridSw = True
        Call DataGridStyle()
        ' The next folder dialog starts in this folder.
        FolderBrowserDialog1.SelectedPath = cmbPath.Text
        DataGrid1.Focus()
    End Sub

    Private Sub mnuOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOpen.Click
        Call FolderOpen()
    End Sub

    Private Sub btnFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFile.Click
        Call FolderOpen()
    End Sub

    Public Sub FolderOpen()
        Dim DlgRtn As DialogResult

        DlgRtn = FolderBrowserDialog1.ShowDialog

        Select Case DlgRtn
            Case DialogResult.OK
                CurPath = FolderBrowserDialog1.SelectedPath
                Me.Text = Ttl & CurPath
                ' Set before the files are listed: for a saved folder it reloads MyDt.xml, which
                ' would drop the rows GetFileName adds.
                cmbPath.Text = CurPath
                Call GetFileName()

                Call GetCmbPath()
                ' Dt is a standalone table when no file was read. It must join DS here, or Save
                ' would write nothing.
                If Not (DsGet) Then
                    DS.Tables.Add(Dt)
                    Dt.DefaultView.AllowNew = False
                    DsGet = True
                End If

                Dim dv As DataView = Dt.DefaultView
                dv.RowFilter = ""
                dv.RowFilter = "Path='" & Replace(CurPath, "'", "''") & "'"
                dv.Sort = "SvTime DESC"
                DataGrid1.DataSource = dv
                DtGridSw = True
                Call DataGridStyle()

            Case DialogResult.Cancel
        End Select
        ' Runs on Cancel too, and clears the status message either way.
        DataGrid1.Focus()
        Label1.Text = ""
        Label1.ForeColor = Color.Blue
    End Sub

    ''' <summary>
    ''' Dir with a pattern returns the first match, and Dir() with no argument continues the same
    ''' search until it returns "". AddDr therefore must not call Dir itself, or it would reset that
    ''' search. Folders are not returned.
    ''' </summary>
    Public Sub GetFileName()
        Dim fName As String

        fName = Dir(CurPath & "\*.*")
        If fName <> "" Then
            Call AddDr(fName)
            Do Until fName = ""
                fName = Dir()
                If fName <> "" Then
                    Call AddDr(fName)
                End If
            Loop
        End If
    End Sub

    ''' <summary>
    ''' Adds a row for a file of CurPath unless this folder already has one. An existing row keeps
    ''' its description and time. The name is matched across all folders, and the match ignores
    ''' case.
    ''' </summary>
    Public Sub AddDr(ByVal fName As String)
        Dim dv As DataView = Dt.DefaultView
        Dim dr As DataRow

        dv.RowFilter = ""
        dv.RowFilter = "fname='" & Replace(fName, "'", "''") & "'"
        If dv.Count = 0 Then
            dr = Dt.NewRow()
            dr(0) = fName
            dr(1) = ""
            ' FileDateTime gives the time the file was created or last modified.
            dr(2) = Format(FileDateTime(CurPath & "\" & fName), "yyyy/MM/dd HH:mm:ss")
            dr(3) = CurPath
            Dt.Rows.Add(dr)
        Else
            ' When this folder has no row for the name yet, one is added with the description of
            ' the first match, which then belongs to another folder.
            If Dt.Select(dv.RowFilter & " AND Path='" & Replace(CurPath, "'", "''") & "'").Length = 0 Then
                ' Which matching row comes first depends on the sort that earlier calls left on
                ' the default view.
                Dim wTitle As String = dv(0)(1)
                dr = Dt.NewRow()
                dr(0) = fName
                dr(1) = wTitle
                dr(2) = Format(FileDateTime(CurPath & "\" & fName), "yyyy/MM/dd HH:mm:ss")
                dr(3) = CurPath
                Dt.Rows.Add(dr)
            End If
        End If
    End Sub

    Private Sub mnuSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSave.Click
        Call Save()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Call Save()
    End Sub

    ''' <summary>
    ''' Writes the rows of all folders, without a schema; on load ReadXml infers the columns from
    ''' the elements. Rows marked deleted are not written.
    ''' </summary>
    Public Sub Save()
        DS.WriteXml(XmlFile)
        Label1.Text = ""
        Label2.Text = "保存しました"
        Label2.ForeColor = Color.Blue
        DataGrid1.Focus()
    End Sub

    Private Sub mnuDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDel.Click
        Call Del()
    End Sub

    Private Sub btnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click
        Call Del()
    End Sub

    ''' <summary>
    ''' Drops the rows of the combo's folder whose file no longer exists. The filter uses the combo
    ''' text, not CurPath.
    ''' </summary>
    Public Sub Del()
        Dim delPath As String = cmbPath.Text
        Dim dv As DataView = Dt.DefaultView
        dv.RowFilter = "Path='" & Replace(delPath, "'", "''") & "'"
        Dim i As Integer = 0
        ' A deleted row leaves the view and the next row moves into slot i, so i advances only
        ' past kept rows. For a (missing), b, c (missing): a is deleted, b is kept, c is deleted,
        ' and b remains.
        Do While i < dv.Count
            If Dir(delPath & "\" & dv(i)(0)) = "" Then
                dv(i).Delete()
            Else
                i = i + 1
            End If
        Loop
        dv.RowFilter = ""
        dv.RowFilter = "Path='" & Replace(delPath, "'", "''") & "'"
        dv.Sort = "SvTime DESC"
        DataGrid1.DataSource = dv
        DtGridSw = True
        Call DataGridStyle()
    End Sub

    Private Sub mnuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExit.Click
        Call Close()
    End Sub

    Private Sub mnuInitFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuInitFile.Click
        Call ConfigEdit()
    End Sub

    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        Call ConfigEdit()
    End Sub

    ''' <summary>
    ''' Makes sure the settings file exists before the editor opens. In this form the file is read
    ''' only at startup.
    ''' </summary>
    Public Sub ConfigEdit()
        If Dir(InitFile) = "" Then
            Call SetConfig()
        End If

        Dim cf As New fEdit
        cf.ShowDialog()
        DataGrid1.Focus()
    End Sub

    ''' <summary>
    ''' Overwrites the settings file with the current values, using the same keys that GetConfig
    ''' matches.
    ''' </summary>
    Public Sub SetConfig()
        Dim fNo As Integer = FreeFile()
        FileOpen(fNo, InitFile, OpenMode.Output)
        PrintLine(fNo, "InitialFolder  = " & IIf(cmbPath.Text = "", "C:\", cmbPath.Text))
        PrintLine(fNo, "ﾌｧｲﾙ名.Width   = " & fNameLen)
        PrintLine(fNo, "説明.Width     = " & TitleLen)
        PrintLine(fNo, "作成日時.Width = " & SvTimeLen)
        PrintLine(fNo, "Pass.Width     = " & PathLen)
        FileClose(fNo)
    End Sub

    ''' <summary>
    ''' Writes a default file first when none exists, so the read below always has a file to open.
    ''' </summary>
    Public Sub GetConfig()
        If Dir(InitFile) = "" Then
            Call SetConfig()
        End If

        Dim ln As String
        Dim fNo As Integer = FreeFile()
        FileOpen(fNo, InitFile, OpenMode.Input)
        ln = ""
        Do Until EOF(fNo)
            ln = LineInput(fNo)
            ' Text after a single quote is treated as a comment and dropped, except on an
            ' InitialFolder line, whose folder name may hold one.
            If InStr(ln, "'") > 0 And InStr(UCase(Split(ln, "'")(0)), UCase("InitialFolder")) = 0 Then
                ' For example, "Pass.Width = 0 ' hidden" becomes "Pass.Width = 0 ".
                ln = Split(ln, "'")(0)
            End If

            If ln <> "" Then
                ' The key may appear anywhere in the line, in any case. The value is the text
                ' after the first "="; a width that is not a number keeps its default.
                If InStr(UCase(ln), UCase("InitialFolder")) Then
                    CurPath = Trim(Split(ln, "=")(1))
                ElseIf InStr(ln, "ﾌｧｲﾙ名.Width") Then
                    ' IsNumeric accepts surrounding spaces and Trim removes them. CInt rounds, so
                    ' " 140.6" gives 141.
                    If IsNumeric(Split(ln, "=")(1)) Then fNameLen = CInt(Trim(Split(ln, "=")(1)))
                ElseIf InStr(ln, "説明.Width") Then
                    If IsNumeric(Split(ln, "=")(1)) Then TitleLen = CInt(Trim(Split(ln, "=")(1)))
                ElseIf InStr(ln, "作成日時.Width") Then
                    If IsNumeric(Split(ln, "=")(1)) Then SvTimeLen = CInt(Trim(Split(ln, "=")(1)))
                ElseIf InStr(ln, "Pass.Width") Then
                    If IsNumeric(Split(ln, "=")(1)) Then PathLen = CInt(Trim(Split(ln, "=")(1)))
                End If
            End If
        Loop
        FileClose(fNo)
    End Sub

    Private Sub Form1_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
    End Sub

    Private Sub MenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem5.Click
        Dim fh As New fHelp
        fh.Text = "KmFmanについて"
        fh.Version = Ttl
        fh.ShowDialog()
    End Sub

    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        Call Usage()
    End Sub

    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        Call Usage()
    End Sub

    Public Sub Usage()
        Dim fuse As New fUsage
        fuse.ShowDialog()
        DataGrid1.Focus()
    End Sub

    Private Sub cmbPath_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPath.Click
        DataGrid1.Focus()
    End Sub

    ''' <summary>
    ''' Each button's MouseEnter shows a hint in Label2 and its MouseLeave clears it.
    ''' </summary>
    Private Sub btnFile_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFile.MouseEnter
        Label2.Text = "ファイルを開く[Ctl+O]"
        Label2.ForeColor = Color.Black
    End Sub

    Private Sub btnFile_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFile.MouseLeave
        Label2.Text = ""
        Label2.ForeColor = Color.Black
    End Sub

    Private Sub btnSave_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.MouseEnter
        Label2.Text = "表示情報を保存[Ctl+S]"
        Label2.ForeColor = Color.Black
    End Sub

    Private Sub btnSave_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.MouseLeave
        Label2.Text = ""
        Label2.ForeColor = Color.Black
    End Sub

    Private Sub btnOpen_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOpen.MouseEnter
        Label2.Text = "説明を最後に保存した状態に戻す"
        Label2.ForeColor = Color.Black
    End Sub

    Private Sub btnOpen_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOpen.MouseLeave
        Label2.Text = ""
        Label2.ForeColor = Color.Black
    End Sub

    Private Sub btnExec_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExec.MouseEnter
        Label2.Text = "選択ファイルを実行[Ctl+G]"
        Label2.ForeColor = Color.Black
    End Sub

    Private Sub btnExec_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExec.MouseLeave
        Label2.Text = ""
        Label2.ForeColor = Color.Black
    End Sub

    Private Sub btnEdit_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEdit.MouseEnter
        Label2.Text = "起動環境を編集[Ctl+E]"
        Label2.ForeColor = Color.Black
    End Sub

    Private Sub btnEdit_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEdit.MouseLeave
        Label2.Text = ""
        Label2.ForeColor = Color.Black
    End Sub

    Private Sub btnHelp_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnHelp.MouseEnter
        Label2.Text = "ヘルプ"
        Label2.ForeColor = Color.Black
    End Sub

    Private Sub btnHelp_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnHelp.MouseLeave
        Label2.Text = ""
        Label2.ForeColor = Color.Black
    End Sub

    Private Sub cmbPath_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbPath.MouseEnter
        Label2.Text = "説明記入済みﾌｫﾙﾀﾞｰの選択"
        Label2.ForeColor = Color.Black
    End Sub

    Private Sub cmbPath_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbPath.MouseLeave
        Label2.Text = ""
        Label2.ForeColor = Color.Black
    End Sub

    Private Sub DataGrid1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGrid1.MouseEnter
        Label2.Text = "不要行はDeleteｷｰを押すと削除"
        Label2.ForeColor = Color.Black
    End Sub

    Private Sub DataGrid1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGrid1.MouseLeave
        Label2.Text = ""
        Label2.ForeColor = Color.Black
    End Sub

    ''' <summary>
    ''' GetMessage filters by the combo text first; CurPath then follows, so a later run or listing
    ''' uses the same folder.
    ''' </summary>
    Private Sub cmbPath_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPath.SelectedIndexChanged
        Call GetMessage()
        CurPath = cmbPath.Text
    End Sub

    Private Sub btnDel_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDel.MouseEnter
        Label2.Text = "存在しないﾌｧｲﾙの削除[Ctl+D]"
        Label2.ForeColor = Color.Black
    End Sub

    Private Sub btnDel_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDel.MouseLeave
        Label2.Text = ""
        Label2.ForeColor = Color.Black
    End Sub

End Class
