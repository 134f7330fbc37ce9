' A modal dialog for editing one category, identified by its number, in a shared DataTable that
' holds a main item and up to ten sub-items. The constructor takes the number and the table. On
' Load the labels are set and the text boxes are wired up. On Shown the category's rows are read
' into the controls. On OK the category's rows are replaced with ten new ones and the table is
' rebuilt in sorted order. The caller reads the result from ReadDataTable after the dialog returns
' OK.
Imports System.Windows.Forms

Imports ValdaVik.Common

Public Class DialogRyokinCategoryEdit
    ''' <summary>
    ''' Category number from the constructor; it is used in every row filter and in the label and
    ''' title format strings.
    ''' </summary>
    Dim ReadDataRowNo As Integer
    ''' <summary>
    ''' The table is changed in place by the OK handler and then replaced by a sorted copy, so
    ''' callers should read this field again after OK.
    ''' </summary>
    Friend ReadDataTable As DataTable

    Public Sub New(ByVal category_no As Integer, ByVal dt_category As DataTable)
        MyBase.New()
        InitializeComponent()

        ReadDataRowNo = category_no
        ReadDataTable = dt_category

        ' tbx_category gets this handler on top of the ones TextBoxInitlialize adds to every text
        ' box at load.
        AddHandler tbx_category.KeyPress, AddressOf tbx_category_KeyPress
    End Sub

