' DialogPvntPrtStyle: the members its pieces call: the components, the print position
' preview, the messages, the connection and tables, the MST_PRT_SETTING and MST_PRT_POS
' columns and the UPDATE it builds.
Partial Class DialogPvntPrtStyle

    ''' <summary>
    ''' フォームのコンポーネント (破棄用)
    ''' </summary>
    Friend ReadOnly Property zy As System.ComponentModel.IContainer
        Get
            Return components
        End Get
    End Property

    Partial Friend Class Ύ
        ''' <summary>
        ''' Ћ(a) hands a to DisposeObject; the two-argument Ћ needs a to be a DialogPvntPrtStyle,
        ''' since DirectCast throws for any other type, and passes b on to its Dispose.
        ''' </summary>
        Friend Shared Sub Ћ(a As Object)
            DisposeObject(a)
        End Sub
        Friend Shared Sub Ћ(a As Object, b As Boolean)
            DirectCast(a, DialogPvntPrtStyle).Dispose(b)
        End Sub
    End Class

    ''' <summary>
    ''' 発行位置のプレビュー: 右からの値だけ左へ、上からの値だけ下へ動かす
    ''' </summary>
    Private Sub updown_ValueChanged(sender As Object, e As EventArgs) Handles updown_x.ValueChanged, updown_y.ValueChanged
        ' The preview starts from (7, 8), so x = 3 and y = 5 put it at (4, 13).
        pnl_pos_preview.Location = New Point(7 - CInt(updown_x.Value), 8 + CInt(updown_y.Value))
    End Sub

#Region "定数"

    '次のコントロールへ
    Private Const ConstSendKeysNext As String = "{TAB}"

    'メッセージ
    Private Shared ReadOnly ConstMSGBOXTitle As String = "確認"
    Private NotInheritable Class Messages
        ''' <summary>
        ''' Shown in the Yes/No box before the settings are written.
        ''' </summary>
        Friend Shared ReadOnly Msg_I013 As String = "印刷の設定を登録します。よろしいですか？"
    End Class

    ''' <summary>
    ''' 接続文字列とテーブル名 (W.ad)
    ''' </summary>
    Private NotInheritable Class ConstDB
        ''' <summary>
        ''' Each property reads W.ClsConst on every access rather than keeping a copy.
        ''' </summary>
        Friend Shared ReadOnly Property ConnectionString As String
            Get
                Return W.ClsConst.CONN_STR_1
            End Get
        End Property
        Friend Shared ReadOnly Property MST_PRT_SETTING As String
            Get
                Return W.ClsConst.MST_PRT_SETTING
            End Get
        End Property
        Friend Shared ReadOnly Property MST_PRT_POS As String
            Get
                Return W.ClsConst.MST_PRT_POS
            End Get
        End Property
    End Class

    ''' <summary>
    ''' MST_PRT_SETTING の列 (各用紙の設定: 部数・両面・色・切り取りを1桁ずつ並べた文字列)
    ''' </summary>
    Private NotInheritable Class PRT_SETTING_Element
        ''' <summary>
        ''' Each column holds one digit per field, read back digit by digit; the filaria, filaria
        ''' test and cat test columns get three digits, the others four.
        ''' </summary>
        Friend Const vac_style As String = "vac_style"
        Friend Const filaria_style As String = "filaria_style"
        Friend Const fila_kensa_style As String = "fila_kensa_style"
        Friend Const kyoken_style As String = "kyoken_style"
        Friend Const neko_kensa_style As String = "neko_kensa_style"
        Friend Const kyoken_postpone_style As String = "kyoken_postpone_style"
    End Class

    ''' <summary>
    ''' MST_PRT_POS の列 (印字位置 "x,y")
    ''' </summary>
    Private NotInheritable Class PRT_POS_Element
        ''' <summary>
        ''' Written as x and y joined by a comma, and split on that comma when loaded.
        ''' </summary>
        Friend Const sLocations As String = "sLocations"
    End Class

    ''' <summary>
    ''' SQL文の組み立て
    ''' </summary>
    Private NotInheritable Class SQL
        '1つ目の列 (4桁)、以降の列 (3桁・4桁)
        Friend Const SET_FORMAT_FIRST As String = "{0} = '{1}{2}{3}{4}'"
        ''' <summary>
        ''' The leading comma follows the first SET item; SET_FORMAT_4 with kyoken_style, 1, 0, 1, 0
        ''' gives , kyoken_style = '1010'.
        ''' </summary>
        Friend Const SET_FORMAT_3 As String = ", {0} = '{1}{2}{3}'"
        Friend Const SET_FORMAT_4 As String = ", {0} = '{1}{2}{3}{4}'"

        Friend Shared Function [Select](strTable As String) As String
            Return W.CommonModule.SQL_SELECT_ALL & strTable
        End Function

        Friend Shared Function Update(strTable As String) As String
            Return "UPDATE " & strTable & " SET "
        End Function

        ''' <summary>
        ''' 全行の列に値を入れるUPDATE文 (値はパラメータで渡す)
        ''' </summary>
        Friend Shared Function Update(params As SqlClient.SqlParameterCollection, strTable As String, values As String(), ParamArray columns As String()) As String
            ' params is cleared first so a reused command carries no earlier values; columns and
            ' values pair by index, so values needs at least as many entries: sLocations with
            ' "3,5" gives SET sLocations = @v0 with @v0 set to "3,5".
            Dim sb As New System.Text.StringBuilder(Update(strTable))
            params.Clear()
            For n As Integer = 0 To columns.Length - 1
                If n > 0 Then sb.Append(", ")
                sb.Append(columns(n) & " = @v" & n)
                params.AddWithValue("@v" & n, values(n))
            Next
            Return sb.ToString()
        End Function

        Friend Shared Function Where(strCondition As String) As String
            ' An empty condition adds no WHERE, so the statement reaches every row of the table.
            Return If(strCondition = "", "", " WHERE " & strCondition)
        End Function
    End Class

#End Region

End Class
