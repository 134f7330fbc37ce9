' Loads five pet master tables into DataTables and fills a pet-kind check grid, hiding its
' CellChecked handler while rows are added. Selecting a kind row refills the breed and build grids
' for that kind index, and for the dog and cat names also the hair colour and character grids,
' whose panels are shown only then. Checking a kind and adding a breed both set fSetData, which
' the cancel button reads together with _need_refresh and m_blnDirty to decide whether to ask
' before closing. OK asks first and closes with OK only when SetKindData returns True.
Imports System.Data.Common
Imports System.Data.SqlClient
Imports C1.Win.C1FlexGrid
Imports C1.Win.C1SuperTooltip

Partial Public Class FormPetKind
    Inherits System.Windows.Forms.Form

    '''=========================================================================================
    ''' <summary>データリスト</summary>
    Private dtKind As DataTable
    ''' <summary>
    ''' Like dtKind, each table holds the rows loaded in FormPetKind_Load and is later filtered in
    ''' memory with Select.
    ''' </summary>
    Private dtBreed As DataTable
    Private dtHaircolor As DataTable
    Private dtCharacter As DataTable
    Private dtBuild As DataTable

    ''' <summary>データ設定済フラグ(編集フラグ)</summary>
    Private fSetData As Boolean

#Region "フォームロードイベント・ボタンイベント処理"
    '''=========================================================================================
    ''' <summary>フォームロードイベント</summary>
    ''' <param name="sender">イベントソースオブジェクト</param>
    ''' <param name="e">イベントパラメタ</param>
    ''' <remarks></remarks>
    Private Sub FormPetKind_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' === 前処理 ===
        Dim adpt1 As New SqlDataAdapter(SqlStatement.GetSelect(Common.TABLE.MST_PET_KIND), DB.DBCA)
        ' The Using block disposes each adapter as soon as its Fill has run, one table per
        ' adapter.
        Using (adpt1)
            adpt1.Fill(dtKind)
        End Using
        Dim adpt2 As New SqlDataAdapter(SqlStatement.GetSelect(Common.TABLE.MST_PET_BREED), DB.DBCA)
        Using (adpt2)
            adpt2.Fill(dtBreed)
        End Using
        Dim adpt3 As New SqlDataAdapter(SqlStatement.GetSelect(Common.TABLE.MST_PET_HAIR_COLOR), DB.DBCA)
        Using (adpt3)
            adpt3.Fill(dtHaircolor)
        End Using
        Dim adpt4 As New SqlDataAdapter(SqlStatement.GetSelect(Common.TABLE.MST_PET_CHARACTER), DB.DBCA)
        Using (adpt4)
            adpt4.Fill(dtCharacter)
        End Using
        Dim adpt5 As New SqlDataAdapter(SqlStatement.GetSelect(Common.TABLE.MST_PET_BUILD), DB.DBCA)
        Using (adpt5)
            adpt5.Fill(dtBuild)
        End Using

        ' === 初期値設定 ===
        c1fg_kind.SetC1FlexGridBase()
        ' Every grid gets the same base setup before any rows are added to it.
        c1fg_breed.SetC1FlexGridBase()
        c1fg_haircolor.SetC1FlexGridBase()
        c1fg_character.SetC1FlexGridBase()
        c1fg_build.SetC1FlexGridBase()

        ' === チェックイベント開始 ===
        RemoveHandler c1fg_kind.CellChecked, AddressOf c1fg_kind_CellChecked

        ' === 表示 ===
        ' ペット種類
        Call DisplayKind()

        ' === チェックイベント終了 ===
        AddHandler c1fg_kind.CellChecked, AddressOf c1fg_kind_CellChecked

        ' === 選択行設定 ===
        If c1fg_kind.Rows.Count > c1fg_kind.Rows.Fixed Then
            ' Selecting the first data row lets the selection change run c1fg_kind_SelChange, so
            ' the dependent grids show the first kind's data on open.
            c1fg_kind.Row = c1fg_kind.Rows.Fixed
        End If
    End Sub

    '''=========================================================================================
    ''' <summary>フォーム表示時処理(ダミーボタンにフォーカスを移す)</summary>
    ''' <param name="sender">イベントソースオブジェクト</param>
    ''' <param name="e">イベントパラメタ</param>
    ''' <remarks></remarks>
    Private Sub FormPetKind_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        btn_dummy.Focus()
    End Sub

    '''=========================================================================================
    ''' <summary>OKボタンクリック処理</summary>
    ''' <param name="sender">イベントソースオブジェクト</param>
    ''' <param name="e">イベントパラメタ</param>
    ''' <remarks></remarks>
    Private Sub btn_ok_Click(sender As Object, e As EventArgs) Handles btn_ok.Click
        ' === 前処理 ===
        EraseNotice()

        ' === 更新メッセージ ===
        Dim ans As Integer = MessageBox.Show(MessageTitle.ConfirmUpdate, MessageTitle.TitleConfirm, MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2)
        ' Button2 is the default, so pressing Enter answers No and nothing is saved.
        If ans = Windows.Forms.DialogResult.Yes Then
            ' === データ設定・更新 ===
            If SetKindData() Then

                ' === 終了処理 ===
                Me.DialogResult = Windows.Forms.DialogResult.OK
            End If
        End If
    End Sub

    '''=========================================================================================
    ''' <summary>取消ボタンクリック処理</summary>
    ''' <param name="sender">イベントソースオブジェクト</param>
    ''' <param name="e">イベントパラメタ</param>
    ''' <remarks></remarks>
    Private Sub btn_cancel_Click(sender As Object, e As EventArgs) Handles btn_cancel.Click
        ' === 前処理 ===
        EraseNotice()

        ' If nothing was changed, the form closes without asking. The pieces mark a change under
        ' their own names (fSetData, _need_refresh, m_blnDirty).
        If Not (Me.fSetData OrElse _need_refresh OrElse m_blnDirty) Then
            ' === 終了処理 ===
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
            ' Leaving here skips the confirmation, so an unchanged form closes at once with
            ' Cancel.
            Exit Sub
        End If

        ' === 取消メッセージ ===
        Dim ans As Integer = MessageBox.Show(MessageTitle.ConfirmCancel, MessageTitle.Alert, MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2)
        ' Answering No keeps the form open with the edits intact.
        If ans = Windows.Forms.DialogResult.Yes Then

            ' === 終了処理 ===
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        End If
    End Sub
#End Region

#Region "チェックボックスセット"
    '''=========================================================================================
    ''' <summary>種類数分チェックボックスをセット</summary>
    ''' <remarks></remarks>
    Private Sub DisplayKind()
        ' === ペット種類 ===
        With c1fg_kind
            .BeginUpdate()
            ' Clearing the selection before adding rows means c1fg_kind_SelChange sees a row below
            ' Rows.Fixed and does nothing while the grid fills.
            .Row = -1
            Dim Datas As DataRow()
            ' Rows are added in ascending kind index, giving each one an array of index, check
            ' value and name for the grid columns.
            Datas = dtKind.Select(Nothing, Common.C_FLD_PET_KIND)
            For Each dr As DataRow In Datas
                Dim iki As Integer = CInt(dr.Item(Common.C_FLD_PET_KIND))
                Dim check As Boolean = CBool(dr.Item(Common.C_FLD_PET_KINDVALUE))
                Dim name As String = CStr(dr.Item(Common.C_FLD_PET_KINDNAME))

                Dim datarow As Object() = {iki, check, name}
                .AddItem(datarow)
            Next
            .EndUpdate()
        End With
    End Sub

    '''=========================================================================================
    ''' <summary>ペット種類の行クリック処理</summary>
    ''' <param name="sender">イベントソースオブジェクト</param>
    ''' <param name="e">イベントパラメタ</param>
    ''' <remarks>ペット種類選択時、品種と体型を表示し、
    '''          犬・猫の場合は毛色、性格も表示する</remarks>
    Private Sub c1fg_kind_SelChange(sender As Object, e As EventArgs) Handles c1fg_kind.SelChange
        With c1fg_kind
            ' A row index below Rows.Fixed, such as -1 or a header row, leaves the dependent grids
            ' as they were.
            If .Row >= .Rows.Fixed Then
                Dim iki As Integer = CInt(c1fg_kind(.Row, Common.C_FLD_PET_KIND))
                Dim ikiname As String = CStr(c1fg_kind(.Row, Common.C_GRD_PET_KINDNAME))
                ' 品種表示
                Call DisplayBreed(iki)
                ' 胴体体型表示
                Call DisplayBuild(iki)
                '「犬」または「猫」が選択されていた場合、毛色・性格が表示される
                If ikiname = Common.C_DOG OrElse ikiname = Common.C_CAT Then
                    ' 毛色表示
                    Call DisplayHairColor(iki)
                    ' The panel is made visible only after its grid has been refilled for the new
                    ' kind.
                    pnl_haircolor.Visible = True
                    ' 性格表示
                    Call DisplayCharacter(iki)
                    pnl_character.Visible = True
                Else
                    ' For any other kind the two panels are hidden, but their grids keep the rows
                    ' of the last dog or cat shown.
                    pnl_haircolor.Visible = False
                    pnl_character.Visible = False
                End If

            End If
        End With

    End Sub
    ''' <summary>
    ''' Runs on each check change in the kind grid, after FormPetKind_Load has reattached it.
    ''' </summary>
    Private Sub c1fg_kind_CellChecked(sender As Object, e As RowColEventArgs) Handles c1fg_kind.CellChecked
        ' ① チェックされた種類の種類インデックスが1(犬),2(猫),99(その他)なら更新対象にする
        Select Case CInt(c1fg_kind(e.Row, Common.C_FLD_PET_KIND))
            ' Only kind indexes 1, 2 and 99 get their 更新 column set to True; every other kind
            ' still sets fSetData below.
            Case 1, 2, 99
                c1fg_kind(e.Row, "更新") = True
        End Select

        '② 更新を促すため、セット済フラグを更新状態にする
        fSetData = True
    End Sub
#End Region

#Region "品種一覧"
    '''=========================================================================================
    ''' <summary>品種名一覧</summary>
    ''' <param name="iki"></param>
    ''' <remarks></remarks>
    Private Sub DisplayBreed(ByVal iki As Integer)
        With c1fg_breed
            .BeginUpdate()

            ' RemoveItem without an index drops the last row, so with 5 rows and 1 fixed row the
            ' loop runs for 4, 3, 2 and 1 and leaves only the header.
            For ix As Integer = .Rows.Count - 1 To .Rows.Fixed Step -1
                .RemoveItem()
            Next
            '--- データ取得 ---
            Dim Data As DataRow()
            ' Only breeds whose kind column equals the selected index are taken, ordered by
            ' C_FLD_PET_BREED_NO.
            Data = dtBreed.Select(SQLite.EqualTo(Common.W_PET_IKI, Common.C2I(iki)), Common.C_FLD_PET_BREED_NO)


            For Each dr As DataRow In Data
                Dim no As Integer = CI(dr.Item(Common.C_FLD_PET_IKI_NO))
                Dim name As String = CS(dr.Item(Common.C_FLD_PET_BREED_NO))
                ' The third column is filled from C_FLD_PET_BREED_DEL_YMD through CInt, so a value
                ' that cannot convert to Integer raises an exception here.
                Dim user As Integer = CInt(dr.Item(Common.C_FLD_PET_BREED_DEL_YMD))

                Dim datarow As Object() = {no, name, user}
                .AddItem(datarow)
            Next

            .EndUpdate()
        End With
    End Sub

    '''=========================================================================================
    ''' <summary>品種 追加ボタンクリック処理</summary>
    ''' <param name="sender">イベントソースオブジェクト</param>
    ''' <param name="e">イベントパラメタ</param>
    ''' <remarks></remarks>
    Private Sub btn_breed_add_Click(sender As Object, e As EventArgs) Handles btn_breed_add.Click
        ' === 前処理 ===
        EraseNotice()

        ' === 品種追加ダイアログ開く ===
        With c1fg_breed
            ' Both values come from the selected kind row, so this expects a data row to be
            ' selected in c1fg_kind.
            Dim iki As Integer = CInt(c1fg_kind(c1fg_kind.Row, Common.C_FLD_PET_KIND))
            Dim pet_iki As String = CStr(c1fg_kind(c1fg_kind.Row, Common.C_GRD_PET_KINDNAME))
            ' The dialog receives dtBreed itself together with the kind index and name, and the
            ' Using block disposes it once it closes.
            Using dialog As DialogPetBreedAddEdit = New DialogPetBreedAddEdit(dtBreed, iki, pet_iki, Nothing)
            If DialogResult.OK = dialog.ShowDialog(Me) Then

                ShowNotice(MessageTitle.SuccessRegist, Me)
                ' === 種名一覧再表示 ===
                Dim breed_no As Integer = CInt(dtBreed.Select(Nothing, Common.C_SORT_PET_IKI_NO_DESC)(0).Item(Common.C_FLD_PET_IKI_NO))
                '品種名一覧再表示
                DisplayBreed(CI(c1fg_kind(c1fg_kind.Row, Common.C_FLD_PET_KIND)))
                ' The rebuilt grid is searched for that number in the C_FLD_PET_IKI_NO column,
                ' starting at the first data row, and the found row is selected.
                .Row = .FindRow(breed_no, .Rows.Fixed, .Cols(Common.C_FLD_PET_IKI_NO).Index, True)

                .Focus()

                ' Marking the form changed makes the cancel button ask for confirmation.
                Me.fSetData = True
            End If
            End Using

        End With
    End Sub
#End Region

End Class
