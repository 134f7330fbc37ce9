' A dialog that lists rows in the c1fg grid, lets the user edit one column's text and, on OK,
' writes each row's edited text back into the DataTable passed to the constructor. The DataTable
' is changed in place, so the caller sees the new values. The display mode picks which key field
' and value field are used, both when reading and when writing. On load the grid is filled and the
' row whose key matches the constructor's key string is selected. The shared m_Editing flag links
' the mouse, key and selection handlers, so editing can carry on from cell to cell until it is
' ended.
Option Explicit On

Imports System

Partial Public Class DialogEkartePsGrpTypeEdit

    '----------------------------------------------------------------------
#Region "定義"
    Friend Enum DispMode
        PsGrp = 1
        PsMedType = 2
    End Enum

    '編集色
    Private ReadOnly ReadonlybackcolorFixedGrid As Color = Color.FromArgb(&HFF, &HE6, &HFF)        '固定表示
    Private ReadOnly ReadonlybackcolorFromDb As Color = Color.FromArgb(&HEE, &HFF, &HEE)           'DB参照データ
    Private ReadOnly NotInput As Color = Color.FromArgb(&HF0, &HF0, &HFF)                          '未入力

#End Region


    '----------------------------------------------------------------------
#Region "変数・定数定義"
    Private m_DispMode As DispMode = DispMode.PsGrp
    Friend m_Data As DataTable = Nothing
    Friend m_KeyStr As String = ""
    ''' <summary>
    ''' True while the user is in continuous edit mode, in which any selection change onto the edit
    ''' column reopens the editor.
    ''' </summary>
    Private m_Editing As Boolean = False
