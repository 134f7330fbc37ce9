' Main menu form. Most buttons open a modal dialog owned by this form. When the dialog returns OK,
' many handlers remove cached master files through CommonModule.DeleteMstFile and then show a
' notice. Every activation re-reads whether temporary fee data exists and refreshes the
' password-state label. The fee button uses that temporary data to choose between resuming and
' starting fresh. Two database routines stand apart: LoginDisp validates a four-field pack read
' from the system master, and TableMaintenance runs a fixed sequence of maintenance steps over two
' connection strings.
Option Explicit On

Imports System.Text
Imports W
Imports ValdaVik.FormRyokin

Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Scale applied to the home button image rectangle. At 1 a 32x32 image gives a 32x32 rectangle
    ''' at (7, 8). Because it is Shared ReadOnly, every handler in this form draws at the same size.
    ''' </summary>
    Public Shared ReadOnly APPSIZE As Single = 1

#Region " コンストラクタ "
    Public Sub New()

        ' Must run before any handler fires, because the Handles clauses below refer to controls
        ' this call creates.
        Me.InitializeComponent()

    End Sub
#End Region

#Region " フォーム内関数 "

    ''' <summary>
    ''' フォームがアクティブになった時のイベント
    ''' </summary>
    ''' <param name="sender">イベントの発生源</param>
    ''' <param name="e">発生したイベントのデータ</param>
    Private Sub OnActivated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Activated

        ' 料金テンポラリデータが残っている場合はメッセージを表示する.
        If (Global.W.CommonModule.IsExistTmpData(ClsConst.TMP_RYOKIN)) Then
            ' Activated fires on every return from a modal dialog as well as on first display, so
            ' this label follows the temporary fee data after each dialog closes.
            lbl_is_exist_ryokin.Text = ap.ejg
        Else
            lbl_is_exist_ryokin.Text = ""
        End If
        ' Refreshed on every activation, so whatever GetConvPw returns after a password dialog
        ' closes shows without reopening the menu.
        lbl_security_pw_state.Text = Global.W.CommonModule.GetConvPw()
    End Sub

    ''' <summary>
    ''' 初期表示された直後のイベント
    ''' </summary>
    ''' <param name="sender">イベントの発生源</param>
    ''' <param name="e">発生したイベントのデータ</param>
    Private Sub OnShown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown

        Dim img As Bitmap = My.Resources.Resources.img_home
        Dim rectf As RectangleF = New RectangleF(New PointF(7, 8), New SizeF(img.Width * APPSIZE, img.Height * APPSIZE))
        ' The first paint of the home button happens only once the form is visible. Later repaints
        ' come from the MouseMove and MouseLeave handlers with the same rectangle and colour pair.
        Global.W.CommonModule.drawimggradbtn(btn_home, img, rectf, ClsConst.colorsHomeBtnNormal, ClsConst.colorsHomeBtnOnMouse)
        ' The group box is enabled only after the button is painted, at the end of the first
        ' display.
        Me.gbx_Ekarte.Enabled = True
        ' Focus is parked on btn_dummy instead of staying on the first control in tab order.
        btn_dummy.Focus()

    End Sub

    ''' <summary>
    ''' [HOME]ボタン
    ''' </summary>
    ''' <param name="sender">イベントの発生源</param>
    ''' <param name="e">発生したイベントのデータ</param>
    Private Sub btn_home_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_home.Click
        ' Closes the menu form. No save or cleanup step runs here before closing.
        Me.Close()

    End Sub

    ''' <summary>
    ''' Redraws with the same arguments as OnShown. The button comes from sender, so CType throws
    ''' InvalidCastException if this handler is ever attached to a control that is not a Button.
    ''' </summary>
    Private Sub btn_home_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_home.MouseLeave

        Dim img As Bitmap = My.Resources.Resources.img_home
        Dim rectf As RectangleF = New RectangleF(New PointF(7, 8), New SizeF(img.Width * APPSIZE, img.Height * APPSIZE))
        Global.W.CommonModule.drawimggradbtn(CType(sender, Button), img, rectf, ClsConst.colorsHomeBtnNormal, ClsConst.colorsHomeBtnOnMouse)

    End Sub
    ''' <summary>
    ''' MouseMove fires repeatedly while the pointer moves, so the button is redrawn on each move.
    ''' Both colour sets are passed every time, and any hover difference is left to drawimggradbtn.
    ''' </summary>
    Private Sub btn_home_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btn_home.MouseMove

        Dim img As Bitmap = My.Resources.Resources.img_home
        ' Point(7, 8) widens to the same PointF used by the other two home-button handlers.
        Dim rectf As RectangleF = New RectangleF(New Point(7, 8), New SizeF(img.Width * APPSIZE, img.Height * APPSIZE))
        Global.W.CommonModule.drawimggradbtn(CType(sender, Button), img, rectf, ClsConst.colorsHomeBtnNormal, ClsConst.colorsHomeBtnOnMouse)

    End Sub

#End Region

#Region "マスタ登録"
    ''' <summary>
    ''' 医療機関
    ''' </summary>
    Private Sub btn_Master1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_clinic_data.Click
        ' The DeleteMstFile call and the notice run only when the dialog returns OK. Cancel leaves
        ' everything as it was.
        If (New FormClinicData).ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            ' 医療機関マスタの更新に伴う更新処理
            Global.W.CommonModule.DeleteMstFile(ClsConst.MST_CLINIC)

            ' メッセージ
            Global.W.CommonModule.ShowNotice(ap.eiy, Me)
        End If
    End Sub

    ''' <summary>
    ''' 獣医師・スタッフ
    ''' </summary>
    Private Sub btn_Master2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_clinic_vet_staff.Click
        ' Same pattern as the clinic button: on OK only the staff master file is removed, then a
        ' notice is shown.
        If (New FormVetStaff).ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            ' 獣医師マスタの更新に伴う更新処理
            Global.W.CommonModule.DeleteMstFile(ClsConst.MST_STAFF)

            ' メッセージ
            Global.W.CommonModule.ShowNotice(ap.eix, Me)
        End If
    End Sub

    ''' <summary>
    ''' 顧客連番
    ''' </summary>
    Private Sub btn_Master3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cust_auto_no.Click
        ' On OK only a notice is shown. No master file is removed for numbering changes.
        If (New FormCustNumbering).ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            ' メッセージ
            Global.W.CommonModule.ShowNotice(ap.eiw, Me)
        End If
    End Sub

    ''' <summary>
    ''' 顧客設定
    ''' </summary>
    Private Sub btn_Master4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cust_setting.Click
        ' The dialog result is ignored, so no notice or file removal follows this dialog.
        Dim form_new As New FormCustSetting
        form_new.ShowDialog(Me)
    End Sub

    ''' <summary>
    ''' 動物種類
    ''' </summary>
    Private Sub btn_Pet1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_pet_kind.Click
        ' Cancel or any non-OK result leaves all five pet master files in place.
        If (New FormPetKind).ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            '動物マスタ更新による更新削除
            Global.W.CommonModule.DeleteMstFile(ClsConst.MST_PET_KIND)
            ' Besides the kind master, four more files are removed on OK: breed, hair colour,
            ' character and build.
            Global.W.CommonModule.DeleteMstFile(ClsConst.MST_PET_BREED)
            Global.W.CommonModule.DeleteMstFile(ClsConst.MST_PET_HAIR_COLOR)
            Global.W.CommonModule.DeleteMstFile(ClsConst.MST_PET_CHARACTER)
            Global.W.CommonModule.DeleteMstFile(ClsConst.MST_PET_BUILD)

            ' メッセージ
            Global.W.CommonModule.ShowNotice(ap.eiv, Me)
        End If
    End Sub

    ''' <summary>
    ''' 動物共通
    ''' </summary>
    Private Sub btn_Pet2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_pet_etc.Click
        If (New FormPetCommon).ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            '食種、飼料、好物
            Global.W.CommonModule.DeleteMstFile(ClsConst.MST_PET_DIETARY)
            ' Together with the dietary file, the feedlot and like-food master files are removed,
            ' three in total for this dialog.
            Global.W.CommonModule.DeleteMstFile(ClsConst.MST_PET_FEEDLOT)
            Global.W.CommonModule.DeleteMstFile(ClsConst.MST_PET_LIKEFOOD)

            ' メッセージ
            Global.W.CommonModule.ShowNotice(ap.eiu, Me)
        End If
    End Sub

    ''' <summary>
    ''' 来院種別
    ''' </summary>
    Private Sub btn_Pet3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_visit_type.Click

        ' FormInput is the visit type dialog. On OK only a notice follows.
        If (New FormInput).ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            ' メッセージ
            Global.W.CommonModule.ShowNotice(ap.eit, Me)
        End If
    End Sub

