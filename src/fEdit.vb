Public Class fEdit
    Inherits System.Windows.Forms.Form

#Region " Windows フォーム デザイナで生成されたコード "

    Public Sub New()
        MyBase.New()

        'この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()

    End Sub

#End Region

    Private Sub fEdit_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Read the way Form1.GetConfig reads, so the text keeps the file's encoding.
        Dim txt As String = ""
        Dim fNo As Integer = FreeFile()
        FileOpen(fNo, Form1.InitFile, OpenMode.Input)
        Do Until EOF(fNo)
            txt = txt & LineInput(fNo) & vbCrLf
        Loop
        FileClose(fNo)
        txtConfig.Text = txt
        txtConfig.Select(0, 0)
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' The new values are read by GetConfig at the next start.
        Dim fNo As Integer = FreeFile()
        FileOpen(fNo, Form1.InitFile, OpenMode.Output)
        Print(fNo, txtConfig.Text)
        FileClose(fNo)
        Me.Close()
    End Sub

End Class
