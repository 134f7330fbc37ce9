''' <summary>
''' Modal dialog that adds or renames one entry in a caller-supplied DataTable, for one of three
''' list kinds chosen by PetCommonType; the kind picks which resource-named columns and texts are
''' used. The constructor must receive the table and kind; Load then sets the captions and, in edit
''' mode, fills the textbox from the row. OK writes straight into that table or row and closes with
''' DialogResult.OK, so the caller sees the change in the table itself.
''' </summary>
Public Class DialogPetCommonAddEdit
    Private dtCommon As DataTable
    Private comtype As PetCommonType
    ''' <summary>
    ''' Nothing means add mode; a row means edit mode, and that same row object is changed in place
    ''' on OK.
    ''' </summary>
    Private rowEdit As DataRow = Nothing ' 編集してき データベースに新たな、データ追加を行う）
    ''' <summary>
    ''' 追加or編集 する、行をセットする　セットしないと、追加に場合は、追加を、行い
    ''' </summary>
    ''' <param name="row_edit"></param>
    ''' <remarks></remarks>
    Public Enum PetCommonType
        Dietary = 0
        Feedlot = 1
        Likefood = 2
    End Enum
    ''' <summary>
    ''' row_edit should belong to dt, because OK edits it directly instead of going through
    ''' dtCommon.
    ''' </summary>
    Public Sub New(ByVal dt As DataTable, ByVal petcom_type As PetCommonType, Optional ByVal row_edit As DataRow = Nothing)

        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Me.dtCommon = dt
        Me.comtype = petcom_type
        Me.rowEdit = row_edit
    End Sub

    ''' <summary>
    ''' Title is the kind's caption plus an add or edit suffix; an unlisted kind leaves the title
    ''' and label unset.
    ''' </summary>
    Private Sub DialogBreeders_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        Select Case Me.comtype
            Case PetCommonType.Dietary
                Me.Text = My.Resources.JP.jgc
                Me.lbl_name.Text = My.Resources.JP.gxx
            Case PetCommonType.Feedlot
                Me.Text = My.Resources.JP.jgd
                Me.lbl_name.Text = My.Resources.JP.gxm
            Case PetCommonType.Likefood
                Me.Text = My.Resources.JP.jge
                Me.lbl_name.Text = My.Resources.JP.gxb
        End Select
        If Me.rowEdit Is Nothing Then
            Me.btn_ok.Text = My.Resources.JP.bdm
            Me.Text = Me.Text & My.Resources.JP.bdm
        Else
            Me.btn_ok.Text = My.Resources.JP.bdk
            Me.Text = Me.Text & My.Resources.JP.bdk
            ' 編集の場合　行をセットする
            Select Case Me.comtype
                Case PetCommonType.Dietary
                    Me.tbx_name.Text = Me.rowEdit(My.Resources.JP.gwu)
                Case PetCommonType.Feedlot
                    Me.tbx_name.Text = Me.rowEdit(My.Resources.JP.gwq)
                Case PetCommonType.Likefood
                    Me.tbx_name.Text = Me.rowEdit(My.Resources.JP.gwm)
            End Select
        End If
        ' tbx_name
        AddHandler Me.tbx_name.Enter, AddressOf ChangeControlBackColor_Enter
        ' Handlers are attached on Load, so they apply only after the form is shown.
        AddHandler Me.tbx_name.Enter, AddressOf ime_status_Hirakana
        AddHandler Me.tbx_name.Leave, AddressOf ChangeControlBackColor_Leave
        AddHandler Me.tbx_name.KeyPress, AddressOf TextBoxByteSizeLimit
        Me.tbx_name.ImeMode = Windows.Forms.ImeMode.Hiragana
    End Sub
    Private Sub btn_OK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_ok.Click
        ' データベースへ、格納をおこなう
        If Me.rowEdit Is Nothing Then
            ' 新たな行　追加
            Dim row As DataRow = Me.dtCommon.NewRow
            ' DataBase上の No插入
            Select Case comtype
                Case PetCommonType.Dietary
                    ' New ID: 1 for an empty table, otherwise the ID column of the first row under
                    ' the gye sort order plus one, e.g. 7 gives 8.
                    row(My.Resources.JP.gxy) = If(Me.dtCommon.Rows.Count = 0, 0, CInt(Me.dtCommon.Select(Nothing, My.Resources.JP.gye)(0)(My.Resources.JP.gxy))) + 1
                    row(My.Resources.JP.gwu) = Me.tbx_name.Text
                    ' Order value is the count before Add plus one, e.g. 3 rows give 4.
                    row(My.Resources.JP.gwv) = Me.dtCommon.Rows.Count() + 1
                Case PetCommonType.Feedlot
                    row(My.Resources.JP.gxn) = If(Me.dtCommon.Rows.Count = 0, 0, CInt(Me.dtCommon.Select(Nothing, My.Resources.JP.gxt)(0)(My.Resources.JP.gxn))) + 1
                    row(My.Resources.JP.gwq) = Me.tbx_name.Text
                    row(My.Resources.JP.gwr) = Me.dtCommon.Rows.Count + 1
                Case PetCommonType.Likefood
                    row(My.Resources.JP.gxc) = If(Me.dtCommon.Rows.Count = 0, 0, CInt(Me.dtCommon.Select(Nothing, My.Resources.JP.gxi)(0)(My.Resources.JP.gxc))) + 1
                    row(My.Resources.JP.gwm) = Me.tbx_name.Text
                    row(My.Resources.JP.gwn) = Me.dtCommon.Rows.Count() + 1
            End Select
            ' Counts above are read before this Add, so the new row is not counted in them.
            Me.dtCommon.Rows.Add(row)
        Else
            ' 行更新　編集
            Select Case Me.comtype
                Case PetCommonType.Dietary
                    ' Editing changes only the name column; the ID and order stay as they were.
                    Me.rowEdit(My.Resources.JP.gwu) = Me.tbx_name.Text
                Case PetCommonType.Feedlot
                    Me.rowEdit(My.Resources.JP.gwq) = Me.tbx_name.Text
                Case PetCommonType.Likefood
                    Me.rowEdit(My.Resources.JP.gwm) = Me.tbx_name.Text
            End Select
        End If
        ' Setting DialogResult closes a modal dialog, so OK needs no explicit Close.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub
    Private Sub btn_Cancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_cancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub
End Class
