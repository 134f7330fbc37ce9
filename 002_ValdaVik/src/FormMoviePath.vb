' Lets the user view and change one stored movie folder path. On load the path is read from the
' first row of the movie master table. Each text change checks the path for reserved folder names
' and shows or hides a warning label. OK refuses to save while that label is visible. Otherwise it
' asks for confirmation, creates the folder if it is missing, and writes the path in a
' transaction. The browse button fills the text box, which runs the same check.
Imports System.IO
Imports W

Public Class FormMoviePath


    'データやシステムの予約フォルダ名を使用できないようにする。
    '                              テンポラリーstg  tmpl        movie       薬剤データ
    Private ReadOnly _reserve_folder() As String = {ap.TEMPORARY, ap.TEMPLATE, ap.MOVIE, ap.YAKUZAI}

    '--------------------------------------------------------------------------------
    '   フォームロード
    '--------------------------------------------------------------------------------
    Private Sub FormMoviePath_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        ' Only the first row is read, so the table is expected to hold at least one row; a DBNull
        ' path is shown as empty text.
        Using adp As New SqlClient.SqlDataAdapter("SELECT * FROM " & ClsConst.MST_MOVIE, ClsConst.CONN_STR_1)
            Dim dt As New DataTable
            adp.Fill(dt)
            '表示する
            Me.tbx_movie_path.Text = If(IsDBNull(dt.Rows(0).Item(ap.MOVIE_PATH)), "", CStr(dt.Rows(0).Item(ap.MOVIE_PATH)))
        End Using
        ' Enter gets two handlers, one for the background colour and one for select-all; Leave
        ' restores the colour.
        AddHandler tbx_movie_path.Enter, AddressOf W.ChangeControlBackColor_Enter
        AddHandler tbx_movie_path.Enter, AddressOf W.CommonModule.SelectAll
        AddHandler tbx_movie_path.Leave, AddressOf W.ChangeControlBackColor_Leave
        AddHandler tbx_movie_path.KeyPress, AddressOf W.CommonModule.txt_KeyPress
        Me.tbx_movie_path.ImeMode = ImeMode.Off
    End Sub

    ' OK押下
    Private Sub btn_ok_Click(sender As System.Object, e As System.EventArgs) Handles btn_ok.Click

        Dim movie_path As String = Me.tbx_movie_path.Text

        ' The label's visibility is the validation result kept by the TextChanged handler, so
        ' while it shows, saving is blocked and the label blinks instead.
        If Me.lbl_warn.Visible Then
            '禁止文字警告
            BlinkLabel(Me.lbl_warn)
            Exit Sub
        End If

        ' The default button is Button2, so pressing Enter picks Cancel; only an explicit OK
        ' continues.
        If MessageBox.Show(ap.CONFIRM1, ap.SYSTEM_ADMINISTRATOR, MessageBoxButtons.OKCancel, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.OK Then

            'フォルダ作成
            If Directory.Exists(movie_path) = False Then
                Try
                    '関連付けされているフォルダを削除した場合の対応
                    Directory.CreateDirectory(movie_path)

                Catch ex As Exception
                    ' Leaving here means the database is not updated when the folder could not be
                    ' created.
                    MessageBox.Show(ap.FOLDER_CREATE_MSG1, ap.FOLDER_CREATE_MSG2, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End Try
            End If

            Using con As New SqlClient.SqlConnection(ClsConst.CONN_STR_1)
                Dim cmd As SqlClient.SqlCommand = con.CreateCommand()
                con.Open()
                cmd.Transaction = con.BeginTransaction()
                ' The update has no WHERE clause, so every row of the table receives the new path;
                ' the value is passed as a parameter.
                Dim sqlstr As String = ap.UPDATE_COMMAND & ClsConst.MST_MOVIE & ap.SET_C & ap.MOVIE_PATH & ap.ISEQUAL & "@movie_path"
                Try
                    cmd.CommandText = sqlstr
                    cmd.Parameters.AddWithValue("@movie_path", movie_path)
                    If cmd.CommandText <> "" Then
                        cmd.ExecuteNonQuery()
                    End If
                    cmd.Transaction.Commit()
                Catch ex As Exception
                    ' After a rollback the dialog result is left unset, so the form stays open
                    ' with the exception text shown.
                    cmd.Transaction.Rollback()
                    con.Close()
                    MessageBox.Show(ex.Message)
                    Exit Sub
                End Try
                con.Close()
            End Using
            ' This is reached only after a successful commit; setting the result closes the modal
            ' form with OK.
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If

    End Sub

    ' Close押下
    Private Sub btn_cancel_Click(sender As System.Object, e As System.EventArgs) Handles btn_cancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    ' フォルダの選択ボタンクリック
    Private Sub btn_ofd_Click(sender As System.Object, e As System.EventArgs) Handles btn_ofd.Click

        Dim fbd As New FolderBrowserDialog()
        With fbd
            '上部に表示する説明テキスト
            .Description = ap.FOLDER_WHICH_DO_YOU_SELECT
            'ルートフォルダ。Windowsデスクトップが初期値。
            .RootFolder = Environment.SpecialFolder.MyComputer
            'デフォルトパス設定
            .SelectedPath = Me.tbx_movie_path.Text
            '新規ファイル作成ボタンを可視化
            .ShowNewFolderButton = True
            If .ShowDialog() = DialogResult.OK Then
                ' Assigning the text raises TextChanged, so a browsed path is checked like a typed
                ' one.
                Me.tbx_movie_path.Text = .SelectedPath
            End If
            '後始末
            fbd.Dispose()
        End With

    End Sub


    '-----------------------------------------------------------
    '   保存先フォルダ変更時
    '-----------------------------------------------------------
    Private Sub tbx_movie_path_TextChanged(sender As System.Object, e As System.EventArgs) Handles tbx_movie_path.TextChanged
        '禁止文字チェック
        Dim movie_path As String = Me.tbx_movie_path.Text
        Dim str As String = ""

        For Each s As String In _reserve_folder
            ' This is a substring test anywhere in the path, not a whole-folder match, and every
            ' reserved name found is appended in array order.
            If movie_path.Contains(s) Then
                str += s
            End If
        Next

        ' An empty result means no reserved name was found, so the warning is hidden and OK is
        ' allowed again.
        If str <> "" Then
            Me.lbl_warn.Text = ap.FOLDER_IS_USED + str + ap.RESERVED_FOLDER_NAME
            Me.lbl_warn.Visible = True
        Else
            Me.lbl_warn.Visible = False
        End If

    End Sub


End Class
