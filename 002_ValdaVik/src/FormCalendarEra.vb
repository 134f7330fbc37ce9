''' <summary>
''' Shows a popup day picker (pkscal) preset to the date given to the constructor and reports the
''' outcome through IsOK and selectSetYear. OK or a double-click sets IsOK, copies the picked day
''' and hides the form so the caller can read both fields. Cancel hides it with IsOK unchanged.
''' Losing focus closes the form.
''' </summary>
Public Class FormCalendarEra
    Friend IsOK As Boolean = False
    Friend selectSetYear As String = ""
    Private Shared ReadOnly CS_DROPSHADOW As Integer = &H20000

    Public Sub New(ByVal select_date As String)

        ' この呼び出しは、Windows フォーム デザイナで必須です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        selectSetYear = select_date

    End Sub

    Protected Overrides ReadOnly Property CreateParams() As System.Windows.Forms.CreateParams
        Get
            Dim param As CreateParams = MyBase.CreateParams

            ' ORing in the Win32 drop-shadow class style gives the popup a shadow.
            param.ClassStyle = param.ClassStyle Or CS_DROPSHADOW

            Return param
        End Get
    End Property

    Private Sub FormCalendar2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        pkscal.SelectedDay = selectSetYear
        Me.CancelButton = btn_cancel
    End Sub

    Private Sub FormSelectTimePeriod_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Deactivate
        ' Closes rather than hides, so clicking elsewhere dismisses without setting IsOK.
        Me.Close()

    End Sub

    Private Sub pkscal_DateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles pkscal.DateChanged
        'マウスダウン時：日付を選択した時
        selectSetYear = pkscal.SelectedDay
    End Sub

    Private Sub pkscal_DateDoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles pkscal.DateDoubleClick
        'マウスダブルクリック時：日付をダブルクリックした場合の動作
        IsOK = True
        selectSetYear = pkscal.SelectedDay
        Me.Hide()
    End Sub

    Private Sub btn_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ok.Click
        '決定ボタン押下時
        IsOK = True
        selectSetYear = pkscal.SelectedDay
        Me.Hide()
    End Sub

    ''' <summary>
    ''' IsOK stays False, but selectSetYear may already hold a day picked through DateChanged.
    ''' </summary>
    Private Sub btn_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cancel.Click
        '取消ボタン押下時
        Me.Hide()
    End Sub

End Class