#End Region
#Region "【ステップ4】予約・処置"
    ''' <summary>
    ''' [予約]ボタン
    ''' </summary>
    Private Sub btn_YoyakuShochi1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_reserve.Click
        ' 予約台帳を開く
        Dim form_new As New FormReserve
        ' The reserve ledger's result is ignored, so returning from it shows no notice.
        form_new.ShowDialog(Me)
    End Sub

    ''' <summary>
    ''' [ワクチン接種]ボタン
    ''' </summary>
    Private Sub btn_YoyakuShochi2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_pvnt_vac.Click
        ' 予防接種台帳を開く
        Dim form_new As New FormPvntVaccine
        ' Result ignored, like the reserve ledger.
        form_new.ShowDialog(Me)
    End Sub

    ''' <summary>
    ''' フィラリア予防
    ''' </summary>
    Private Sub btn_YoyakuShochi3_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_pvnt_fila.Click
        ' フィラリア台帳を開く
        Dim form_new As New FormPvntFilaria
        ' Result ignored, like the reserve ledger.
        form_new.ShowDialog(Me)
    End Sub

    ''' <summary>
    ''' ノミ,ダニ予防
    ''' </summary>
    Private Sub btn_YoyakuShochi4_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_pvnt_nomi.Click
        ' ノミダニ台帳を開く
        If (New FormPvntNomi).ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            ' On OK a notice is shown, but no master file is removed.
            Global.W.CommonModule.ShowNotice(ap.eis, Me)
        End If
    End Sub

    ''' <summary>
    ''' その他検診
    ''' </summary>
    Private Sub btn_YoyakuShochi5_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_pvnt_kyoken.Click
        ' The only dialog here wrapped in Using, so it is disposed as soon as ShowDialog returns.
        Using form_new As New FormPvntKyoken
            form_new.ShowDialog(Me)
        End Using
    End Sub

    ''' <summary>
    ''' 予防手帳印刷設定
    ''' </summary>
    Private Sub btn_YoyakuShochi6_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_pvnt_prtsetting.Click
        Dim form_new As New FormPvntPrtSetting
        ' Result ignored.
        form_new.ShowDialog(Me)
    End Sub
