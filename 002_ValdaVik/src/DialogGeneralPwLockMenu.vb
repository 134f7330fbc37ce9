' This dialog lets an administrator choose a password-lock level for six functions: none, admin
' and staff, or admin only. On load it reads the first row of the DataTable passed in by the
' parent form and checks one radio button per group. OK writes the chosen levels back in one SQL
' statement inside a transaction. If every group is set to none, a further dialog asks whether to
' also clear both stored passwords. DialogResult.OK is set only after a successful commit, so a
' failed save never reports OK to the parent.
Imports Common64.CommonLogic
Imports Common64.CommonConst
Imports Common64.CommonDB

''' <summary>
''' パスワードロックメニューフォーム
''' </summary>
''' <remarks>ロックすべき機能で使用する類ね</remarks>
Public Class DialogGeneralPwLockMenu

    ''' <summary>DataTableパスワード分類</summary>
    Private dt_pw As New DataTable

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    Public Sub New(ByVal dt_pw As DataTable)

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Me.dt_pw = dt_pw             '親フォームにてインスタンスを保持したDatatableを受け取る
    End Sub

#Region "フォームロード"
    ''' <summary>
    '''フォームロード
    ''' </summary>
    ''' <remarks>フォームのロード処理</remarks>
    Private Sub DialogGeneralPwLock_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        '親フォームで設定されたステータスに基づきラジオボタンをセット
        Dim dr As DataRow = dt_pw.Rows(0)

        ' VB string equality treats Nothing and an empty string as equal, so this branch runs both
        ' when the admin password is unset and when it was reset in the parent form. With no admin
        ' password, the admin-and-staff options are disabled in all six groups.
        If CType(dr(str_AdminPw), String) = vbNullString Then
            '管理者が親フォームにてリセットを実行している場合
            Me.rbtn_csv_admin_staff.Enabled = False
            Me.rbtn_nyukin_admin_staff.Enabled = False
            Me.rbtn_sales1_admin_staff.Enabled = False
            Me.rbtn_analy_admin_staff.Enabled = False
            Me.rbtn_sales2_admin_staff.Enabled = False
            Me.rbtn_sales3_admin_staff.Enabled = False
        End If

        ' Stored values map 0 to none, 1 to admin and staff, and 2 to admin only. A value outside
        ' 0 to 2 leaves no button in the group checked, and saving then writes str_None for that
        ' group. A button disabled above can still be checked here, and its Checked state is saved
        ' as is.
        Dim rbtn_csv_stat As Integer = CType(dr(col_csvtoriconv), Integer)
        Select Case rbtn_csv_stat
            Case 0
                Me.rbtn_csv_none.Checked = True     'なし
            Case 1
                Me.rbtn_csv_admin_staff.Checked = True      '管理者and担当者
            Case 2
                Me.rbtn_csv_admin.Checked = True    '管理者
        End Select

        ' Same 0/1/2 mapping as the group above.
        Dim rbtn_nyukin_stat As Integer = CType(dr(col_nyukinprint), Integer)
        Select Case rbtn_nyukin_stat
            Case 0
                Me.rbtn_nyukin_none.Checked = True     'なし
            Case 1
                Me.rbtn_nyukin_admin_staff.Checked = True      '管理者and担当者
            Case 2
                Me.rbtn_nyukin_admin.Checked = True    '管理者
        End Select

        ' Same 0/1/2 mapping as the group above.
        Dim rbtn_sales1_stat As Integer = CType(dr(col_salesprint), Integer)
        Select Case rbtn_sales1_stat
            Case 0
                Me.rbtn_sales1_none.Checked = True     'なし
            Case 1
                Me.rbtn_sales1_admin_staff.Checked = True      '管理者and担当者
            Case 2
                Me.rbtn_sales1_admin.Checked = True    '管理者
        End Select

        ' Same 0/1/2 mapping as the group above.
        Dim rbtn_analy_stat As Integer = CType(dr(col_analyzing), Integer)
        Select Case rbtn_analy_stat
            Case 0
                Me.rbtn_analy_none.Checked = True     'なし
            Case 1
                Me.rbtn_analy_admin_staff.Checked = True      '管理者and担当者
            Case 2
                Me.rbtn_analy_admin.Checked = True    '管理者
        End Select

        ' Same 0/1/2 mapping as the group above.
        Dim rbtn_sales2_stat As Integer = CType(dr(col_shireprint), Integer)
        Select Case rbtn_sales2_stat
            Case 0
                Me.rbtn_sales2_none.Checked = True     'なし
            Case 1
                Me.rbtn_sales2_admin_staff.Checked = True      '管理者and担当者
            Case 2
                Me.rbtn_sales2_admin.Checked = True    '管理者
        End Select

        ' Same 0/1/2 mapping as the group above.
        Dim rbtn_sales3_stat As Integer = CType(dr(col_syukkinprint), Integer)
        Select Case rbtn_sales3_stat
            Case 0
                Me.rbtn_sales3_none.Checked = True     'なし
            Case 1
                Me.rbtn_sales3_admin_staff.Checked = True      '管理者and担当者
            Case 2
                Me.rbtn_sales3_admin.Checked = True    '管理者
        End Select
    End Sub
#End Region

#Region "OKボタンクリックイベント"
    ''' <summary>
    '''OKボタンクリック
    ''' </summary>
    ''' <remarks>OKボタンのクリック処理</remarks>
    Private Sub btn_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ok.Click

        'Enterキー退避対策
        Call EraseNotice()

        '全てのラジオボタンがなしだった場合
        If Me.rbtn_csv_none.Checked = True = True AndAlso Me.rbtn_nyukin_none.Checked = True AndAlso Me.rbtn_sales1_none.Checked AndAlso _
           Me.rbtn_analy_none.Checked AndAlso Me.rbtn_sales2_none.Checked AndAlso Me.rbtn_sales3_none.Checked = True Then
            'パスワードを破棄してよいか確認するダイアログを表示
            Dim dlg_clearpw As New DialogPassWordClearCirti
            ' This call returns the custom Result enum of the confirmation dialog, not a standard
            ' DialogResult, so it has three outcomes.
            Dim result As DialogPassWordClearCirti.Result = dlg_clearpw.ShowDialog

            Select Case result
                ' No DialogResult is assigned on this branch, so this code does not close the form
                ' and the user can change the settings again.
                Case DialogPassWordClearCirti.Result.Cancel
                    '戻る
                Case DialogPassWordClearCirti.Result.ClearPw
                    ' This writes none to all six groups and also blanks both password columns.
                    If UpdatePwLockMenu_LockAll() = True Then
                        '全てがなしでの登録
                        Me.DialogResult = DialogResult.OK
                    End If
                ' Every group is none, but the stored passwords are kept, so the ordinary update
                ' is enough.
                Case DialogPassWordClearCirti.Result.RemainPw
                    If UpdatePwLockMenu() = True Then
                        Me.DialogResult = DialogResult.OK
                    End If
            End Select

        Else
            ' At least one group still has a lock, so the passwords must stay. The user only
            ' confirms the save.
            Dim ws As String = "設定されたパスワードを残して登録します。"
            ' Button2 (No) is the default button, so pressing Enter does not confirm the save by
            ' accident.
            Dim ret As DialogResult = MessageBox.Show(ws, str_ConfNokori, MessageBoxButtons.YesNo, _
                                                          MessageBoxIcon.Information, MessageBoxDefaultButton.Button2)
            'Yesボタン押下
            If ret = Windows.Forms.DialogResult.Yes Then

                If UpdatePwLockMenu() = True Then
                    'フォームダイアログを保存で終了
                    Me.DialogResult = DialogResult.OK
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' パスワードロックメニュー変更機能
    ''' </summary>
    Private Function UpdatePwLockMenu() As Boolean
        '戻り値
        Dim ret As Boolean = False

        ' The Using block disposes the connection even if an exception escapes. Open and
        ' BeginTransaction run outside the Try below, so their failures reach the click handler
        ' uncaught.
        Dim cn As New SqlClient.SqlConnection(ClsConst.CONN_STR_1)
        Using cn
            Dim cm As SqlClient.SqlCommand = cn.CreateCommand
            cn.Open()

            Dim trn As SqlClient.SqlTransaction
            'トランザクション開始取得
            trn = cn.BeginTransaction
            cm.Transaction = trn

            '共通SQL文
            Dim sb As New System.Text.StringBuilder
            ' The common header is built from the table and update-column names. Each later
            ' fragment appends one column assignment, and the WHERE fragment closes the statement,
            ' so all six settings change together or not at all.
            sb.Append(String.Format(strUpdateCommon_NewFormat, tbl_MST_PW, col_UpDate, ClsConst.MST_PW, col_UpDate))

            'パスワードロックメニュー設定 csv取込
            sb.Append(String.Format(strUpdateCommon_SimpleFormat, _
                            col_csvtoriconv, If(rbtn_csv_admin.Checked = True, str_Admin, _
                                                If(rbtn_csv_admin_staff.Checked = True, str_AdminAndStaff, str_None))))

            'パスワードロックメニュー設定 日次入金
            sb.Append(String.Format(strUpdateCommon_SimpleFormat, _
                                                col_nyukinprint, If(rbtn_nyukin_admin.Checked = True, str_Admin, _
                                                    If(rbtn_nyukin_admin_staff.Checked = True, str_AdminAndStaff, str_None))))

            'パスワードロックメニュー設定 日次売上
            sb.Append(String.Format(strUpdateCommon_SimpleFormat, _
                                                col_salesprint, If(rbtn_sales1_admin.Checked = True, str_Admin, _
                                                        If(rbtn_sales1_admin_staff.Checked = True, str_AdminAndStaff, str_None))))

            'パスワードロックメニュー設定 日次集計
            sb.Append(String.Format(strUpdateCommon_SimpleFormat, _
                                                col_analyzing, If(rbtn_analy_admin.Checked = True, str_Admin, _
                                                        If(rbtn_analy_admin_staff.Checked = True, str_AdminAndStaff, str_None))))
            'パスワードロックメニュー設定 日次仕入
            sb.Append(String.Format(strUpdateCommon_SimpleFormat, _
                                                col_shireprint, If(rbtn_sales2_admin.Checked = True, str_Admin, _
                                                        If(rbtn_sales2_admin_staff.Checked = True, str_AdminAndStaff, str_None))))
            'パスワードロックメニュー設定 日次出金
            sb.Append(String.Format(strUpdateCommon_SimpleFormat, _
                                                col_syukkinprint, If(rbtn_sales3_admin.Checked = True, str_Admin, _
                                                        If(rbtn_sales3_admin_staff.Checked = True, str_AdminAndStaff, str_None))))

            ' The header and every fragment must be appended before this, because the WHERE clause
            ' has to come last.
            sb.Append(strUpdateCommon_WhereMST) 'WHERE分の付加 パスワード条件
            '実行したいSQL文の設定
            cm.CommandText = sb.ToString()

            ' Only execution and commit are guarded. Any exception rolls back the whole statement,
            ' so no group is left partly saved.
            Try

                'SQL実行
                cm.ExecuteNonQuery()
                'コミットする
                cm.Transaction.Commit()
                ' This is set only after a successful commit. The caller relies on it before it
                ' sets DialogResult.OK.
                ret = True

            Catch ex As Exception
                'エラー発生時
                'ロールバックする
                cm.Transaction.Rollback()
                ' The error text is shown and False is returned, so the dialog stays open with the
                ' user's choices intact.
                MessageBox.Show(ex.Message)
                '失敗終了
                ret = False
            End Try

            cn.Close()

        End Using
        ' Returns True only if the commit succeeded.
        Return ret
    End Function

    ''' <summary>
    ''' 全てがなし用ユーティリティ関数
    ''' </summary>
    Private Function UpdatePwLockMenu_LockAll() As Boolean
        '戻り値
        Dim ret As Boolean = False

        ' This uses the same connection and transaction pattern as UpdatePwLockMenu. The only
        ' difference is the fixed content of the statement.
        Dim cn As New SqlClient.SqlConnection(ClsConst.CONN_STR_1)
        Using cn
            Dim cm As SqlClient.SqlCommand = cn.CreateCommand
            cn.Open()

            Dim trn As SqlClient.SqlTransaction
            'トランザクション開始取得
            trn = cn.BeginTransaction
            cm.Transaction = trn

            '共通SQL文
            Dim sb As New System.Text.StringBuilder
            ' The header is the same as in UpdatePwLockMenu. The radio buttons are ignored, and
            ' every group is forced to str_None.
            sb.Append(String.Format(strUpdateCommon_NewFormat, tbl_MST_PW, col_UpDate, ClsConst.MST_PW, col_UpDate))

            'パスワードロックメニュー設定 csv取込
            sb.Append(String.Format(strUpdateCommon_SimpleFormat, col_csvtoriconv, str_None))

            'パスワードロックメニュー設定 日次入金
            sb.Append(String.Format(strUpdateCommon_SimpleFormat, col_nyukinprint, str_None))

            'パスワードロックメニュー設定 日次売上
            sb.Append(String.Format(strUpdateCommon_SimpleFormat, col_salesprint, str_None))

            'パスワードロックメニュー設定 日次集計
            sb.Append(String.Format(strUpdateCommon_SimpleFormat, col_analyzing, str_None))

            'パスワードロックメニュー設定 日次仕入
            sb.Append(String.Format(strUpdateCommon_SimpleFormat, col_shireprint, str_None))

            'パスワードロックメニュー設定 日次出金
            sb.Append(String.Format(strUpdateCommon_SimpleFormat, col_syukkinprint, str_None))

            'パスワードクリア 管理者
            sb.Append(String.Format(strUpdateCommon_SimpleFormat, str_AdminPw, String.Empty))

            'パスワードクリア 担当者
            sb.Append(String.Format(strUpdateCommon_SimpleFormat, str_StaffPw, String.Empty))

            ' Both password assignments come before the WHERE clause, so the locks and the
            ' passwords are cleared in the same commit.
            sb.Append(strUpdateCommon_WhereMST) 'WHERE分の付加 パスワード条件
            '実行したいSQL文の設定
            cm.CommandText = sb.ToString()

            Try

                'SQL実行
                cm.ExecuteNonQuery()
                'コミットする
                cm.Transaction.Commit()
                ' This is set only after the commit. The caller then closes the dialog with OK.
                ret = True

            Catch ex As Exception
                'エラー発生時
                'ロールバックする
                cm.Transaction.Rollback()
                ' On failure the rollback keeps both the passwords and the lock levels as they
                ' were.
                MessageBox.Show(ex.Message)
                '失敗終了
                ret = False
            End Try

            cn.Close()

        End Using
        ' A False result leaves the dialog open. The user can then retry or cancel.
        Return ret
    End Function
#End Region

#Region "キャンセルボタンクリックイベント"
    ''' <summary>
    ''' キャンセルボタンクリック
    ''' </summary>
    Private Sub btn_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cancel.Click
        '戻る
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub
#End Region

End Class
