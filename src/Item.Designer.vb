Partial Public Class Item
    Inherits System.Windows.Forms.Label

#Region " Windows フォーム デザイナで生成されたコード "

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: 次のプロシージャは Windows フォーム デザイナで必要です。
    'このプロシージャはフォーム デザイナで変更されます。
    'このプロシージャに唯一存在できるものは、コード エディタを使って
    'フォーム デザイナで変更したものだけです。
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
    End Sub

#End Region

End Class
