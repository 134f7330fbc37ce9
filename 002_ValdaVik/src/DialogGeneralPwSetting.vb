' Shows whether the admin and staff passwords in the first row of a passed-in DataTable are set,
' lets the user open an add/edit dialog for each, and on OK writes both values to the password
' table. That one row is shared by every method: the button handlers hand the whole table to
' DialogPassWordAddEdit, and after it returns OK, UI_Setting re-reads the row to refresh the
' labels. The staff password can be edited only once the admin value is non-empty. DB_InsPW
' encrypts the non-empty values and runs one UPDATE in a transaction, and the dialog closes with
' OK only when that commit succeeds.
Imports ValdaVik.FormGeneralPw
Imports System.Data.SqlClient
Imports System.Text
Imports Peaks.Common64

Public Class DialogGeneralPwSetting
    ''' <summary>
    ''' Holds the password row passed to the constructor; every method reads row 0, and an empty
    ''' string in a column means that password is not set.
    ''' </summary>
    Dim dt_pw As Data.DataTable = New DataTable

#Region "起動時処理"
    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="dt_pw"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal dt_pw As Data.DataTable)
        '起動時
        InitializeComponent()

        ' 選択されたパスワード２種
        Me.dt_pw = dt_pw

    End Sub
#End Region

#Region "ロード"
    ''' <summary>
    ''' ロード
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub DialogGeneralPwSetting_Load(sender As Object, e As EventArgs) Handles Me.Load

        '表示状態初期化
        Dim dr As DataRow = dt_pw.Rows(0)
        ' Load assumes the table has at least one row, because Rows(0) throws on an empty table.
        UI_Setting(dr)

    End Sub
#End Region