#End Region
#Region "【ステップ5】料金・売上管理"
    ''' <summary>
    ''' [料金]ボタン
    ''' </summary>
    Private Sub btn_RyokinUriage1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_spec_ryokin.Click
        ' Clears any notice left from an earlier action before the temporary data prompt can
        ' appear.
        Global.W.CommonModule.EraseNotice()

        ' 料金テンポラリデータの存在を確認する
        Dim IsUpdateStart As Boolean = False
        ' Read once and handed to both DialogRyokinTemp and the resuming FormRyokin constructor.
        ' An absent registry value yields "".
        Dim b_pas As String = Global.W.CommonModule.GetRegValue_System(ClsConst.REG_NAME_RYOKIN_TEMP_UPDATE, "")
        If (Global.W.CommonModule.IsExistTmpData(ClsConst.TMP_RYOKIN)) Then
            ' Shown without an owner, unlike the other dialogs. Yes resumes the temporary data and
            ' No starts fresh. Any other result, such as closing the prompt, leaves the handler
            ' without opening the fee screen.
            Select Case New DialogRyokinTemp(b_pas).ShowDialog
                Case Windows.Forms.DialogResult.Yes
                    IsUpdateStart = True

                Case Windows.Forms.DialogResult.No
                    IsUpdateStart = False

                Case Else
                    Exit Sub
            End Select
        End If

        ' 料金画面を開く
        Dim form_new As FormRyokin
        ' When no temporary data exists the prompt is skipped, IsUpdateStart stays False, and the
        ' parameterless constructor is used.
        If (IsUpdateStart) Then
            form_new = New FormRyokin(IsUpdateStart, b_pas)
        Else
            form_new = New FormRyokin
        End If
        ' Result is the enum imported from FormRyokin. OK clears the leftover label at once.
        ' Suspend only shows a different notice, and the label is set again by the next Activated
        ' check.
        Select Case form_new.ShowDialog(Me)
            Case Result.OK
                Global.W.CommonModule.ShowNotice(ap.eiq, Me)
                lbl_is_exist_ryokin.Text = ""
            Case Result.Suspend
                Global.W.CommonModule.ShowNotice(ap.eir, Me)
        End Select
    End Sub

    ''' <summary>
    ''' 料金設定
    ''' </summary>
    Private Sub btn_RyokinUriage2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_spec_ryokin_set.Click
        ' On OK a notice is shown, but no master file is removed.
        If (New FormSetRyokin).ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            ' メッセージ
            Global.W.CommonModule.ShowNotice(ap.eip, Me)
        End If
    End Sub


#End Region
#Region "【ステップ6】処置記録"
    ''' <summary>
    ''' 診察記録
    ''' </summary>
    Private Sub btn_ShochiKiroku1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_spec_consult.Click
        ' 診察記録登録台帳を開く
        Dim form_new As New FormSpecDiagnosis
        ' Result ignored, as for the other two record screens in this step.
        form_new.ShowDialog(Me)
    End Sub

    ''' <summary>
    ''' その他
    ''' </summary>
    Private Sub btn_ShochiKiroku2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_spec_etc.Click
        ' その他処置記録登録台帳を開く
        Dim form_new As New FormSpecEtc
        form_new.ShowDialog(Me)
    End Sub

    ''' <summary>
    ''' 記録印刷設定
    ''' </summary>
    Private Sub btn_ShochiKiroku3_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_spec_prtsetting.Click
        Dim form_new As New FormSpecPrtSetting
        form_new.ShowDialog(Me)
    End Sub

#End Region
#Region "【ステップ7】検査結果"

    ''' <summary>
    ''' 血液検査
    ''' </summary>
    ''' <param name="sender">イベントの発生源</param>
    ''' <param name="e">発生したイベントのデータ</param>
    Private Sub btn_KenshaKekka1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_blood_typical.Click
        ' The blood exam screen's result is ignored, so no notice follows.
        Dim form_new As New FormBloodExamTypical
        form_new.ShowDialog(Me)
    End Sub

    ''' <summary>
    ''' 検査結果評価・所見
    ''' </summary>
    ''' <param name="sender">イベントの発生源</param>
    ''' <param name="e">発生したイベントのデータ</param>
    Private Sub btn_KenshaKekka2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_blood_eval.Click
        ' Both the evaluation and finding master files are removed, in that order, only on OK.
        If (New FormBloodEval).ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            '血液検査評価マスタの更新に伴う削除処理
            Global.W.CommonModule.DeleteMstFile(ClsConst.MST_BLOOD_EXAM_EVAL)
            '血液検査所見マスタの更新に伴う削除処理
            Global.W.CommonModule.DeleteMstFile(ClsConst.MST_BLOOD_EXAM_FINDING)

            ' メッセージ
            Global.W.CommonModule.ShowNotice(ap.eio, Me)
        End If
    End Sub

    ''' <summary>
    ''' 結果記録出力設定
    ''' </summary>
    ''' <param name="sender">イベントの発生源</param>
    ''' <param name="e">発生したイベントのデータ</param>
    Private Sub btn_KenshaKekka3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_blood_prtsetting.Click
        ' Removes only MST_PRT_SETTING. FormDmLabel removes only MST_PRT_POS, and FormDmPostCard
        ' removes both.
        If (New FormBloodPrtSetting).ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            '印刷位置設定マスタの更新に伴う更新処理
            Global.W.CommonModule.DeleteMstFile(ClsConst.MST_PRT_SETTING)

            ' メッセージ
            Global.W.CommonModule.ShowNotice(ap.ein, Me)
        End If
    End Sub

