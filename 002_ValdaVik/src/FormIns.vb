''' <summary>
''' A menu form that opens one registration dialog per InsType. On load, a numeric value from
''' GetVersionMode either disables the other two buttons or swaps the positions of the anicom and
''' iPet buttons. Each of the three registration buttons follows the same sequence: it calls
''' EraseNotice and shows a DialogIns for its own InsType, modal to this form. Only when that dialog
''' returns OK does it call OverWriteMst on MST_INS and then on MST_INS_PLAN, and then show that
''' button's completion notice. The handlers share no state of their own beyond the form's buttons.
''' </summary>
Public Class FormIns

    ''' <summary>
    ''' Numbered from 1. One value is passed to the DialogIns constructor, and the value chosen
    ''' depends on which button was clicked.
    ''' </summary>
    Public Enum InsType
        Anicom = 1
        IPet = 2
        PetAndFamily = 3
    End Enum

    '/************************************************************************************************/
    '/*                                                                                              */
    '/*      Form_Load        : フォームロード処理                                                   */
    '/*                                                                                              */
    '/*      戻り値           : none                                                                 */
    '/************************************************************************************************/
    Private Sub Form_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        'パラメータ取得
        Dim VersionMode = W.CommonModule.GetVersionMode()

        ' A value that is not numeric ends the load here, so all three buttons stay enabled and in
        ' their designed positions.
        If Not IsNumeric(VersionMode) Then
            Exit Sub
        End If

        ' CInt rounds any fractional value to even, so 9001.4 selects the 9001 case. A value of
        ' 8999.5 rounds to 9000, which matches no case and changes nothing.
        Select Case CInt(VersionMode)
            ' Each of the three 9000-range cases leaves exactly one registration button enabled.
            ' The close button is never disabled.
            Case 9001
                ' 「あにコム」以外のボタンを無効
                btn_ipet.Enabled = False
                btn_pf.Enabled = False

            Case 9002
                ' 「iPet」以外のボタンを無効
                btn_anicom.Enabled = False
                btn_pf.Enabled = False

            Case 9003
                ' 「ペットと家族」以外のボタンを無効
                btn_anicom.Enabled = False
                btn_ipet.Enabled = False

            ' Every value in this range keeps all buttons enabled and only swaps the vertical
            ' positions of the anicom and iPet buttons. A value such as 3999 or 9000 falls through
            ' with no change.
            Case 4000 To 8999
                Dim aniTop As Integer = btn_anicom.Top
                Dim ipetTop As Integer = btn_ipet.Top

                ' Both original Top values are read into locals before either is assigned.
                ' Assigning directly would copy the same position onto both buttons.
                btn_ipet.Top = aniTop
                btn_anicom.Top = ipetTop
        End Select

    End Sub

    '/************************************************************************************************/
    '/*                                                                                              */
    '/*      Form_Shown        : フォームシャウン処理                                                */
    '/*                                                                                              */
    '/*      戻り値           : none                                                                 */
    '/************************************************************************************************/
    Private Sub Form_Shown(sender As System.Object, e As System.EventArgs) Handles MyBase.Shown

        ' Moves the initial focus onto btn_dummy, so that none of the registration or close
        ' buttons has focus when the form first appears.
        btn_dummy.Focus()

    End Sub

    '/************************************************************************************************/
    '/*                                                                                              */
    '/*      btn_anicom_Click        : あにコム登録ボタン処理                                        */
    '/*                                                                                              */
    '/*      戻り値           : none                                                                 */
    '/************************************************************************************************/
    Private Sub btn_anicom_Click(sender As System.Object, e As System.EventArgs) Handles btn_anicom.Click

        ' Runs before the dialog opens, whether the user then confirms it or cancels it.
        W.CommonModule.EraseNotice()

        ' Any result other than OK, including closing the dialog, skips both overwrites and the
        ' notice.
        If New DialogIns(InsType.Anicom).ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then

            ' MST_INS is overwritten before MST_INS_PLAN. The completion notice is shown only
            ' after both calls have returned.
            W.CommonModule.OverWriteMst(W.AnicomDbStruc.MST_INS)
            W.CommonModule.OverWriteMst(W.AnicomDbStruc.MST_INS_PLAN)

            W.CommonModule.ShowNotice(W.AnicomMsg.REGIST_COMPLETE_FOR_DOG_AND_CAT, Me)

        End If

    End Sub

    '/************************************************************************************************/
    '/*                                                                                              */
    '/*      btn_ipet_Click        : iPet登録ボタン処理                                              */
    '/*                                                                                              */
    '/*      戻り値           : none                                                                 */
    '/************************************************************************************************/
    Private Sub btn_ipet_Click(sender As System.Object, e As System.EventArgs) Handles btn_ipet.Click

        W.CommonModule.EraseNotice()

        ' Follows the same steps as the anicom handler but passes InsType.IPet, and it ends with
        ' the iPet completion message.
        If New DialogIns(InsType.IPet).ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then

            W.CommonModule.OverWriteMst(W.AnicomDbStruc.MST_INS)
            W.CommonModule.OverWriteMst(W.AnicomDbStruc.MST_INS_PLAN)

            W.CommonModule.ShowNotice(W.AnicomMsg.REGIST_COMPLETE_FOR_IPET, Me)

        End If

    End Sub

    '/************************************************************************************************/
    '/*                                                                                              */
    '/*      btn_pf_Click        : ペットと家族登録ボタン処理                                            */
    '/*                                                                                              */
    '/*      戻り値           : none                                                                 */
    '/************************************************************************************************/
    Private Sub btn_pf_Click(sender As System.Object, e As System.EventArgs) Handles btn_pf.Click

        W.CommonModule.EraseNotice()

        ' Follows the same steps as the anicom handler but passes InsType.PetAndFamily, and it
        ' ends with its own completion message.
        If New DialogIns(InsType.PetAndFamily).ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then

            W.CommonModule.OverWriteMst(W.AnicomDbStruc.MST_INS)
            W.CommonModule.OverWriteMst(W.AnicomDbStruc.MST_INS_PLAN)

            W.CommonModule.ShowNotice(W.AnicomMsg.REGIST_COMPLETE_FOR_PET_AND_FAMILY, Me)

        End If

    End Sub

    '/************************************************************************************************/
    '/*                                                                                              */
    '/*      btn_close_Click        : 閉じるボタン処理                                              */
    '/*                                                                                              */
    '/*      戻り値           : none                                                                 */
    '/************************************************************************************************/
    Private Sub btn_close_Click(sender As System.Object, e As System.EventArgs) Handles btn_close.Click

        ' Closes only this form. Any notice shown earlier is not erased here.
        Me.Close()

    End Sub

End Class
