' Shows and edits the single settings row of the table named by W.ClsConst.MST_DM_USERDEF. On
' load, the table is read into dtUserDef, and initDisplayInfo copies its first row into six text
' boxes and two check boxes. The OK button builds one statement from fragments supplied by W.ap
' and the edited values, then runs it on CONN_STR_1. While the dialog is shown, its owner is
' hidden, and the owner is shown again when the dialog closes. addColumnIfNeeded checks for two
' columns one at a time and runs a second command for each column whose check returns DBNull.
Imports System.Data.SqlClient
Imports System.Text
Public Class DialogCustDmUserDef

    ''' <summary>
    ''' Filled once in the Load event; only Rows(0) is read after that.
    ''' </summary>
    Private dtUserDef As New DataTable

#Region "フォームロード"
    ''' <summary>
    ''' フォームロード
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub DialogCustDmUserDef_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'TextBoxイベント処理
        Me.Init_textBox(Me.tbx_dm1)
        Me.Init_textBox(Me.tbx_dm2)
        Me.Init_textBox(Me.tbx_userdef1_name)
        Me.Init_textBox(Me.tbx_userdef1_date)
        Me.Init_textBox(Me.tbx_userdef2_name)
        Me.Init_textBox(Me.tbx_userdef2_date)

        ' The query is W.ap.bcw() followed by the table name. The adapter opens its own connection
        ' from CONN_STR_1 and closes it when Fill is done.
        Using adp As New SqlDataAdapter( _
           W.ap.bcw() & W.ClsConst.MST_DM_USERDEF, W.ClsConst.CONN_STR_1)

            Call adp.Fill(Me.dtUserDef)
        End Using

        '画面初期値
        Call Me.initDisplayInfo()

    End Sub

    ''' <summary>
    ''' テキストボックスイベント初期処理
    ''' </summary>
    ''' <param name="tbx"></param>
    ''' <remarks></remarks>
    Private Sub Init_textBox(ByVal tbx As TextBox)
        ' Two Enter handlers are attached, and they run in the order they were added: the colour
        ' change first, then SelectAll.
        AddHandler tbx.Enter, AddressOf W.CommonModule.ChangeControlBackColor_Enter
        AddHandler tbx.Enter, AddressOf W.CommonModule.SelectAll
        AddHandler tbx.Leave, AddressOf W.CommonModule.ChangeControlBackColor_Leave
        AddHandler tbx.TextChanged, AddressOf W.CommonModule.TextBoxTextChangedCheck
        ' The IME is switched to Hiragana whenever one of these boxes gets focus.
        tbx.ImeMode = Windows.Forms.ImeMode.Hiragana
    End Sub

    ''' <summary>
    ''' フォームShownイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub DialogCustDmUserDef_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        ' Assumes the dialog was shown with an owner, because Me.Owner is used without a check.
        Me.Owner.Visible = False
    End Sub

    ''' <summary>
    ''' フォームClosingイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub DialogCustDmUserDef_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' Undoes the hiding done in the Shown event, whether the dialog closes by OK, Cancel or
        ' the window's close button.
        Me.Owner.Visible = True
    End Sub
