''' <summary>
''' A form whose shown code only builds its controls through InitializeComponent.
''' </summary>
Public Class fUsage
    Inherits System.Windows.Forms.Form

#Region " Windows フォーム デザイナで生成されたコード "

    Public Sub New()
        MyBase.New()

        'この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()

    End Sub

#End Region

End Class
