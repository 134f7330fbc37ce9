' Lets the user choose which parts of a postcard report to print, then passes the adjusted report
' to the print form. The constructor copies the caller's report into a private instance. Next
' edits that copy's detail fields from the checkboxes, shows FormPrint modally, then closes this
' dialog.
Imports C1.C1Report

Public Class DialogDmPrtSetting
    ''' <summary>
    ''' Every field edit and the print form use this instance, not the report object passed to the
    ''' constructor.
    ''' </summary>
    Private _c1rpt As New C1.C1Report.C1Report

    'コンストラクタ
    Public Sub New(ByVal c1report As C1Report)
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Me._c1rpt.CopyFrom(c1report)
    End Sub

    '次へボタンクリックイベント
    Private Sub btn_next_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_next.Click
        'セクションオブジェクト作成
        Dim sectionobj As C1.C1Report.Section = _c1rpt.Sections.Detail
        If cbx_barcode.Checked = False Then
            'チェックが外れている場合

            '日付項目のY座標を設定（バーコード項目の高さ分を加算する）
            sectionobj.Fields.Item(FLD.ITEM_DATE).Top += _c1rpt.Sections.Detail.Fields.Item(FLD.ITEM_ALLTEXT).Height
            'ペット名項目のY座標を設定（バーコード項目の高さ分を加算する）
            sectionobj.Fields.Item(FLD.ITEM_PETNAME).Top += _c1rpt.Sections.Detail.Fields.Item(FLD.ITEM_ALLTEXT).Height
            '非表示にする
            sectionobj.Fields.Item(FLD.ITEM_ALLTEXT).Visible = False
        Else
            'チェックが入っている場合

        End If

        'ペット名
        If cbx_petname.Checked = False Then
            sectionobj.Fields.Item(FLD.ITEM_JYUMYO_PETNAME).Value = ""
        End If
        '日付
        If cbx_date.Checked = False Then
            sectionobj.Fields.Item(FLD.ITEM_JYUMYO_DATE).Value = ""
        End If
        'キャプション
        If cbx_caption.Checked = False Then
            ' One checkbox clears both caption fields together.
            sectionobj.Fields.Item(FLD.ITEM_JYUMYO_CAPTION).Value = ""
            sectionobj.Fields.Item(FLD.ITEM_JYUMYO_DPCAPTION).Value = ""
        End If

        ' Set on every Next, whatever the checkboxes hold.
        sectionobj.Fields.Item(FLD.ITEM_JYUMYO_STAFF).Height = 10

        sectionobj = Nothing

        '印刷ダイアログを表示
        Dim form_print As New FormPrint(ID.DM.POSTCARD, _c1rpt, Me)
        form_print.StartPosition = FormStartPosition.CenterParent
        form_print.ShowDialog(Me)
        form_print.Dispose()
        '画面を閉じる
        Me.Cursor = Cursors.Default
        ' Reached only after the modal print form closes, so this dialog ends once the print form
        ' is dismissed.
        Me.Close()
    End Sub

    'キャンセルクリックイベント
    Private Sub btn_cancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_cancel.Click
        Me.Close()
    End Sub

End Class