#Region "フォームイベント"
    Private Sub DialogRyokinCategoryEdit_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Initialize()
    End Sub

    ''' <summary>
    ''' 初期化時に行う処理項目
    ''' </summary>
    Private Sub Initialize()

        'ラベル初期値設定
        Me.Text = String.Format(My.Resources.ap.fde, ReadDataRowNo)
        ' Each label's resource format string is filled with the same category number.
        lbl_subcategory0.Text = String.Format(My.Resources.ap.fdf, ReadDataRowNo)
        lbl_subcategory1.Text = String.Format(My.Resources.ap.fdg, ReadDataRowNo)
        lbl_subcategory2.Text = String.Format(My.Resources.ap.fdh, ReadDataRowNo)
        lbl_subcategory3.Text = String.Format(My.Resources.ap.fdi, ReadDataRowNo)
        lbl_subcategory4.Text = String.Format(My.Resources.ap.fdj, ReadDataRowNo)
        lbl_subcategory5.Text = String.Format(My.Resources.ap.fdk, ReadDataRowNo)
        lbl_subcategory6.Text = String.Format(My.Resources.ap.fdl, ReadDataRowNo)
        lbl_subcategory7.Text = String.Format(My.Resources.ap.fdm, ReadDataRowNo)
        lbl_subcategory8.Text = String.Format(My.Resources.ap.fdn, ReadDataRowNo)
        lbl_subcategory9.Text = String.Format(My.Resources.ap.fdo, ReadDataRowNo)

        'サイズ調整
        Me.Size = New Size(Me.Width, 170)

        ' The form starts at the collapsed height of 170; the sub-item group is shown only through
        ' cbx_use_subcategory_CheckedChanged.
        TextBoxInitlialize(tbx_category)
        TextBoxInitlialize(tbx_subcategory0)
        TextBoxInitlialize(tbx_subcategory1)
        TextBoxInitlialize(tbx_subcategory2)
        TextBoxInitlialize(tbx_subcategory3)
        TextBoxInitlialize(tbx_subcategory4)
        TextBoxInitlialize(tbx_subcategory5)
        TextBoxInitlialize(tbx_subcategory6)
        TextBoxInitlialize(tbx_subcategory7)
        TextBoxInitlialize(tbx_subcategory8)
        TextBoxInitlialize(tbx_subcategory9)

        AddHandler cbx_use_subcategory.KeyPress, AddressOf Common.KeyPressOnlyTabPlus


    End Sub

    ''' <summary>
    ''' Gives every text box the shared focus colouring, the key and text checks, and Hiragana input
    ''' mode.
    ''' </summary>
    Private Sub TextBoxInitlialize(ByVal tbx As TextBox)
        AddHandler tbx.Enter, AddressOf Common.ChangeControlBackColor_Enter
        AddHandler tbx.Enter, AddressOf Common.TextBoxGotFocus
        AddHandler tbx.Leave, AddressOf Common.ChangeControlBackColor_Leave
        AddHandler tbx.KeyPress, AddressOf Common.KeyPressOnlyTabPlus
        AddHandler tbx.TextChanged, AddressOf Common.TextBoxTextChangedCheck
        tbx.ImeMode = Windows.Forms.ImeMode.Hiragana
    End Sub

    Private Sub DialogRyokinCategoryEdit_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        '設定した行数に表示

        'データを取得
        Dim dra_category() As DataRow = ReadDataTable.Select(My.Resources.ap.fdb & ReadDataRowNo & My.Resources.ap.bcr, My.Resources.ap.erq)

        '大項目
        tbx_category.Text = CStr(dra_category(0)(My.Resources.ap.ege))
        ' Puts the caret after the loaded text.
        tbx_category.SelectionStart = tbx_category.Text.Length

        '中項目１～10
        For Each dr As DataRow In dra_category
            Dim int_no As Integer = CInt(dr(My.Resources.ap.erq))
            Dim str_subcategory As String = CStr(dr(My.Resources.ap.egh))
            ' Each row goes to the box matching its number. A number outside 0 to 9 is ignored,
            ' and a duplicate number overwrites the earlier text.
            Select Case int_no
                Case 0
                    tbx_subcategory0.Text = str_subcategory
                Case 1
                    tbx_subcategory1.Text = str_subcategory
                Case 2
                    tbx_subcategory2.Text = str_subcategory
                Case 3
                    tbx_subcategory3.Text = str_subcategory
                Case 4
                    tbx_subcategory4.Text = str_subcategory
                Case 5
                    tbx_subcategory5.Text = str_subcategory
                Case 6
                    tbx_subcategory6.Text = str_subcategory
                Case 7
                    tbx_subcategory7.Text = str_subcategory
                Case 8
                    tbx_subcategory8.Text = str_subcategory
                Case 9
                    tbx_subcategory9.Text = str_subcategory
                Case Else

            End Select
        Next

        'データを取得
        Dim dra_table() As DataRow = ReadDataTable.Select(My.Resources.ap.erc & ReadDataRowNo)

        '中項目を使用するかチェック
        cbx_use_subcategory.Checked = CBool(dra_table(0)(My.Resources.ap.fdd))
    End Sub
#End Region

    Private Sub 登録ボタンクリック(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ok.Click
        '入力内容を取得
        Dim str_category As String = tbx_category.Text
        Dim dt_temp As DataTable
        'クリア
        For Each dt As DataRow In ReadDataTable.Select(My.Resources.ap.fdb & ReadDataRowNo & My.Resources.ap.bcr, My.Resources.ap.erq)
            ReadDataTable.Rows.Remove(dt)
        Next

        ' Always writes exactly ten rows, numbered 0 to 9, and stores an empty string for any
        ' blank box, whether or not sub-items are in use.
        For int_rowno As Integer = 0 To 9
            InsertData(int_rowno)
        Next

        ' A null filter selects every row; they are then imported into an empty clone in the
        ' resource-named sort order.
        Dim dra_sort() As DataRow = ReadDataTable.Select(Nothing, My.Resources.ap.fdc)
        dt_temp = ReadDataTable.Clone
        For Each dr As DataRow In dra_sort
            Dim int_rowno As Integer = CInt(dr(My.Resources.ap.erx))
            ' Only rows whose category column equals this dialog's number get the use flag, 1 if
            ' checked and 0 if not; this includes the ten new rows, which InsertData leaves
            ' without a flag.
            If int_rowno = ReadDataRowNo Then
                dr(My.Resources.ap.fdd) = If(cbx_use_subcategory.Checked, 1, 0)
            End If
            dt_temp.ImportRow(dr)
        Next

        ReadDataTable = dt_temp.Copy
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Builds one row from the current main-item text and sub-item box int_rowno and appends it to
    ''' ReadDataTable.
    ''' </summary>
    Private Sub InsertData(ByVal int_rowno As Integer)

        'TextBoxのテキスト取得
        Dim str_subcategory As String = ""
        Select Case int_rowno
            Case 0 : str_subcategory = CStr(tbx_subcategory0.Text)
            Case 1 : str_subcategory = CStr(tbx_subcategory1.Text)
            Case 2 : str_subcategory = CStr(tbx_subcategory2.Text)
            Case 3 : str_subcategory = CStr(tbx_subcategory3.Text)
            Case 4 : str_subcategory = CStr(tbx_subcategory4.Text)
            Case 5 : str_subcategory = CStr(tbx_subcategory5.Text)
            Case 6 : str_subcategory = CStr(tbx_subcategory6.Text)
            Case 7 : str_subcategory = CStr(tbx_subcategory7.Text)
            Case 8 : str_subcategory = CStr(tbx_subcategory8.Text)
            Case 9 : str_subcategory = CStr(tbx_subcategory9.Text)
        End Select

        '代入設定
        Dim dr As DataRow = ReadDataTable.NewRow
        dr(My.Resources.ap.erx) = ReadDataRowNo
        dr(My.Resources.ap.ege) = CStr(tbx_category.Text)
        dr(My.Resources.ap.erq) = int_rowno
        dr(My.Resources.ap.egh) = str_subcategory

        ReadDataTable.Rows.Add(dr)
    End Sub


    ''' <summary>
    ''' Leaves ReadDataTable untouched.
    ''' </summary>
    Private Sub キャンセルボタンクリック(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cancel.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Checked gives a height of 470 with the group visible; unchecked returns the form to the 170
    ''' height it has at load.
    ''' </summary>
    Private Sub cbx_use_subcategory_CheckedChanged(sender As Object, e As EventArgs) Handles cbx_use_subcategory.CheckedChanged
        If cbx_use_subcategory.Checked = True Then
            Me.Size = New Size(Me.Width, 470)
            gbx_subcategory.Visible = True
        Else
            Me.Size = New Size(Me.Width, 170)
            gbx_subcategory.Visible = False
        End If
    End Sub
End Class
