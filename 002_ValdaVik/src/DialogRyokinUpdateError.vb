''' <summary>
''' A warning dialog that reports two kinds of fee error: sales records whose fee is not registered
''' in the fee master, and 帳合 records that carry a discontinued fee. The constructor stores an error
''' count plus one fee code and name for each kind. The Load handler reads those values to fill one
''' or both message labels, and shrinks the form when only one message is needed. The OK button
''' closes the dialog.
''' </summary>
Public Class DialogRyokinUpdateError

    '----------------------------------------------
    ' フォームのコンストラクタ
    '----------------------------------------------
    Public Sub New(err_count_sales As Integer, err_ryokin_no_sales As String, err_ryokin_name_sales As String, err_count_ins As Integer, err_ryokin_no_ins As String, err_ryokin_name_ins As String)

        ' The Load handler reads these fields later, so the constructor must set them before the
        ' form is shown.
        MyBase.New()
        InitializeComponent()

        ' 売上データの料金が料金マスタに存在しないエラーが発生した場合
        Me.m_err_count_sales = err_count_sales
        Me.m_err_ryokin_no_sales = err_ryokin_no_sales
        Me.m_err_ryokin_name_sales = err_ryokin_name_sales

        ' 帳合データの廃止料金が設定されているエラーが発生した場合
        Me.m_err_count_ins = err_count_ins
        Me.m_err_ryokin_no_ins = err_ryokin_no_ins
        Me.m_err_ryokin_name_ins = err_ryokin_name_ins

    End Sub

    ' 売上データエラーの件数
    Dim m_err_count_sales As Integer
    ' 売上データの料金エラー料金コード
    Dim m_err_ryokin_no_sales As String = ""
    ' 売上データの料金エラー料金名
    Dim m_err_ryokin_name_sales As String = ""

    ' 帳合データエラーの件数
    Dim m_err_count_ins As Integer
    ' 帳合データの廃止料金エラー料金コード
    Dim m_err_ryokin_no_ins As String = ""
    ' 帳合データの廃止料金エラー料金名
    Dim m_err_ryokin_name_ins As String = ""

    Private Sub DialogRyokinUpdateError_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

        ' 警告アイコン表示処理
        Dim bmp As New Bitmap(Me.pbx_icon.Width, Me.pbx_icon.Height)
        ' Draws the system exclamation icon into a bitmap sized to the picture box, then shows
        ' that bitmap as the warning icon.
        Using g As Graphics = Graphics.FromImage(bmp)
            g.DrawIcon(SystemIcons.Exclamation, 0, 0)
            g.Dispose()
        End Using
        Me.pbx_icon.Image = bmp


        ' There are four cases. Sales errors only: message 1 is shown and label 2 is hidden. Both
        ' kinds: each label gets its own message. 帳合 errors only: that message goes into label 1.
        ' Neither: the labels keep their designer text.
        If Me.m_err_count_sales > 0 Then
            ' 売上データの料金が料金マスタに未登録のデータが存在する場合

            If Me.m_err_count_ins = 0 Then
                ' 帳合データの廃止種別が廃止料金のデータが存在しない場合

                ' フォームの高さをメッセージ1行分縮める
                Me.Height -= 50
                Me.lbl_msg2.Visible = False

            End If

            ' 警告メッセージ1を組み立て
            Me.lbl_msg1.Text = String.Concat(主要インポートクラス.料金適用テキスト, _
                                            Me.m_err_ryokin_no_sales, _
                                            主要インポートクラス.括弧右, _
                                            Me.m_err_ryokin_name_sales)

            ' With a count of 3, the message shows the stored code and name, then the count of the
            ' others, 2, between the two text constants.
            If Me.m_err_count_sales > 1 Then
                ' 料金エラーデータが複数件存在する場合は複数件の警告を表示する
                Me.lbl_msg1.Text = String.Concat(Me.lbl_msg1.Text, _
                                                 主要インポートクラス.料金適用テキストその2, _
                                                CStr(Me.m_err_count_sales - 1), _
                                                主要インポートクラス.料金適用テキストその3)

            End If

        End If

        If Me.m_err_count_ins > 0 Then
            ' 帳合データに廃止時の料金が設定されたデータが存在する場合

            Dim target_lbl As Label

            ' Reusing label 1 keeps the single message at the top when there are no sales errors.
            If Me.m_err_count_sales = 0 Then

                ' 料金データエラーの件数が0件の場合

                ' 警告メッセージ2は警告メッセージ1の領域に表示する。この場合はフォームの高さを1行分縮める。
                target_lbl = Me.lbl_msg1
                ' This branch and the one above need opposite sales counts, so the form shrinks by
                ' 50 at most once.
                Me.Height -= 50
                Me.lbl_msg2.Visible = False
            Else
                ' 料金データエラーが設定されている場合
                target_lbl = Me.lbl_msg2
            End If

            ' 警告メッセージ2を組み立て

            target_lbl.Text = String.Concat(主要インポートクラス.料金適用テキスト廃止時の料金, _
                                            Me.m_err_ryokin_no_ins, _
                                            主要インポートクラス.括弧右, _
                                            Me.m_err_ryokin_name_ins)

            If Me.m_err_count_ins > 1 Then
                ' 料金エラーデータが複数件存在する場合は複数件の警告を表示する
                target_lbl.Text = String.Concat(target_lbl.Text, _
                                                 主要インポートクラス.料金適用テキストその2, _
                                                CStr(Me.m_err_count_ins - 1), _
                                                主要インポートクラス.料金適用テキストその3)
            End If
        End If
    End Sub

    ' ボタンクリック
    Private Sub btn_ok_Click(sender As System.Object, e As System.EventArgs) Handles btn_ok.Click
        ' Closes the dialog without setting a DialogResult of its own.
        Me.Close()

    End Sub
End Class