#End Region

    ''' <summary>
    ''' 画面初期表示
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub initDisplayInfo()
        Dim wiRow As DataRow
        Dim hanbaiten As String
        Dim tiku As String
        Dim bumon As String
        Dim tanto As String
        Dim hosoku1 As String
        Dim hosoku2 As String

        wiRow = Me.dtUserDef.Rows(0)
        Try
            ' The text boxes are set only after all six values have been read. If CStr fails on
            ' any column, for example on DBNull, none of the boxes is filled.
            hanbaiten = CStr(wiRow(W.ap.kav()))
            tiku = CStr(wiRow(W.ap.kaw()))
            bumon = CStr(wiRow(W.ap.kax()))
            tanto = CStr(wiRow(W.ap.kay()))
            hosoku1 = CStr(wiRow(W.ap.kaz()))
            hosoku2 = CStr(wiRow(W.ap.kba()))

            Me.tbx_dm1.Text = hanbaiten
            Me.tbx_dm2.Text = tiku
            Me.tbx_userdef1_name.Text = bumon
            Me.tbx_userdef1_date.Text = tanto
            Me.tbx_userdef2_name.Text = hosoku1
            Me.tbx_userdef2_date.Text = hosoku2

            'チェックボックス（使用するか否か）
            Me.cbx_dm1.Checked = CBool(wiRow(W.ap.kai()))
            Me.cbx_dm2.Checked = CBool(wiRow(W.ap.kak()))


        Catch ex As Exception
            Call MessageBox.Show(W.ap.kbb() & ex.Message, W.ap.ben(), _
                                 MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' OKボタンClickイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn_ok_Click(sender As Object, e As EventArgs) Handles btn_ok.Click
        ' The second button is the default, so pressing Enter cancels. Only an explicit OK
        ' continues.
        If MessageBox.Show(W.ap.kal(), W.ap.beu(), _
                           MessageBoxButtons.OKCancel, MessageBoxIcon.Information,
                           MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.OK Then
            Try
                ' UPDATE文の作成
                Dim sbSql As New StringBuilder

                ' The statement is put together from W.ap fragments. Each edited value is followed
                ' by the fragment from W.ap.bcr().
                sbSql.Append(W.ap.bgc() & W.ClsConst.MST_DM_USERDEF)
                ' Each single quote is doubled so that it stays inside the quoted value; for
                ' example, O'Neil becomes O''Neil.
                sbSql.Append(W.ap.kam() & Me.tbx_dm1.Text.Replace("'", "''") & W.ap.bcr())
                sbSql.Append(W.ap.kan() & Me.tbx_dm2.Text.Replace("'", "''") & W.ap.bcr())
                sbSql.Append(W.ap.kao() & Me.tbx_userdef1_name.Text.Replace("'", "''") & W.ap.bcr())
                sbSql.Append(W.ap.kap() & Me.tbx_userdef1_date.Text.Replace("'", "''") & W.ap.bcr())
                sbSql.Append(W.ap.kaq() & Me.tbx_userdef2_name.Text.Replace("'", "''") & W.ap.bcr())
                sbSql.Append(W.ap.kar() & Me.tbx_userdef2_date.Text.Replace("'", "''") & W.ap.bcr())
                ' A checked box appends W.ap.bhs() and an unchecked one appends W.ap.bhr().
                sbSql.Append(W.ap.kas() & If(Me.cbx_dm1.Checked, W.ap.bhs(), W.ap.bhr()))
                sbSql.Append(W.ap.kat() & If(Me.cbx_dm2.Checked, W.ap.bhs(), W.ap.bhr()))

                sbSql.Append(W.ap.bcv())

                'UPDATEの実行
                Using sqlCon As New SqlClient.SqlConnection(W.ClsConst.CONN_STR_1)
                    ' Using closes the connection even when ExecuteNonQuery throws.
                    sqlCon.Open()
                    Call New SqlClient.SqlCommand(sbSql.ToString(), sqlCon).ExecuteNonQuery()
                End Using

            Catch ex As Exception
                ' DialogResult is not set on failure, so the dialog stays open and the user can
                ' edit again or cancel.
                Call MessageBox.Show(W.ap.kau() & ex.Message, W.ap.ben(), _
                                     MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End Try

            ' With ShowDialog, setting DialogResult closes the dialog and returns OK to the
            ' caller.
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub
    ''' <summary>
    ''' キャンセルボタンClickイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn_cancel_Click(sender As Object, e As EventArgs) Handles btn_cancel.Click
        ' Closes without writing anything; the owner becomes visible again through FormClosing.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

#Region "MST_DM_USERDEFに不足しているカラムを追加する"
    ''' <summary>
    ''' MST_DM_USERDEFに不足しているカラムを追加する
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub addColumnIfNeeded()
        Dim tbl_name As String = W.ClsConst.MST_DM_USERDEF
        Dim clm_name As String = ""

        Try
            Using sqlCon As New SqlClient.SqlConnection(W.ClsConst.CONN_STR_1)
                sqlCon.Open()
                ' One command object is reused; only its CommandText changes between the checks
                ' and the commands they trigger.
                Dim sqlCmd As SqlClient.SqlCommand = sqlCon.CreateCommand()

                '------------------------------------------------------------------------
                clm_name = W.ap.kai()
                sqlCmd.CommandText = String.Concat( _
                                        W.ap.dlv(), tbl_name, _
                                        W.ap.dlw(), clm_name, _
                                        W.ap.dlx() _
                                        )
                ' Runs the second command only when the check returns DBNull. If the check returns
                ' no row, ExecuteScalar gives Nothing and IsDBNull is False, so nothing is run.
                ' The kai column gets the W.ap.kaj() tail.
                If IsDBNull(sqlCmd.ExecuteScalar()) Then
                    sqlCmd.CommandText = String.Concat( _
                                            W.ap.dly(), tbl_name, _
                                            W.ap.dlz(), clm_name, _
                                            W.ap.kaj())
                    sqlCmd.ExecuteNonQuery()
                End If

                '------------------------------------------------------------------------
                clm_name = W.ap.kak()
                sqlCmd.CommandText = String.Concat( _
                                        W.ap.dlv(), tbl_name, _
                                        W.ap.dlw(), clm_name, _
                                        W.ap.dlx() _
                                        )
                If IsDBNull(sqlCmd.ExecuteScalar()) Then
                    ' Same pattern for the kak column, but this one ends with W.ap.ebz().
                    sqlCmd.CommandText = String.Concat( _
                                            W.ap.dly(), tbl_name, _
                                            W.ap.dlz(), clm_name, _
                                            W.ap.ebz() _
                                            )
                    sqlCmd.ExecuteNonQuery()
                End If

            End Using
        Catch ex As Exception
            ' Shows only the exception text, with no caption. A failure on the first column also
            ' skips the second.
            MessageBox.Show(ex.Message)
            Exit Sub
        End Try
    End Sub

#End Region

End Class