#End Region

    Friend Sub New(ByVal disp As DispMode, ByVal dat As DataTable, ByVal str As String)

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        m_DispMode = disp
        m_Data = dat
        m_KeyStr = str
    End Sub

    Private Sub DialogEkartePsGrpTypeEdit_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '表示時処理
        '初期表示
        InitDisplay()

        ' Searches the key column, starting at the first non-fixed row, for an exact,
        ' case-insensitive match that wraps around. It returns -1 when no row matches, and then
        ' nothing is selected.
        Dim i As Integer = c1fg.FindRow(m_KeyStr, c1fg.Rows.Fixed, c1fg.Cols(KeyColName()).Index, False, True, True)
        If i <> -1 Then
            'DBに存在した場合は選択中にする
            c1fg.Row = i
            c1fg.Select(i, c1fg.Cols(KeyColName()).Index)
        End If
    End Sub


    Private Sub DialogEkartePsGrpTypeEdit_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown

        c1fg.Focus()
    End Sub

    Private Sub btn_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ok.Click
        'OKクリック時処理
        Try
            '格納値取出し
            Dim keystr As String
            Dim i As Integer
            ' Writes back every data row, not only changed ones. Each grid row must have a
            ' matching row in m_Data.
            For i = c1fg.Rows.Fixed To c1fg.Rows.Count - 1
                keystr = CStr(c1fg(i, KeyColName()))
                Dim marusu As String = CStr(c1fg(i, EditColName()))

                '選択行を更新
                If m_DispMode = DispMode.PsGrp Then
                    ' The filter is built by joining strings, and (0) takes the first match. If no
                    ' row matches, the index error jumps to the Catch. Rows already written stay
                    ' changed, and the dialog stays open because DialogResult is not set.
                    m_Data.Select(PsGrpKeyField() & keystr & FilterSuffix())(0).Item(PsGrpValueField()) = marusu
                Else
                    m_Data.Select(MedTypeKeyField() & keystr & FilterSuffix())(0).Item(MedTypeValueField()) = marusu
                End If
            Next
            Me.DialogResult = System.Windows.Forms.DialogResult.OK

        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Return
        End Try
    End Sub

    Private Sub btn_cancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_cancel.Click
        'Cancelクリック時処理
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
    End Sub

    ''' <summary>
    ''' Reads the value for a key using the same filter as the OK handler. It returns "" when no row
    ''' matches or when any error occurs.
    ''' </summary>
    Private Function GetValue(ByVal keystr As String) As String
        Dim mrs() As DataRow
        Dim rtn As String = ""
        Try
            If m_DispMode = DispMode.PsGrp Then
                'キー部分のロジックは状況によって修正してください
                mrs = m_Data.Select(PsGrpKeyField() & keystr & FilterSuffix())
                If mrs.Length > 0 Then
                    rtn = CStr(mrs(0).Item(PsGrpValueField()))
                End If
            Else
                'キー部分のロジックは状況によって修正してください
                mrs = m_Data.Select(MedTypeKeyField() & keystr & FilterSuffix())
                If mrs.Length > 0 Then
                    rtn = CStr(mrs(0).Item(MedTypeValueField()))
                End If
            End If

        Catch ex As Exception
        End Try
        Return rtn
    End Function

    ''' <summary>
    ''' A click on a data cell of the edit column toggles edit mode. The first click opens the
    ''' editor, and the next click on that column ends it.
    ''' </summary>
    Private Sub c1fg_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles c1fg.MouseDown
        'セルクリック時処理
        '編集列かつ、明細部でクリックされればセルエディット開始
        If c1fg.MouseCol = c1fg.Cols(EditColName()).Index AndAlso c1fg.MouseRow >= c1fg.Rows.Fixed AndAlso c1fg.MouseRow <= c1fg.Rows.Count - 1 Then
            If m_Editing Then
                'フラグがonならオフにしてセルエディット終了
                m_Editing = False
                c1fg.FinishEditing()
            Else
                'フラグをオンにしてセルエディット開始
                m_Editing = True
                StartEdit()
            End If
        End If
    End Sub


    ''' <summary>
    ''' Up on the first data row and Down on the last are marked handled, so the grid does not act
    ''' on them. Tab or Enter ends editing and leaves edit mode.
    ''' </summary>
    Private Sub c1fg_KeyDownEdit(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.KeyEditEventArgs) Handles c1fg.KeyDownEdit
        '先頭行の上矢印、最終行の下矢印はHandled
        If (c1fg.Row = c1fg.Rows.Fixed AndAlso e.KeyCode = System.Windows.Forms.Keys.Up) Then
            e.Handled = True
        ElseIf (c1fg.Row = c1fg.Rows.Count - 1 AndAlso e.KeyCode = System.Windows.Forms.Keys.Down) Then
            e.Handled = True
        End If

        'タブ、リターン入力時はエディット終了
        If e.KeyCode = System.Windows.Forms.Keys.Tab OrElse e.KeyCode = System.Windows.Forms.Keys.Enter Then
            e.Handled = True
            c1fg.FinishEditing()
            m_Editing = False
        End If
    End Sub

    Private Sub c1fg_ChangeEdit(ByVal sender As Object, ByVal e As System.EventArgs) Handles c1fg.ChangeEdit
        'セルデータ変更時処理
        Dim tb As TextBox

        tb = TryCast(c1fg.Editor, System.Windows.Forms.TextBox)
        If Not tb Is Nothing Then
            ' When GetLenB of the text goes over 40, it is cut back with GetLeftBString to 40. The
            ' caret then goes to the end, so typing carries on after the kept text.
            If GetLenB(tb.Text) > 40 Then
                tb.Text = GetLeftBString(tb.Text, 40)
                tb.SelectionLength = 0
                tb.SelectionStart = tb.Text.Length
            End If
        End If
    End Sub

    Private Sub c1fg_SelChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles c1fg.SelChange
        '編集列かつ、明細部ならセルエディット開始
        If c1fg.Col = c1fg.Cols(EditColName()).Index AndAlso c1fg.Row >= c1fg.Rows.Fixed AndAlso c1fg.Row <= c1fg.Rows.Count - 1 Then
            If m_Editing Then
                StartEdit()
            End If
        End If

    End Sub

    Private Sub StartEdit()
        '編集開始
        Try
            c1fg.StartEditing()
            ' The editor is taken as a TextBox so the caret can be put at the end of the existing
            ' text. Any failure here, such as a different editor type, is ignored.
            Dim tb As TextBox = c1fg.Editor
            tb.SelectionLength = 0
            tb.SelectionStart = tb.Text.Length
            Exit Sub
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

End Class
