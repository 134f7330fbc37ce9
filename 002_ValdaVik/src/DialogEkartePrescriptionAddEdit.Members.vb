' DialogEkartePrescriptionAddEdit: the members its pieces call: the designer container, the combo and list
' helpers, the numbered messages, the string helpers and the column descriptions.
' Numbered messages are read from the store of the hidden table W.ap.
Partial Public Class DialogEkartePrescriptionAddEdit

    ''' <summary>デザイナのコンテナ (Λ.vno が破棄する)</summary>
    Private ReadOnly Property dw As System.ComponentModel.IContainer
        Get
            ' This returns the designer's components container unchanged.
            Return components
        End Get
    End Property

    ''' <summary>分類項目 (処方グループ) のコンボを指定コードに合わせる</summary>
    Private Sub SelectPsGrp(ByVal code As String)
        ' Message 9002011 is formatted with the code as {0} and the looked-up name as {1}. The
        ' group combo is then moved to the matching entry.
        lbl_ps_grp.Text = mf_get(9002011, code, GetPsGrpName(code))
        switch_ps_med_type_grp_combo_item(code)
    End Sub

    ''' <summary>薬種区分のコンボを指定コードに合わせる</summary>
    Private Sub SelectPsMedType(ByVal code As String)
        ' This does the same for the medicine-type label and combo, using the same message number.
        lbl_ps_med_type.Text = mf_get(9002011, code, GetPsMedTypeName(code))
        switch_ps_med_type_combo_item(code)
    End Sub

    ''' <summary>
    ''' 薬種区分の一覧を作り直す。表示範囲のある行と、この記録の区分・いま選んだ区分を並べる
    ''' </summary>
    Private Sub RebuildPsMedTypeItems(ByVal str As String)
        Try
            cbbx_ps_med_type.Items.Clear()
            Dim tmp As String = ""
            ' In add mode, the extra visible code is message 9002010 formatted with 0. In edit
            ' mode, it comes from the edited row's prescription number.
            If row_edit Is Nothing Then
                tmp = mf_get(9002010, 0)
            Else
                ' This takes characters 3–4 of the number. For example, "123405" gives Mid(…, 3,
                ' 2) = "34".
                tmp = mf_MoveInteger(mf_pxRow_get_String(row_edit, NMEPP.PS_NO), 2, 2)
            End If
            For Each row As DataRow In ps_med_type_master.Rows
                Dim bunruikomoku_bunrui_kubun As String = mf_pxRow_get_String_Trim(row, NMLBG.BUNRUIKOMOKU_BUNRUI_KUBUN)
                Dim disp_range As String = mf_pxRow_get_String(row, NMLBG.DISP_RANGE)
                ' Rows with a display range always appear. Other rows appear only when their
                ' category equals tmp or str, so the record's current type stays selectable.
                If disp_range <> "" OrElse bunruikomoku_bunrui_kubun = tmp OrElse bunruikomoku_bunrui_kubun = str Then
                    cbbx_ps_med_type.Items.Add(mf_pxRow_get_String_Trim(row, NMLBG.BUNRUI_CODE))
                End If
            Next
        Catch ex As Exception
            ' On failure the list is left partly built, and only the VB Err object is cleared.
            mf_ErrorProc()
        End Try
    End Sub

