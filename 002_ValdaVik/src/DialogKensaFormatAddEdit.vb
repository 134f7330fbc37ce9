' Builds one display format, an ordered list of blood exam items, by moving rows from the master
' list in c1fg_src into c1fg_dest, or into c1fg_blood_cell and c1fg_blood_bio in PCK6 mode. The
' constructor picks the mode (new, edit by id, edit by name, copy from another grid, or PCK6) and
' keeps a reference to the caller's format table. Load runs three steps in order: grid setup,
' master load into c1fg_src, then filling the destination grid or grids from that table or from
' the copy grid. On OK the checks run, the format's old rows are removed from the shared table,
' one new row is added per grid row in grid order, and DialogResult is set to OK. Cancel and
' failed checks leave the table as it was.
Imports C1.Win.C1FlexGrid

Public Class DialogKensaFormatAddEdit

    '血液検査項目マスタ
    Dim dt_mst_blood_exam_item As New DataTable

    '引き継ぐ値
    Private dt_format_all_ As DataTable

    '起動時の値
    Private kensa_format_name_ As String = Nothing
    ''' <summary>
    ''' -1 means no id was given. Load, the grid fill and UpdateKensaDisp all test it first, so any
    ''' other value takes the edit-by-id path. ReadOnly limits assignment to the constructors.
    ''' </summary>
    Private ReadOnly kensa_format_id_ As Integer = -1
    ''' <summary>
    ''' Copied unchanged into the format order column of every row that UpdateKensaDisp or
    ''' UpdateKensaDispPck6 adds, so all rows of one format share a single format order.
    ''' </summary>
    Private ReadOnly kensa_format_disp_order_ As Integer 'row順序（複製用）
    ''' <summary>
    ''' Set only by the copy constructor. The grid fill reads c1fg_kensa_format_ only while this is
    ''' True.
    ''' </summary>
    Private is_kensa_format_copy_ As Boolean = False
    ''' <summary>
    ''' Set only by the PCK6 constructor. It switches the layout to two tabbed grids, changes the OK
    ''' checks, and sends saving to UpdateKensaDispPck6 instead of UpdateKensaDisp.
    ''' </summary>
    Private is_pck6_blood_exam_format_ As Boolean = False
    Friend is_update_ As Boolean = False
    ''' <summary>
    ''' Source grid for copy mode. Its rows are read by column name, so it must have columns with
    ''' the same CommonConst names used below.
    ''' </summary>
    Private c1fg_kensa_format_ As C1FlexGrid = Nothing

    '並び替えフラグ
    Private sortflag As Boolean = True

    ''' <summary> 
    ''' 新規登録or編集(ent)起動用コンストラクタ 
    ''' </summary> 
    Sub New(ByVal dt_format_all As DataTable, ByVal kensa_disp_id As Integer, ByVal kensa_disp_order As Integer)
        InitializeComponent()
        ' Used for new (kensa_disp_id -1) and edit by id. The table is a reference type held by
        ' reference, so every later Remove or Add in this form changes the caller's table
        ' directly.
        dt_format_all_ = dt_format_all
        kensa_format_id_ = kensa_disp_id
        kensa_format_disp_order_ = kensa_disp_order
        ' This KeyPress handler is added in every constructor. In non-PCK6 mode Load adds a second
        ' KeyPress handler, and both then run on each key.
        AddHandler Me.tbx_format_name.KeyPress, AddressOf TbxFormatName_KeyPress
    End Sub

    ''' <summary> 
    ''' 編集(crc)起動用コンストラクタ 
    ''' </summary> 
    Sub New(ByVal dt_format_all As DataTable, ByVal format_name As String, ByVal kensa_disp_order As Integer)
        InitializeComponent()
        ' Edit by name: kensa_format_id_ keeps its initial -1, so Load, the grid fill and
        ' UpdateKensaDisp all go through their name branches.
        dt_format_all_ = dt_format_all
        kensa_format_id_ = kensa_format_id_
        ' Non-Nothing here is what makes Load treat the form as an edit and btn_ok_Click skip the
        ' duplicate check for an unchanged name.
        kensa_format_name_ = format_name
        kensa_format_disp_order_ = kensa_disp_order
        AddHandler Me.tbx_format_name.KeyPress, AddressOf TbxFormatName_KeyPress
    End Sub

    ''' <summary> 
    ''' 複製時起動用コンストラクタ 
    ''' </summary> 
    Sub New(ByVal dt_format_all As DataTable, ByVal kensa_disp_id As Integer, ByVal kensa_disp_order As Integer, ByVal c1fg_copy As C1FlexGrid)
        InitializeComponent()
        ' The grid fill reaches the copy branch only when kensa_disp_id is -1, because any other
        ' id takes the edit branch first and c1fg_copy is then never read.
        dt_format_all_ = dt_format_all
        kensa_format_id_ = kensa_disp_id
        kensa_format_disp_order_ = kensa_disp_order
        c1fg_kensa_format_ = c1fg_copy
        ' With the name left Nothing, btn_ok_Click checks the new name against every existing
        ' format, the same as a new registration.
        is_kensa_format_copy_ = True
        AddHandler Me.tbx_format_name.KeyPress, AddressOf TbxFormatName_KeyPress
    End Sub

    ''' <summary> 
    ''' PCK6用起動用コンストラクタ 
    ''' </summary> 
    Sub New(ByVal dt_format_all As DataTable, ByVal kensa_disp_id As Integer, ByVal kensa_disp_order As Integer, ByVal is_pck6 As Boolean)
        InitializeComponent()
        ' When is_pck6 is False, this builds the same state as the first constructor.
        dt_format_all_ = dt_format_all
        kensa_format_id_ = kensa_disp_id
        kensa_format_disp_order_ = kensa_disp_order
        If is_pck6 Then
            is_pck6_blood_exam_format_ = True
            ' The PCK6 format name is always the constant. Because it is not Nothing, the
            ' duplicate check in btn_ok_Click compares it with the textbox, which Init also sets
            ' to the constant, so that check never fires in PCK6 mode.
            kensa_format_name_ = CommonConst.PCK6_BLD_EXAM_FRMT
        End If
        AddHandler Me.tbx_format_name.KeyPress, AddressOf TbxFormatName_KeyPress
    End Sub

    ''' <summary> 
    ''' フォームロード処理 
    ''' </summary> 
    Private Sub DialogKensaFormat_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        'C1FlexGrid初期化
        Me.C1FlexGridInit()

        'データソースセット
        Me.DataSourceLoad()

        'c1fg_kensa_format初期ロード
        Me.C1FlexGridLoad_c1fg_kensa_format()
    End Sub


    ''' <summary> 
    ''' C1FlexGrid初期化 
    ''' </summary> 
    Private Sub C1FlexGridInit()

        'C1FlexGrid見た目をセット
        Call CommonModule.SetC1FlexGridBase(Me.c1fg_src)
        ' Base styling is applied to all four grids, including the ones hidden later, so switching
        ' modes needs no extra setup.
        Call CommonModule.SetC1FlexGridBase(Me.c1fg_dest)
        Call CommonModule.SetC1FlexGridBase(Me.c1fg_blood_cell)
        Call CommonModule.SetC1FlexGridBase(Me.c1fg_blood_bio)

        '昇順の三角イメージを作成する
        Dim bmp As New Bitmap(12, 22)
        ' A 12x22 bitmap with a white triangle whose apex points up, spanning x 0 to 8 and y 8 to
        ' 14. It becomes c1fg_src's ascending sort glyph.
        Using g As Graphics = Graphics.FromImage(bmp)
            '軌跡を滑らかにする
            g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            ' Winding fill on a three-point polygon fills the whole triangle. AntiAlias smooths
            ' its slanted edges.
            g.FillPolygon(Brushes.White, New Point() {New Point(0, 14), New Point(8, 14), New Point(4, 8)}, _
                Drawing2D.FillMode.Winding)
            g.Dispose()
        End Using

        'ソート昇順のGlyphを設定
        Me.c1fg_src.Glyphs(GlyphEnum.Ascending) = bmp

        'PCK6の場合
        If is_pck6_blood_exam_format_ Then

            ' PCK6 layout: the name is shown as a fixed label rather than an editable box, and the
            ' tab with the cell and bio grids replaces c1fg_dest.
            Me.Text = "検診結果条件検索"
            Me.btn_ok.Text = "登録(&O)"
            Me.tbx_format_name.Visible = False
            ' The hidden textbox still holds the constant, so code that reads tbx_format_name.Text
            ' sees the PCK6 name.
            Me.tbx_format_name.Text = CommonConst.PCK6_BLD_EXAM_FRMT
            Me.lbl_format_name_pck6.Visible = True
            Me.lbl_format_name_pck6.Text = CommonConst.PCK6_BLD_EXAM_FRMT
            Me.c1tab_pck6.Visible = True
            Me.c1fg_dest.Visible = False
            Me.lbl_title_dest.Visible = False

            '血液計部項目
            Call C1FlexGridInit_DragDrop(c1fg_blood_cell)
            '生化学部項目
            Call C1FlexGridInit_DragDrop(c1fg_blood_bio)
            ' Returning here skips the name lookup, the textbox input handlers and the c1fg_dest
            ' drag setup, none of which the PCK6 layout uses.
            Exit Sub
        End If

        '表示データ名取得
        If kensa_format_id_ <> -1 Then '編集の場合
            '登録時はテキストボックス使用不可だが、編集時はこの時点で表示データ名を取得する
            Me.Text = "検診項目書式編集"
            Me.btn_ok.Text = "登録(&O)"
            ' The name comes from the first table row with this id. If no row has the id, indexing
            ' the empty Select result with (0) throws.
            Me.kensa_format_name_ = CType(dt_format_all_.Select("kensa_disp_id = '" + CType(kensa_format_id_, String) + "'")(0)(CommonConst.CL_KENSA_DISP_DISPLAY_DATA_NAME), String)
        Else
            ' With id -1, a non-Nothing name can only come from the edit-by-name constructor.
            If kensa_format_name_ IsNot Nothing Then
                '書式名指定で編集の場合
                Me.Text = "検診項目書式編集"
                Me.btn_ok.Text = "登録(&O)"
            Else
                '新規登録
                Me.Text = "検診項目書式登録"
                Me.btn_ok.Text = "登録(&O)"
                ' New and copy both end here with the name Nothing, which later makes btn_ok_Click
                ' check the name against every existing format.
                kensa_format_name_ = Nothing
            End If
        End If

        '表示データ名をテキストボックスに表示
        Me.tbx_format_name.Text = If(kensa_format_name_ Is Nothing, "", kensa_format_name_)

        'テキストボックスの入力イベント設定
        AddHandler Me.tbx_format_name.Enter, AddressOf CommonModule.ChangeControlBackColor_Enter
        ' These handlers are attached in Load, which runs once per form instance, so each is
        ' attached only once.
        AddHandler Me.tbx_format_name.Enter, AddressOf CommonModule.ChangeControlImeMode
        AddHandler Me.tbx_format_name.Leave, AddressOf CommonModule.ChangeControlBackColor_Leave
        AddHandler Me.tbx_format_name.KeyPress, AddressOf CommonModule.DspChangeHanToZen
        Me.tbx_format_name.ImeMode = Windows.Forms.ImeMode.Hiragana

        '選択一覧C1FlexGrid初期化
        Call C1FlexGridInit_DragDrop(c1fg_dest) 'ドラッグドロップ設定

        ' In non-PCK6 mode the PCK6 tab is hidden and c1fg_dest is shown, the reverse of the PCK6
        ' branch above.
        Me.c1tab_pck6.Visible = False

        'C1FlexGrid_selectedの項目名の表示
        Me.c1fg_dest.Visible = True
        Me.lbl_title_dest.Visible = True

    End Sub

    ''' <summary> 
    ''' C1FlexGrid選択一覧初期化（ドラッグドロップ　設定） 
    ''' </summary> 
    Private Sub C1FlexGridInit_DragDrop(ByVal c1fg As C1FlexGrid)

        '行の移動を許可
        c1fg.ShowCursor = True
        ' Rows can be dragged to reorder them. The order the user leaves is saved, because the
        ' Update methods number rows by their grid position.
        c1fg.AllowDragging = AllowDraggingEnum.Rows

        '右縦三角イメージを作成する
        Dim bmp As New Bitmap(10, 20)
        ' A 10x20 bitmap with a white triangle pointing right, with points (5,5), (10,10) and
        ' (5,15). It marks the cursor row in each list that gets drag setup.
        Using g As Graphics = Graphics.FromImage(bmp)
            '軌跡を滑らかにする
            g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            Dim points As Point() = {New Point(5, 5), New Point(10, 10), New Point(5, 15)}
            g.FillPolygon(Brushes.White, points, Drawing2D.FillMode.Winding)
            g.Dispose()
        End Using
        'カーソル行のGlyphを設定
        c1fg.Glyphs(GlyphEnum.DBCursor) = bmp

    End Sub

    ''' <summary> 
    ''' dt_format_all_にc1fgに追加する書式の項目が存在するか比較し、 
    ''' データがあったらc1fg_kensa_formatに追加する 
    ''' </summary> 
    Private Sub C1FlexGridLoad_c1fg_kensa_format()

        'PCK6の場合
        If is_pck6_blood_exam_format_ Then
            '血液計部
            Dim rows As DataRow() = dt_format_all_.Select("kensa_disp_id = '" + CType(kensa_format_id_, String) + ("' AND " + CommonConst.CL_KENSA_DISP_DISP_STAT + " = 0"), CommonConst.CL_KENSA_DISP_ORDER)

            ' Cell-part rows are those with disp stat 0, sorted by display order. Each grid row
            ' has five cells: an empty cursor column, then code, name, lower and upper. There is
            ' no type column, unlike c1fg_dest.
            For Each row As DataRow In rows
                'データセット
                Dim disp_code As Integer = CType(row(CommonConst.CL_KENSA_DISP_MEDACE_EXAM_ITEM_CODE), Integer)
                Dim disp_name As String = CType(row(CommonConst.CL_KENSA_DISP_MEDACE_EXAM_ITEM_NAME), String)
                Dim disp_lower As String = CType(row(CommonConst.CL_KENSA_DISP_MEDACE_EXAM_ITEM_LOWER), String)
                Dim disp_upper As String = CType(row(CommonConst.CL_KENSA_DISP_MEDACE_EXAM_ITEM_UPPER), String)
                Dim row_data As Object() = {"", disp_code, disp_name, disp_lower, disp_upper}
                'C1FlexGridにセットする
                c1fg_blood_cell.AddItem(row_data)

            Next row

            '生化学部
            Dim rows2 As DataRow() = dt_format_all_.Select("kensa_disp_id = '" + CType(kensa_format_id_, String) + ("' AND " + CommonConst.CL_KENSA_DISP_DISP_STAT + " = 1"), CommonConst.CL_KENSA_DISP_ORDER)

            ' Bio-part rows are the same format's rows with disp stat 1. UpdateKensaDispPck6
            ' writes the same 0 and 1 split, so reloading a saved PCK6 format puts each item back
            ' on its own tab.
            For Each row As DataRow In rows2
                'データセット
                Dim disp_code As Integer = CType(row(CommonConst.CL_KENSA_DISP_MEDACE_EXAM_ITEM_CODE), Integer)
                Dim disp_name As String = CType(row(CommonConst.CL_KENSA_DISP_MEDACE_EXAM_ITEM_NAME), String)
                Dim disp_lower As String = CType(row(CommonConst.CL_KENSA_DISP_MEDACE_EXAM_ITEM_LOWER), String)
                Dim disp_upper As String = CType(row(CommonConst.CL_KENSA_DISP_MEDACE_EXAM_ITEM_UPPER), String)
                Dim row_data As Object() = {"", disp_code, disp_name, disp_lower, disp_upper}
                'C1FlexGridにセットする
                c1fg_blood_bio.AddItem(row_data)

            Next row

        ElseIf kensa_format_id_ <> -1 Then
            '編集の場合
            '編集以外の場合は実行せず表示一覧は空で画面が起動する
            '新規登録で起動した場合、0件が正常なため
            Dim rows As DataRow() = dt_format_all_.Select(CommonConst.CL_KENSA_DISP_ID + " = " + CType(kensa_format_id_, String), CommonConst.CL_KENSA_DISP_ORDER)

            ' Edit by id: every row with the id, in display order, goes into c1fg_dest as six
            ' cells, with the type between code and name.
            For Each row As DataRow In rows
                'データセット
                Dim disp_code As Integer = CType(row(CommonConst.CL_KENSA_DISP_MEDACE_EXAM_ITEM_CODE), Integer)
                Dim disp_type As String = CType(row(CommonConst.CL_KENSA_DISP_BLOOD_EXAM_ITEM_TYPE), String)
                Dim disp_name As String = CType(row(CommonConst.CL_KENSA_DISP_MEDACE_EXAM_ITEM_NAME), String)
                Dim disp_lower As String = CType(row(CommonConst.CL_KENSA_DISP_MEDACE_EXAM_ITEM_LOWER), String)
                Dim disp_upper As String = CType(row(CommonConst.CL_KENSA_DISP_MEDACE_EXAM_ITEM_UPPER), String)
                Dim row_data As Object() = {"", disp_code, disp_type, disp_name, disp_lower, disp_upper}
                'C1FlexGridにセットする
                c1fg_dest.AddItem(row_data)

            Next row

        Else

            '書式名指定で編集の場合
            If kensa_format_name_ IsNot Nothing Then

                'データソースからのデータ読込
                Dim rows As DataRow() = dt_format_all_.Select(CommonConst.CL_KENSA_DISP_DISPLAY_DATA_NAME + " = '" + kensa_format_name_.Replace("'", "''") + "'", CommonConst.CL_KENSA_DISP_ORDER)

                ' A single quote in the name is doubled before it goes into the Select filter. For
                ' example A'B becomes 'A''B', so names with quotes still match and don't break the
                ' expression.
                For Each row As DataRow In rows
                    'データセット
                    Dim disp_code As Integer = CType(row(CommonConst.CL_KENSA_DISP_MEDACE_EXAM_ITEM_CODE), Integer)
                    Dim disp_type As String = CType(row(CommonConst.CL_KENSA_DISP_BLOOD_EXAM_ITEM_TYPE), String)
                    Dim disp_name As String = CType(row(CommonConst.CL_KENSA_DISP_MEDACE_EXAM_ITEM_NAME), String)
                    Dim disp_lower As String = CType(row(CommonConst.CL_KENSA_DISP_MEDACE_EXAM_ITEM_LOWER), String)
                    Dim disp_upper As String = CType(row(CommonConst.CL_KENSA_DISP_MEDACE_EXAM_ITEM_UPPER), String)
                    Dim row_data As Object() = {"", disp_code, disp_type, disp_name, disp_lower, disp_upper}
                    'C1FlexGridにセットする
                    c1fg_dest.AddItem(row_data)

                Next row

            Else
                '複製の場合(c1fg_kensa_formatを渡してもらって、そこから情報をコピー)
                If is_kensa_format_copy_ Then
                    Try
                        ' Copies every data row of the caller's grid, from its first non-fixed row
                        ' to its last. Type and name are read from the _S columns there, not from
                        ' the table columns used by the other branches.
                        For i As Integer = c1fg_kensa_format_.Rows.Fixed To c1fg_kensa_format_.Rows.Count - 1
                            Dim row As Row = c1fg_kensa_format_.Rows(i)
                            'データセット
                            Dim disp_code As Integer = CType(row(CommonConst.CL_KENSA_DISP_MEDACE_EXAM_ITEM_CODE), Integer)
                            Dim disp_type As String = CType(row(CommonConst.CL_KENSA_DISP_MEDACE_EXAM_TESTITEM_NAME_S), String)
                            Dim disp_name As String = CType(row(CommonConst.CL_KENSA_DISP_MEDACE_EXAM_ITEM_NAME_S), String)
                            Dim disp_lower As String = CType(row(CommonConst.CL_KENSA_DISP_MEDACE_EXAM_ITEM_LOWER), String)
                            Dim disp_upper As String = CType(row(CommonConst.CL_KENSA_DISP_MEDACE_EXAM_ITEM_UPPER), String)
                            Dim row_data As Object() = {"", disp_code, disp_type, disp_name, disp_lower, disp_upper}

                            'C1FlexGridにセットする
                            c1fg_dest.AddItem(row_data)
                        Next
                    Catch ex As Exception
                        ' The first row that fails to convert ends the loop with only a message.
                        ' Rows already added stay in c1fg_dest, so the copy can be partial.
                        MessageBox.Show(ex.Message)
                    End Try
                End If
            End If

        End If


    End Sub

    ''' <summary> 
    ''' 登録ボタン押下 
    ''' </summary> 
    Private Sub btn_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ok.Click

        ' Name checks apply only outside PCK6 mode, because the PCK6 name is fixed and its textbox
        ' is hidden.
        If Not is_pck6_blood_exam_format_ Then

            '書式名必須
            If Me.tbx_format_name.Text = "" Then
                ' An empty name stops here before any table lookup.
                MessageBox.Show("書式名が設定されていません。", "PEAKSの表示設定", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            '予約名なら警告
            If Me.tbx_format_name.Text = CommonConst.PCK6_BLD_EXAM_FRMT Then
                ' The PCK6 constant is reserved, so a general format may never use it as its name.
                MessageBox.Show("書式名(" + CommonConst.PCK6_BLD_EXAM_FRMT + ")は予約語のため、検診項目の書式名に設定することはできません。", "PEAKSの表示設定", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

        End If

        '書式名重複なら警告
        If Me.kensa_format_name_ Is Nothing Then
            '新規登録 or 複製の場合
            If Me.dt_format_all_.Select("kensa_disp_name = '" + Me.tbx_format_name.Text.Replace("'", "''") + "'").Length > 0 Then
                MessageBox.Show("書式名(" + Me.tbx_format_name.Text + ")は既に登録されています。", "PEAKSの表示設定", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
        Else
            '編集の場合（値が異なる場合のみチェック）
            If kensa_format_name_ <> Me.tbx_format_name.Text Then
                If Me.dt_format_all_.Select("kensa_disp_name = '" + Me.tbx_format_name.Text.Replace("'", "''") + "'").Length > 0 Then
                    MessageBox.Show("書式名(" + Me.tbx_format_name.Text + ")は既に登録されています。", "PEAKSの表示設定", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If
            End If
        End If

        'PCK6の場合
        If is_pck6_blood_exam_format_ Then

            '本当に実行するかの確認メッセージ
            Dim msg As DialogResult = MessageBox.Show("この内容で" + btn_ok.Text + "しますか？", btn_ok.Text + CommonConst.KK004, MessageBoxButtons.OKCancel, MessageBoxIcon.Information)
            ' PCK6 needs only confirmation. There is no empty-list check, so saving with both tabs
            ' empty is allowed and removes every row for this id.
            If msg <> Windows.Forms.DialogResult.OK Then
                Exit Sub
            End If

        Else

            '表示対象が無ければ警告
            If Me.c1fg_dest.Rows.Count - Me.c1fg_dest.Rows.Fixed = 0 Then
                MessageBox.Show("表示対象の検診項目が指定されていません。", btn_ok.Text + CommonConst.KK004, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            '本当に登録するかの確認メッセージ
            Dim msg As DialogResult = MessageBox.Show("この内容で" + btn_ok.Text + "しますか？", btn_ok.Text + CommonConst.KK004, MessageBoxButtons.OKCancel, MessageBoxIcon.Information)
            ' Any answer other than OK leaves the form open and the table unchanged.
            If msg <> Windows.Forms.DialogResult.OK Then
                Exit Sub
            End If
        End If

        'ダイアログにOKを返し、閉じる(実際の登録処理は親Form側で行う)
        If is_pck6_blood_exam_format_ Then
            ' The table is changed before DialogResult is set. Setting DialogResult on a form
            ' shown modally closes it, and the caller then reads the updated table.
            Call UpdateKensaDispPck6()
        Else
            Call UpdateKensaDisp()
        End If
        ' Reached only after every check and the confirmation passed, so OK always means the table
        ' already holds the new rows.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub
    ''' <summary> 
    ''' キャンセルボタン押下（ドラッグドロップの設定でバッティングしない様に名称変更） 
    ''' </summary> 
    Private Sub btn_cancel_delegate(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cancel.Click
        'ダイアログにDialogResult.Cancelを返し、閉じる
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    ''' <summary> 
    ''' データを移動させるdt_all_とc1fg_kensa_form_を更新(PCK6) 
    ''' </summary> 
    Private Sub UpdateKensaDispPck6()
        '書式名
        Dim format_name As String = CommonConst.PCK6_BLD_EXAM_FRMT

        '編集の場合は古いデータを消す
        Dim dd_Rows() As DataRow = dt_format_all_.Select(CommonConst.CL_KENSA_DISP_ID + " = " + CType(kensa_format_id_, String))
        'デフォルト項目使用フラグを設定
        Dim default_use_flag As Boolean = True
        ' The default-use flag is taken from the first existing row of this id. If none exist, it
        ' stays True and every new row gets 1.
        If dd_Rows.Length > 0 Then
            default_use_flag = CType(dd_Rows(0)(CommonConst.CL_KENSA_DISP_DEFAULT_USE_FLAG), Boolean)
        End If
        'dt_all_から削除
        For Each drow As DataRow In dd_Rows
            ' Removing is safe inside this loop because it walks the array returned by Select, not
            ' the table's row collection.
            dt_format_all_.Rows.Remove(drow)
        Next

        '項目データをセット
        '血液計部 
        For i As Integer = Me.c1fg_blood_cell.Rows.Fixed To Me.c1fg_blood_cell.Rows.Count - 1

            ' All cell-tab rows get the PCK6 cell type constant regardless of the master's type,
            ' while bio rows get a literal type string instead.
            Dim bld_type As String = CommonConst.PCK6_BLD_TYPE_CELL
            ' Only the item code is taken from the grid. Name, lower and upper are fetched again
            ' from the master, so the saved text follows the master, not the grid cells.
            Dim medace_item_code_ As Integer = CType(Me.c1fg_blood_cell(i, CommonConst.CL_KENSA_DISP_MEDACE_EXAM_ITEM_CODE), Integer)

            'データソースからの該当項目行を取得
            Dim datasource_blood_exam_item As DataRow = Me.dt_mst_blood_exam_item.Select(CommonConst.CL_MST_BLOOD_EXAM_MEDACE_ITEM_CODE + " = " + CType(medace_item_code_, String))(0)

            ' The master row comes from the first match on the item code. A code missing from the
            ' master makes the (0) index throw.
            Dim medace_item_name_ As String = CType(datasource_blood_exam_item(CommonConst.CL_MST_BLOOD_EXAM_MEDACE_ITEM_NAME), String)
            ' A null lower limit in the master is saved as an empty string.
            Dim medace_item_lower_ As String = If(IsDBNull(datasource_blood_exam_item(CommonConst.CL_MST_BLOOD_EXAM_MEDACE_ITEM_LOWER)), "", CType(datasource_blood_exam_item(CommonConst.CL_MST_BLOOD_EXAM_MEDACE_ITEM_LOWER), String))
            Dim medace_item_upper_ As String = CType(datasource_blood_exam_item(CommonConst.CL_MST_BLOOD_EXAM_MEDACE_ITEM_UPPER), String)

            '追加データセット
            Dim dr_new As DataRow = Me.dt_format_all_.NewRow()
            dr_new(CommonConst.CL_KENSA_DISP_ID) = Me.kensa_format_id_
            ' 0 marks a cell-part row. The load uses the same value to route rows back to
            ' c1fg_blood_cell.
            dr_new(CommonConst.CL_KENSA_DISP_DISP_STAT) = 0  '血液計部
            ' Display order is the 1-based position among data rows. For example, with one fixed
            ' row, grid row 1 becomes order 1 and grid row 4 becomes order 4.
            dr_new(CommonConst.CL_KENSA_DISP_ORDER) = i - Me.c1fg_blood_cell.Rows.Fixed + 1
            dr_new(CommonConst.CL_KENSA_DISP_MEDACE_EXAM_ITEM_CODE) = medace_item_code_
            dr_new(CommonConst.CL_KENSA_DISP_BLOOD_EXAM_ITEM_TYPE) = bld_type
            dr_new(CommonConst.CL_KENSA_DISP_MEDACE_EXAM_ITEM_NAME) = medace_item_name_
            dr_new(CommonConst.CL_KENSA_DISP_MEDACE_EXAM_ITEM_LOWER) = medace_item_lower_
            dr_new(CommonConst.CL_KENSA_DISP_MEDACE_EXAM_ITEM_UPPER) = medace_item_upper_
            dr_new(CommonConst.CL_KENSA_DISP_DISPLAY_DATA_NAME) = format_name
            ' The Boolean flag is stored as 1 or 0.
            dr_new(CommonConst.CL_KENSA_DISP_DEFAULT_USE_FLAG) = If(default_use_flag, 1, 0)
            '表示順
            dr_new(CommonConst.CL_KENSA_DISP_FORMAT_ORDER) = Me.kensa_format_disp_order_

            'dt_all_に追加
            dt_format_all_.Rows.Add(dr_new)
        Next
        '生化学部
        For i As Integer = Me.c1fg_blood_bio.Rows.Fixed To Me.c1fg_blood_bio.Rows.Count - 1

            ' Bio rows get this literal type string, unlike the constant used for cell rows.
            Dim bld_type As String = "生化学部"
            Dim medace_item_code_ As Integer = CType(Me.c1fg_blood_bio(i, CommonConst.CL_KENSA_DISP_MEDACE_EXAM_ITEM_CODE), Integer)

            'データソースからの該当項目行を取得
            Dim datasource_blood_exam_item As DataRow = Me.dt_mst_blood_exam_item.Select(CommonConst.CL_MST_BLOOD_EXAM_MEDACE_ITEM_CODE + " = " + CType(medace_item_code_, String))(0)

            Dim medace_item_name_ As String = CType(datasource_blood_exam_item(CommonConst.CL_MST_BLOOD_EXAM_MEDACE_ITEM_NAME), String)
            Dim medace_item_lower_ As String = If(IsDBNull(datasource_blood_exam_item(CommonConst.CL_MST_BLOOD_EXAM_MEDACE_ITEM_LOWER)), "", CType(datasource_blood_exam_item(CommonConst.CL_MST_BLOOD_EXAM_MEDACE_ITEM_LOWER), String))
            Dim medace_item_upper_ As String = CType(datasource_blood_exam_item(CommonConst.CL_MST_BLOOD_EXAM_MEDACE_ITEM_UPPER), String)

            '追加データセット
            Dim dr_new As DataRow = Me.dt_format_all_.NewRow()
            dr_new(CommonConst.CL_KENSA_DISP_ID) = Me.kensa_format_id_
            ' 1 marks a bio-part row, matching the second filter in the grid fill.
            dr_new(CommonConst.CL_KENSA_DISP_DISP_STAT) = 1  '生化学部
            ' Numbering restarts at 1 for the bio tab, so cell and bio rows each have their own
            ' order from 1 to n.
            dr_new(CommonConst.CL_KENSA_DISP_ORDER) = i - Me.c1fg_blood_bio.Rows.Fixed + 1
            dr_new(CommonConst.CL_KENSA_DISP_MEDACE_EXAM_ITEM_CODE) = medace_item_code_
            dr_new(CommonConst.CL_KENSA_DISP_BLOOD_EXAM_ITEM_TYPE) = bld_type
            dr_new(CommonConst.CL_KENSA_DISP_MEDACE_EXAM_ITEM_NAME) = medace_item_name_
            dr_new(CommonConst.CL_KENSA_DISP_MEDACE_EXAM_ITEM_LOWER) = medace_item_lower_
            dr_new(CommonConst.CL_KENSA_DISP_MEDACE_EXAM_ITEM_UPPER) = medace_item_upper_
            dr_new(CommonConst.CL_KENSA_DISP_DISPLAY_DATA_NAME) = format_name
            dr_new(CommonConst.CL_KENSA_DISP_DEFAULT_USE_FLAG) = If(default_use_flag, 1, 0)
            '表示順
            dr_new(CommonConst.CL_KENSA_DISP_FORMAT_ORDER) = Me.kensa_format_disp_order_

            'dt_all_に追加
            dt_format_all_.Rows.Add(dr_new)

        Next

    End Sub

    ''' <summary> 
    ''' データを移動させるdt_all_とc1fg_kensa_form_を更新 
    ''' </summary> 
    Private Sub UpdateKensaDisp()

        ' Stays True for new and copied formats, because no old rows exist to inherit a value
        ' from.
        Dim default_use_flag As Boolean = True      '必須項目使用区分
        ' The typed name is saved as the display name on every new row, which is how a rename
        ' takes effect.
        Dim format_name As String = tbx_format_name.Text    '書式名

        '編集の場合は古いデータを消す
        If kensa_format_id_ <> -1 Then
            ' Edit by id: all rows with the id are removed and then rebuilt from c1fg_dest, so
            ' items removed from the grid disappear from the table.
            Dim dd_Rows() As DataRow = dt_format_all_.Select(CommonConst.CL_KENSA_DISP_ID + " = " + CType(kensa_format_id_, String))

            '必須項目使用区分は削除するデータから判定
            If dd_Rows.Length > 0 Then
                default_use_flag = CType(dd_Rows(0)(CommonConst.CL_KENSA_DISP_DEFAULT_USE_FLAG), Boolean)
            End If

            For Each drow As DataRow In dd_Rows
                dt_format_all_.Rows.Remove(drow)
            Next
        ElseIf kensa_format_name_ IsNot Nothing Then
            ' Edit by name: rows with the original name are removed. kensa_format_name_ holds the
            ' name from startup, not the text typed now, so a rename still finds the old rows.
            Dim dd_Rows_name() As DataRow = dt_format_all_.Select(CommonConst.CL_KENSA_DISP_DISPLAY_DATA_NAME + " = '" + kensa_format_name_.Replace("'", "''") + "'")

            '必須項目使用区分は削除するデータから判定
            If dd_Rows_name.Length > 0 Then
                default_use_flag = CType(dd_Rows_name(0)(CommonConst.CL_KENSA_DISP_DEFAULT_USE_FLAG), Boolean)
            End If

            For Each drow As DataRow In dd_Rows_name
                dt_format_all_.Rows.Remove(drow)
            Next
        End If

        '項目データをセット
        For i As Integer = Me.c1fg_dest.Rows.Fixed To Me.c1fg_dest.Rows.Count - 1

            '項目コードから名称などの情報を取得
            Dim medace_item_code_ As Integer = CType(Me.c1fg_dest(i, CommonConst.CL_KENSA_DISP_MEDACE_EXAM_ITEM_CODE), Integer)

            'データソースからの該当項目行を取得
            Dim datasource_blood_exam_item As DataRow = Me.dt_mst_blood_exam_item.Select(CommonConst.CL_MST_BLOOD_EXAM_MEDACE_ITEM_CODE + " = " + CType(medace_item_code_, String))(0)

            ' The type comes from the master, not from the grid. A null type is saved as an empty
            ' string.
            Dim medace_item_type_ As String = If(IsDBNull(datasource_blood_exam_item(CommonConst.CL_MST_BLOOD_EXAM_TYPE)), "", CType(datasource_blood_exam_item(CommonConst.CL_MST_BLOOD_EXAM_TYPE), String))
            Dim medace_item_name_ As String = CType(datasource_blood_exam_item(CommonConst.CL_MST_BLOOD_EXAM_MEDACE_ITEM_NAME), String)
            Dim medace_item_lower_ As String = If(IsDBNull(datasource_blood_exam_item(CommonConst.CL_MST_BLOOD_EXAM_MEDACE_ITEM_LOWER)), "", CType(datasource_blood_exam_item(CommonConst.CL_MST_BLOOD_EXAM_MEDACE_ITEM_LOWER), String))
            Dim medace_item_upper_ As String = CType(datasource_blood_exam_item(CommonConst.CL_MST_BLOOD_EXAM_MEDACE_ITEM_UPPER), String)

            '追加データセット
            Dim dr_new As DataRow = Me.dt_format_all_.NewRow()
            ' For a form opened as new or by name this writes -1, because no id was given.
            dr_new(CommonConst.CL_KENSA_DISP_ID) = Me.kensa_format_id_
            ' A null disp stat separates general-format rows from PCK6 rows, which use 0 and 1.
            dr_new(CommonConst.CL_KENSA_DISP_DISP_STAT) = DBNull.Value   '項目選択なので NULL
            ' Same 1-based position rule as in the PCK6 save. For example, c1fg_dest row 3 with
            ' one fixed row is saved as order 3.
            dr_new(CommonConst.CL_KENSA_DISP_ORDER) = i - Me.c1fg_dest.Rows.Fixed + 1
            dr_new(CommonConst.CL_KENSA_DISP_MEDACE_EXAM_ITEM_CODE) = medace_item_code_
            dr_new(CommonConst.CL_KENSA_DISP_BLOOD_EXAM_ITEM_TYPE) = medace_item_type_
            dr_new(CommonConst.CL_KENSA_DISP_MEDACE_EXAM_ITEM_NAME) = medace_item_name_
            dr_new(CommonConst.CL_KENSA_DISP_MEDACE_EXAM_ITEM_LOWER) = medace_item_lower_
            dr_new(CommonConst.CL_KENSA_DISP_MEDACE_EXAM_ITEM_UPPER) = medace_item_upper_
            dr_new(CommonConst.CL_KENSA_DISP_DISPLAY_DATA_NAME) = format_name
            dr_new(CommonConst.CL_KENSA_DISP_DEFAULT_USE_FLAG) = If(default_use_flag, 1, 0)
            '表示順
            dr_new(CommonConst.CL_KENSA_DISP_FORMAT_ORDER) = Me.kensa_format_disp_order_
            'dt_all_に追加
            dt_format_all_.Rows.Add(dr_new)

        Next

    End Sub

    ''' <summary> 
    ''' 追加ボタンクリック時 三角部分ならドロップダウンを表示し、それ以外なら一番下に項目を追加 
    ''' </summary> 
    Private Sub DdbtnAdd(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ddbtn_add.MouseClick
        ' The add button works in two ways: a click on its triangle area opens a menu, and a click
        ' anywhere else appends the current c1fg_src item.
        Dim ddbtn As DropDownButton = CType(sender, DropDownButton)
        '三角がクリックされたらドロップダウンを表示
        If e.X >= ddbtn.Width - ddbtn.LinePosX Then
            'ボタンの左下を表示位置の左上座標とする
            Dim pos As Point = ddbtn.PointToScreen(New Point(0, ddbtn.Height - 2))
            ' The menu form opens just below the button's bottom-left corner, two pixels up, in
            ' screen coordinates.
            Dim frm As New DropDownItemFormatAdd(pos)
            AddHandler frm.FormClosed, AddressOf DropDownItemFormatAdd_FormClosed
            ' Show does not wait, so this method returns at once. The item is added later in
            ' DropDownItemFormatAdd_FormClosed, according to the menu's ret value.
            frm.Show()
            Exit Sub
        End If
        Dim c1fg As C1FlexGrid

        ' In PCK6 mode the target is the visible tab: index 0 is the cell grid, any other index is
        ' the bio grid. Inserting at Rows.Count appends after the last row.
        If is_pck6_blood_exam_format_ Then
            If Me.c1tab_pck6.SelectedIndex = 0 Then
                c1fg = Me.c1fg_blood_cell
            Else
                c1fg = Me.c1fg_blood_bio
            End If
        Else
            c1fg = Me.c1fg_dest
        End If
        '一番下に追加
        Call Me.AddItemDropDownClicked(c1fg.Rows.Count)
    End Sub
    ''' <summary> 
    ''' DropDownButtonクリック（処理なし） 
    ''' </summary> 
    Private Sub DropDownButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ddbtn_add.Click

    End Sub
    ''' <summary> 
    ''' DropDownButtonのドロップダウンアイテムをクリックされたら 項目を追加 
    ''' </summary> 
    Private Sub DropDownItemFormatAdd_FormClosed(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' ret -1 means the menu closed without a choice, so nothing is added.
        Dim ret_dd_frm As Integer = CType(sender, DropDownItemFormatAdd).ret
        If ret_dd_frm = -1 Then
            Exit Sub
        End If

        '追加先の一覧を決定
        Dim c1fg As C1FlexGrid
        If is_pck6_blood_exam_format_ Then
            If Me.c1tab_pck6.SelectedIndex = 0 Then
                c1fg = Me.c1fg_blood_cell
            Else
                c1fg = Me.c1fg_blood_bio
            End If
        Else
            c1fg = Me.c1fg_dest
        End If
        '挿入位置を求める
        Dim insertindex As Integer = 0
        ' 1 inserts below the cursor row and 2 appends. Any other value leaves the index at 0.
        Select Case ret_dd_frm
            Case 1 '現在位置の下に追加
                ' For example, with the cursor on grid row 3, the new item is inserted at row 4,
                ' and rows below it move down.
                insertindex = c1fg.Row + 1
            Case 2 '一番下に追加
                insertindex = c1fg.Rows.Count
        End Select
        Call AddItemDropDownClicked(insertindex)
    End Sub

    ''' <summary> 
    ''' DropDownButtonのドロップダウンアイテムをクリックされたら 項目を追加 
    ''' </summary> 
    Private Sub DdbtnAddDdbtnAdd(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.AddItemDropDownClicked(Me.c1fg_dest.Rows.Count)
    End Sub

    ''' <summary> 
    ''' DropDownButtonのドロップダウンアイテムをクリックされたら 項目を追加 
    ''' </summary> 
    Private Sub AddItemDropDownClicked(ByVal insertind As Integer)

        'データの取得
        Dim disp_id_ As Integer = CType(Me.c1fg_src(Me.c1fg_src.Row, CommonConst.CL_KENSA_DISP_MEDACE_EXAM_ITEM_CODE), Integer)
        ' All values come from c1fg_src's current row. c1fg_src has columns named with the same
        ' CommonConst names, so the same names address it.
        Dim disp_name_ As String = CType(Me.c1fg_src(Me.c1fg_src.Row, CommonConst.CL_KENSA_DISP_MEDACE_EXAM_TESTITEM_NAME_S), String)
        Dim disp_s_ As String = CType(Me.c1fg_src(Me.c1fg_src.Row, CommonConst.CL_KENSA_DISP_MEDACE_EXAM_ITEM_NAME_S), String)
        Dim disp_lower_ As String = CType(Me.c1fg_src(Me.c1fg_src.Row, CommonConst.CL_KENSA_DISP_MEDACE_EXAM_ITEM_LOWER), String)
        Dim disp_upper_ As String = CType(Me.c1fg_src(Me.c1fg_src.Row, CommonConst.CL_KENSA_DISP_MEDACE_EXAM_ITEM_UPPER), String)

        Dim c1fg As C1FlexGrid
        If is_pck6_blood_exam_format_ Then
            If Me.c1tab_pck6.SelectedIndex = 0 Then
                c1fg = Me.c1fg_blood_cell
            Else
                c1fg = Me.c1fg_blood_bio
            End If

            ' Each PCK6 tab holds at most 25 items. The limit is counted separately for each tab.
            Dim max As Integer = 25 '最大項目数25件に達した場合
            ' For example, with one fixed row, Count 26 means 25 items, so the add is refused with
            ' a message.
            If c1fg.Rows.Count - c1fg.Rows.Fixed = max Then
                MessageBox.Show("「" + CommonConst.PCK6_BLD_EXAM_FRMT + "」に追加できる項目数の上限に達しています。", _
                                disp_name_ + " の追加", _
                                MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            'すでに追加されていないか？
            Dim item_index = c1fg.FindRow(disp_id_, c1fg.Rows.Fixed, c1fg.Cols(CommonConst.CL_KENSA_DISP_MEDACE_EXAM_ITEM_CODE).Index, True)
            ' A duplicate is not added. Instead the cursor moves to the existing row so the user
            ' can see it.
            If item_index <> -1 Then
                MessageBox.Show("「" + disp_s_ + "」は既に追加されています。", _
                                "項目の追加", MessageBoxButtons.OK, MessageBoxIcon.Information)
                c1fg.Row = item_index
                Exit Sub
            End If

            ' Matches the five-cell PCK6 row layout used by the grid fill, with no type cell.
            Dim row_data As Object() = {"", disp_id_, disp_s_, disp_lower_, disp_upper_}
            'おさまるところにアイテム追加
            c1fg.AddItem(row_data, insertind, 0)
            '追加した所に選択移動
            c1fg.Row = insertind
        Else
            'すでに追加されていないか？
            Dim item_index = c1fg_dest.FindRow(disp_id_, c1fg_dest.Rows.Fixed, c1fg_dest.Cols(CommonConst.CL_KENSA_DISP_MEDACE_EXAM_ITEM_CODE).Index, True)
            If item_index <> -1 Then
                MessageBox.Show("「" + disp_s_ + "」は既に追加されています。", _
                                "項目の追加", MessageBoxButtons.OK, MessageBoxIcon.Information)
                c1fg_dest.Row = item_index
                Exit Sub
            End If

            ' Six cells, in the same order as the grid fill: an empty cursor column, code, type,
            ' name, lower, upper.
            Dim row_data As Object() = {"", disp_id_, disp_name_, disp_s_, disp_lower_, disp_upper_}
            'おさまるところにアイテム追加
            c1fg_dest.AddItem(row_data, insertind, 0)
            '追加した所に選択移動
            c1fg_dest.Row = insertind

        End If


    End Sub

    ''' <summary> 
    ''' DataGrid選択行削除ボタン押下 選択行を削除 
    ''' </summary> 
    Private Sub btn_clear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_clear.Click

        Dim c1fg As C1FlexGrid
        If is_pck6_blood_exam_format_ Then
            If Me.c1tab_pck6.SelectedIndex = 0 Then
                c1fg = Me.c1fg_blood_cell
            Else
                c1fg = Me.c1fg_blood_bio
            End If
        Else
            c1fg = Me.c1fg_dest
        End If

        ' Nothing is removed unless the cursor is on a data row. When the cursor is on a header
        ' row or no row is selected, Row is below Rows.Fixed.
        If c1fg.Row >= c1fg.Rows.Fixed Then
            ' The prompt shows the item's _S name, and the default button is No, so pressing Enter
            ' keeps the item.
            If MessageBox.Show("選択された項目（" + CType(c1fg(c1fg.Row, CommonConst.CL_KENSA_DISP_MEDACE_EXAM_ITEM_NAME_S), String) + "）" + CommonConst.KK001, CommonConst.KK004, MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                ' Only the grid changes here. The table is rewritten only when OK is pressed, so
                ' Cancel undoes the removal.
                c1fg.RemoveItem(c1fg.Row)
            End If
        End If
    End Sub

    ''' <summary> 
    ''' DataGrid全行削除ボタン押下 全行削除 
    ''' </summary> 
    Private Sub btn_clear_all_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_clear_all.Click

        Dim c1fg As C1FlexGrid
        If is_pck6_blood_exam_format_ Then
            If Me.c1tab_pck6.SelectedIndex = 0 Then
                c1fg = Me.c1fg_blood_cell
            Else
                c1fg = Me.c1fg_blood_bio
            End If
        Else
            c1fg = Me.c1fg_dest
        End If

        '全項目削除チェックで全項目削除選択なら全行削除
        If MessageBox.Show("選択された項目を全て削除しますが、よろしいですか？", CommonConst.KK004, MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
            ' RemoveItem with no argument removes the last row. The loop runs Count minus Fixed
            ' times, so only the header rows remain. For example, Count 6 with Fixed 1 gives five
            ' removals.
            For i As Integer = c1fg.Rows.Count - 1 To c1fg.Rows.Fixed Step -1
                c1fg.RemoveItem()
            Next
        End If
    End Sub

    ''' <summary> 
    ''' データソースセット 
    ''' </summary> 
    Private Sub DataSourceLoad()

        'SELECT 生成
        Dim sql As String = CommonConst.SELECT + " * FROM " + CommonConst.MST_BLOOD_EXAM_ITEM + (CommonConst.CO_S + CommonConst.ORDER_BY + " " + CommonConst.CL_MST_BLOOD_EXAM_MEDACE_ITEM_CODE)

        'SELECTの実行
        Dim adp As New System.Data.SqlClient.SqlDataAdapter(sql, CommonConst.CN_DB)

        'データソース格納
        adp.Fill(Me.dt_mst_blood_exam_item)

        'c1fg_src へのロード
        For i As Integer = 0 To Me.dt_mst_blood_exam_item.Rows.Count - 1
            ' Rows arrive sorted by item code because of the query's ORDER BY, so the loop index i
            ' is each row's position in code order.
            Dim data As DataRow = Me.dt_mst_blood_exam_item.Rows(i)
            ' The master's item code is what later identifies the item in the duplicate check and
            ' in both save methods.
            Dim medace_item_code As Integer = CType(data(CommonConst.CL_MST_BLOOD_EXAM_MEDACE_ITEM_CODE), Integer)

            ' A null type becomes an empty string, so the grid never holds DBNull in that cell.
            Dim blood_exam_type As String = If(IsDBNull(data(CommonConst.CL_MST_BLOOD_EXAM_TYPE)), "", CType(data(CommonConst.CL_MST_BLOOD_EXAM_TYPE), String))

            Dim medace_item_name As String = CType(data(CommonConst.CL_MST_BLOOD_EXAM_MEDACE_ITEM_NAME), String)

            Dim medace_item_lower As String = If(IsDBNull(data(CommonConst.CL_MST_BLOOD_EXAM_MEDACE_ITEM_LOWER)), "", CType(data(CommonConst.CL_MST_BLOOD_EXAM_MEDACE_ITEM_LOWER), String))
            ' Unlike the lower limit, the upper limit is converted without a null check.
            Dim medace_item_upper As String = CType(data(CommonConst.CL_MST_BLOOD_EXAM_MEDACE_ITEM_UPPER), String)

            'c1fg_src へのセット
            Dim row_data As Object() = {medace_item_code, blood_exam_type, medace_item_name, medace_item_lower, medace_item_upper, i}

            ' Row layout: code, type, name, lower, upper, then i. The last value records the
            ' code-order position, so the list can be returned to its load order.
            Me.c1fg_src.AddItem(row_data)
        Next
    End Sub

    ''' <summary> 
    ''' c1fg_srcでダブルクリックされたら項目を一番下に追加 
    ''' </summary> 
    Private Sub C1FlexGrid1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles c1fg_src.DoubleClick
        '行がダブルクリックされた場合のみ
        If Me.c1fg_src.MouseRow >= Me.c1fg_src.Rows.Fixed Then
            ' Passes a left click at X 0. As long as Width minus LinePosX is above 0, this fails
            ' the triangle test, and the current item is appended to the bottom of the active
            ' list.
            Me.DdbtnAdd(Me.ddbtn_add, New MouseEventArgs(Windows.Forms.MouseButtons.Left, 1, 0, 0, 0))
        End If
    End Sub

    ''' <summary> 
    ''' c1fg_srcのヘッダークリック時に名称でソートするように変更 
    ''' </summary> 
    Private Sub C1FlexGrid1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles c1fg_src.MouseClick
        '項目名ヘッダークリックで並び替え
        If c1fg_src.MouseRow = c1fg_src.Rows.Fixed - 1 AndAlso _
                c1fg_src.MouseCol = c1fg_src.Cols(CommonConst.CL_KENSA_DISP_MEDACE_EXAM_ITEM_NAME_S).Index Then
            ' Sorting is turned on only for this call and turned off again at the end, so clicking
            ' any other header sorts nothing.
            c1fg_src.AllowSorting = AllowSortingEnum.SingleColumn
            '５０音順と元の順を交互に並び替え
            If sortflag Then
                ' The first click, and every second click after it, sorts by name in ascending
                ' order.
                c1fg_src.Sort(SortFlags.Ascending, c1fg_src.Cols(CommonConst.CL_KENSA_DISP_MEDACE_EXAM_ITEM_NAME_S).Index)
                ' Flipping the flag makes the next header click restore the order instead of
                ' sorting by name again.
                sortflag = False
            Else
                ' The other clicks sort in ascending order on the order column, which returns the
                ' list to its original sequence.
                c1fg_src.Sort(SortFlags.Ascending, c1fg_src.Cols(CommonConst.CL_MST_BLOOD_EXAM_ORDER_NUMERIC).Index)
                sortflag = True
            End If
            ' Turning sorting off again keeps the grid's built-in header-click sorting off for all
            ' columns.
            c1fg_src.AllowSorting = AllowSortingEnum.None
        End If
    End Sub

    ''' <summary> 
    ''' 表示データ名の入力障害文字変換 
    ''' </summary> 
    Private Sub TbxFormatName_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbx_format_name.Leave
        ' Runs when the textbox loses focus. Any later KeyPress edits are cleaned again at the
        ' next Leave.
        Dim format_name As String = Me.tbx_format_name.Text
        ' The length check stops empty text from reaching Substring.
        If format_name.Length > 0 Then
            ' If the name ends with either CommonConst.M or CommonConst.MS, only the last
            ' character is dropped, and only once per Leave.
            If format_name.EndsWith(CommonConst.M) OrElse format_name.EndsWith(CommonConst.MS) Then
                Me.tbx_format_name.Text = format_name.Substring(0, format_name.Length - 1)
            End If
        End If
    End Sub

End Class
