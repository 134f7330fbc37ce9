Imports System.Text

Partial Public Class FormRyokin
    Inherits System.Windows.Forms.Form

#Region "メソッド"

    ''' <summary>
    ''' TMP_RYOKINのSQL文を作成
    ''' </summary>
    ''' <returns>TMP_RYOKINのSQL文</returns>
    Private Function mainデータテーブルをSQL文に変換して返す(ByVal dt As DataTable) As String
        ' Builds one statement per DataTable row and joins them into a single string. An empty
        ' table yields "". Nothing is executed here, so the caller decides where the text runs.
        Dim sb As New StringBuilder()
        For Each r As DataRow In dt.Rows
            ' Each cell is converted with CInt, CDec, CBool, CDbl or CType. A DBNull or
            ' non-convertible cell throws InvalidCastException and aborts the whole build instead
            ' of skipping the row.
            Dim 顧客CD As Integer = CInt(r(W.ap.erx()))
            Dim 連番 As Integer = CInt(r(W.ap.bfz()))
            Dim 取込精算グループ As String = Replace(CType(r(W.ap.bfj()), String), W.ap.bcr, W.ap.bsr)
            Dim 料金備考 As String = Replace(CType(r(W.ap.egl()), String), W.ap.bcr, W.ap.bsr)
            Dim 分類名 As String
            ' Empty or Nothing text becomes "" without calling Replace. Otherwise the same Replace
            ' substitution used for the other text columns is applied.
            If (String.IsNullOrEmpty(CType(r(W.ap.egn()), String))) Then
                分類名 = ""
            Else
                分類名 = Replace(CType(r(W.ap.egn()), String), W.ap.bcr, W.ap.bsr)
            End If
            Dim 料金 As Decimal = CDec(r(W.ap.bfk()))
            ' Each holiday and weekday flag is turned into 1 or 0 so it is appended as a bare
            ' number, e.g. a True cell gives "1".
            Dim 休 As Integer
            If CBool(r(W.ap.ewx())) Then
                休 = 1
            Else
                休 = 0
            End If
            Dim 日 As Integer
            If CBool(r(W.ap.ewy())) Then
                日 = 1
            Else
                日 = 0
            End If
            Dim 月 As Integer
            If CBool(r(W.ap.ewz())) Then
                月 = 1
            Else
                月 = 0
            End If
            Dim 火 As Integer
            If CBool(r(W.ap.exa())) Then
                火 = 1
            Else
                火 = 0
            End If
            Dim 水 As Integer
            If CBool(r(W.ap.dyu())) Then
                水 = 1
            Else
                水 = 0
            End If
            Dim 木 As Integer
            If CBool(r(W.ap.exb())) Then
                木 = 1
            Else
                木 = 0
            End If
            Dim 金 As Integer
            If CBool(r(W.ap.exc())) Then
                金 = 1
            Else
                金 = 0
            End If
            ' 土 is read as a number (CDbl) rather than as a flag like the other day columns, so
            ' its value is appended as is.
            Dim 土 As Double = CDbl(r(W.ap.exd()))
            Dim 料金変更期間 As String
            If (String.IsNullOrEmpty(CType(r(W.ap.egp()), String))) Then
                料金変更期間 = ""
            Else
                料金変更期間 = Replace(CType(r(W.ap.egp()), String), W.ap.bcr, W.ap.bsr)
            End If
            ' An empty change period is replaced by W.ap.bhr. The same rule applies to 変更中料金備考
            ' below, but an empty 駐車場KEY stays "".
            If 料金変更期間 = "" Then 料金変更期間 = W.ap.bhr
            Dim 変更中料金備考 As String
            If (String.IsNullOrEmpty(CType(r(W.ap.egs()), String))) Then
                変更中料金備考 = ""
            Else
                変更中料金備考 = Replace(CType(r(W.ap.egs()), String), W.ap.bcr, W.ap.bsr)
            End If
            If 変更中料金備考 = "" Then 変更中料金備考 = W.ap.bhr
            Dim 駐車場KEY As String
            If (String.IsNullOrEmpty(CType(r(W.ap.ffa()), String))) Then
                駐車場KEY = ""
            Else
                駐車場KEY = Replace(CType(r(W.ap.ffa()), String), W.ap.bcr, W.ap.bsr)
            End If
            ' The fixed pieces appended before W.ap.bcq() and the values appended after it are
            ' paired by position. Reordering one sequence without the other shifts every value
            ' into a different slot.
            sb.Append(W.ap.bcn() & W.ClsConst.TMP_RYOKIN)
            sb.Append(W.ap.fli())
            sb.Append(W.ap.fkn())
            sb.Append(W.ap.fko())
            sb.Append(W.ap.fkp())
            sb.Append(W.ap.fkq())
            sb.Append(W.ap.fkr())
            sb.Append(W.ap.fks())
            sb.Append(W.ap.fkt())
            sb.Append(W.ap.fkv())
            sb.Append(W.ap.fkw())
            sb.Append(W.ap.fkx())
            sb.Append(W.ap.fky())
            sb.Append(W.ap.fkz())
            sb.Append(W.ap.fku())
            sb.Append(W.ap.fla())
            sb.Append(W.ap.flb())
            sb.Append(W.ap.flc())
            sb.Append(W.ap.bcq())
            ' 顧客CD is appended directly as an Integer with no leading piece, since it is the first
            ' value.
            sb.Append(顧客CD)
            sb.Append(W.ap.bcs() & CStr(連番))
            ' Text values are wrapped between W.ap.bel() and W.ap.bcr(), while numeric values
            ' follow W.ap.bcs() alone.
            sb.Append(W.ap.bel() & 取込精算グループ & W.ap.bcr())
            sb.Append(W.ap.bel() & 料金備考 & W.ap.bcr())
            sb.Append(W.ap.bel() & 分類名 & W.ap.bcr())
            ' CStr on a Decimal uses the current culture, so the decimal separator in the output
            ' follows the machine's regional settings.
            sb.Append(W.ap.bcs() & CStr(料金))
            sb.Append(W.ap.bcs() & CStr(休))
            sb.Append(W.ap.bcs() & CStr(日))
            sb.Append(W.ap.bcs() & CStr(月))
            sb.Append(W.ap.bcs() & CStr(火))
            sb.Append(W.ap.bcs() & CStr(水))
            sb.Append(W.ap.bcs() & CStr(木))
            sb.Append(W.ap.bcs() & CStr(金))
            sb.Append(W.ap.bcs() & CStr(土))
            sb.Append(W.ap.bel() & 料金変更期間 & W.ap.bcr())
            sb.Append(W.ap.bel() & 変更中料金備考 & W.ap.bcr())
            sb.Append(W.ap.bel() & 駐車場KEY & W.ap.bcr())
            ' W.ap.bct() ends each row's statement, and rows are concatenated with nothing else
            ' between them.
            sb.Append(W.ap.bct())
        Next
        Return sb.ToString
    End Function

    ''' <summary>
    ''' TMP_RYOKIN_CATEGORYのSQL文を作成
    ''' </summary>
    ''' <returns>TMP_RYOKIN_CATEGORYのSQL文</returns>
    Private Function rightデータテーブルをSQL文に変換して返す(ByVal dt As DataTable) As String
        ' Builds text row by row, like the TMP_RYOKIN builder, but for TMP_RYOKIN_CATEGORY with
        ' five values per row. An empty table returns "".
        Dim sb As New StringBuilder()
        For Each r As DataRow In dt.Rows
            Dim 顧客CD As Integer = CInt(r(W.ap.erx()))
            ' 連番 is read here from a different column than in the TMP_RYOKIN build and kept as
            ' text, so it is wrapped like a string value.
            Dim 連番 = Replace(CStr(r(W.ap.ege())), W.ap.bcr, W.ap.bsr)
            Dim 項目CD As Integer = CInt(r(W.ap.erq()))
            Dim 項目名 = Replace(CStr(r(W.ap.egh())), W.ap.bcr, W.ap.bsr)
            Dim 優先順位 As Integer
            ' The priority flag becomes 1 or 0 and is appended as a bare number.
            If CBool(r(W.ap.fdd())) Then
                優先順位 = 1
            Else
                優先順位 = 0
            End If
            sb.Append(W.ap.bcn() & W.ClsConst.TMP_RYOKIN_CATEGORY)
            sb.Append(W.ap.fli())
            sb.Append(W.ap.fle())
            sb.Append(W.ap.flf())
            sb.Append(W.ap.flg())
            sb.Append(W.ap.flh())
            sb.Append(W.ap.bcq())
            sb.Append(顧客CD)
            sb.Append(W.ap.bel() & 連番 & W.ap.bcr())
            sb.Append(W.ap.bcs() & CStr(項目CD))
            sb.Append(W.ap.bel() & 項目名 & W.ap.bcr())
            sb.Append(W.ap.bcs() & CStr(優先順位))
            sb.Append(W.ap.bct())
        Next
        Return sb.ToString
    End Function

    ''' <summary>
    ''' 一時テーブルに対してコマンドを実行し、一時更新の設定値を空にする
    ''' </summary>
    Private Sub 印書()

        ' Runs two commands on CONN_STR_1, one for each temporary table, then clears the
        ' temp-update registry setting.
        Dim cn As New SqlClient.SqlConnection(W.ClsConst.CONN_STR_1)
        Try
            Dim cmd As SqlClient.SqlCommand = cn.CreateCommand()
            ' Open sits outside the inner Try. A failed open skips the error dialog, propagates
            ' the exception after disposal, and never reaches the registry reset at the end.
            cn.Open()
            Try

                ' Both commands reuse one SqlCommand. The TMP_RYOKIN_CATEGORY command runs only if
                ' the TMP_RYOKIN one did not throw, since an exception jumps straight to the
                ' Catch.
                cmd.CommandText = W.ap.cti & W.ClsConst.TMP_RYOKIN
                cmd.ExecuteNonQuery()
                cmd.CommandText = W.ap.cti & W.ClsConst.TMP_RYOKIN_CATEGORY
                cmd.ExecuteNonQuery()

            Catch ex As Exception
                ' Errors from either command are shown and swallowed, so execution continues to
                ' the registry reset even when a command failed.
                Call ShowError(ex.ToString())
            Finally
                cn.Close()
            End Try
        Finally
            If cn IsNot Nothing Then
                cn.Dispose()
            End If
        End Try
        ' Runs after the connection is closed and disposed. It is reached whenever the connection
        ' opened, whether or not the commands succeeded.
        W.CommonModule.SetRegValue_System(W.ClsConst.REG_NAME_RYOKIN_TEMP_UPDATE, "")

    End Sub

    ''' <summary>
    ''' MST_RYOKIN_CATEGORYのSQL文を作成
    ''' </summary>
    ''' <returns>MST_RYOKIN_CATEGORYのSQL文</returns>
    Private Function leftデータテーブルをSQL文に変換して返す(ByVal dt As DataTable) As String
        ' Values are kept as strings here (顧客CD and 項目CD go through CStr). W.ap.bco() and
        ' W.ap.erx() are added after the table name, unlike in the temporary-table builds.
        Dim sb As New StringBuilder()
        For Each r As DataRow In dt.Rows
            Dim 顧客CD = CStr(r(W.ap.erx()))
            Dim 連番 As String = Replace(CStr(r(W.ap.ege())), W.ap.bcr, W.ap.bsr)
            Dim 項目CD = CStr(r(W.ap.erq()))
            Dim 項目名 As String = Replace(CStr(r(W.ap.egh())), W.ap.bcr, W.ap.bsr)
            Dim 優先順位 As String
            ' Priority is written as W.ap.bhs when set and W.ap.bhr when not, rather than as 1 or
            ' 0.
            If CBool(r(W.ap.fdd())) Then
                優先順位 = W.ap.bhs
            Else
                優先順位 = W.ap.bhr
            End If
            sb.Append(W.ap.bcn() & W.ClsConst.MST_RYOKIN_CATEGORY & W.ap.bco())
            sb.Append(W.ap.erx())
            sb.Append(W.ap.fle())
            sb.Append(W.ap.flf())
            sb.Append(W.ap.flg())
            sb.Append(W.ap.flh())
            sb.Append(W.ap.bcq())
            sb.Append(顧客CD)
            sb.Append(W.ap.bel() & 連番 & W.ap.bcr())
            sb.Append(W.ap.bcs() & 項目CD)
            sb.Append(W.ap.bel() & 項目名 & W.ap.bcr())
            sb.Append(W.ap.bcs() & 優先順位)
            sb.Append(W.ap.bct())
        Next
        Return sb.ToString
    End Function

    ''' <summary>
    ''' MST_RYOKINのSQL文を作成
    ''' </summary>
    ''' <returns>MST_RYOKINのSQL文</returns>
    Private Function データテーブルをSQL文に変換して返す(ByVal dt As DataTable) As String
        ' The per-row statements are wrapped by one leading and one trailing piece built from
        ' MST_RYOKIN. An empty table therefore still returns those two pieces rather than "".
        Dim sb As New StringBuilder()
        sb.Append(W.ap.fkl() & W.ClsConst.MST_RYOKIN & W.ap.fkm())
        For Each r As DataRow In dt.Rows
            Dim 顧客CD As String = CStr(r(W.ap.erx()))
            Dim 連番 = CStr(r(W.ap.bfz()))
            Dim 取込精算グループ As String
            ' Every optional text column here is checked for empty before Replace, giving "" for
            ' empty cells.
            If (String.IsNullOrEmpty(CStr(r(W.ap.bfj())))) Then
                取込精算グループ = ""
            Else
                取込精算グループ = Replace(CStr(r(W.ap.bfj())), W.ap.bcr, W.ap.bsr)
            End If
            Dim 料金備考 As String
            If (String.IsNullOrEmpty(CStr(r(W.ap.egl())))) Then
                料金備考 = ""
            Else
                料金備考 = Replace(CStr(r(W.ap.egl())), W.ap.bcr, W.ap.bsr)
            End If
            Dim 分類名 As String
            If (String.IsNullOrEmpty(CStr(r(W.ap.egn())))) Then
                分類名 = ""
            Else
                分類名 = Replace(CStr(r(W.ap.egn())), W.ap.bcr, W.ap.bsr)
            End If
            ' 料金 and 土 are Decimal. Like every value in this builder, they are appended between
            ' W.ap.bel() and W.ap.bcr() rather than as bare numbers.
            Dim 料金 As Decimal = CDec(r(W.ap.bfk()))
            ' Flags become W.ap.bhs when set and W.ap.bhr when not. W.ap.bhr is the same piece
            ' used as the default for the empty change-period fields.
            Dim 休 As String
            If CBool(r(W.ap.ewx())) Then
                休 = W.ap.bhs
            Else
                休 = W.ap.bhr
            End If
            Dim 日 As String
            If CBool(r(W.ap.ewy())) Then
                日 = W.ap.bhs
            Else
                日 = W.ap.bhr
            End If
            Dim 土 As Decimal = CDec(r(W.ap.exd()))
            Dim 月 As String
            If CBool(r(W.ap.ewz())) Then
                月 = W.ap.bhs
            Else
                月 = W.ap.bhr
            End If
            Dim 火 As String
            If CBool(r(W.ap.exa())) Then
                火 = W.ap.bhs
            Else
                火 = W.ap.bhr
            End If
            Dim 水 As String
            If CBool(r(W.ap.dyu())) Then
                水 = W.ap.bhs
            Else
                水 = W.ap.bhr
            End If
            Dim 木 As String
            If CBool(r(W.ap.exb())) Then
                木 = W.ap.bhs
            Else
                木 = W.ap.bhr
            End If
            Dim 金 As String
            If CBool(r(W.ap.exc())) Then
                金 = W.ap.bhs
            Else
                金 = W.ap.bhr
            End If
            Dim 料金変更期間 As String
            If (String.IsNullOrEmpty(CStr(r(W.ap.egp())))) Then
                料金変更期間 = ""
            Else
                料金変更期間 = Replace(CStr(r(W.ap.egp())), W.ap.bcr, W.ap.bsr)
            End If
            ' An empty change period or change note falls back to W.ap.bhr, while an empty 駐車場KEY
            ' stays "".
            If 料金変更期間 = "" Then 料金変更期間 = W.ap.bhr
            Dim 変更中料金備考 As String
            If (String.IsNullOrEmpty(CStr(r(W.ap.egs())))) Then
                変更中料金備考 = ""
            Else
                変更中料金備考 = Replace(CStr(r(W.ap.egs())), W.ap.bcr, W.ap.bsr)
            End If
            If 変更中料金備考 = "" Then 変更中料金備考 = W.ap.bhr
            Dim 駐車場KEY As String
            If (String.IsNullOrEmpty(CStr(r(W.ap.ffa())))) Then
                駐車場KEY = ""
            Else
                駐車場KEY = Replace(CStr(r(W.ap.ffa())), W.ap.bcr, W.ap.bsr)
            End If
            ' The pieces before W.ap.bcq() and the values after it are paired by position. Here 土
            ' comes right after 日 and fku right after fkt, so both sequences must be edited
            ' together.
            sb.Append(W.ap.bcn() & W.ClsConst.MST_RYOKIN & W.ap.bco())
            sb.Append(W.ap.erx())
            sb.Append(W.ap.fkn())
            sb.Append(W.ap.fko())
            sb.Append(W.ap.fkp())
            sb.Append(W.ap.fkq())
            sb.Append(W.ap.fkr())
            sb.Append(W.ap.fks())
            sb.Append(W.ap.fkt())
            sb.Append(W.ap.fku())
            sb.Append(W.ap.fkv())
            sb.Append(W.ap.fkw())
            sb.Append(W.ap.fkx())
            sb.Append(W.ap.fky())
            sb.Append(W.ap.fkz())
            sb.Append(W.ap.fla())
            sb.Append(W.ap.flb())
            sb.Append(W.ap.flc())
            sb.Append(W.ap.bcq())
            ' 顧客CD is the only value wrapped with W.ap.bcr() on both sides.
            sb.Append(W.ap.bcr() & 顧客CD & W.ap.bcr())
            sb.Append(W.ap.bel() & 連番 & W.ap.bcr())
            sb.Append(W.ap.bel() & 取込精算グループ & W.ap.bcr())
            sb.Append(W.ap.bel() & 料金備考 & W.ap.bcr())
            sb.Append(W.ap.bel() & 分類名 & W.ap.bcr())
            sb.Append(W.ap.bel() & CStr(料金) & W.ap.bcr())
            sb.Append(W.ap.bel() & 休 & W.ap.bcr())
            sb.Append(W.ap.bel() & 日 & W.ap.bcr())
            sb.Append(W.ap.bel() & CStr(土) & W.ap.bcr())
            sb.Append(W.ap.bel() & 月 & W.ap.bcr())
            sb.Append(W.ap.bel() & 火 & W.ap.bcr())
            sb.Append(W.ap.bel() & 水 & W.ap.bcr())
            sb.Append(W.ap.bel() & 木 & W.ap.bcr())
            sb.Append(W.ap.bel() & 金 & W.ap.bcr())
            sb.Append(W.ap.bel() & 料金変更期間 & W.ap.bcr())
            sb.Append(W.ap.bel() & 変更中料金備考 & W.ap.bcr())
            sb.Append(W.ap.bel() & 駐車場KEY & W.ap.bcr())
            sb.Append(W.ap.bct())
        Next
        ' The trailing piece is appended once after all rows, matching the leading piece added
        ' before the loop.
        sb.Append(W.ap.fkl() & W.ClsConst.MST_RYOKIN & W.ap.fld())
        Return sb.ToString
    End Function

    ''' <summary>
    ''' データベース更新
    ''' </summary>
    ''' <returns>データベースに更新が成功した場合はTrueを返す</returns>
    Private Function もとへデータベースの更新() As Boolean
        ' An empty string from GetTmpRyokinSql means there is nothing to run, and the method
        ' reports success without opening a connection.
        Dim sql As String = GetTmpRyokinSql()
        If sql = "" Then Return True

        Dim cn As New SqlClient.SqlConnection(W.ClsConst.CONN_STR_2)
        Try
            ' If Open or BeginTransaction throws, the exception is not caught here and reaches the
            ' caller after the Finally disposes the connection.
            Dim cmd As SqlClient.SqlCommand = cn.CreateCommand()
            cn.Open()
            ' The whole batch runs in one transaction on CONN_STR_2, so either every statement in
            ' it commits or none does.
            cmd.Transaction = cn.BeginTransaction()
            Try
                cmd.CommandText = sql
                cmd.ExecuteNonQuery()
                cmd.Transaction.Commit()
            Catch ex As Exception
                ' On failure the transaction is rolled back, the error is shown and False is
                ' returned. The outer Finally still disposes the connection.
                cmd.Transaction.Rollback()
                ShowError(ex.ToString())
                cn.Close()
                Return False
            End Try
            cn.Close()
        Finally
            If cn IsNot Nothing Then
                cn.Dispose()
            End If
        End Try
        ' Reached only after a successful commit.
        Return True
    End Function

#End Region

End Class
