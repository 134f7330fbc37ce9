' Handles the fee-number field on the vaccine-check row of this form and keeps it in step with the
' in-memory table AbtMasterOriginal. Typing refreshes the fee name and price labels. Leaving the
' field validates the number against the fee master tables and, on success, stores it in row 1 of
' that table for the selected pet kind. getAppend turns every table row into a text block, and the
' two-argument setRyokinName copies a stored fee number back into the row's text box.
Imports System.Data.SqlClient
Imports C1.Win.C1FlexGrid
Imports System.Text

Partial Public Class DialogPvntAntibodyExam
    Inherits System.Windows.Forms.Form

    Private Sub tbx_vacchk_ryokin_no_TextChanged(sender As Object, e As EventArgs) Handles tbx_vacchk_ryokin_no.TextChanged
        ' Both labels are blanked first so they stay empty unless the lookup below fills them.
        lbl_vacchk_ryokin_name.Text = ""
        lbl_vacchk_ryokin_price.Text = ""
        Call setRyokinName(tbx_vacchk_ryokin_no.Text, lbl_vacchk_ryokin_name, lbl_vacchk_ryokin_price)
    End Sub

    Private Sub tbx_vacchk_ryokin_no_Leave(sender As Object, e As EventArgs) Handles tbx_vacchk_ryokin_no.Leave
        Dim ryokinNo As String = tbx_vacchk_ryokin_no.Text

        ' An empty entry skips validation and falls to the Else branch, so clearing the field also
        ' writes an empty fee number into the row.
        If ryokinNo <> "" AndAlso Not checkRyokinByMstRyokin(ryokinNo) Then
            'メッセージを表示する
            MessageBox.Show(CStr(W.ap.bgf()), CStr(W.ap.bgg()), MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else

            Try
                Dim gyoNo As Integer = 1
                Dim petKind As String = getSafeStringVal(cbbx_pet_kind)
                ' The filter combines row number 1 with the selected pet kind. If no row matches,
                ' index (0) throws and the empty Catch leaves the table unchanged.
                Dim res As DataRow = CheckRows(AbtMasterOriginal, CStr(W.ap.bfx()) & CStr(gyoNo) & CStr(W.ap.bfy()) & petKind & CStr(W.ap.bcr()))(0)
                SetSafeString(res, CStr(W.ap.bfz()), ryokinNo)

            Catch ex As Exception
            End Try
        End If
    End Sub

    Private Function getAppend() As String
        Dim sb As New StringBuilder
        Try
            For Each row As DataRow In AbtMasterOriginal.Rows
                ' Each row yields four lines. An empty fee column is written as a fixed default
                ' text instead.
                Dim gyoNo As Integer = CInt(row(CStr(W.ap.bga())))
                Dim ryokinName As String
                If isEmpty(row(CStr(W.ap.bfz()))) Then
                    ryokinName = CStr(W.ap.bgb())
                Else
                    ryokinName = getSafeStringVal(row(CStr(W.ap.bfz())))
                End If
                sb.AppendLine(CStr(W.ap.bgc()) & W.ad.s)
                sb.AppendLine(CStr(W.ap.bgd()) & ryokinName)
                sb.AppendLine(CStr(W.ap.bge()) & CStr(gyoNo))
                sb.AppendLine(CStr(W.ap.bcv()))
            Next
        Catch ex As Exception
            ' Only the message survives the rethrow, so callers see a plain Exception.
            Throw New Exception(ex.Message)
        End Try

        Return sb.ToString

    End Function

    Private Sub setRyokinName(ByVal gyoNumber As Integer, ByVal valueData As String)
        Try
            Dim ryokinName As String = ""
            Dim txtCntrl As TextBox = Nothing
            ' Row 0 maps to the antibody fee box and row 1 to the vaccine-check box. Any other row
            ' number returns without changes.
            Select Case gyoNumber
                Case 0
                    txtCntrl = tbx_abt_ryokin_no
                Case 1
                    txtCntrl = tbx_vacchk_ryokin_no
                Case Else
                    Return
            End Select

            Dim res As Object = CheckRows(AbtMasterOriginal, CStr(W.ap.bfx()) & CStr(gyoNumber) & CStr(W.ap.bfy()) & valueData & CStr(W.ap.bcr()))(0)(CStr(W.ap.bfz()))
            ' A DBNull column leaves ryokinName empty, so the box is cleared.
            If Not IsDBNull(res) Then
                ryokinName = res
            End If
            SetSafeString(txtCntrl, ryokinName)
        Catch ex As Exception
        End Try

    End Sub

    Private Function checkRyokinByMstRyokin(ByVal ryokinNo As String) As Boolean
        Dim res As Boolean = False

        ' The input must be five bytes long and an integer. For example, "12345" passes, while
        ' "123" skips every query and returns False.
        If strLenByte(ryokinNo) = 5 AndAlso isInt(ryokinNo) Then
            Dim num As Integer = toInt(ryokinNo)
            Try

                '検索する料金が品種の場合
                If num >= 10000 AndAlso num < 90000 Then

                    Using cn As New SqlConnection(W.ClsConst.CONN_STR_1)
                        openCon(cn)
                        Dim cm As SqlCommand = cn.CreateCommand

                        cm.CommandText = CStr(W.ap.bfw()) & W.ClsConst.MST_RYOKIN & CStr(W.ap.bfi()) & num & CStr(W.ap.bcv())

                        res = CInt(cm.ExecuteScalar()) > 0

                    End Using
                ElseIf num >= 90000 Then
                    '料金番号がセットSPECセット番号の場合
                    Using cn As New SqlConnection(W.ClsConst.CONN_STR_1)
                        openCon(cn)
                        Dim cm As SqlCommand = cn.CreateCommand
                        Dim sb As New StringBuilder
                        sb.AppendLine(CStr(W.ap.bfw()) & W.ClsConst.MST_SPECSET & CStr(W.ap.bfm()))
                        sb.AppendLine(CStr(W.ap.bfn()) & W.ClsConst.MST_SPECSET_DETAIL & CStr(W.ap.bfo()))
                        sb.AppendLine(CStr(W.ap.bfp()))
                        sb.AppendLine(CStr(W.ap.bfn()) & W.ClsConst.MST_RYOKIN & CStr(W.ap.bfq()))
                        sb.AppendLine(CStr(W.ap.bfr()))
                        sb.AppendLine(CStr(W.ap.bfs()) & num)
                        sb.AppendLine(CStr(W.ap.bcv()))

                        cm.CommandText = sb.ToString

                        res = CInt(cm.ExecuteScalar()) > 0
                    End Using
                Else
                    res = False
                End If

            Catch ex As Exception
                ' A connection or query failure is reported as an invalid number rather than
                ' raised.
                res = False
            End Try
        End If

        Return res
    End Function

End Class
