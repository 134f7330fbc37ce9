' These are button handlers on the main form that reset and reseed database tables. Each builds
' its statement text by joining ManualString constants with table names from ConfigClass. Button3
' first runs one standalone statement. It then opens a second connection with a transaction,
' collects pet IDs, and passes the first ID to the RyokinExecuteID overload picked by whether a
' joined query returns rows. It then runs KaleExecuteID and commits. Button2 runs three statements
' on the local connection, and Button4 hands a single WAN command to ClearMasterData, which reuses
' that command in every helper. The helpers rethrow each failure as a new Exception that carries
' only the message, which the handler shows in an error dialog.
Option Explicit On
Imports System.Data.SqlClient
Imports System.Text


Partial Public Class FormMain
    Inherits System.Windows.Forms.Form


#Region "システム初期化"

    ''' <summary>
    ''' 測定機関データ初期化処理
    ''' </summary>
    Private Sub InitializeInstitutionData(sender As Object, e As EventArgs) Handles Button3.Click
        ' Any exception ends here and its message is shown, so the completion dialog appears only after
        ' both blocks succeed.
        Try
            Dim con As SqlConnection
            Dim command1 As SqlCommand
            Dim command2 As SqlCommand

            ' Holds the distinct pet IDs in the order they first appear in the query result,
            ' leaving out ID 3; only the first entry is used later.
            Dim petIdList As List(Of Int32)
            Dim firstPetID As Int32
            Dim dt As DataTable

            ' The first connection runs one statement and closes before the transactional work
            ' starts, so that statement's effect stays even if the later transaction fails.
            con = New SqlConnection(ConfigClass.DB_CONNECTION_LOCALVALUE_PCK7)
            Try
                con.Open()

                command1 = con.CreateCommand
                command1.CommandText = ManualString.INS_INI_INS & ConfigClass.MST_INS_PLAN & ManualString.INS_PERSON
                command1.ExecuteNonQuery()

            Finally
                ' Closing in Finally returns the connection even when the statement throws; the
                ' exception then carries on to the outer Catch, and the completion dialog is
                ' skipped.
                If con IsNot Nothing Then
                    con.Close()
                End If
            End Try

            con = New SqlConnection(ConfigClass.DB_CONNECTION_LOCALVALUE_PCK7)
            Try
                con.Open()

                command2 = con.CreateCommand
                command2.Transaction = con.BeginTransaction

                petIdList = New List(Of Int32)
                dt = New DataTable

                '対象測定機関のpetid一覧を取得
                command2.CommandText = ManualString.SQL_SELECT_FROM & ConfigClass.MST_INS_PLAN & ManualString.INS_PET_LIST_WHERE
                ' DataTable.Load reads every row into memory before command2 gets new text, so the
                ' same command can be reused right away.
                dt.Load(command2.ExecuteReader)

                ' For example, petid values 5, 3, 5, 7 give the list {5, 7}, so firstPetID becomes
                ' 5.
                For Each row As DataRow In dt.Rows
                    Dim petid As Integer = CInt(row(ManualString.S_PETID))

                    If petid <> 3 Then
                        If petIdList.Contains(petid) = False Then
                            petIdList.Add(petid)
                        End If
                    End If
                Next

                ' With no qualifying IDs, the ryokin step is skipped entirely, but KaleExecuteID
                ' still runs and the transaction still commits.
                If petIdList.Count > 0 Then
                    firstPetID = petIdList.Item(0)

                    Dim shokubutushuDt As New DataTable
                    command2.CommandText = ManualString.SQL_SELECT_FROM & ConfigClass.MST_INS & ManualString.INS_PLAN_JOIN & ConfigClass.MST_INS_PLAN & ManualString.INS_PLAN_JOIN_WHERE
                    shokubutushuDt.Load(command2.ExecuteReader)

                    ' The three-argument overload is used only when the joined query returned
                    ' rows, so its inskey list always has at least one entry.
                    If shokubutushuDt.Rows.Count > 0 Then
                        RyokinExecuteID(command2, firstPetID, shokubutushuDt)
                    Else
                        RyokinExecuteID(command2, firstPetID)
                    End If
                End If

                KaleExecuteID(command2)
                command2.Transaction.Commit()

            Finally
                If con IsNot Nothing Then
                    con.Close()
                End If
            End Try

            'データクリア完了
            MessageBox.Show(ManualString.COMPLETE_CLEAR, ManualString.COMPLETE_CLEAR_MSG, MessageBoxButtons.OK, MessageBoxIcon.Information)

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' 料金データを更新する処理
    ''' </summary>
    Private Sub RyokinExecuteID(command As SqlCommand, ByVal id As Integer, dt As DataTable)
        ' Runs the INS_RENEW_TRIGGER statement, then a statement that ends in a list of quoted
        ' inskey values taken from dt. It then reads the whole MST_RYOKIN table and sends one
        ' batch holding one statement per row.
        Dim petColumn As String
        Dim ryokinDt As DataTable
        Dim sql As StringBuilder

        Try
            command.CommandText = ManualString.INS_INI_INS & ConfigClass.MST_INS_PLAN & ManualString.INS_RENEW_TRIGGER
            command.ExecuteNonQuery()

            '料金計算用のIDを更新
            command.CommandText = ManualString.INS_INI_INS & ConfigClass.MST_INS_PLAN & ManualString.INS_SET_RYOKINID & id
            command.CommandText &= ManualString.INS_WHERE_INSKEY_IN

            ' VALUE_COMMA goes before every key except the first, so three keys produce two
            ' separators between three quoted values.
            For ii As Integer = 0 To dt.Rows.Count - 1
                Dim insKey As String = CStr(dt.Rows(ii).Item(ManualString.S_INSKEY))
                command.CommandText &= If(ii = 0, "", ManualString.VALUE_COMMA) & ManualString.VALUE_QUOTE & insKey & ManualString.VALUE_QUOTE
            Next

            command.CommandText &= ManualString.VALUE_CLOSE_BRACKET
            command.ExecuteNonQuery()

            'IDに応じてtbl_ryokin更新
            petColumn = ManualString.S_RYOKIN_COLUMN & id

            ryokinDt = New DataTable
            command.CommandText = ManualString.SQL_SELECT_FROM & ConfigClass.MST_RYOKIN & ManualString.VALUE_SQL_END
            ryokinDt.Load(command.ExecuteReader())

            sql = New StringBuilder

            For Each row As DataRow In ryokinDt.Rows
                sql.Append(ManualString.INS_INI_INS & ConfigClass.MST_RYOKIN)
                ' CBool turns each stored value into FLAG_ON or FLAG_OFF. A DBNull value makes
                ' CBool throw an InvalidCastException.
                sql.Append(ManualString.SQL_SET & petColumn & ManualString.SQL_ID_EQ_COMPARE & If(CBool(row.Item(ManualString.S_RYOKINID)), ManualString.FLAG_ON, ManualString.FLAG_OFF))
                sql.Append(ManualString.SQL_USEIN & If(CBool(row.Item(petColumn)), ManualString.FLAG_ON, ManualString.FLAG_OFF))
                sql.Append(ManualString.SQL_VALUE_WITH_COMMA_SPACE & CInt(row.Item(ManualString.S_UPDATE_NUM)))
                sql.Append(ManualString.VALUE_SQL_END)
            Next

            ' When the ryokin table has no rows, the builder stays empty, and ExecuteNonQuery with
            ' empty CommandText throws an InvalidOperationException.
            command.CommandText = sql.ToString
            command.ExecuteNonQuery()

        Catch ex As Exception
            ' The new exception keeps only the message text, and that text is what the button
            ' handler displays.
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' 料金データを更新する処理
    ''' </summary>
    Private Sub RyokinExecuteID(command As SqlCommand, ByVal id As Integer)
        ' Runs the same INS_RENEW_TRIGGER statement as the other overload, then a single statement
        ' that names the pet column through SQL_SET_FLAG_COLUMN, with no per-row batch.
        Try
            command.CommandText = ManualString.INS_INI_INS & ConfigClass.MST_INS_PLAN & ManualString.INS_RENEW_TRIGGER
            command.ExecuteNonQuery()

            Dim fullPetID As String = ManualString.S_RYOKIN_COLUMN & id

            'IDに応じてtbl_ryokin更新
            command.CommandText = ManualString.INS_INI_INS & ConfigClass.MST_RYOKIN & ManualString.SQL_SET_FLAG_COLUMN & fullPetID & ManualString.VALUE_SQL_END
            command.ExecuteNonQuery()

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' カレンダーデータを更新する処理
    ''' </summary>
    Private Sub KaleExecuteID(command As SqlCommand)
        Dim solarcaleDt As DataTable
        Dim firstRow As DataRow
        Dim insertSql As StringBuilder

        ' Loads the rows selected by INS_SOLARDATE and builds three statements in one batch, each
        ' from the first row matching EQUAL_FLAG_1, EQUAL_FLAG_2 or EQUAL_FLAG_3. The three
        ' statements differ only in their source row and their final note constant.
        Try
            solarcaleDt = New DataTable

            command.CommandText = ManualString.SQL_SELECT_FROM & ConfigClass.MST_INS_PLAN & ManualString.INS_SOLARDATE
            solarcaleDt.Load(command.ExecuteReader)

            firstRow = Nothing
            insertSql = New StringBuilder

            ' Select(...)(0) throws an IndexOutOfRangeException when no row matches, so nothing is
            ' sent from this method and the caller's transaction stays uncommitted.
            firstRow = solarcaleDt.Select(ManualString.EQUAL_FLAG_1)(0)

            insertSql.Append(ManualString.INS_INI_INS & ConfigClass.MST_INS_PLAN & ManualString.SQL_SET)
            ' CStr on a DBNull solar date, update value, control value or tab value throws, which
            ' also aborts the method before anything is sent.
            insertSql.Append(ManualString.AT_FLAG & CStr(firstRow.Item(ManualString.S_SOLARDATE)) & ManualString.VALUE_QUOTE)
            insertSql.Append(ManualString.S_SEKKI)
            insertSql.Append(ManualString.S_WEEK)
            insertSql.Append(ManualString.S_COURSETEN)
            insertSql.Append(ManualString.S_COURSEKU)
            insertSql.Append(ManualString.SET_UPDATE & CStr(firstRow.Item(ManualString.S_UPDATE)))
            insertSql.Append(ManualString.SET_UPDATECONTROL & CStr(firstRow.Item(ManualString.S_UPDATECONTROL)))
            insertSql.Append(ManualString.SET_UPDATE_TAB & CStr(firstRow.Item(ManualString.S_UPDATE_TAB)))
            insertSql.Append(ManualString.S_NOTE1)
            insertSql.Append(ManualString.S_NOTE2)
            insertSql.Append(ManualString.VALUE_SQL_END)

            firstRow = solarcaleDt.Select(ManualString.EQUAL_FLAG_2)(0)

            insertSql.Append(ManualString.INS_INI_INS & ConfigClass.MST_INS_PLAN & ManualString.SQL_SET)
            insertSql.Append(ManualString.AT_FLAG & CStr(firstRow.Item(ManualString.S_SOLARDATE)) & ManualString.VALUE_QUOTE)
            insertSql.Append(ManualString.S_SEKKI)
            insertSql.Append(ManualString.S_WEEK)
            insertSql.Append(ManualString.S_COURSETEN)
            insertSql.Append(ManualString.S_COURSEKU)
            insertSql.Append(ManualString.SET_UPDATE & CStr(firstRow.Item(ManualString.S_UPDATE)))
            insertSql.Append(ManualString.SET_UPDATECONTROL & CStr(firstRow.Item(ManualString.S_UPDATECONTROL)))
            insertSql.Append(ManualString.SET_UPDATE_TAB & CStr(firstRow.Item(ManualString.S_UPDATE_TAB)))
            insertSql.Append(ManualString.S_NOTE1)
            ' The second statement uses S_JIBO where the first uses S_NOTE2, and the third uses
            ' S_NOTE3.
            insertSql.Append(ManualString.S_JIBO)
            insertSql.Append(ManualString.VALUE_SQL_END)

            firstRow = solarcaleDt.Select(ManualString.EQUAL_FLAG_3)(0)

            insertSql.Append(ManualString.INS_INI_INS & ConfigClass.MST_INS_PLAN & ManualString.SQL_SET)
            insertSql.Append(ManualString.AT_FLAG & CStr(firstRow.Item(ManualString.S_SOLARDATE)) & ManualString.VALUE_QUOTE)
            insertSql.Append(ManualString.S_SEKKI)
            insertSql.Append(ManualString.S_WEEK)
            insertSql.Append(ManualString.S_COURSETEN)
            insertSql.Append(ManualString.S_COURSEKU)
            insertSql.Append(ManualString.SET_UPDATE & CStr(firstRow.Item(ManualString.S_UPDATE)))
            insertSql.Append(ManualString.SET_UPDATECONTROL & CStr(firstRow.Item(ManualString.S_UPDATECONTROL)))
            insertSql.Append(ManualString.SET_UPDATE_TAB & CStr(firstRow.Item(ManualString.S_UPDATE_TAB)))
            insertSql.Append(ManualString.S_NOTE1)
            insertSql.Append(ManualString.S_NOTE3)
            insertSql.Append(ManualString.VALUE_SQL_END)

            ' All three statements go to the server in one round trip; the ROUTE_OFFICIAL
            ' statement then runs on its own.
            command.CommandText = insertSql.ToString
            command.ExecuteNonQuery()

            command.CommandText = ManualString.INS_INI_INS & ConfigClass.MST_RYOKIN & ManualString.ROUTE_OFFICIAL
            command.ExecuteNonQuery()

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' カレンダーデータを初期化する処理
    ''' </summary>
    Private Sub InitializeCalendarData(ByVal sender As Object, ByVal e As EventArgs) Handles Button2.Click

        ' The three statements share one connection but no transaction, so if the second or third
        ' fails, the earlier ones stay applied.
        Try
            Dim con As SqlConnection
            Dim command As SqlCommand
            Dim executeSQL As StringBuilder

            con = New SqlConnection(ConfigClass.DB_CONNECTION_LOCALVALUE_PCK7)
            Try
                con.Open()

                command = con.CreateCommand
                command.CommandText = ManualString.INS_INI_INS & ConfigClass.MST_RYOKIN & ManualString.RYOKIN_CLEAR
                command.ExecuteNonQuery()

                command.CommandText = ManualString.INS_INI_INS & ConfigClass.MST_INS_PLAN & ManualString.PLAN_CLEAR
                command.ExecuteNonQuery()

                ' The clause matches the one in CreateManualCalendarData except that
                ' S_NOTE1_DEFAULT is used where that method uses S_NOTE1_CLEAR.
                executeSQL = New StringBuilder
                executeSQL.Append(ManualString.INS_INI_INS & ConfigClass.MST_INS_PLAN & ManualString.SQL_SET)
                executeSQL.Append(ManualString.SET_SOLARDATE_NULL)
                executeSQL.Append(ManualString.S_SEKKI_CLEAR)
                executeSQL.Append(ManualString.S_WEEK)
                executeSQL.Append(ManualString.S_COURSETEN)
                executeSQL.Append(ManualString.S_COURSEKU)
                executeSQL.Append(ManualString.SET_UPDATE_T20)
                executeSQL.Append(ManualString.SET_UPDATECONTROL_F03)
                executeSQL.Append(ManualString.SET_UPDATE_TAB_T19)
                executeSQL.Append(ManualString.S_NOTE1_DEFAULT)
                executeSQL.Append(ManualString.S_NOTE2_CLEAR)
                executeSQL.Append(ManualString.VALUE_SQL_END)

                command.CommandText = executeSQL.ToString
                command.ExecuteNonQuery()

            Finally
                If con IsNot Nothing Then
                    con.Close()
                End If
            End Try

            ' This line is reached only when all three statements succeed; any failure goes to the
            ' error dialog instead.
            MessageBox.Show(ManualString.COMPLETE_INIT_MSG)

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' データクリア処理
    ''' </summary>
    Private Sub ClearData(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Try
            Dim con As SqlConnection


            ' Unlike the other handlers, this one connects through DB_CONNECTION_WAN. It uses no
            ' transaction, so each step commits as it runs, and it shows no dialog on success.
            con = New SqlConnection(ConfigClass.DB_CONNECTION_WAN)

            Try
                con.Open()

                Dim command As SqlCommand

                command = con.CreateCommand()

                ClearMasterData(command)

            Finally
                If con IsNot Nothing Then
                    con.Close()
                End If
            End Try
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' マスタデータをクリア
    ''' </summary>
    Private Sub ClearMasterData(ByVal command As SqlCommand)
        ' The steps run in a fixed order: delete CRYO_RYOKIN, copy the calendar rows, write the
        ' manual calendar row, run the two GOLD_CHANGING statements, delete MAIL_NUMBER, then
        ' remap petdata. A failure stops at that step and leaves the earlier ones applied.
        Try
            'cryoタイプマスタをクリア
            command.CommandText = ManualString.DELETE_ALL & ConfigClass.CRYO_RYOKIN & ManualString.VALUE_SQL_END
            command.ExecuteNonQuery()

            CreateCalendarData(command)
            CreateManualCalendarData(command)

            command.CommandText = ManualString.INS_INI_INS & ConfigClass.MST_RYOKIN & ManualString.GOLD_CHANGING_01
            command.ExecuteNonQuery()

            command.CommandText = ManualString.INS_INI_INS & ConfigClass.MST_RYOKIN & ManualString.GOLD_CHANGING_02
            command.ExecuteNonQuery()

            'メール送信テーブルを初期化
            command.CommandText = ManualString.DELETE_ALL & ConfigClass.MAIL_NUMBER & ManualString.VALUE_SQL_END
            command.ExecuteNonQuery()

            Dim sql As New StringBuilder

            ' For i = 0 to 2 the pairs are (1, 4), (2, 5) and (3, 6), matching CreateCalendarData,
            ' which copies the calendar rows with keys 4 to 6 onto keys 1 to 3.
            For i As Integer = 0 To 2
                sql.Append(ManualString.INS_INI_INS & ConfigClass.TBL_PETDATA & ManualString.COLUMN_CALENDERID_EQ & (i + 1) & ManualString.WHERE_CALENDERID_EQ & (i + 4) & ManualString.VALUE_SQL_LINE_END)
            Next

            command.CommandText = sql.ToString
            command.ExecuteNonQuery()

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' カレンダーデータを作成
    ''' </summary>
    Private Sub CreateCalendarData(ByVal command As SqlCommand)
        Try
            Dim calendarDt As New DataTable
            command.CommandText = ManualString.SQL_SELECT_FROM & ConfigClass.MST_INS_PLAN & ManualString.INS_SOLARDATE_ORDER
            calendarDt.Load(command.ExecuteReader())

            Dim sql As New StringBuilder

            ' When i is 0, the source key is CALENDER_KEY_PREFIX followed by 4 and the target key
            ' is CALENDER_KEY_PREFIX followed by 1. The target's solar date, update, control and
            ' tab values are copied from the source row.
            For i As Integer = 0 To 2
                Dim sourceKey As String = ManualString.CALENDER_KEY_PREFIX & (i + 4)
                Dim targetKey As String = ManualString.CALENDER_KEY_PREFIX & (i + 1)
                ' If no row has the source key, the index throws before any statement is sent, so
                ' none of the three copies is applied.
                Dim sourceRow As DataRow = calendarDt.Select(ManualString.FILTER_KEY_EQ & sourceKey & ManualString.VALUE_QUOTE)(0)

                sql.Append(ManualString.INS_INI_INS & ConfigClass.MST_INS_PLAN & ManualString.SQL_SET)
                sql.Append(ManualString.AT_FLAG & CStr(sourceRow.Item(ManualString.S_SOLARDATE)) & ManualString.VALUE_QUOTE)
                sql.Append(ManualString.S_SEKKI)
                sql.Append(ManualString.S_WEEK)
                sql.Append(ManualString.S_COURSETEN)
                sql.Append(ManualString.S_COURSEKU)
                sql.Append(ManualString.SET_UPDATE & CStr(sourceRow.Item(ManualString.S_UPDATE)))
                sql.Append(ManualString.SET_UPDATECONTROL & CStr(sourceRow.Item(ManualString.S_UPDATECONTROL)))
                sql.Append(ManualString.SET_UPDATE_TAB & CStr(sourceRow.Item(ManualString.S_UPDATE_TAB)))
                sql.Append(ManualString.S_NOTE1_CLEAR)
                sql.Append(ManualString.WHERE_KEY_EQ & targetKey & ManualString.VALUE_QUOTE)
                sql.Append(ManualString.VALUE_SQL_END)
            Next

            ' The three statements are sent together as one batch.
            command.CommandText = sql.ToString
            command.ExecuteNonQuery()

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' 手入力のカレンダーデータを作成
    ''' </summary>
    Private Sub CreateManualCalendarData(ByVal command As SqlCommand)
        ' Builds one statement from fixed constants only and reads nothing first, so its result
        ' does not depend on existing rows.
        Try
            Dim sql As New StringBuilder

            sql.Append(ManualString.INS_INI_INS & ConfigClass.MST_INS_PLAN & ManualString.SQL_SET)
            sql.Append(ManualString.SET_SOLARDATE_NULL)
            sql.Append(ManualString.S_SEKKI_CLEAR)
            sql.Append(ManualString.S_WEEK)
            sql.Append(ManualString.S_COURSETEN)
            sql.Append(ManualString.S_COURSEKU)
            sql.Append(ManualString.SET_UPDATE_T20)
            sql.Append(ManualString.SET_UPDATECONTROL_F03)
            sql.Append(ManualString.SET_UPDATE_TAB_T19)
            sql.Append(ManualString.S_NOTE1_CLEAR)
            sql.Append(ManualString.S_NOTE2_CLEAR)
            sql.Append(ManualString.VALUE_SQL_END)

            command.CommandText = sql.ToString
            command.ExecuteNonQuery()

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Only forwards to the base Dispose; the attribute makes the debugger step over it.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub

End Class
