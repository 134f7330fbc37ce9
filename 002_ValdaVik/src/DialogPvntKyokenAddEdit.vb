''' <summary>
''' Lets the user add or edit one health-center row in a DataTable that the caller passes in,
''' together with the row to edit, or Nothing for a new one. The constructor keeps both. Load wires
''' the text-box handlers and, in edit mode, fills in the name and abbreviation. OK checks the name;
''' in add mode it builds a row whose ID and display order are one above the current maximums,
''' writes both fields and returns DialogResult.OK. Cancel returns without touching the table. The
''' dialog changes only the table in memory and writes nothing to the database.
''' </summary>
Public Class DialogPvntKyokenAddEdit

#Region "メンバー　変数定義"
    ''' <summary>保健所マスタ (DialogPvntKyoken の作業用テーブル)</summary>
    Private mdt_hc_data As DataTable
    ''' <summary>編集レコード (追加時は Nothing)</summary>
    Private mdr_hc_row As DataRow = Nothing
#End Region

#Region "コントロール初期化"
    Public Sub New(ByVal dt As DataTable, ByVal row_edit As DataRow)

        InitializeComponent()

        ' The table is held by reference, so rows added or changed here show up in the caller's
        ' table.
        mdt_hc_data = dt
        mdr_hc_row = row_edit

    End Sub
#End Region

#Region "フォームイベント"
    Private Sub DialogPvntKyokenAddEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        AddHandler tbx_name.Enter, AddressOf ChangeControlBackColor_Enter
        AddHandler tbx_name.Leave, AddressOf ChangeControlBackColor_Leave
        AddHandler tbx_name.KeyPress, AddressOf W.CommonModule.InputControlKeyPress
        AddHandler tbx_name.TextChanged, AddressOf TextBoxTextChangedCheck
        tbx_name.ImeMode = Windows.Forms.ImeMode.Hiragana

        AddHandler tbx_ryaku.Enter, AddressOf ChangeControlBackColor_Enter
        AddHandler tbx_ryaku.Leave, AddressOf ChangeControlBackColor_Leave
        AddHandler tbx_ryaku.KeyPress, AddressOf W.CommonModule.InputControlKeyPress
        AddHandler tbx_ryaku.TextChanged, AddressOf TextBoxTextChangedCheck
        tbx_ryaku.ImeMode = Windows.Forms.ImeMode.Hiragana

        ' 編集時は選択されたレコードを表示
        If mdr_hc_row IsNot Nothing Then
            tbx_name.Text = CStr(mdr_hc_row(DialogPvntKyoken.COL_NAME))
            ' The abbreviation may be DBNull, in which case the box stays empty.
            If Not IsDBNull(mdr_hc_row(DialogPvntKyoken.COL_NAME_RYAKU)) Then
                tbx_ryaku.Text = CStr(mdr_hc_row(DialogPvntKyoken.COL_NAME_RYAKU))
            End If
        End If

    End Sub

    Private Sub DialogPvntKyokenAddEdit_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ' Focus is set in Shown because the form is not yet visible during Load.
        tbx_name.Focus()
    End Sub
#End Region

#Region "ボタン"
    '------------------------------------------------------------------------------
    '   確定: 追加は末尾 (ID・表示順は最大値 + 1)、編集は選択レコードへ書き込む
    '------------------------------------------------------------------------------
    Private Sub btn_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ok.Click

        ' 名称は必須
        If tbx_name.Text.Trim = "" Then
            tbx_name.Focus()
            Exit Sub
        End If

        Dim row As DataRow = mdr_hc_row
        If row Is Nothing Then
            ' The counts start at 0, so an empty table gives ID 1 and order 1; IDs 1, 4 and 2 give
            ' 5.
            Dim maxId As Integer = 0
            Dim maxSeq As Integer = 0
            For Each r As DataRow In mdt_hc_data.Rows
                maxId = Math.Max(maxId, CInt(r(DialogPvntKyoken.COL_ID)))
                maxSeq = Math.Max(maxSeq, CInt(r(DialogPvntKyoken.COL_ID_REF)))
            Next
            row = mdt_hc_data.NewRow
            row(DialogPvntKyoken.COL_ID) = maxId + 1
            row(DialogPvntKyoken.COL_ID_REF) = maxSeq + 1
        End If

        row(DialogPvntKyoken.COL_NAME) = tbx_name.Text
        ' An empty abbreviation is stored as DBNull. The text is not trimmed, so spaces are kept.
        row(DialogPvntKyoken.COL_NAME_RYAKU) = If(tbx_ryaku.Text = "", CObj(DBNull.Value), CObj(tbx_ryaku.Text))

        If mdr_hc_row Is Nothing Then
            mdt_hc_data.Rows.Add(row)
        End If

        Me.DialogResult = System.Windows.Forms.DialogResult.OK

    End Sub

    Private Sub btn_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cancel.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
    End Sub
#End Region

End Class