#Region "mf_ 共通関数"

    ''' <summary>番号付きメッセージ (W.ap の表から読む) に引数を埋め込む</summary>
    Private Function mf_get(ByVal id As Integer, ByVal ParamArray args() As Object) As String
        ' The resource key is "msg" plus the id, so 9002011 looks up "msg9002011" in W.ap's
        ' resources for its culture. An unknown key yields Nothing, which mf_reconst turns into
        ' "".
        Return mf_reconst(Global.W.ap.ResourceManager.GetString("msg" & CStr(id), Global.W.ap.Culture), args)
    End Function

    Private Function mf_get_caption() As String
        Return "処方"
    End Function

    Private Function mf_reconst(ByVal format As String, ByVal ParamArray args() As Object) As String
        ' Placeholders beyond the number of args make String.Format throw FormatException.
        Return String.Format(If(format, ""), args)
    End Function

    Private Sub mf_ErrorProc()
        ' This only resets the VB Err object. Nothing is logged or shown.
        Err.Clear()
    End Sub

    ''' <summary>start から length 文字を取り出す (足りない分は詰めない)</summary>
    Private Function mf_MoveInteger(ByVal str As String, ByVal start As Integer, ByVal length As Integer) As String
        ' Mid is 1-based, so start + 1 converts the zero-based start. If the text is too short,
        ' the result is shorter, or "" once start is past the end.
        Return Mid(If(str, ""), start + 1, length)
    End Function

    Private Function mf_IsPsGrp(ByVal code As String) As Boolean
        ' This is true when any group-master row's trimmed category equals the code.
        Return HasKubun(ps_grp_master, code)
    End Function

    Private Function mf_IsPsMecdGrp(ByVal code As String) As Boolean
        ' This is the same test against the medicine-type master.
        Return HasKubun(ps_med_type_master, code)
    End Function

    Private Function HasKubun(ByVal dt As DataTable, ByVal code As String) As Boolean
        For Each row As DataRow In dt.Rows
            ' The first match returns True. An empty table returns False.
            If mf_pxRow_get_String_Trim(row, NMLBG.BUNRUIKOMOKU_BUNRUI_KUBUN) = code Then Return True
        Next
        Return False
    End Function

    Private Function mf_pxRow_get(ByVal row As DataRow, ByVal col As PxColumn) As Object
        ' Columns are looked up by name. A name missing from the row's table throws
        ' ArgumentException.
        Return row(col.name)
    End Function

    Private Function mf_pxRow_get_String(ByVal row As DataRow, ByVal col As PxColumn) As String
        Dim v As Object = mf_pxRow_get(row, col)
        ' DBNull maps to "", so callers can compare strings without null checks. Other values go
        ' through CStr.
        Return If(v Is DBNull.Value, "", CStr(v))
    End Function

    Private Function mf_pxRow_get_String_Trim(ByVal row As DataRow, ByVal col As PxColumn) As String
        Return mf_pxRow_get_String(row, col).Trim()
    End Function

    ''' <summary>文字を全て取り除く</summary>
    Private Function mf_remove(ByVal target As String, ByVal str As String) As String
        ' Every occurrence is removed. A Nothing str throws NullReferenceException.
        Return str.Replace(target, "")
    End Function

    ''' <summary>SQL 用に重ねた文字 ('' など) を一つに戻す</summary>
    Private Function mf_remove2(ByVal target As String, ByVal str As String) As String
        ' This undoes the quote doubling done on save: "O''Brien" becomes "O'Brien". The scan runs
        ' left to right, so "''''" becomes "''".
        Return str.Replace(target & target, target)
    End Function

    Private Function mf_dbno_remove2(ByVal str As String) As String
        Return mf_remove2("'", str)
    End Function

    Private Function mf_remove_zero(ByVal str As String) As String
        ' "007" becomes "7", and "000" becomes "".
        Return str.TrimStart("0"c)
    End Function

    Private Function mf_IsEmpty(ByVal str As String) As Boolean
        Return String.IsNullOrEmpty(str)
    End Function

    Private Function mf_type_input_get_string(ByVal tbx As TextBox) As String
        Return tbx.Text
    End Function

    Private Function mf_txbx_get_String(ByVal tbx As TextBox) As String
        ' Trimming keeps surrounding spaces from making otherwise equal prescription numbers
        ' differ in the duplicate check.
        Return tbx.Text.Trim()
    End Function

    Private Function mf_StringEquals(ByVal item As Object, ByVal str As String) As Boolean
        ' VB's = treats Nothing and "" as equal here.
        Return CStr(item) = str
    End Function

    Private Function mf_StringStartsWith(ByVal str As String, ByVal prefix As String) As Boolean
        ' A Nothing prefix becomes "", which every string starts with.
        Return str.StartsWith(If(prefix, ""))
    End Function

#End Region

#Region "名前"

    ''' <summary>列の記述 (name が DataRow の列名)</summary>
    Private NotInheritable Class PxColumn
        ''' <summary>
        ''' The name is the DataRow column key used by mf_pxRow_get.
        ''' </summary>
        Friend ReadOnly name As String
        Friend Sub New(ByVal name As String)
            Me.name = name
        End Sub
    End Class

    ' NMEPP: 処方マスタの列名
    Private NotInheritable Class NMEPP
        ''' <summary>
        ''' Each field names one column of the prescription master. btn_ok_Click writes into these
        ''' columns.
        ''' </summary>
        Friend Shared ReadOnly ADMIN_AMOUNT As New PxColumn("admin_amount")
        Friend Shared ReadOnly DB_NO As New PxColumn("db_no")
        Friend Shared ReadOnly EFFICACY_TYPE As New PxColumn("efficacy_type")
        Friend Shared ReadOnly JUCHUBANGO As New PxColumn("juchubango")
        Friend Shared ReadOnly JUCHUMEISAI_NUMBER As New PxColumn("juchumeisai_number")
        Friend Shared ReadOnly MEDICINE_CODE As New PxColumn("medicine_code")
        Friend Shared ReadOnly MEDICINE_NAME As New PxColumn("medicine_name")
        Friend Shared ReadOnly MEDICINE_TYPE As New PxColumn("medicine_type")
        Friend Shared ReadOnly PS_NO As New PxColumn("ps_no")
        Friend Shared ReadOnly TOKUREI_RYOUKIN_NO As New PxColumn("tokurei_ryoukin_no")
        Friend Shared ReadOnly TREAT_EFFECT As New PxColumn("treat_effect")
        Friend Shared ReadOnly TREAT_METHOD As New PxColumn("treat_method")
        Friend Shared ReadOnly TREAT_PART As New PxColumn("treat_part")
        Friend Shared ReadOnly URL As New PxColumn("url")
    End Class

    ' NMLBG: 処方分類・薬種区分の列名
    Private NotInheritable Class NMLBG
        ''' <summary>
        ''' These name columns of the group and medicine-type masters, which RebuildPsMedTypeItems
        ''' and HasKubun read.
        ''' </summary>
        Friend Shared ReadOnly BUNRUIKOMOKU_BUNRUI_KUBUN As New PxColumn("bunruikomoku_bunrui_kubun")
        Friend Shared ReadOnly BUNRUI_CODE As New PxColumn("bunrui_code")
        Friend Shared ReadOnly BUNRUI_NAME As New PxColumn("bunrui_name")
        Friend Shared ReadOnly DISP_RANGE As New PxColumn("disp_range")
    End Class
    Private NotInheritable Class Common_ProcessData
        Friend Shared ReadOnly Property CONS_FORM_TITLE_POSTFIX_ADD() As String
            Get
                Return "処方の追加"
            End Get
        End Property
        Friend Shared ReadOnly Property CONS_FORM_TITLE_POSTFIX_EDIT() As String
            Get
                Return "処方の編集"
            End Get
        End Property
    End Class

    Private NotInheritable Class DefineConst
        Friend Shared ReadOnly Property COLUMNNAME_PS_GEN_NAME() As String
            Get
                Return "ps_gen_name"
            End Get
        End Property
        Friend Shared ReadOnly Property COLUMNNAME_RYOKIN_MED_TYPE() As String
            Get
                Return "med_type"
            End Get
        End Property
        Friend Shared ReadOnly Property COLUMNNAME_RYOKIN_MED_TYPE_GRP() As String
            Get
                Return "med_type_grp"
            End Get
        End Property
        Friend Shared ReadOnly Property STR_MED_TYPE_OTHER() As String
            Get
                ' set_cbbx_ps_med_type_items uses this as header_num when no row is being edited.
                Return "00"
            End Get
        End Property
    End Class

    ''' <summary>
    ''' lbl_warn_invalid_Click shows this line and StringMsgWarn0039 together, joined by vbCrLf.
    ''' </summary>
    Private Shared ReadOnly Property StringMsgWarn0038() As String
        Get
            Return "この処方番号の分類項目・薬種区分は使えません。"
        End Get
    End Property
    Private Shared ReadOnly Property StringMsgWarn0039() As String
        Get
            Return "分類項目と薬種区分を選び直してください。"
        End Get
    End Property
    ''' <summary>
    ''' This is the title of that same warning box.
    ''' </summary>
    Private Shared ReadOnly Property MSG_TITLE_WARNING() As String
        Get
            Return "警告"
        End Get
    End Property
    Private Shared ReadOnly Property symSQL_eq() As String
        Get
            Return ""
        End Get
    End Property

#End Region

End Class
