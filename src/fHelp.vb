''' <summary>
''' A form whose only member beyond its constructor puts a version string into its label.
''' </summary>
Public Class fHelp
    Inherits System.Windows.Forms.Form

#Region " Windows フォーム デザイナで生成されたコード "

    Public Sub New()
        MyBase.New()

        'この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()

    End Sub

#End Region

    ''' <summary>
    ''' Write-only: the value is kept only in lblVersion.Text, so there is no getter.
    ''' </summary>
    Public WriteOnly Property Version() As String
        Set(ByVal Value As String)
            lblVersion.Text = Value
        End Set
    End Property

End Class
