' FormRewriteCard: the SQL, data, registry names, messages and print type names its pieces use, the flags (the hidden
' table W.ap), the connection and the tables (W.ad).
Partial Public Class FormRewriteCard

    ' sqls: SQL と列名
    Private NotInheritable Class sqls
        ''' <summary>
        ''' Init appends this after "UPDATE " and the corner table, giving "UPDATE &lt;corner
        ''' table&gt; SET label_kind = 2" with no WHERE clause, so every corner row gets label_kind
        ''' 2; Init runs it only when the first corner row holds label_kind 1, then reads the table
        ''' again.
        ''' </summary>
        Friend NotInheritable Class def_co
            Friend Shared ReadOnly Property settings As String
                Get
                    Return " SET label_kind = 2"
                End Get
            End Property
        End Class
        ''' <summary>
        ''' Column names used as keys into dt_co rows in SetRowToControls and into the c1fg_co grid
        ''' in Get_spec_sett_pval; each text must equal a column name exactly, or the lookup fails
        ''' at run time.
        ''' </summary>
        Friend NotInheritable Class name_list
            Friend Shared ReadOnly Property attention As String
                Get
                    Return "attention"
                End Get
            End Property
            Friend Shared ReadOnly Property card_kind As String
                Get
                    Return "card_kind"
                End Get
            End Property
            Friend Shared ReadOnly Property erase_density_r As String
                Get
                    Return "erase_density_r"
                End Get
            End Property
            Friend Shared ReadOnly Property erase_density_w As String
                Get
                    Return "erase_density_w"
                End Get
            End Property
            Friend Shared ReadOnly Property fullname As String
                Get
                    Return "fullname"
                End Get
            End Property
            ''' <summary>
            ''' SetRowToControls reads label_kind twice: 1 picks the white ABSV31 label and REPF100
            ''' index 1, 2 picks REPF100 index 0, and any other value leaves the REPF100 combo as it
            ''' was.
            ''' </summary>
            Friend Shared ReadOnly Property label_kind As String
                Get
                    Return "label_kind"
                End Get
            End Property
            Friend Shared ReadOnly Property line As String
                Get
                    Return "line"
                End Get
            End Property
            Friend Shared ReadOnly Property name_ex As String
                Get
                    Return "name_ex"
                End Get
            End Property
            Friend Shared ReadOnly Property print_density_r As String
                Get
                    Return "print_density_r"
                End Get
            End Property
            Friend Shared ReadOnly Property print_density_w As String
                Get
                    Return "print_density_w"
                End Get
            End Property
            Friend Shared ReadOnly Property print_info As String
                Get
                    Return "print_info"
                End Get
            End Property
            ''' <summary>
            ''' prt_pos is stored one higher than the combo index: SetRowToControls subtracts 1 and
            ''' Get_port_pval adds 1, so a stored 1 selects the first entry.
            ''' </summary>
            Friend Shared ReadOnly Property prt_pos As String
                Get
                    Return "prt_pos"
                End Get
            End Property
            Friend Shared ReadOnly Property prt_type As String
                Get
                    Return "prt_type"
                End Get
            End Property
            Friend Shared ReadOnly Property pval As String
                Get
                    Return "pval"
                End Get
            End Property
            Friend Shared ReadOnly Property use_flg As String
                Get
                    Return "use_flg"
                End Get
            End Property
        End Class
        ''' <summary>
        ''' The trailing space lets a table name follow directly, as in "SELECT * FROM " &amp;
        ''' DbInfo.TableCorner.
        ''' </summary>
        Friend Shared ReadOnly Property SELECT_FROM As String
            Get
                Return "SELECT * FROM "
            End Get
        End Property
    End Class

    ' datas: SQL の区切り
    Private NotInheritable Class datas
        ''' <summary>
        ''' Get_spec_sett_pval splits each grid line text on this single space, so "a b" gives two
        ''' words and "a  b" gives "a", "" and "b", the empty word taking a slot of its own.
        ''' </summary>
        Friend Shared ReadOnly Property BIKO_SEPA As String
            Get
                Return " "
            End Get
        End Property
        ''' <summary>
        ''' Starts every update: the corner update in Get_port_pval and Init, and the rewrite_card
        ''' update in Me_btn_ok_Click.
        ''' </summary>
        Friend Shared ReadOnly Property SETTING_DATA As String
            Get
                Return "UPDATE "
            End Get
        End Property
        ''' <summary>
        ''' Ends the corner update and the port table delete; each statement carries its own
        ''' terminator so several can sit in one command text.
        ''' </summary>
        Friend Shared ReadOnly Property SETTING_DATA_END As String
            Get
                Return ";"
            End Get
        End Property
        ''' <summary>
        ''' Follows "INSERT INTO " and the port table with no column list, so the values appended
        ''' after it must match the table's column order and count.
        ''' </summary>
        Friend Shared ReadOnly Property SPEC_SETT_DATA As String
            Get
                Return " VALUES ("
            End Get
        End Property
        ''' <summary>
        ''' Closes one insert; Get_spec_sett_pval repeats the whole statement once per grid row, so
        ''' a grid with zero rows gives an empty string.
        ''' </summary>
        Friend Shared ReadOnly Property SPEC_SETT_DATA_END As String
            Get
                Return ");"
            End Get
        End Property
        ''' <summary>
        ''' Closes a literal whose opening quote comes from a fragment ending in N' or from
        ''' STR_SEPA; the pval text has it on both sides, so it becomes a plain, not N-prefixed,
        ''' literal.
        ''' </summary>
        Friend Shared ReadOnly Property STR_DELIM As String
            Get
                Return "'"
            End Get
        End Property
        ''' <summary>
        ''' Opens each of the ten line values as a Unicode literal after a comma, so a line "abc"
        ''' becomes , N'abc'.
        ''' </summary>
        Friend Shared ReadOnly Property STR_SEPA As String
            Get
                Return ", N'"
            End Get
        End Property
    End Class

    ' REG_SETTINGS: 設定の更新 SQL の各列
    Private NotInheritable Class REG_SETTINGS
        ''' <summary>
        ''' Each fragment starts with a comma, so they chain after use_flg's SET in the order
        ''' Get_port_pval appends them. Fragments ending in N' open a Unicode string that the caller
        ''' closes with STR_DELIM; the rest take a bare number or flag, giving "UPDATE &lt;corner
        ''' table&gt; SET use_flg = &lt;flag&gt;, prt_type = N'ABS-V31', ...".
        ''' </summary>
        Friend Shared ReadOnly Property attention As String
            Get
                Return ", attention = N'"
            End Get
        End Property
        Friend Shared ReadOnly Property card_kind As String
            Get
                Return ", card_kind = "
            End Get
        End Property
        ''' <summary>
        ''' The eras_ and prt_ property names differ from the columns, but the texts carry the real
        ''' names erase_density_r, erase_density_w, print_density_r and print_density_w.
        ''' </summary>
        Friend Shared ReadOnly Property eras_density_r As String
            Get
                Return ", erase_density_r = "
            End Get
        End Property
        Friend Shared ReadOnly Property eras_density_w As String
            Get
                Return ", erase_density_w = "
            End Get
        End Property
        Friend Shared ReadOnly Property fullname As String
            Get
                Return ", fullname = "
            End Get
        End Property
        Friend Shared ReadOnly Property label_kind As String
            Get
                Return ", label_kind = "
            End Get
        End Property
        Friend Shared ReadOnly Property name_ex As String
            Get
                Return ", name_ex = N'"
            End Get
        End Property
        Friend Shared ReadOnly Property print_flg_1 As String
            Get
                Return ", print_flg_1 = "
            End Get
        End Property
        Friend Shared ReadOnly Property print_flg_2 As String
            Get
                Return ", print_flg_2 = "
            End Get
        End Property
        Friend Shared ReadOnly Property print_flg_3 As String
            Get
                Return ", print_flg_3 = "
            End Get
        End Property
        Friend Shared ReadOnly Property print_info As String
            Get
                Return ", print_info = N'"
            End Get
        End Property
        ''' <summary>
        ''' print_type takes the number chosen in Get_port_pval's Select Case, while prt_type takes
        ''' the quoted printer model text; the print type named "4", for example, writes print_type
        ''' = 10.
        ''' </summary>
        Friend Shared ReadOnly Property print_type As String
            Get
                Return ", print_type = "
            End Get
        End Property
        Friend Shared ReadOnly Property prt_density_r As String
            Get
                Return ", print_density_r = "
            End Get
        End Property
        Friend Shared ReadOnly Property prt_density_w As String
            Get
                Return ", print_density_w = "
            End Get
        End Property
        Friend Shared ReadOnly Property prt_pos As String
            Get
                Return ", prt_pos = "
            End Get
        End Property
        Friend Shared ReadOnly Property prt_type As String
            Get
                Return ", prt_type = N'"
            End Get
        End Property
        ''' <summary>
        ''' Unlike the others this begins with " SET ", so it must be appended first, right after
        ''' the table name; moving it later breaks the statement.
        ''' </summary>
        Friend Shared ReadOnly Property use_flg As String
            Get
                Return " SET use_flg = "
            End Get
        End Property
    End Class

    ' REG_SPEC_SETTINGS: 印字内容の追加 SQL の値
    Private NotInheritable Class REG_SPEC_SETTINGS
        ''' <summary>
        ''' Get_spec_sett_pval appends now_date, then version, then report_show, so each insert's
        ''' values begin GETDATE(), 0, 1, and the quoted pval text follows; report_show ends with ",
        ''' " so the opening quote comes straight after it.
        ''' </summary>
        Friend Shared ReadOnly Property now_date As String
            Get
                ' Evaluated by the database server when the insert runs, so the rows take the
                ' server's clock rather than the client's.
                Return "GETDATE()"
            End Get
        End Property
        Friend Shared ReadOnly Property report_show As String
            Get
                Return ", 1, "
            End Get
        End Property
        Friend Shared ReadOnly Property version As String
            Get
                Return ", 0"
            End Get
        End Property
    End Class

    ' msg: メッセージ
    Private NotInheritable Class msg
        Friend NotInheritable Class body
            Friend Shared ReadOnly Property confirm_update As String
                Get
                    Return "再交付カードの設定を更新してもよろしいですか？"
                End Get
            End Property
            ''' <summary>
            ''' Shown only when the rewritable card is used and lbl_port_no is empty; the save stops
            ''' before the confirmation is asked.
            ''' </summary>
            Friend Shared ReadOnly Property no_port_selected As String
                Get
                    Return "ポート番号を選択してください。"
                End Get
            End Property
            Friend Shared ReadOnly Property update_failed As String
                Get
                    Return "再交付カードの設定を更新できませんでした。"
                End Get
            End Property
        End Class
        Friend NotInheritable Class capt
            Friend Shared ReadOnly Property error_msg As String
                Get
                    Return "エラー"
                End Get
            End Property
            Friend Shared ReadOnly Property notice As String
                Get
                    Return "確認"
                End Get
            End Property
            Friend Shared ReadOnly Property warning As String
                Get
                    Return "注意"
                End Get
            End Property
        End Class
    End Class

    ' print_type_name: 印字種類の名前
    Private NotInheritable Class print_type_name
        ''' <summary>
        ''' Get_port_pval compares the combo text with these; "5", for example, gives prt_type 2 and
        ''' flags False, True, True. Text matching none leaves prt_type 0 and all three flags False,
        ''' the defaults of the locals.
        ''' </summary>
        Friend Shared ReadOnly Property TYPE_1 As String
            Get
                Return "1"
            End Get
        End Property
        Friend Shared ReadOnly Property TYPE_2 As String
            Get
                Return "2"
            End Get
        End Property
        Friend Shared ReadOnly Property TYPE_3 As String
            Get
                Return "3"
            End Get
        End Property
        Friend Shared ReadOnly Property TYPE_4 As String
            Get
                Return "4"
            End Get
        End Property
        Friend Shared ReadOnly Property TYPE_5 As String
            Get
                Return "5"
            End Get
        End Property
        Friend Shared ReadOnly Property TYPE_6 As String
            Get
                Return "6"
            End Get
        End Property
        Friend Shared ReadOnly Property TYPE_7 As String
            Get
                Return "7"
            End Get
        End Property
    End Class

    ' flg: フラグ値 (W.ap の bhs / bhr) の別名
    Private NotInheritable Class flg
        ''' <summary>
        ''' ON_ and OFF are appended unquoted after use_flg, print_flg_1 to print_flg_3 and
        ''' fullname, so the text they hold goes into the SQL as it stands.
        ''' </summary>
        Friend Shared ReadOnly Property ON_ As String
            Get
                Return Global.W.ap.bhs
            End Get
        End Property
        Friend Shared ReadOnly Property OFF As String
            Get
                Return Global.W.ap.bhr
            End Get
        End Property
    End Class

    ' DbInfo: 接続文字列とテーブル名 (W.ad) の別名
    Private NotInheritable Class DbInfo
        ''' <summary>
        ''' The same connection constant is returned by Common64.sql_str, Common64.sql_str7 and
        ''' DBConnstr.
        ''' </summary>
        Friend Shared ReadOnly Property ConnectionString As String
            Get
                Return Global.W.ClsConst.CONN_STR_1
            End Get
        End Property
        Friend Shared ReadOnly Property MST_SPEC_ACCNT_SETTING As String
            Get
                Return Global.W.ClsConst.MST_SPEC_ACCNT_SETTING
            End Get
        End Property
        ''' <summary>再交付カードの印字内容 (コーナー) テーブル</summary>
        Friend Shared ReadOnly Property TableCorner As String
            Get
                ' Init reads this table, and Get_port_pval's update reaches every row of it
                ' because the statement has no WHERE clause.
                Return Global.W.ad.f
            End Get
        End Property
        ''' <summary>再交付カードのポートテーブル</summary>
        Friend Shared ReadOnly Property TablePort As String
            Get
                ' Me_btn_ok_Click deletes every row of this table and then inserts one row per
                ' grid row, all inside one transaction.
                Return Global.W.ad.r
            End Get
        End Property
    End Class

End Class
