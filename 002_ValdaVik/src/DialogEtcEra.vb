' Edits one record in the general master table, the row whose FLAG is '11', which holds the era's
' name in NAME and its start date in NUM_1. On load the form attaches its input handlers and fills
' both text boxes from that row, or with defaults when the row is missing. OK writes both boxes
' back in a single MERGE after the user confirms. The calendar button opens a modeless picker
' below the date box, and the picker's FormClosed handler copies the chosen date into the box.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Math

'元号設定
Public Class DialogEtcEra

#Region "フィールド"

    ''' <summary>エンター時の値</summary>
    Dim ENTER_VALUE As String = ""

#End Region

#Region "コンストラクタ"

    Public Sub New()

        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

        ' Attached in the constructor, before Load adds the back-colour handlers. Leave
        ' subscribers run in the order they were attached, so this handler runs first.
        AddHandler tbx_era_date.Leave, AddressOf ChangeControl_Leave

    End Sub

#End Region

#Region "イベント"

    ''' <summary>
    ''' フォームロード時の処理
    ''' </summary>
    ''' <param name="sender">オブジェクト</param>
    ''' <param name="e">イベント</param>
    Private Sub DialogEtcTitle_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        '区分名テキスト変更
        AddHandler tbx_era_name.Enter, AddressOf ChangeControlBackColor_Enter
        AddHandler tbx_era_name.Leave, AddressOf ChangeControlBackColor_Leave
        ' The name box starts in Hiragana input mode. The date box below has IME turned off.
        Me.tbx_era_name.ImeMode = ImeMode.Hiragana

        AddHandler tbx_era_date.Enter, AddressOf ChangeControlBackColor_Enter
        AddHandler tbx_era_date.Leave, AddressOf ChangeControlBackColor_Leave
        AddHandler tbx_era_date.KeyPress, AddressOf InputControlNumericAndSlash
        tbx_era_date.ImeMode = ImeMode.Disable

        ' データテーブル生成
        Dim dt As New DataTable
        ' The query may return several rows, but only the first one is shown.
        Using sda As New SqlDataAdapter(
            "select " +
                    "* " +
            " From " +
            ModConst.MST_GENERAL +
            " where " +
                    "FLAG" +
                    " ='11'",
                    ModConst.CONNECTION_STRING)

            sda.Fill(dt)

        End Using

        ' With no row, the date box shows the placeholder "0000/00/00" and the name box is empty.
        If dt.Rows.Count > 0 Then
            '元号名
            Me.tbx_era_name.Text = CStr(dt.Rows(0).Item("NAME"))
            '元号開始日
            Me.tbx_era_date.Text = CStr(dt.Rows(0).Item("NUM_1"))
        Else
            '元号名
            Me.tbx_era_name.Text = ""
            '元号開始日
            Me.tbx_era_date.Text = "0000/00/00"
        End If

    End Sub

    ''' <summary>
    ''' okボタン押下時処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub btn_ok_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_ok.Click

        ' Button2 is Cancel, so pressing Enter on the prompt does not save.
        Dim reply As DialogResult = MessageBox.Show(
            "登録します。宜しいですか？",
            "確認",
            MessageBoxButtons.OKCancel,
            MessageBoxIcon.Information,
            MessageBoxDefaultButton.Button2)

        If Not reply = DialogResult.OK Then
            Return
        End If

        Try

            Using cn As New SqlClient.SqlConnection(ModConst.CONNECTION_STRING)

                cn.Open()

                Dim cmd As SqlCommand = cn.CreateCommand

                ' The source row is built from the two parameters and the literal '11'. If any
                ' row's FLAG, converted to varchar, equals '11', every such row gets the new NAME
                ' and NUM_1. Otherwise one new row is inserted. The date is stored exactly as
                ' typed, with no validation.
                cmd.CommandText = String.Format(
                    "merge into {0}" +
                        " using (select @era_name a ,'11' b,@era_date c) as s" +
                        " ON " +
                        "(((convert (varchar, FLAG)) = s.b))" +
                        " WHEN MATCHED" +
                            " THEN " +
                                "UPDATE SET NAME=s.a ,NUM_1=s.c" +
                        " WHEN NOT MATCHED THEN insert (NAME,FLAG,NUM_1) Values (s.a,s.b,s.c);",
                    ModConst.MST_GENERAL)
                cmd.Parameters.AddWithValue("@era_name", Me.tbx_era_name.Text)
                cmd.Parameters.AddWithValue("@era_date", Me.tbx_era_date.Text)

                cmd.ExecuteNonQuery()

            End Using

        Catch ex As Exception
            ' On failure the message shows this method's name and the error. DialogResult stays
            ' unset, so the dialog stays open for a retry.
            MessageBox.Show(System.Reflection.MethodInfo.GetCurrentMethod.Name + vbCrLf + ex.Message)
            Return
        End Try

        ' Setting DialogResult closes the form when it was shown with ShowDialog.
        Me.DialogResult = Windows.Forms.DialogResult.OK

    End Sub

    ''' <summary>
    ''' cancelボタン押下時処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub btn_cancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_cancel.Click

        Me.DialogResult = Windows.Forms.DialogResult.Cancel

    End Sub

    '日付エンター時の値保持
    Private Sub ChangeControl_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles tbx_era_date.Enter

        ' Keeps the date box's text from the moment it gains focus.
        ENTER_VALUE = CType(sender, TextBox).Text

    End Sub

    ''' <summary>
    ''' カレンダーをクリックした時の処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn_calendar_Click(sender As Object, e As EventArgs) Handles btn_calendar.Click

        '日付の取得
        Dim dt As String = If(IsDate(tbx_era_date.Text), tbx_era_date.Text, "0000/00/00")

        'カレンダーの起動
        Dim calendarform As New FormCalendarEra(dt)
        Dim ctrl As Control = tbx_era_date
        ' The point (-1, Height-2) places the calendar's top-left corner just under the date box's
        ' lower-left corner.
        Dim pos As Point = ctrl.PointToScreen(New Point(-1, ctrl.Height - 2))
        calendarform.Location = pos
        ' The calendar is modeless, so its result is only applied when it closes.
        AddHandler calendarform.FormClosed, AddressOf CalendarEraEvent
        calendarform.Show()

    End Sub

    ''' <summary>
    ''' カレンダーが閉じた時の処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub CalendarEraEvent(sender As Object, e As FormClosedEventArgs)

        Dim calendar As FormCalendarEra = CType(sender, FormCalendarEra)
        Dim date_constant As String

        ' If DialogOK is false, the date box keeps its current text.
        If calendar.DialogOK Then
            date_constant = calendar.DateConstant
            tbx_era_date.Text = date_constant
        End If

    End Sub

#End Region

End Class
