Partial Class fUsage
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblUsage As System.Windows.Forms.Label
    Friend WithEvents btnOK As System.Windows.Forms.Button

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblUsage = New System.Windows.Forms.Label
        Me.btnOK = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lblUsage
        '
        Me.lblUsage.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblUsage.Location = New System.Drawing.Point(16, 16)
        Me.lblUsage.Name = "lblUsage"
        Me.lblUsage.Size = New System.Drawing.Size(456, 232)
        Me.lblUsage.TabIndex = 0
        Me.lblUsage.Text = "ファイル > 開く [Ctrl+O] : フォルダーを選び、そのファイルを一覧に表示します。" & vbCrLf & _
            "説明 : 一覧の説明欄に各ファイルの説明を書き込みます。" & vbCrLf & _
            "ファイル > 保存 [Ctrl+S] : 全フォルダーの説明を MyDt.xml に保存します。" & vbCrLf & _
            "戻すボタン (フォルダー欄の右) : 説明を最後に保存した状態に戻します。" & vbCrLf & _
            "フォルダー欄 : 説明を保存したフォルダーを選ぶと、その一覧を表示します。" & vbCrLf & _
            "編集 > 不在削除 [Ctrl+D] : フォルダーに無くなったファイルの行を削除します。" & vbCrLf & _
            "ツール > 関連実行 [Ctrl+G] : 選択した行のファイルを実行します。" & vbCrLf & _
            "ツール > 環境表示 [Ctrl+E] : 起動環境 (ObvoRo.int) を編集します。次回起動時に有効です。" & vbCrLf & _
            "Delete キー : 一覧で選択した不要な行を削除します。"
        '
        'btnOK
        '
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.Location = New System.Drawing.Point(397, 256)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 1
        Me.btnOK.Text = "OK"
        '
        'fUsage
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.CancelButton = Me.btnOK
        Me.ClientSize = New System.Drawing.Size(488, 291)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.lblUsage)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "fUsage"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "説明"
        Me.ResumeLayout(False)

    End Sub

End Class