#End Region
#Region "【ステップ8】連絡・告知"
    ''' <summary>
    ''' DMコメント
    ''' </summary>
    Private Sub btn_RenrakuKokuchi1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_dm_co.Click
        ' On OK only a notice is shown.
        If (New FormDmComment).ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            ' メッセージ
            Global.W.CommonModule.ShowNotice(ap.eim, Me)
        End If
    End Sub

    ''' <summary>
    ''' DMラベル
    ''' </summary>
    Private Sub btn_RenrakuKokuchi2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_dm_label.Click
        ' Removes only MST_PRT_POS, unlike the postcard dialog, which also removes
        ' MST_PRT_SETTING.
        If (New FormDmLabel).ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            '機能別の印刷位置設定マスタの更新に伴う更新処理
            Global.W.CommonModule.DeleteMstFile(ClsConst.MST_PRT_POS)

            ' メッセージ
            Global.W.CommonModule.ShowNotice(ap.eil, Me)
        End If
    End Sub

    ''' <summary>
    ''' DMハガキ
    ''' </summary>
    Private Sub btn_RenrakuKokuchi3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_dm_postcard.Click
        ' The postcard dialog clears both print-related master files, MST_PRT_SETTING first and
        ' then MST_PRT_POS.
        If (New FormDmPostCard).ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            '印刷位置設定マスタの更新に伴う更新処理
            Global.W.CommonModule.DeleteMstFile(ClsConst.MST_PRT_SETTING)
            '機能別の印刷位置設定マスタの更新に伴う更新処理
            Global.W.CommonModule.DeleteMstFile(ClsConst.MST_PRT_POS)

            ' メッセージ
            Global.W.CommonModule.ShowNotice(ap.eik, Me)
        End If
    End Sub

#End Region
#Region "【ステップ9】その他"
    ''' <summary>
    ''' 挿入句
    ''' </summary>
    Private Sub btn_Etc1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ins.Click
        Dim form_new As New FormIns
        ' Result ignored.
        form_new.ShowDialog(Me)
    End Sub

    ''' <summary>
    ''' 画像図案
    ''' </summary>
    Private Sub btn_Etc2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_img_category.Click
        ' On OK only a notice is shown. The same holds for the movie path, taboo and user flag
        ' dialogs that follow.
        If (New FormImgCategory).ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            ' メッセージ
            Global.W.CommonModule.ShowNotice(ap.eij, Me)
        End If
    End Sub

    ''' <summary>
    ''' 動画
    ''' </summary>
    Private Sub btn_Etc3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_move_path.Click
        If (New FormMoviePath).ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            ' メッセージ
            Global.W.CommonModule.ShowNotice(ap.eii, Me)
        End If
    End Sub

    ''' <summary>
    ''' 禁止・注意事項
    ''' </summary>
    Private Sub btn_Etc4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_taboo.Click
        If (New FormTaboo).ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            ' メッセージ
            Global.W.CommonModule.ShowNotice(ap.eih, Me)
        End If
    End Sub

    ''' <summary>
    ''' フラグ一括更新
    ''' </summary>
    Private Sub btn_Etc5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_userflag.Click
        If (New FormUserFlag).ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            ' メッセージ
            Global.W.CommonModule.ShowNotice(ap.eig, Me)
        End If
    End Sub

    ''' <summary>
    ''' その他
    ''' </summary>
    Private Sub btn_Etc6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_etc.Click
        Dim form_new As New FormEtc
        ' Result ignored.
        form_new.ShowDialog(Me)
    End Sub

    ''' <summary>
    ''' 番号表示画面を開く
    ''' </summary>
    Private Sub btn_Etc7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_number_display.Click
        ' Clears any earlier notice before the dialog opens, so a notice shown after OK is the
        ' only one visible.
        Global.W.CommonModule.EraseNotice()

        If (New FormNumberDisplay).ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            ' メッセージ
            Global.W.CommonModule.ShowNotice(ap.eif, Me)
        End If
    End Sub

    ''' <summary>
    ''' 再交付カードの作成
    ''' </summary>
    Private Sub btn_rewrite_card_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_rewrite.Click

        '「プリンタ」の登録情報 チェック
        Dim prt_name As String = Global.W.CommonModule.GetRegValue(ap.ehy, ap.ehz, "")
        ' The default "" means a missing registry value is treated the same as an empty one.
        ' Either way the handler stops before the dialog opens.
        If (prt_name = "") Then
            MessageBox.Show(ap.eia, ap.eib, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        '「カードプリンタの選択」の登録情報 チェック
        Dim card_prt_name As String = Global.W.CommonModule.CardPrinterName
        ' The second check uses the same message pair as the mismatch check below, so the two
        ' cases look identical to the user.
        If (card_prt_name = "") Then

            MessageBox.Show(ap.eic, ap.eid, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        Dim card_prt_tmp As String
        ' The registered printer must equal ap.bhs followed by the card printer name. For a card
        ' printer name "X", prt_name must be exactly ap.bhs & "X", or the handler stops.
        card_prt_tmp = ap.bhs & card_prt_name
        If prt_name <> card_prt_tmp Then
            MessageBox.Show(ap.eic, ap.eid, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        ' The two DeleteMstFile calls run only on OK, and ad.f is handled before ad.r.
        If (New FormRewriteCard).ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            Global.W.CommonModule.DeleteMstFile(ad.f)
            Global.W.CommonModule.DeleteMstFile(ad.r)

            Global.W.CommonModule.ShowNotice(ap.eie, Me)
        End If
    End Sub

    Private Sub btn_hosp_card_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_hospcard.Click

        ' On OK only a notice is shown.
        If (New FormHospCard).ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            ' メッセージ
            Global.W.CommonModule.ShowNotice(ap.ehx, Me)
        End If

    End Sub

    ''' <summary>
    ''' システムパスワードの設定
    ''' </summary>
    Private Sub btn_general_pw_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_security_pw.Click, btn_general_pw.Click

        ' Both btn_security_pw and btn_general_pw open this same dialog. When it closes, the
        ' Activated handler refreshes lbl_security_pw_state.
        If (New FormGeneralPw).ShowDialog(Me) = Windows.Forms.DialogResult.OK Then

            ' メッセージ
            Global.W.CommonModule.ShowNotice(ap.ehw, Me)
        End If
    End Sub

    ''' <summary>
    ''' 金庫
    ''' </summary>
    Private Sub btn_etc8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cash_drawer.Click
        Global.W.CommonModule.EraseNotice()

        ' EraseNotice runs first, so after OK only this dialog's notice remains.
        If (New FormCashDrawer).ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            ' メッセージ
            Global.W.CommonModule.ShowNotice(ap.ehv, Me)
        End If

    End Sub

    ''' <summary>
    ''' 用字・用語台帳
    ''' </summary>
    Private Sub btn_etc9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ekarte_med_term.Click
        ' Kept in a variable rather than created inline, because isTempSaved is read after
        ' ShowDialog returns.
        Dim form_new As New FormEkarteMedicalTerm
        If (form_new.ShowDialog(Me) = Windows.Forms.DialogResult.OK) Then
            ' After OK, the notice text depends on the form's isTempSaved flag.
            If (form_new.isTempSaved) Then
                Global.W.CommonModule.ShowNotice(ap.eht, Me)
            Else
                Global.W.CommonModule.ShowNotice(ap.ehu, Me)
            End If
        End If
    End Sub

    ''' <summary>
    ''' 用法台帳
    ''' </summary>
    Private Sub btn_etc10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ekarte_prescription.Click
        ' Kept in a variable so ap_return_to_previous_form can be read once the dialog has closed.
        Dim form_new As New FormEkartePrescription
        If (form_new.ShowDialog(Me) = Windows.Forms.DialogResult.OK) Then
            ' After OK, the notice text depends on the form's ap_return_to_previous_form flag.
            If (form_new.ap_return_to_previous_form) Then
                Global.W.CommonModule.ShowNotice(ap.ehr, Me)
            Else
                Global.W.CommonModule.ShowNotice(ap.ehs, Me)
            End If
        End If
    End Sub

    ''' <summary>
    ''' 定型文
    ''' </summary>
    Private Sub btn_etc11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ekarte_inquiry_tpl.Click
        ' 定型文呼出ダイアログを開く
        Dim diag_new As New DialogEkarteInquiryTpl
        ' The dialog result is ignored.
        diag_new.ShowDialog(Me)
    End Sub

