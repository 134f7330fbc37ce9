' FormVetStaff: the column names of MST_VET/MST_STAFF (ripSRC), the SQL pieces (ripSQL) and the SQL that writes the
' vet and staff lists back, values as parameters.
Partial Class FormVetStaff

    ''' <summary>
    ''' vet_sort maps to the "seq" column, while sort and staff_sort both return "sort". Vets are
    ''' therefore ordered by seq, and staff by sort.
    ''' </summary>
    Private NotInheritable Class ripSRC
        Friend Shared ReadOnly Property vet_sort() As String
            Get
                Return "seq"
            End Get
        End Property
        Friend Shared ReadOnly Property vet_id() As String
            Get
                Return "vet_id"
            End Get
        End Property
        Friend Shared ReadOnly Property vet_name_eng() As String
            Get
                Return "vet_name_eng"
            End Get
        End Property
        Friend Shared ReadOnly Property vet_name_kana() As String
            Get
                Return "vet_name_kana"
            End Get
        End Property
        Friend Shared ReadOnly Property vet_owner_name() As String
            Get
                Return "vet_owner_name"
            End Get
        End Property
        Friend Shared ReadOnly Property sort() As String
            Get
                Return "sort"
            End Get
        End Property
        Friend Shared ReadOnly Property staff_id() As String
            Get
                Return "staff_id"
            End Get
        End Property
        Friend Shared ReadOnly Property staff_name_kana() As String
            Get
                Return "staff_name_kana"
            End Get
        End Property
        Friend Shared ReadOnly Property staff_tel_no() As String
            Get
                Return "staff_tel_no"
            End Get
        End Property
        Friend Shared ReadOnly Property staff_sort() As String
            Get
                Return "sort"
            End Get
        End Property
        ''' <summary>
        ''' Both filters match only rows whose ID is -1, and they are written in DataTable filter
        ''' syntax.
        ''' </summary>
        Friend Shared ReadOnly Property vet_insert_filter() As String
            Get
                Return "vet_id = -1"
            End Get
        End Property
        Friend Shared ReadOnly Property staff_insert_filter() As String
            Get
                Return "staff_id = -1"
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Joined in order, for example fMstGet_adapter &amp; table &amp; fCon_adapter_order_by_sort
    ''' &amp; sort &amp; fCon_adapter_order_by_desc, these give "SELECT * FROM &lt;table&gt; ORDER
    ''' BY sort DESC".
    ''' </summary>
    Private NotInheritable Class ripSQL
        Friend Shared ReadOnly Property ffConf_show_vet_by_attending_on_select_vet() As String
            Get
                Return "SELECT spec_accnt_new1 FROM "
            End Get
        End Property
        Friend Shared ReadOnly Property fMstGet_adapter() As String
            Get
                Return "SELECT * FROM "
            End Get
        End Property
        Friend Shared ReadOnly Property fCon_adapter_order_by_sort() As String
            Get
                Return " ORDER BY "
            End Get
        End Property
        Friend Shared ReadOnly Property seq() As String
            Get
                Return "seq"
            End Get
        End Property
        Friend Shared ReadOnly Property fCon_adapter_order_by_desc() As String
            Get
                Return " DESC"
            End Get
        End Property
        Friend Shared ReadOnly Property sort() As String
            Get
                Return "sort"
            End Get
        End Property
    End Class

    ''' <summary>
    ''' 一覧から消えた獣医を削除するSQL (IDのリストが空なら空文字)。値はパラメータで渡す
    ''' </summary>
    Private Function delete_some_vetContStaffCont(ByVal cmd As SqlClient.SqlCommand, ByVal ids As List(Of Integer)) As String
        Return W.CommonModule.DeleteByIdsSql(cmd, ClsConst.MST_VET, ripSRC.vet_id, ids)
    End Function

    ''' <summary>
    ''' 一覧に残った獣医を今の値で更新するSQL
    ''' </summary>
    Private Function insert_some_vetContStaffCont(ByVal cmd As SqlClient.SqlCommand, ByVal ids As List(Of Integer)) As String
        ' Clearing the parameters removes any that were added to cmd earlier, so SQL built earlier
        ' on the same command must run before this is called.
        cmd.Parameters.Clear()
        Dim sb As New System.Text.StringBuilder()
        ' Each ID gets its own suffixed parameter names. For example, IDs {5, 9} produce two
        ' UPDATE statements separated by "; ", using @eng0…@id0 for 5 and @eng1…@id1 for 9. An
        ' empty list returns an empty string and adds no parameters.
        For i As Integer = 0 To ids.Count - 1
            ' Takes the first match from dt_vet. An ID that is not in dt_vet leaves the array
            ' empty, and indexing it throws IndexOutOfRangeException.
            Dim dr As DataRow = dt_vet.Select(ripSRC.vet_id + "=" + CStr(ids(i)))(0)
            sb.Append("UPDATE " + ClsConst.MST_VET + " SET ")
            sb.Append(ripSRC.vet_name_eng + " = @eng" & i)
            sb.Append("," + ripSRC.vet_name_kana + " = @kana" & i)
            sb.Append("," + ripSRC.vet_owner_name + " = @owner" & i)
            sb.Append("," + ripSRC.vet_sort + " = @sort" & i)
            sb.Append(" WHERE " + ripSRC.vet_id + " = @id" & i & "; ")
            ' CStr throws on DBNull, so each name column of the row must hold a value.
            cmd.Parameters.AddWithValue("@eng" & i, CStr(dr(ripSRC.vet_name_eng)))
            cmd.Parameters.AddWithValue("@kana" & i, CStr(dr(ripSRC.vet_name_kana)))
            cmd.Parameters.AddWithValue("@owner" & i, CStr(dr(ripSRC.vet_owner_name)))
            ' vet_sort is the "seq" column, so this parameter writes seq.
            cmd.Parameters.AddWithValue("@sort" & i, CInt(dr(ripSRC.vet_sort)))
            cmd.Parameters.AddWithValue("@id" & i, ids(i))
        Next
        Return sb.ToString()
    End Function

    ''' <summary>
    ''' 一覧から消えたスタッフを削除するSQL (IDのリストが空なら空文字)
    ''' </summary>
    Private Function staff_delete_some_vetContStaffCont(ByVal cmd As SqlClient.SqlCommand, ByVal ids As List(Of Integer)) As String
        Return W.CommonModule.DeleteByIdsSql(cmd, ClsConst.MST_STAFF, ripSRC.staff_id, ids)
    End Function

    ''' <summary>
    ''' 一覧に残ったスタッフを今の値で更新するSQL
    ''' </summary>
    Private Function staff_insert_some_vetContStaffCont(ByVal cmd As SqlClient.SqlCommand, ByVal ids As List(Of Integer)) As String
        ' Works the same way as the vet update, including clearing earlier parameters first, but
        ' with staff columns, dt_staff and MST_STAFF.
        cmd.Parameters.Clear()
        Dim sb As New System.Text.StringBuilder()
        For i As Integer = 0 To ids.Count - 1
            ' As with vets, an ID that is not in dt_staff makes the (0) index throw.
            Dim dr As DataRow = dt_staff.Select(ripSRC.staff_id + "=" + CStr(ids(i)))(0)
            sb.Append("UPDATE " + ClsConst.MST_STAFF + " SET ")
            sb.Append(ripSRC.staff_name_kana + " = @kana" & i)
            sb.Append("," + ripSRC.staff_tel_no + " = @tel" & i)
            sb.Append("," + ripSRC.sort + " = @sort" & i)
            sb.Append(" WHERE " + ripSRC.staff_id + " = @id" & i & "; ")
            cmd.Parameters.AddWithValue("@kana" & i, CStr(dr(ripSRC.staff_name_kana)))
            cmd.Parameters.AddWithValue("@tel" & i, CStr(dr(ripSRC.staff_tel_no)))
            ' Both reads and writes the "sort" column through ripSRC.sort. CInt throws if that
            ' column holds DBNull.
            cmd.Parameters.AddWithValue("@sort" & i, CInt(dr(ripSRC.sort)))
            cmd.Parameters.AddWithValue("@id" & i, ids(i))
        Next
        Return sb.ToString()
    End Function

End Class
