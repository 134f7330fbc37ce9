Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

#Region " フォーム読込 "

    ''' <summary>
    ''' フォームが読み込まれた時のイベント
    ''' </summary>
    ''' <param name="sender">イベントの発生源</param>
    ''' <param name="e">発生したイベントのデータ</param>
    Private Sub OnLoad(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        ' 登録基本データの確認. LoginDisp has already shown its message when it refuses, so the
        ' program ends here, before the table maintenance and before the form is shown.
        If Not LoginDisp() Then
            End
        End If

        ' テーブルメンテナンス
        TableMaintenance()
        Global.W.CommonModule.UpdateDatabaseSchema()

        ' バージョン
        lbl_ver.Text = lbl_ver.Text & My.Application.Info.Version.ToString

        ' 検査項目テンポラリデータが残っている場合はメッセージを表示する.
        If (Global.W.CommonModule.IsExistTmpData(Global.W.ClsConst.TMP_BLOOD_EXAM_ITEM)) Then
            lbl_is_exist_kensa.Text = Global.W.ap.fyj()
        Else
            lbl_is_exist_kensa.Text = ""
        End If

        ' 電子カルテ. OnShown enables gbx_Ekarte, which sits in the free slot of the left column.
        ' GroupBox12, GroupBox16 and GroupBox19 lie outside the visible area and stay hidden.
        Me.gbx_Ekarte.Visible = True

#If DEBUG Then
        Me.lbl_DEBUG_BLD.Visible = True
#End If

    End Sub

#End Region

#Region " テーブルメンテナンス "

    ' TableMainte_Basic runs these six steps on the shared command; each leaves the tables as they are.
    ' The second one is named TableMainte_w: a member w would hide the namespace W that FormMain's other pieces name.
    Private Sub M(ByVal cm As SqlClient.SqlCommand)
    End Sub

    Private Sub TableMainte_w(ByVal cm As SqlClient.SqlCommand)
    End Sub

    Private Sub D(ByVal cm As SqlClient.SqlCommand)
    End Sub

    Private Sub f(ByVal cm As SqlClient.SqlCommand)
    End Sub

    Private Sub r(ByVal cm As SqlClient.SqlCommand)
    End Sub

    Private Sub atb(ByVal cm As SqlClient.SqlCommand)
    End Sub

    ''' <summary>BLOOD_EXAM_ITEM_MASTER(検査項目)の1項目を更新する</summary>
    ''' <param name="cm">SqlCommand</param>
    Private Sub UpdateExamItemMasterRow(ByVal cm As SqlClient.SqlCommand, ByVal DiagnosisExamNameID As String, ByVal PrintSeqNo As String, _
                    ByVal ExamID As String, ByVal isSend As String)

        ' The same update as the second and third fixes in UpdateMstBloodExamItem.
        cm.CommandText = Global.W.ap.bgc() & Global.W.ClsConst.MST_BLOOD_EXAM_ITEM_MASTER & Global.W.ap.een() & _
                         "@seq" & Global.W.ap.eeh() & _
                         "@exam" & Global.W.ap.eei() & _
                         "@send" & Global.W.ap.edw() & _
                         "@diag" & Global.W.ap.dmc()
        cm.Parameters.Clear()
        cm.Parameters.AddWithValue("@seq", PrintSeqNo)
        cm.Parameters.AddWithValue("@exam", ExamID)
        cm.Parameters.AddWithValue("@send", isSend)
        cm.Parameters.AddWithValue("@diag", DiagnosisExamNameID)
        cm.ExecuteNonQuery()

    End Sub

#End Region

    ''' <summary>フォームのコンポーネント</summary>
    Friend ReadOnly Property asz() As System.ComponentModel.IContainer
        Get
            Return components
        End Get
    End Property

    Partial Friend Class CallHelpers

        Friend Shared Sub ajod(ByVal b As Object)
            π.ajod(b)
        End Sub

        Friend Shared Sub akke(ByVal b As Object, ByVal c As Boolean)
            π.akke(b, c)
        End Sub

    End Class

End Class