#End Region
#Region "トランザクション関連"

    ''' <summary>
    ''' ログイン時のデータ表示を行うための初期処理を行う
    ''' </summary>
    ''' <returns>True:正常 / False:異常</returns>
    Private Function LoginDisp() As Boolean

        ' Stays False unless field 1 passes the final comparison. The early Returns also give
        ' False.
        Dim ret As Boolean = False

        Try
            ' 登録基本データパック 取得
            Dim regdata As String = ""
            ' The connection is disposed before any parsing or message box, so no database
            ' connection stays open while the user reads a message.
            Using cn As New SqlClient.SqlConnection(ClsConst.CONN_STR_2)
                cn.Open()
                Dim cm As SqlClient.SqlCommand = cn.CreateCommand
                cm.CommandText = ap.ehh & ClsConst.MST_SYSTEM & ap.bcv
                ' With no row, ExecuteScalar returns Nothing, and CStr(Nothing) compares equal to
                ' "" in the check below. A DBNull value makes CStr throw, and the Catch reports it
                ' instead.
                regdata = CStr(cm.ExecuteScalar())
            End Using
            If (regdata = "") Then
                MessageBox.Show(ap.ehi, ap.ehj, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If

            ' データ分割
            Dim aryRegdata As String() = Split(regdata, ap.ehk)
            If (aryRegdata.Length <> 4 OrElse Not IsNumeric(aryRegdata(1))) Then
                MessageBox.Show(ap.ehl & regdata, ap.ehm, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If

            ' データフォーマット化
            Dim regpack As String = aryRegdata(0) & ap.ehk & _
                                    aryRegdata(1) & ap.ehk & _
                                    aryRegdata(2) & ap.dcf & _
                                    aryRegdata(3) & ap.biq

            ' Success means field 1 differs from ap.bhr. An equal value shows an information
            ' message and returns False.
            If (aryRegdata(1) <> ap.bhr) Then
                ret = True
            Else
                MessageBox.Show(ap.ehn & regpack & ap.eho, ap.ehp, MessageBoxButtons.OK, MessageBoxIcon.Information)
                ret = False
            End If

        Catch ex As Exception ' 異常終了

            ' Any failure, including a conversion of a DBNull scalar, ends here. The message is
            ' prefixed with ap.ehq and False is returned.
            MessageBox.Show(ap.ehq & ex.Message, ap.ben, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ret = False
        End Try

        Return ret
    End Function

    ''' <summary>
    ''' テーブルメンテナンス処理
    ''' </summary>
    Private Sub TableMaintenance()

        ' Only the Basic, reserve label, AddExam, UpdateExamNode and AddExamRange steps use this connection
        ' on ClsConst.CONN_STR_2. The filaria and blood exam steps open their own connections on
        ' ClsConst.CONN_STR_1.
        Using cn_main As New SqlClient.SqlConnection(ClsConst.CONN_STR_2)

            ' This Try covers every step, so the first exception that reaches it skips all
            ' remaining steps.
            Try

                cn_main.Open()

                ' One command object is shared by TableMainte_Basic, the reserve label step,
                ' AddExam, UpdateExamNode and AddExamRange, each setting CommandText before use.
                Dim cm As SqlClient.SqlCommand = cn_main.CreateCommand

                ' TableMainte_MST_RESERVE_LABEL and TableMainte_PVNT_FILARIA rethrow their errors
                ' to the Catch below. TableMainte_BLOOD_EXAM_NAME and TableMainte_BLOOD_EXAM_ITEM
                ' catch everything themselves, so their failures never stop the later steps.
                TableMainte_Basic(cm)

                '予約ラベル
                TableMainte_MST_RESERVE_LABEL(cm)

                'フィラリア
                TableMainte_PVNT_FILARIA()

                '検査値計測項目マスタ
                TableMainte_BLOOD_EXAM_NAME()

                ' Runs after the exam name step and before the exam item step. Moving it changes
                ' what state the later steps find.
                AddExam(cm)

                '検査項目マスタ
                TableMainte_BLOOD_EXAM_ITEM()

                UpdateExamNode(cm)

                AddExamRange(cm)

            Catch ex As Exception

                ' Only the generic message ap.ehg is shown, with no detail from ex. Exit Sub still
                ' disposes cn_main through the enclosing Using.
                MessageBox.Show(ap.ehg, ap.ben, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End Try
        End Using

    End Sub

    ''' <summary>コマンドを共有するテーブルメンテナンス</summary>
    ''' <param name="cm">SqlCommand</param>
    Private Sub TableMainte_Basic(ByVal cm As SqlClient.SqlCommand)

        ' The six steps run in this fixed order on the one command passed in. None of them opens
        ' its own connection here.
        M(cm)
        TableMainte_w(cm)
        D(cm)
        f(cm)
        r(cm)
        atb(cm)

    End Sub

    ''' <summary>予約ラベルマスタのメンテナンス</summary>
    ''' <param name="cm">SqlCommand</param>
    Private Sub TableMainte_MST_RESERVE_LABEL(ByVal cm As SqlClient.SqlCommand)

        Try
            ' The insert below runs only while this scalar equals 0, so repeated maintenance runs
            ' do not add the rows a second time.
            cm.CommandText = ap.bfw & ClsConst.MST_RESERVE_LABEL & ap.efs
            If (cm.ExecuteScalar() = 0) Then
                ' The statement text is built from fixed pieces in this order, with ap.bhr placed
                ' between ap.bcq and ap.efx.
                Dim sql_insert As New StringBuilder
                sql_insert.Append(ap.bcn & ClsConst.MST_RESERVE_LABEL)
                sql_insert.Append(ap.eft)
                sql_insert.Append(ap.efu)
                sql_insert.Append(ap.efv)
                sql_insert.Append(ap.efw)
                sql_insert.Append(ap.bcq)
                sql_insert.Append(ap.bhr)
                sql_insert.Append(ap.efx)
                sql_insert.Append(ap.efy)
                sql_insert.Append(ap.efz)
                sql_insert.Append(ap.bct)
                cm.CommandText = sql_insert.ToString
                cm.ExecuteNonQuery()
            End If

        Catch ex As Exception
            ' Only the message is kept, so TableMaintenance's Catch sees a plain Exception without
            ' the original type or stack trace.
            Throw New Exception(ex.Message)
        End Try

    End Sub

    ''' <summary>フィラリアマスタのメンテナンス</summary>
    Private Sub TableMainte_PVNT_FILARIA()

        Try
            Dim sqltext As String = ap.bcw & ClsConst.MST_PVNT_FILARIA & ap.efp

            Dim dt_By_PvntFilariaRegDT As DataTable = New DataTable
            ' The adapter opens and closes its own CONN_STR_1 connection for Fill. This step never
            ' uses the command from TableMaintenance.
            Using da_By_PvntFilariaRegDA As New SqlClient.SqlDataAdapter(sqltext, ClsConst.CONN_STR_1)
                da_By_PvntFilariaRegDA.Fill(dt_By_PvntFilariaRegDT)
            End Using
            ' An empty result sends no statement and opens no second connection.
            If (dt_By_PvntFilariaRegDT.Rows.Count > 0) Then
                Dim sbSQLBy_PvntFilaria As New StringBuilder
                ' One line per row, all sent in a single batch. CInt then CStr normalises the key,
                ' so 12.0 becomes "12". A DBNull key makes CInt throw, and that error is rethrown.
                For Each row As DataRow In dt_By_PvntFilariaRegDT.Rows
                    sbSQLBy_PvntFilaria.AppendLine(ap.bgc & ClsConst.MST_PVNT_FILARIA & ap.efq & _
                                                   CStr(CInt(row.Item(ap.efr))) & _
                                                   ap.bcv)
                Next

                Using conn As New SqlClient.SqlConnection(ClsConst.CONN_STR_1)
                    conn.Open()
                    Dim cm As SqlClient.SqlCommand = conn.CreateCommand
                    ' A failure in any statement of the batch surfaces as one exception, which is
                    ' rethrown to TableMaintenance.
                    cm.CommandText = sbSQLBy_PvntFilaria.ToString
                    cm.ExecuteNonQuery()
                End Using
            End If

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Sub


    ''' <summary>検査項目計測項目マスタの新規登録分を繁用検査項目の計測項目マスタへ反映する</summary>
    Private Sub TableMainte_BLOOD_EXAM_NAME()

        ' Errors here are caught and dropped inside this method, so TableMaintenance continues
        ' with AddExam even when this step fails.
        Try
            Dim dt_By_NewRegBloodInspectionItemName As New DataTable
            ' The query text combines the MST_BLOOD_EXAM_NAME and MST_BLOOD_EXAM_FORMAT table
            ' names with fixed pieces, and runs on CONN_STR_1.
            Dim sqlstr As String = ap.efi & ClsConst.MST_BLOOD_EXAM_NAME & ap.efj & ClsConst.MST_BLOOD_EXAM_FORMAT & ap.efk
            Using da_By_NewRegBloodInspectionItemName As New SqlClient.SqlDataAdapter(sqlstr, ClsConst.CONN_STR_1)
                da_By_NewRegBloodInspectionItemName.Fill(dt_By_NewRegBloodInspectionItemName)
            End Using

            Dim dt_By_DiagExamNameIDs As New List(Of Integer)
            For Each dr_By_DiagExamName As DataRow In dt_By_NewRegBloodInspectionItemName.Rows
                '同期フラグが立っている場合、検査IDを格納
                If CBool(CInt(dr_By_DiagExamName.Item(ap.efl))) Then
                    dt_By_DiagExamNameIDs.Add(CInt(dr_By_DiagExamName.Item(ap.efm)))
                End If
            Next

            ' With no flagged rows, no connection is opened and nothing is written.
            If dt_By_DiagExamNameIDs.Count > 0 Then
                Dim sbByDiagExamNameIDs As New StringBuilder
                For i As Integer = 0 To dt_By_DiagExamNameIDs.Count - 1
                    ' Builds one line per collected ID, all sent together. For IDs 3 and 8 the
                    ' batch has two lines, each ending in ap.bcv.
                    sbByDiagExamNameIDs.AppendLine(ap.efn & _
                                                   ClsConst.MST_BLOOD_EXAM_NAME & _
                                                   ap.efo & _
                                                   CStr(dt_By_DiagExamNameIDs.Item(i)) & _
                                                   ap.bcv)

                Next

                Using conn As New SqlClient.SqlConnection(ClsConst.CONN_STR_1)
                    conn.Open()
                    Dim cm As SqlClient.SqlCommand = conn.CreateCommand
                    cm.CommandText = sbByDiagExamNameIDs.ToString()
                    cm.ExecuteNonQuery()
                End Using

            End If

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>検査計測マスタのメンテナンス</summary>
    Private Sub TableMainte_BLOOD_EXAM_ITEM()

        Try
            ' The three steps share one connection and command, and run in this order. An
            ' exception in UpdateMstBloodExamItem skips AddBlood and AddBloodKey, and the error is swallowed with
            ' no message.
            Using conn As New SqlClient.SqlConnection(ClsConst.CONN_STR_1)
                conn.Open()
                Dim cm As SqlClient.SqlCommand = conn.CreateCommand

                UpdateMstBloodExamItem(cm)
                AddBlood(cm)
                AddBloodKey(cm)
            End Using

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>BLOOD_EXAM_ITEM_MASTER(検査項目)テーブルのデータを補完する</summary>
    ''' <param name="cm">SqlCommand</param>
    Private Sub UpdateMstBloodExamItem(ByVal cm As SqlClient.SqlCommand)

        ' The four strings are reassigned before every statement below and never carry a value
        ' from one block into the next.
        Try
            Dim DiagnosisExamNameID As String = ""
            Dim PrintSeqNo As String = ""
            Dim ExamID As String = ""
            Dim isSend As String = ""

            cm.CommandText = ap.bfw & ClsConst.MST_BLOOD_EXAM_ITEM_MASTER & ap.eea
            ' Each of the three guarded blocks checks a scalar first and runs its statement only
            ' when that scalar is above 0. A scalar of Nothing gives CInt 0, so the block is
            ' skipped.
            If CInt(cm.ExecuteScalar()) > 0 Then
                DiagnosisExamNameID = ap.eeb
                PrintSeqNo = ap.eec
                ExamID = ap.eed
                isSend = ap.eee

                ' In this first block DiagnosisExamNameID comes first, before PrintSeqNo, ExamID
                ' and isSend. The next two blocks put it last, after ap.edw.
                cm.CommandText = ap.bgc & ClsConst.MST_BLOOD_EXAM_ITEM_MASTER & ap.eef & _
                                 DiagnosisExamNameID & ap.eeg & _
                                 PrintSeqNo & ap.eeh & _
                                 ExamID & ap.eei & _
                                 isSend & ap.eej

                cm.ExecuteNonQuery()

            End If

            cm.CommandText = ap.bfw & ClsConst.MST_BLOOD_EXAM_ITEM_MASTER & ap.eek
            If CInt(cm.ExecuteScalar()) > 0 Then

                DiagnosisExamNameID = ap.eel
                PrintSeqNo = ap.eec
                ExamID = ap.eem
                isSend = ap.eee

                ' Same layout for the second and third blocks. They differ only in the check
                ' suffix (ap.eek or ap.eeo) and the DiagnosisExamNameID value (ap.eel or ap.eep).
                ' Both use ExamID ap.eem.
                cm.CommandText = ap.bgc & ClsConst.MST_BLOOD_EXAM_ITEM_MASTER & ap.een & _
                                 PrintSeqNo & ap.eeh & _
                                 ExamID & ap.eei & _
                                 isSend & ap.edw & _
                                 DiagnosisExamNameID & ap.dmc

                cm.ExecuteNonQuery()

            End If

            cm.CommandText = ap.bfw & ClsConst.MST_BLOOD_EXAM_ITEM_MASTER & ap.eeo
            If CInt(cm.ExecuteScalar()) > 0 Then

                DiagnosisExamNameID = ap.eep
                PrintSeqNo = ap.eec
                ExamID = ap.eem
                isSend = ap.eee

                cm.CommandText = ap.bgc & ClsConst.MST_BLOOD_EXAM_ITEM_MASTER & ap.een & _
                                 PrintSeqNo & ap.eeh & _
                                 ExamID & ap.eei & _
                                 isSend & ap.edw & _
                                 DiagnosisExamNameID & ap.dmc

                cm.ExecuteNonQuery()

            End If

            ' The eight UpdateExamItemMasterRow calls always run, whatever the counts above. PrintSeqNo is ap.eec in
            ' every case, and isSend alternates between ap.eee, ap.eeu and ap.eez per call.
            DiagnosisExamNameID = ap.eeq
            PrintSeqNo = ap.eec
            ExamID = ap.eer
            isSend = ap.eee
            ' Arguments are always passed in the order command, DiagnosisExamNameID, PrintSeqNo,
            ' ExamID, isSend. The later calls reuse the same variables after reassigning all four.
            UpdateExamItemMasterRow(cm, DiagnosisExamNameID, PrintSeqNo, ExamID, isSend)

            DiagnosisExamNameID = ap.ees
            PrintSeqNo = ap.eec
            ExamID = ap.eet
            isSend = ap.eeu
            UpdateExamItemMasterRow(cm, DiagnosisExamNameID, PrintSeqNo, ExamID, isSend)

            DiagnosisExamNameID = ap.eev
            PrintSeqNo = ap.eec
            ExamID = ap.eew
            isSend = ap.eee
            UpdateExamItemMasterRow(cm, DiagnosisExamNameID, PrintSeqNo, ExamID, isSend)

            DiagnosisExamNameID = ap.eex
            PrintSeqNo = ap.eec
            ExamID = ap.eey
            isSend = ap.eez
            UpdateExamItemMasterRow(cm, DiagnosisExamNameID, PrintSeqNo, ExamID, isSend)

            DiagnosisExamNameID = ap.efa
            PrintSeqNo = ap.eec
            ExamID = ap.efb
            isSend = ap.eee
            UpdateExamItemMasterRow(cm, DiagnosisExamNameID, PrintSeqNo, ExamID, isSend)

            DiagnosisExamNameID = ap.efc
            PrintSeqNo = ap.eec
            ExamID = ap.efd
            isSend = ap.eez
            UpdateExamItemMasterRow(cm, DiagnosisExamNameID, PrintSeqNo, ExamID, isSend)

            DiagnosisExamNameID = ap.efe
            PrintSeqNo = ap.eec
            ExamID = ap.eff
            isSend = ap.eez
            UpdateExamItemMasterRow(cm, DiagnosisExamNameID, PrintSeqNo, ExamID, isSend)

            DiagnosisExamNameID = ap.efg
            PrintSeqNo = ap.eec
            ExamID = ap.efh
            isSend = ap.eee
            UpdateExamItemMasterRow(cm, DiagnosisExamNameID, PrintSeqNo, ExamID, isSend)

        Catch ex As Exception
            ' Rethrown to TableMainte_BLOOD_EXAM_ITEM, where the error ends that step before
            ' AddBlood runs.
            Throw New Exception(ex.Message)
        End Try

    End Sub

#End Region

End Class
