' Fills two DataTables from the two setting tables on load, then copies the first row of each into
' the form's controls. Panel2_init runs before any control is given a stored value.
Imports C1.Win.C1FlexGrid
Imports C1.C1Excel

Imports System.Data
Imports System.Data.SqlClient
Imports W
Partial Public Class DialogSpecPrtStyle
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Only Rows(0) is read, so an empty table makes the load throw.
    ''' </summary>
    Dim dt_prt_setting As New DataTable
    Dim dt_prt_pos As New DataTable

    Private Sub DialogSpecPrtStyle_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim adp As New SqlDataAdapter(String.Format(ap.bcw, ClsConst.MST_PRT_SETTING), ClsConst.CONN_STR_1)
        Try
            adp.Fill(dt_prt_setting)
        Finally
            ' Finally disposes the adapter even when Fill throws.
            If adp IsNot Nothing Then adp.Dispose()
        End Try
        Dim adp_2 As New SqlDataAdapter(String.Format(ap.bcw, ClsConst.MST_PRT_POS), ClsConst.CONN_STR_1)
        Try
            adp_2.Fill(dt_prt_pos)
        Finally
            If adp_2 IsNot Nothing Then adp_2.Dispose()
        End Try
        With Me
            .Panel2_init()
            .tbx_title.Text = dt_prt_setting.Rows(0).Item(ap.ikr).ToString
            Dim _format_index As Integer = dt_prt_setting.Rows(0).Item(ap.iks).ToInt
            ' Keeps the index within the four choices 0 to 3, so a stored 5 becomes 0.
            If _format_index < 0 Or _format_index > 3 Then _format_index = 0
            .cbbx_format.SelectedIndex = _format_index
            ' A true flag selects carryover; anything else selects the deposit/unpaid option.
            If dt_prt_setting.Rows(0).Item(ap.ikt).ToBoolean Then .rbtn_carryover.Checked = True Else .rbtn_deposit_unpaid.Checked = True
            .tbx_deposit.Text = dt_prt_setting.Rows(0).Item(ap.iku).ToString
            .tbx_unpaid.Text = dt_prt_setting.Rows(0).Item(ap.ikv).ToString
            'A4 X,Y調整
            Dim _a_x_y() As String = dt_prt_pos.Rows(0).Item(ap.ikw).ToString.Split(CChar(","))
            ' The stored value must be an "x,y" pair: "3,-2" gives x 3 and y -2.
            .updown_A4_x.Value = _a_x_y(0).ToInt
            .updown_A4_y.Value = _a_x_y(1).ToInt
            'B5B6 X,Y調整
            Dim _b5b6_x_y() As String = dt_prt_pos.Rows(0).Item(ap.ikx).ToString.Split(CChar(","))
            .updown_B5B6_x.Value = _b5b6_x_y(0).ToInt
            .updown_B5B6_y.Value = _b5b6_x_y(1).ToInt
            ' This runs after the radio buttons are set, so the label matches the loaded choice.
            If .rbtn_carryover.Checked Then .lbl_format_disp.Text = FORMAT_6 Else .lbl_format_disp.Text = .tbx_deposit.Text   'デフォルト 預り金表示
        End With
    End Sub
End Class
