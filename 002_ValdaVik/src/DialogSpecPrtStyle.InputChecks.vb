Partial Class DialogSpecPrtStyle

    ''' <summary>
    ''' コンポーネント一覧 (components)
    ''' </summary>
    Friend ReadOnly Property acf As System.ComponentModel.IContainer
        Get
            ' Hands back the form's own components container, the same object the form holds, to
            ' any code in the assembly.
            Return components
        End Get
    End Property

    ''' <summary>
    ''' ボタンパネル・入力コントロールの初期化
    ''' </summary>
    Private Sub Panel2_init()
        ' All of the setup happens in SetControl. Load calls this before it writes the stored
        ' settings into the controls.
        Call SetControl()
    End Sub

    ''' <summary>
    ''' テキストボックスの全選択 (フォーカス取得)
    ''' </summary>
    Private Sub SetSelectText(ByVal sender As Object, ByVal e As EventArgs)
        ' Passes the event's sender and arguments unchanged to the shared text-selection helper.
        W.CommonModule.SelectText(sender, e)
    End Sub

    ''' <summary>
    ''' 入力チェック: エンターキーで次のコントロールへ
    ''' </summary>
    Private Sub CheckInputStr(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        ' Passes each key press unchanged to the shared KeyPress helper.
        W.CommonModule.txt_KeyPress(sender, e)
    End Sub

    ''' <summary>
    ''' 下判子が押せる設定か (印刷設定の下判子欄)
    ''' </summary>
    Private Function CheckShitahanko() As Boolean
        ' Returns False when the settings table is missing, empty or lacks the column. Otherwise
        ' it returns the first row's value, converted with CBool.
        Dim col As String = "shitahanko"
        ' These checks run in order, and OrElse stops at the first one that holds. This means
        ' Rows(0) and the column lookup below run only when the table exists, has at least one row
        ' and has the column.
        If dt_prt_setting Is Nothing OrElse dt_prt_setting.Rows.Count = 0 OrElse col Is Nothing OrElse Not dt_prt_setting.Columns.Contains(col) Then
            Return False
        End If
        ' Only the first row is read. CBool throws InvalidCastException when that cell holds
        ' DBNull.
        Return CBool(dt_prt_setting.Rows(0).Item(col))
    End Function

    ''' <summary>
    ''' MyBase.Dispose goes straight to Form's implementation and skips any override this class
    ''' declares. Being private, it can still be reached from the nested classes below.
    ''' </summary>
    Private Sub DisposeBase(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub

    Partial Friend Class β
        Friend Shared Sub Ћ(ByVal form As Object, ByVal disposing As System.Boolean)
            ' CType throws InvalidCastException when the object passed is not a
            ' DialogSpecPrtStyle.
            CType(form, DialogSpecPrtStyle).DisposeBase(disposing)
        End Sub
    End Class

    Private NotInheritable Class DisposeHelper
        ''' <summary>
        ''' Forwards the typed form and the disposing flag to β.ayzm without changing them.
        ''' </summary>
        Friend Shared Sub ReleaseForm(ByVal form As DialogSpecPrtStyle, ByVal disposing As Boolean)
            β.ayzm(form, disposing)
        End Sub
    End Class

End Class