#Region "OKボタンクリック：パスワード項目確定"
    ''' <summary>
    ''' OKボタンクリック：パスワード項目確定
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn_ok_Click(sender As Object, e As EventArgs) Handles btn_ok.Click

        '通知をクリア
        CommonModule.EraseNotice()

        '確定
        If MessageBox.Show(msg_ins, info_notic, MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
            ' If the update fails, DialogResult is left unchanged, so the dialog stays open and
            ' the user can retry or cancel.
            If DB_InsPW() = True Then
                Me.DialogResult = Windows.Forms.DialogResult.OK
            End If
        End If

    End Sub
#End Region

#Region "キャンセルボタンクリック："
    ''' <summary>
    ''' キャンセルボタンクリック
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn_cancel_Click(sender As Object, e As EventArgs) Handles btn_cancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub
#End Region

#Region "管理者パスワードクリック：管理者パスワード設定"
    ''' <summary>
    ''' 管理者パスワードクリック：管理者パスワード設定
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn_pw_admin_Click(sender As Object, e As EventArgs) Handles btn_pw_admin.Click

        Dim dr As DataRow = dt_pw.Rows(0)
        ' The flag passed to the add/edit dialog is True only while the admin value is an empty
        ' string.
        Dim enableCancel As Boolean = (CStr(dr.Item(DB.PW_MST.NEW_PASS)) = "")

        Dim dig As DialogPassWordAddEdit = New DialogPassWordAddEdit(dt_pw, PwType.Admin, enableCancel)
        If dig.ShowDialog(Me) <> Windows.Forms.DialogResult.OK Then Return
        ' dr refers to the same row inside dt_pw, so re-running UI_Setting shows whatever that row
        ' now holds.
        UI_Setting(dr)

    End Sub
#End Region

#Region "スタッフパスワードクリック：スタッフパスワード設定"
    ''' <summary>
    ''' スタッフパスワードクリック：スタッフパスワード設定
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn_pw_staff_Click(sender As Object, e As EventArgs) Handles btn_pw_staff.Click

        Dim dr As DataRow = dt_pw.Rows(0)
        Dim bl_admin As Boolean = (CStr(dr.Item(DB.PW_MST.NEW_PASS)) = "")

        '管理者パスワード未設定の場合は先に管理者設定下さいメッセージ
        If bl_admin = True Then
            ' Blocks staff editing until an admin password exists, because the staff button
            ' handler returns here without opening the add/edit dialog.
            MessageBox.Show(insert_admin, info_warn, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If

        ' As with the admin button, the third argument is True only while the staff value is
        ' empty.
        Dim dig As DialogPassWordAddEdit = New DialogPassWordAddEdit(dt_pw, PwType.Staff, (CStr(dr.Item(DB.PW_MST.NEW_USER)) = ""))
        If dig.ShowDialog(Me) <> Windows.Forms.DialogResult.OK Then Return
        UI_Setting(dr)

    End Sub
#End Region

#Region "設定されたパスワードによりボタン表示設定"
    ''' <summary>
    ''' 設定されたパスワードによりボタン表示設定
    ''' </summary>
    ''' <param name="dr"></param>
    ''' <remarks></remarks>
    Private Sub UI_Setting(ByVal dr As DataRow)

        '--- 表示状態設定 ---

        'パスワード設定状態表示
        If CStr(dr.Item(DB.PW_MST.NEW_PASS)) = "" Then
            ' An empty value shows the "not set" text in a dimmed colour and a new-registration
            ' caption; a non-empty value shows the "set" text in blue and an edit caption.
            lbl_pw_state_admin.Text = btn_disp_noset
            lbl_pw_state_admin.ForeColor = SystemColors.ControlDark
            btn_pw_admin.Text = btn_regi_new
        Else
            lbl_pw_state_admin.Text = btn_disp_set
            lbl_pw_state_admin.ForeColor = Color.Blue
            btn_pw_admin.Text = btn_regi_edit
        End If

        If CStr(dr.Item(DB.PW_MST.NEW_USER)) = "" Then
            lbl_pw_state_staff.Text = btn_disp_noset
            lbl_pw_state_staff.ForeColor = SystemColors.ControlDark
            btn_pw_staff.Text = btn_regi_new
        Else
            lbl_pw_state_staff.Text = btn_disp_set
            lbl_pw_state_staff.ForeColor = Color.Blue
            btn_pw_staff.Text = btn_regi_edit
        End If

    End Sub
#End Region

#Region "DB更新"

#Region "パスワード登録・編集し、データをDBに更新登録"
    ''' <summary>
    ''' パスワード登録・編集し、データをDBに更新登録
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function DB_InsPW() As Boolean

        ' Stays False unless the UPDATE runs and the transaction commits.
        DB_InsPW = False '初期値：False

        Dim connection As New SqlClient.SqlConnection(AP.SQLServerConnectionString)

        Try

            Dim command As SqlCommand = connection.CreateCommand()
            connection.Open()
            command.Transaction = connection.BeginTransaction()

            ' Reads the in-memory values; an empty string is stored unchanged, and any other value
            ' is encrypted with key before it is written.
            Dim new_pw_ad As String = dt_pw.Rows(0).Item(DB.PW_MST.NEW_PASS)
            Dim new_pw_st As String = dt_pw.Rows(0).Item(DB.PW_MST.NEW_USER)
            If new_pw_ad <> "" Then new_pw_ad = Crypto.EncryptString(new_pw_ad, key)
            If new_pw_st <> "" Then new_pw_st = Crypto.EncryptString(new_pw_st, key)

            Dim sqlstr As StringBuilder = New StringBuilder()
            ' There is no WHERE clause, so both columns are set on every row of the table, and
            ' Chr(44) is the comma between the two assignments.
            sqlstr.Append("UPDATE " & AP.MST_PW & " SET " & vbCrLf)
            sqlstr.Append(" " & DB.PW_MST.NEW_PASS & " = @new_pass" & Chr(44) & vbCrLf)
            sqlstr.Append(" " & DB.PW_MST.NEW_USER & " = @new_user" & vbCrLf)
            sqlstr.Append(vbCrLf)

            Try
                command.CommandText = sqlstr.ToString
                command.Parameters.AddWithValue("@new_pass", new_pw_ad)
                command.Parameters.AddWithValue("@new_user", new_pw_st)
                command.ExecuteNonQuery()
                command.Transaction.Commit()
                DB_InsPW = True
            Catch ex As Exception
                ' On any error in the statement, the rollback keeps both columns unchanged and the
                ' message is shown to the user.
                command.Transaction.Rollback()
                MessageBox.Show(ex.Message)
                DB_InsPW = False
            End Try

            connection.Close()

        Finally
            ' Finally disposes the connection even when Open or BeginTransaction throws; with no
            ' outer Catch, those exceptions reach the OK click handler.
            If connection IsNot Nothing Then
                connection.Dispose()
            End If
        End Try

    End Function
#End Region

#End Region

End Class
