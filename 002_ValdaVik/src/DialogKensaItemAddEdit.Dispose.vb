Partial Public Class DialogKensaItemAddEdit
    Inherits System.Windows.Forms.Form

    ''' <summary>フォームのコンポーネント</summary>
    Friend ReadOnly Property xu() As System.ComponentModel.IContainer
        Get
            Return components
        End Get
    End Property

    ''' <summary>
    ''' Form.Dispose(Boolean) is Protected. This private wrapper lets the nested class ҹ reach it.
    ''' </summary>
    Private Sub DisposeBase(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub

    Friend NotInheritable Class DisposeHelper
        Friend Shared Sub DisposeForm(ByVal dialog As Object, ByVal disposing As Boolean)
            ҹ.rsf(dialog, disposing)
        End Sub
    End Class

    Partial Friend Class ҹ
        ''' <summary>
        ''' Releases the object; it must be IDisposable.
        ''' </summary>
        Friend Shared Sub Ћ(ByVal a As Object)
            ' A non-IDisposable argument makes the cast throw, and Nothing throws on the Dispose
            ' call.
            DirectCast(a, System.IDisposable).Dispose()
        End Sub

        ''' <summary>
        ''' Runs the form's own release (Form.Dispose).
        ''' </summary>
        Friend Shared Sub Ћ(ByVal a As Object, ByVal disposing As Boolean)
            ' The cast limits this overload to DialogKensaItemAddEdit instances. Nested-class
            ' access lets it call the private DisposeBase.
            DirectCast(a, DialogKensaItemAddEdit).DisposeBase(disposing)
        End Sub
    End Class

End Class
