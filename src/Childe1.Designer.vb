Partial Public Class Childe1
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label1 As System.Windows.Forms.Label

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

#End Region

End Class
