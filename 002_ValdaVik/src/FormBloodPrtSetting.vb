' Loads one stored print setting, shows it as a style choice and a face checkbox, and writes both
' back when the user confirms OK. The load handler reads the first row and splits its first two
' characters across the two controls. The OK handler builds an update with SQL_W, runs it in a
' transaction, and closes the form with OK only after a commit.
Imports System.Data.SqlClient
Imports System.Text

Public Class FormBloodPrtSetting

#Region "Private"
    ''' <summary>フォームロード処理</summary>
    Private Sub FormBloodPrtSetting_Load(ByVal sender As System.Object, _
                                         ByVal e As System.EventArgs) Handles Me.Load
        Dim dt As DataTable = New DataTable()
        Using da As SqlDataAdapter = New SqlDataAdapter(My.Resources.Resource600.bcw + MST_PRT_SETTING, ClsConst.CONN_STR_1)
            da.Fill(dt)
        End Using

        ' With no rows, both controls keep their designer defaults.
        If dt.Rows.Count = 0 Then
            'レコード無し
        Else
            Dim value As String
            ' The value needs at least two digit characters: "21" gives style index 2 and a
            ' checked face box. Any other second digit leaves the box unchecked.
            value = CStr(dt.Rows(0).Item(My.Resources.Resource600.igw))
            'スタイル
            cbbx_style.SelectedIndex = CInt(value.Substring(0, 1))
            'お顔チェックボックス
            cbx_face.Checked = (CInt(value.Substring(1, 1)) = 1)
        End If
    End Sub

    ''' <summary>フォームが開いた時にダミーボタンへフォーカスを移す</summary>
    Private Sub FormBloodPrtSetting_Shown(ByVal sender As System.Object, _
                                          ByVal e As System.EventArgs) Handles Me.Shown
        btn_dummy.Focus()
    End Sub

    ''' <summary>OKボタン押下処理</summary>
    Private Sub btn_ok_Click(ByVal sender As System.Object, _
                             ByVal e As System.EventArgs) Handles btn_ok.Click
        ' Button2 (No) is the default, so pressing Enter declines the save.
        If MessageBox.Show(My.Resources.Resource600.igx, _
                           My.Resources.Resource600.bck, _
                           MessageBoxButtons.YesNo, _
                           MessageBoxIcon.Information, _
                           MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
            'SQL発行
            Using cn As SqlConnection = New SqlConnection(ClsConst.CONN_STR_1)
                cn.Open()
                Dim cmdW As SqlCommand = cn.CreateCommand()
                cmdW.Transaction = cn.BeginTransaction()
                Try
                    cmdW.CommandText = SQL_W()
                    cmdW.ExecuteNonQuery()
                    cmdW.Transaction.Commit()
                Catch ex As Exception
                    ' On failure the update is rolled back and the error is shown. Returning
                    ' before DialogResult is set keeps the form open.
                    cmdW.Transaction.Rollback()
                    cn.Close()
                    MessageBox.Show(ex.Message)
                    Return
                End Try
                cn.Close()
            End Using
            ' This is reached only after a successful commit, and setting it closes the modal
            ' form.
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub

    ''' <summary>キャンセルボタン押下処理</summary>
    Private Sub btn_cancel_Click(ByVal sender As System.Object, _
                                 ByVal e As System.EventArgs) Handles btn_cancel.Click
        '処理なし
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    ''' <summary>データを設定へ永続化するSQL生成</summary>
    Private Function SQL_W() As String
        Dim sb As StringBuilder = New StringBuilder
        sb.Append(My.Resources.Resource600.bgc + MST_PRT_SETTING)
        ' The same column key used at load is formatted with the style index and 1 or 0. For
        ' example, index 2 with the box checked passes 2 and 1.
        sb.Append(String.Format(My.Resources.Resource600.igv, _
                                My.Resources.Resource600.igw, _
                                cbbx_style.SelectedIndex, If(cbx_face.Checked, 1, 0)))
        sb.Append(My.Resources.Resource600.bcv)
        Return sb.ToString()
    End Function
#End Region


End Class
