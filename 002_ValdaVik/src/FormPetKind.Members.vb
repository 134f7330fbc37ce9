' FormPetKind: the members its pieces call: the texts and column names, the connection, the
' queries, value helpers, the shared tables and the grids' display; FormPetKindExtensions, the value helpers its
' pieces call as extensions.
Partial Class FormPetKind

    ''' <summary>
    ''' Texts for the save and cancel confirmations and for the notice after a breed is added.
    ''' Button2 is the default in both prompts, so the second choice is the one pre-selected.
    ''' </summary>
    Private NotInheritable Class MessageTitle
        Friend Shared ReadOnly Property ConfirmUpdate() As String
            Get
                Return "ペットの種類の設定を更新してもよろしいですか？"
            End Get
        End Property
        Friend Shared ReadOnly Property TitleConfirm() As String
            Get
                Return "確認"
            End Get
        End Property
        Friend Shared ReadOnly Property ConfirmCancel() As String
            Get
                Return "変更内容は保存されていません。閉じてもよろしいですか？"
            End Get
        End Property
        Friend Shared ReadOnly Property Alert() As String
            Get
                Return "警告"
            End Get
        End Property
        Friend Shared ReadOnly Property SuccessRegist() As String
            Get
                Return "品種を追加しました。"
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Texts for row-selection, edit, delete and add notices and their captions. The caption 警告 is
    ''' also returned by MessageTitle.Alert, so a change to one of them does not change the other.
    ''' </summary>
    Private NotInheritable Class Messages
        Friend Shared ReadOnly Property noti_select_to_edit_row() As String
            Get
                Return "対象の行を選択してください。"
            End Get
        End Property
        Friend Shared ReadOnly Property msgbox_title_warning() As String
            Get
                Return "警告"
            End Get
        End Property
        Friend Shared ReadOnly Property noti_edit_ok() As String
            Get
                Return "変更しました。"
            End Get
        End Property
        Friend Shared ReadOnly Property error_is_last_row() As String
            Get
                Return "最後の1件は削除できません。"
            End Get
        End Property
        Friend Shared ReadOnly Property msgbox_title_ask_delete() As String
            Get
                Return "削除確認"
            End Get
        End Property
        Friend Shared ReadOnly Property noti_delete_ok() As String
            Get
                Return "削除しました。"
            End Get
        End Property
        Friend Shared ReadOnly Property noti_add_ok() As String
            Get
                Return "追加しました。"
            End Get
        End Property
    End Class

    ''' <summary>
    ''' The text holds one placeholder, {0}, to be filled by String.Format (for example through
    ''' format_ below). A brace that is not part of a valid placeholder makes String.Format throw
    ''' FormatException.
    ''' </summary>
    Private NotInheritable Class Questions
        Friend Shared ReadOnly Property ask_delete_data() As String
            Get
                Return "「{0}」を削除してもよろしいですか？"
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Several of these names return the same column. bia_p_pk, fn_breed_pk, fn_character_pk and
    ''' fn_hc_pk all return SNO; bia_pk, fn_kind_index and fn_kind_pk all return pet_kind_id.
    ''' Renaming a column means changing every property that returns it.
    ''' </summary>
    Private Shared ReadOnly Property bia_index() As String
        Get
            Return "disp_order"
        End Get
    End Property

    Private Shared ReadOnly Property bia_name() As String
        Get
            Return "name"
        End Get
    End Property

    Private Shared ReadOnly Property bia_p_pk() As String
        Get
            Return "SNO"
        End Get
    End Property

    Private Shared ReadOnly Property bia_pk() As String
        Get
            Return "pet_kind_id"
        End Get
    End Property

    Private Shared ReadOnly Property bia_pn() As String
        Get
            Return "build_no"
        End Get
    End Property

    Private Shared ReadOnly Property bia_title() As String
        Get
            Return "build_name"
        End Get
    End Property

    ''' <summary>
    ''' Spaces around the equals sign match the text that SQLite.EqualTo puts between a column and
    ''' its value.
    ''' </summary>
    Private Shared ReadOnly Property eq_qp() As String
        Get
            Return " = "
        End Get
    End Property

    Private Shared ReadOnly Property fn_breed_name() As String
        Get
            Return "品種"
        End Get
    End Property

    Private Shared ReadOnly Property fn_breed_pk() As String
        Get
            Return "SNO"
        End Get
    End Property

    Private Shared ReadOnly Property fn_build_pk() As String
        Get
            Return "build_no"
        End Get
    End Property

    Private Shared ReadOnly Property fn_character_name() As String
        Get
            Return "性格"
        End Get
    End Property

    Private Shared ReadOnly Property fn_character_pk() As String
        Get
            Return "SNO"
        End Get
    End Property

    Private Shared ReadOnly Property fn_hc_name() As String
        Get
            Return "毛色"
        End Get
    End Property

    Private Shared ReadOnly Property fn_hc_pk() As String
        Get
            Return "SNO"
        End Get
    End Property

    Private Shared ReadOnly Property fn_kind_index() As String
        Get
            Return "pet_kind_id"
        End Get
    End Property

    Private Shared ReadOnly Property fn_kind_pk() As String
        Get
            Return "pet_kind_id"
        End Get
    End Property
    ''' <summary>
    ''' Common holds the column names and fixed values used by the load, selection and breed code.
    ''' Some names differ from what they return, so read the returned text.
    ''' </summary>
    Private NotInheritable Class Common
        Friend Shared ReadOnly Property C_FLD_PET_KIND() As String
            Get
                Return "pet_kind_id"
            End Get
        End Property
        Friend Shared ReadOnly Property C_FLD_PET_KINDVALUE() As String
            Get
                Return "use_flag"
            End Get
        End Property
        Friend Shared ReadOnly Property C_FLD_PET_KINDNAME() As String
            Get
                Return "pet_kind_name"
            End Get
        End Property
        ''' <summary>
        ''' This is read as a column key of the kind grid by the selection handler and the add
        ''' button, so the kind grid needs a column with this key.
        ''' </summary>
        Friend Shared ReadOnly Property C_GRD_PET_KINDNAME() As String
            Get
                Return "種類"
            End Get
        End Property
        ''' <summary>
        ''' The dog and cat names are compared to the kind grid's name by plain string equality. Any
        ''' other spelling in the table hides the hair-colour and temperament panels.
        ''' </summary>
        Friend Shared ReadOnly Property C_DOG() As String
            Get
                Return "犬"
            End Get
        End Property
        Friend Shared ReadOnly Property C_CAT() As String
            Get
                Return "猫"
            End Get
        End Property
        ''' <summary>
        ''' With iki 2, SQLite.EqualTo turns this into the filter "pet_kind_id = 2".
        ''' </summary>
        Friend Shared ReadOnly Property W_PET_IKI() As String
            Get
                Return "pet_kind_id"
            End Get
        End Property
        ''' <summary>
        ''' This returns the name column, so DisplayBreed both sorts breeds by name and reads the
        ''' breed name through it.
        ''' </summary>
        Friend Shared ReadOnly Property C_FLD_PET_BREED_NO() As String
            Get
                Return "name"
            End Get
        End Property
        ''' <summary>
        ''' SNO is read through CI, which maps null to 0. The add button looks for the new breed by
        ''' the largest SNO.
        ''' </summary>
        Friend Shared ReadOnly Property C_FLD_PET_IKI_NO() As String
            Get
                Return "SNO"
            End Get
        End Property
        ''' <summary>
        ''' This returns disp_order. DisplayBreed reads it with CInt, which throws on DBNull, so
        ''' each breed row needs a value here.
        ''' </summary>
        Friend Shared ReadOnly Property C_FLD_PET_BREED_DEL_YMD() As String
            Get
                Return "disp_order"
            End Get
        End Property
        ''' <summary>
        ''' In DataTable.Select, "SNO DESC" puts the largest SNO first. With SNO values 3, 7 and 5,
        ''' the row with 7 comes first.
        ''' </summary>
        Friend Shared ReadOnly Property C_SORT_PET_IKI_NO_DESC() As String
            Get
                Return "SNO DESC"
            End Get
        End Property
        Friend NotInheritable Class TABLE
            Friend Shared ReadOnly Property MST_PET_KIND() As String
                Get
                    Return Global.W.ClsConst.MST_PET_KIND
                End Get
            End Property
            Friend Shared ReadOnly Property MST_PET_BREED() As String
                Get
                    Return Global.W.ClsConst.MST_PET_BREED
                End Get
            End Property
            Friend Shared ReadOnly Property MST_PET_HAIR_COLOR() As String
                Get
                    Return Global.W.ClsConst.MST_PET_HAIR_COLOR
                End Get
            End Property
            Friend Shared ReadOnly Property MST_PET_CHARACTER() As String
                Get
                    Return Global.W.ClsConst.MST_PET_CHARACTER
                End Get
            End Property
            Friend Shared ReadOnly Property MST_PET_BUILD() As String
                Get
                    Return Global.W.ClsConst.MST_PET_BUILD
                End Get
            End Property
        End Class
        ''' <summary>
        ''' Plain CInt, so unlike CI a DBNull value throws InvalidCastException instead of giving 0.
        ''' </summary>
        Friend Shared Function C2I(ByVal value As Object) As Integer
            Return CInt(value)
        End Function
    End Class

    ''' <summary>
    ''' Each SqlDataAdapter in the load handler builds its own connection from this string. Fill
    ''' opens and closes that connection itself.
    ''' </summary>
    Private NotInheritable Class DB
        Friend Shared ReadOnly Property DBCA() As String
            Get
                Return Global.W.ClsConst.CONN_STR_1
            End Get
        End Property
    End Class

    Private NotInheritable Class SqlStatement
        ''' <summary>
        ''' テーブルの全件取得
        ''' </summary>
        Friend Shared Function GetSelect(ByVal table As String) As String
            ' The table name is appended directly, so SELECT_ must carry any space needed before
            ' it.
            Return Global.W.ClsConst.SELECT_ & table
        End Function
    End Class

    Private NotInheritable Class SQLite
        ''' <summary>
        ''' 等値条件 (列 = 値)
        ''' </summary>
        Friend Shared Function EqualTo(ByVal column As String, ByVal value As Integer) As String
            ' The result is a DataTable.Select filter, and the value is always an Integer. For
            ' example, column pet_kind_id and value 2 give "pet_kind_id = 2".
            Return column & " = " & CStr(value)
        End Function
    End Class

    ''' <summary>
    ''' Exclamation shows an OK-only warning. Ok_cancel returns the DialogResult, so the caller
    ''' compares it with DialogResult.OK.
    ''' </summary>
    Private NotInheritable Class Msg
        Friend Shared Sub exclamation(ByVal text As String, ByVal caption As String)
            MessageBox.Show(text, caption, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Sub
        Friend Shared Function Ok_cancel(ByVal text As String, ByVal caption As String, ByVal default_button As MessageBoxDefaultButton) As DialogResult
            Return MessageBox.Show(text, caption, MessageBoxButtons.OKCancel, MessageBoxIcon.Question, default_button)
        End Function
    End Class

    ''' <summary>
    ''' DBの値を数値にする (NULLは0)
    ''' </summary>
    Private Shared Function CI(ByVal value As Object) As Integer
        ' Nothing and DBNull both give 0; anything else goes through CInt. A non-numeric string
        ' therefore throws, and 2.5 rounds to even, giving 2.
        If value Is Nothing OrElse IsDBNull(value) Then Return 0
        Return CInt(value)
    End Function

    ''' <summary>
    ''' DBの値を文字列にする (NULLは空文字)
    ''' </summary>
    Private Shared Function CS(ByVal value As Object) As String
        ' Nothing and DBNull give an empty string; anything else goes through CStr.
        If value Is Nothing OrElse IsDBNull(value) Then Return ""
        Return CStr(value)
    End Function

    Private Shared Function get_row_data_int(ByVal value As Object) As Integer
        Return CI(value)
    End Function

    Private Shared Function get_row_data_str(ByVal value As Object) As String
        Return CS(value)
    End Function

    ''' <summary>
    ''' The ParamArray is passed on to String.Format as its argument array.
    ''' </summary>
    Private Shared Function format_(ByVal format As String, ByVal ParamArray args() As Object) As String
        Return String.Format(format, args)
    End Function

    ''' <summary>
    ''' 列幅を表示内容に合わせる
    ''' </summary>
    Private Shared Sub AutoSizeCol(ByVal c1fg As C1.Win.C1FlexGrid.C1FlexGrid)
        ' Every cell is measured, the fixed rows included, and 8 pixels of padding are added.
        ' Texts of 40 and 62 pixels give a width of 70. A grid with no rows keeps its widths,
        ' because w then stays 0.
        For c As Integer = 0 To c1fg.Cols.Count - 1
            Dim w As Integer = 0
            For r As Integer = 0 To c1fg.Rows.Count - 1
                w = Math.Max(w, TextRenderer.MeasureText(CStr(c1fg(r, c)), c1fg.Font).Width + 8)
            Next
            If w > 0 Then c1fg.Cols(c).Width = w
        Next
    End Sub


    ''' <summary>
    ''' For i = ... の制御変数 (W.ad.i ではなくこのフォームの変数を使う)
    ''' </summary>
    Private i As Integer

    ''' <summary>
    ''' 各部品は同じ表を別々の名前で呼ぶ: どの名前も同じ表を指すようにする
    ''' </summary>
    Protected Overrides Sub OnLoad(e As EventArgs)
        ' This runs before MyBase.OnLoad raises Load, so FormPetKind_Load fills tables that every
        ' alias already points to. DataTable is a reference type, so rows filled through dtKind
        ' are seen through m_dtKind as well.
        dtKind = _TableKind
        m_dtKind = _TableKind
        dtBreed = _TableBreed
        dt_breed = _TableBreed
        dtHaircolor = _TableHaircolor
        dt_haircolor = _TableHaircolor
        m_dtHairColor = _TableHaircolor
        dtCharacter = _TableCharacter
        dt_character = _TableCharacter
        m_dtCharacter = _TableCharacter
        dtBuild = _TableBuild
        dt_build = _TableBuild
        m_dtBuild = _TableBuild
        ' This must stay last, because the aliases have to be set before any Load handler runs.
        MyBase.OnLoad(e)
    End Sub

    ''' <summary>
    ''' A False result from _updateDb leaves DialogResult unset in the OK handler, so the form stays
    ''' open.
    ''' </summary>
    Private Function SetKindData() As Boolean
        Return _updateDb()
    End Function

    ''' <summary>
    ''' These forward the display calls to the refresh_grid methods. DisplayBuild and _showBuild
    ''' reach the same method.
    ''' </summary>
    Private Sub DisplayHairColor(ByVal iki As Integer)
        refresh_grid_haircolor(iki)
    End Sub

    Private Sub DisplayCharacter(ByVal iki As Integer)
        refresh_grid_character(iki)
    End Sub

    Private Sub DisplayBuild(ByVal iki As Integer)
        refresh_grid_build(iki)
    End Sub

    Private Sub _showBuild(ByVal kind_id As Integer)
        refresh_grid_build(kind_id)
    End Sub

    ''' <summary>
    ''' This goes the other way, sending the refresh name to DisplayBreed.
    ''' </summary>
    Private Sub refresh_grid_breed(ByVal pk_kind As Integer)
        DisplayBreed(pk_kind)
    End Sub

    ''' <summary>
    ''' Returns the designer's components container.
    ''' </summary>
    Private ReadOnly Property agn() As System.ComponentModel.IContainer
        Get
            Return components
        End Get
    End Property

    ''' <summary>
    ''' MyBase.Dispose calls the base Form implementation, not any Dispose override in this class.
    ''' </summary>
    Private Sub DisposeFormBase(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub

    Partial Friend Class Helpers
        ''' <summary>
        ''' DirectCast throws InvalidCastException for an object that is not IDisposable. Nothing
        ''' passes the cast, and then the Dispose call throws NullReferenceException.
        ''' </summary>
        Friend Shared Sub Ћ(ByVal target As Object)
            DirectCast(target, IDisposable).Dispose()
        End Sub
        ''' <summary>
        ''' The target must be a FormPetKind, otherwise DirectCast throws.
        ''' </summary>
        Friend Shared Sub Ћ(ByVal form As Object, ByVal disposing As Boolean)
            DirectCast(form, FormPetKind).DisposeFormBase(disposing)
        End Sub
    End Class

End Class

Friend Module FormPetKindExtensions

    ''' <summary>
    ''' 検索条件に渡す値の文字列
    ''' </summary>
    <System.Runtime.CompilerServices.Extension()>
    Friend Function toDBqp(ByVal value As Integer) As String
        ' For example, 99 gives "99", the same digits SQLite.EqualTo writes into a filter.
        Return CStr(value)
    End Function

    <System.Runtime.CompilerServices.Extension()>
    Friend Sub SetC1FlexGridBase(ByVal c1fg As C1.Win.C1FlexGrid.C1FlexGrid)
        ' The load handler calls this once on each of the five grids, before any grid is filled.
        Global.W.CommonModule.SetC1FlexGridBase(c1fg)
    End Sub

    <System.Runtime.CompilerServices.Extension()>
    Friend Sub setValue(ByVal row As DataRow, ByVal column As String, ByVal value As Object)
        ' The column name must exist in the row's table, otherwise DataRow.Item throws
        ' ArgumentException.
        row.Item(column) = value
    End Sub

End Module
