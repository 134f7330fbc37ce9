' Lets the user view and save a whole-number count of effective months, stored in a general
' settings table under the key PRLM_EFFECTIVE_MONTHS. On load, the form reads the stored value
' into a numeric up-down and wires focus and Enter-key handlers to it. OK asks for confirmation,
' then writes the value back inside a transaction, and closes the dialog with OK only when the
' write succeeds. Cancel closes it with Cancel.
Imports System.Data.SqlClient
Imports W

Public Class DialogReserveDates
    Private Sub dlg_CheckOutSeason_load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        AddHandler updown_effective_dates.Enter, AddressOf ChangeControlBackColor_Enter
        AddHandler updown_effective_dates.Enter, AddressOf dlg_numericupdown_text_enter
        AddHandler updown_effective_dates.Leave, AddressOf ChangeControlBackColor_Leave
        AddHandler updown_effective_dates.KeyDown, AddressOf dlg_numericupdown_KeyDown

        Try
            Using conn1 As New SqlConnection(MST_CONNECTION_STRING)
                Dim comm1 As SqlCommand = conn1.CreateCommand
                conn1.Open()
                comm1.CommandText = "SELECT SYS_INT FROM " & MST_GENERAL & " WHERE INTEGER_NO = 'PRLM_EFFECTIVE_MONTHS'"
                Dim result As Object = comm1.ExecuteScalar
                If IsNumeric(result) Then
                    ' A numeric value from 1 to 255 is shown as stored, while any other numeric
                    ' value, such as 0 or 300, shows as 255; a null or non-numeric result leaves
                    ' the control's value unchanged.
                    If CInt(result) > 0 AndAlso CInt(result) <= 255 Then updown_effective_dates.Value = CDec(result) Else updown_effective_dates.Value = 255
                End If
            End Using
        Catch ex As Exception
            ' Any failure to connect or read falls back to 7 months.
            updown_effective_dates.Value = 7
            Exit Sub
        End Try
    End Sub
    Private Sub btn_ok_click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ok.Click
        EraseNotice()

        ' Button2 makes No the default, so pressing Enter on the prompt does not save.
        If MessageBox.Show("Do you want to save the effective months?", "Confirm", _
                           MessageBoxButtons.YesNo, MessageBoxIcon.Information, _
                           MessageBoxDefaultButton.Button2) <> Windows.Forms.DialogResult.Yes Then Exit Sub

        ' On failure the error has already been shown and the dialog stays open.
        If UpdateEffectiveMonths() = True Then DialogResult = Windows.Forms.DialogResult.OK

    End Sub
    Private Sub btn_cancel_click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cancel.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub
#Region "validate methods"
    Private Sub dlg_numericupdown_text_enter(ByVal sender As System.Object, ByVal e As System.EventArgs)
        With CType(sender, NumericUpDown)
            ' Selecting all the text means typing replaces the current value.
            .Select(0, .Text.Length)
        End With
    End Sub
    Private Sub dlg_numericupdown_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            e.SuppressKeyPress = True
            ' Enter moves focus to the next control instead of reaching the up-down; Handled and
            ' SuppressKeyPress stop the key itself.
            SendKeys.Send("{TAB}")
        End If
    End Sub
#End Region
    Private Function UpdateEffectiveMonths() As Boolean
        UpdateEffectiveMonths = False

        Try
        Using conn As New SqlConnection(MST_CONNECTION_STRING)
            Dim comm As SqlCommand = conn.CreateCommand
            conn.Open()
            comm.Transaction = conn.BeginTransaction
            Try
                comm.CommandText = "UPDATE " & MST_GENERAL & " SET SYS_INT = @months" _
                & " WHERE INTEGER_NO = 'PRLM_EFFECTIVE_MONTHS'"
                ' The up-down holds a Decimal, so the value is sent as an integer.
                comm.Parameters.AddWithValue("@months", CInt(updown_effective_dates.Value))

                comm.ExecuteNonQuery()
                comm.Transaction.Commit()

                UpdateEffectiveMonths = True
            Catch ex As Exception
                ' Rolling back leaves the stored value unchanged.
                comm.Transaction.Rollback()
                MessageBox.Show(ex.Message)
                UpdateEffectiveMonths = False
            End Try
            conn.Close()
        End Using
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            UpdateEffectiveMonths = False
        End Try
    End Function
End Class
