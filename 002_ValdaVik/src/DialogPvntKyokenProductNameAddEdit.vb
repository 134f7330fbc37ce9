''' <summary>
''' Adds or edits one product name in a working DataTable that the caller passes in with the row to
''' edit, or Nothing to add. Load wires the text-box handlers and, in edit mode, shows the current
''' name. OK checks the name. It then either appends a row whose ID_ProductName and Seq are one
''' above the current maximums, or rewrites ProductName of the given row, and returns
''' DialogResult.OK. Only the in-memory table changes here.
''' </summary>
Public Class DialogPvntKyokenProductNameAddEdit

    ''' <summary>一覧の作業用テーブル (ID_ProductName, ProductName, Seq)</summary>
    Private dtPvntProductName As DataTable
    ''' <summary>編集する行 (追加時は Nothing)</summary>
    Private drEdit As DataRow = Nothing

    Public Sub New(ByVal dt As DataTable, ByVal dr As DataRow)

        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        dtPvntProductName = dt
        ' The table is held by reference, so the caller sees the added or changed row.
        drEdit = dr

    End Sub

    Private Sub DialogPvntKyokenProductNameAddEdit_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        AddHandler tbx_product_name.Enter, AddressOf ChangeControlBackColor_Enter
        AddHandler tbx_product_name.Leave, AddressOf ChangeControlBackColor_Leave
        AddHandler tbx_product_name.KeyPress, AddressOf W.CommonModule.InputControlKeyPress
        AddHandler tbx_product_name.TextChanged, AddressOf TextBoxTextChangedCheck
        tbx_product_name.ImeMode = ImeMode.Hiragana

        ' 編集時は選択された製品名を表示
        If drEdit IsNot Nothing Then
            tbx_product_name.Text = CStr(drEdit("ProductName"))
        End If

    End Sub

    Private Sub Dialog_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Focus is set in Shown because the form is not yet visible during Load.
        tbx_product_name.Focus()
    End Sub

    ''' <summary>
    ''' 追加は末尾 (ID・Seq は最大値 + 1)、編集は選択行へ書き込む
    ''' </summary>
    Private Sub btn_ok_Click(sender As Object, e As EventArgs) Handles btn_ok.Click

        ' 製品名は必須
        If tbx_product_name.Text.Trim = "" Then
            tbx_product_name.Focus()
            Exit Sub
        End If

        If drEdit Is Nothing Then
            ' The counts start at 0, so an empty table gives ID 1 and Seq 1; IDs 1 and 3 give 4.
            Dim maxId As Integer = 0
            Dim maxSeq As Integer = 0
            For Each r As DataRow In dtPvntProductName.Rows
                maxId = Math.Max(maxId, CInt(r("ID_ProductName")))
                maxSeq = Math.Max(maxSeq, CInt(r("Seq")))
            Next
            Dim dr As DataRow = dtPvntProductName.NewRow
            dr("ID_ProductName") = maxId + 1
            dr("ProductName") = tbx_product_name.Text
            dr("Seq") = maxSeq + 1
            dtPvntProductName.Rows.Add(dr)
        Else
            ' Edit mode changes only ProductName; ID and Seq stay as they were.
            drEdit("ProductName") = tbx_product_name.Text
        End If

        Me.DialogResult = Windows.Forms.DialogResult.OK

    End Sub

    Private Sub btn_cancel_Click(sender As Object, e As EventArgs) Handles btn_cancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

End Class
