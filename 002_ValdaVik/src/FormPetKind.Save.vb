' Deletes a row from the build grid and saves the four master DataTables, plus one flag per
' kind-grid row, to SQL Server in a single transaction. The delete handler removes the selected
' row from m_dtBuild and renumbers the remaining rows of the selected kind. It then redraws the
' grid and sets m_blnDirty. _updateDb runs a table-wide command for each master table, then runs
' the batches built by the _sqlIns_ functions, committing only if every command succeeds. Each
' _sqlIns_ function turns every row of its source into one statement, so the in-memory tables are
' what gets written.
Imports System.Data.SqlClient
Imports System.Text

Partial Public Class FormPetKind
    Inherits System.Windows.Forms.Form

    '品種データ
    Private m_dtKind As DataTable
    '毛色データ
    Private m_dtHairColor As DataTable
    '性格データ
    Private m_dtCharacter As DataTable
    '体型データ
    Private m_dtBuild As DataTable
    'データ変更済み
    Private m_blnDirty As Boolean

    ''' <summary>
    ''' 体型削除時
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub btn_delete_build_Click(sender As Object, e As EventArgs) Handles btn_delete_build.Click

        Call W.CommonModule.EraseNotice()

        With c1fg_build
            ' The kind id of the selected kind-grid row is used below to limit renumbering to the
            ' builds of that kind.
            Dim intKindId = CInt(c1fg_kind.Item(c1fg_kind.Row, W.ap.fxo))
            ' A row index below Rows.Fixed means a header row or no selection, so there is nothing
            ' to delete.
            If .Row < .Rows.Fixed Then
                MessageBox.Show(W.ap.gtc, W.ap.gtd, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            ' A kind's last build cannot be deleted; with Fixed=1 and Count=2 there is one data
            ' row, so the handler shows a message and exits.
            If .Rows.Count - .Rows.Fixed = 1 Then
                MessageBox.Show(W.ap.gte, W.ap.gtd, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            ' The default button is the second one (Cancel), and any result other than OK leaves
            ' the data untouched.
            If MessageBox.Show(W.ap.bes & CStr(.Item(.Row, W.ap.gtf)) & W.ap.bet, W.ap.beu, MessageBoxButtons.OKCancel, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) <> Windows.Forms.DialogResult.OK Then
                Exit Sub
            End If
            Dim intBuildId = CInt(.Item(.Row, W.ap.gtg))
            ' Only the first match is used, and the handler expects the grid row's id to be
            ' present in m_dtBuild.
            Dim dr = m_dtBuild.Select(W.ap.gth & intBuildId)(0)
            ' Rows.Remove drops the row from the table outright, so _sqlIns_build no longer emits
            ' it.
            m_dtBuild.Rows.Remove(dr)
            '表示順を振りなおす
            Dim drWk = m_dtBuild.Select(W.ap.gti & intKindId, W.ap.gtj)
            ' Display orders are renumbered 1..n in the select's sort order, so orders 1,2,4 left
            ' after a removal become 1,2,3.
            For i = 0 To drWk.Count - 1
                drWk(i)(W.ap.gsm) = i + 1
            Next
            ' The row index is saved before _showBuild reloads the grid, so SelectNearRow can
            ' reselect a row at or near the same position.
            Dim intPos = .Row
            Call _showBuild(intKindId)
            W.CommonModule.SelectNearRow(intPos, c1fg_build)
            Call W.CommonModule.ShowNotice(W.ap.gtk, Me)
            ' Marks the in-memory tables as changed but not yet saved.
            m_blnDirty = True
        End With
    End Sub

    Private Sub c1fg_build_DoubleClick(sender As Object, e As EventArgs) Handles c1fg_build.DoubleClick
        ' A double-click runs the edit handler with Nothing passed as its EventArgs.
        Call btn_edit_build_Click(btn_edit_build, Nothing)
    End Sub

    ''' <summary>
    ''' 変更をDBに保存する
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function _updateDb() As Boolean
        _updateDb = False
        Using cn As New SqlClient.SqlConnection(W.ClsConst.CONN_STR_1)
            Dim cm As SqlCommand = cn.CreateCommand
            cn.Open()
            ' Every command runs on this one transaction, so a failure anywhere also undoes the
            ' table-wide commands that already ran.
            cm.Transaction = cn.BeginTransaction
            Try
                '品種削除
                cm.CommandText = W.ap.efn & W.ClsConst.MST_PET_BREED & W.ap.bcv
                cm.ExecuteNonQuery()
                '毛色削除
                cm.CommandText = W.ap.efn & W.ClsConst.MST_PET_HAIR_COLOR & W.ap.bcv
                cm.ExecuteNonQuery()
                '性格削除
                cm.CommandText = W.ap.efn & W.ClsConst.MST_PET_CHARACTER & W.ap.bcv
                cm.ExecuteNonQuery()
                '体型削除
                cm.CommandText = W.ap.efn & W.ClsConst.MST_PET_BUILD & W.ap.bcv
                cm.ExecuteNonQuery()
                '入力あれば品種登録
                cm.CommandText = _sqlIns_kind()
                ' An empty string means the source had no rows, and skipping it avoids running a
                ' command with empty text.
                If cm.CommandText <> "" Then
                    cm.ExecuteNonQuery()
                End If
                '入力あれば毛色登録
                cm.CommandText = _sqlIns_haircolor()
                If cm.CommandText <> "" Then
                    cm.ExecuteNonQuery()
                End If
                '入力あれば性格登録
                cm.CommandText = _sqlIns_character()
                If cm.CommandText <> "" Then
                    cm.ExecuteNonQuery()
                End If
                '入力あれば体型登録
                cm.CommandText = _sqlIns_build()
                If cm.CommandText <> "" Then
                    cm.ExecuteNonQuery()
                End If
                '入力あればペット種類登録
                cm.CommandText = _sqlIns_pettype()
                If cm.CommandText <> "" Then
                    cm.ExecuteNonQuery()
                End If
                cm.Transaction.Commit()
                _updateDb = True
            Catch ex As Exception
                ' Rollback discards every command in the batch, the exception text is shown, and
                ' the function returns False.
                cm.Transaction.Rollback()
                MessageBox.Show(ex.Message)
                _updateDb = False
            End Try
            cn.Close()
        End Using
    End Function

    ''' <summary>
    ''' 品種挿入SQL作成
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function _sqlIns_kind() As String
        Dim sb As New StringBuilder
        Dim dr As DataRow
        ' Each row adds one statement to a single batch, and AppendLine separates the statements.
        For Each dr In m_dtKind.Rows
            Dim intKindId = CInt(dr(W.ap.fxo))
            Dim strKindName = CStr(dr(W.ap.gsy))
            Dim intView = CInt(dr(W.ap.gsz))
            sb.Append(W.ap.bcn & W.ClsConst.MST_PET_BREED)
            sb.Append(W.ap.gsn)
            sb.Append(W.ap.gta)
            sb.Append(W.ap.gtb)
            sb.Append(W.ap.bcq)
            sb.Append(intKindId)
            ' Single quotes in the name are doubled so the name stays inside its literal, for
            ' example O'Hara becomes O''Hara; the id and display order are appended as bare
            ' numbers.
            sb.Append(W.ap.bel & Replace(strKindName, "'", "''") & W.ap.bcr)
            sb.Append(W.ap.bcs & intView)
            sb.AppendLine(W.ap.bct)
        Next
        Return sb.ToString
    End Function

    ''' <summary>
    ''' 毛色挿入SQL作成
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function _sqlIns_haircolor() As String
        Dim sb As New StringBuilder
        Dim dr As DataRow
        ' This follows the same per-row statement pattern as the breed batch, with the hair-color
        ' name and order columns.
        For Each dr In m_dtHairColor.Rows
            Dim intHairColorId = CInt(dr(W.ap.fxo))
            Dim strHairColorName = CStr(dr(W.ap.gsu))
            Dim intView = CInt(dr(W.ap.gsv))
            sb.Append(W.ap.bcn & W.ClsConst.MST_PET_HAIR_COLOR)
            sb.Append(W.ap.gsn)
            sb.Append(W.ap.gsw)
            sb.Append(W.ap.gsx)
            sb.Append(W.ap.bcq)
            sb.Append(intHairColorId)
            sb.Append(W.ap.bel & Replace(strHairColorName, "'", "''") & W.ap.bcr)
            sb.Append(W.ap.bcs & intView)
            sb.AppendLine(W.ap.bct)
        Next
        Return sb.ToString
    End Function

    ''' <summary>
    ''' 性格挿入SQL作成
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function _sqlIns_character() As String
        Dim sb As New StringBuilder
        Dim dr As DataRow
        ' This follows the same per-row statement pattern as the breed batch, with the character
        ' name and order columns.
        For Each dr In m_dtCharacter.Rows
            Dim intCharacterId = CInt(dr(W.ap.fxo))
            Dim strCharacterName = CStr(dr(W.ap.gsq))
            Dim intView = CInt(dr(W.ap.gsr))
            sb.Append(W.ap.bcn & W.ClsConst.MST_PET_CHARACTER)
            sb.Append(W.ap.gsn)
            sb.Append(W.ap.gss)
            sb.Append(W.ap.gst)
            sb.Append(W.ap.bcq)
            sb.Append(intCharacterId)
            sb.Append(W.ap.bel & Replace(strCharacterName, "'", "''") & W.ap.bcr)
            sb.Append(W.ap.bcs & intView)
            sb.AppendLine(W.ap.bct)
        Next
        Return sb.ToString
    End Function

    ''' <summary>
    ''' 体型挿入SQL作成
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function _sqlIns_build() As String
        Dim sb As New StringBuilder
        Dim dr As DataRow
        ' Rows removed by the delete handler are no longer in m_dtBuild, so they are not written
        ' here.
        For Each dr In m_dtBuild.Rows
            Dim intBuildId = CInt(dr(W.ap.fxo))
            Dim strBuildName = CStr(dr(W.ap.gsl))
            Dim intView = CInt(dr(W.ap.gsm))
            sb.Append(W.ap.bcn & W.ClsConst.MST_PET_BUILD)
            sb.Append(W.ap.gsn)
            sb.Append(W.ap.gso)
            sb.Append(W.ap.gsp)
            sb.Append(W.ap.bcq)
            sb.Append(intBuildId)
            sb.Append(W.ap.bel & Replace(strBuildName, "'", "''") & W.ap.bcr)
            sb.Append(W.ap.bcs & intView)
            sb.AppendLine(W.ap.bct)
        Next
        Return sb.ToString
    End Function

    ''' <summary>
    ''' ペット種類挿入SQL作成
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function _sqlIns_pettype() As String
        Dim sb As New StringBuilder
        With c1fg_kind
            ' The loop starts at Rows.Fixed to skip the header rows; with no data rows the result
            ' is empty and _updateDb skips it.
            For i = .Rows.Fixed To .Rows.Count - 1
                Dim intPetId = CInt(.Item(i, W.ap.fxo))
                Dim blnFeed = CBool(.Item(i, W.ap.bim))
                ' The gsk template takes the table, one of two fragments chosen by the row's
                ' checkbox value, and the row id.
                sb.Append(String.Format(W.ap.gsk, W.ClsConst.MST_PET_KIND, If(blnFeed, W.ap.bhs, W.ap.bhr), intPetId))
            Next
        End With
        Return sb.ToString
    End Function

End Class
