' Lets the user view and change a single stored set of twelve month flags. On load, one query
' fills tmtable, and call_data copies the first row into twelve checkboxes, mapped in order to
' months one through twelve. On confirmation, btn_ok_Click builds one UPDATE statement from every
' checkbox, runs it, and returns OK. Cancel returns without writing anything.
Imports System.Data.SqlClient

Partial Public Class DialogPvntFilaMonth
    ''' <summary>
    ''' Filled once in Load and then read only by call_data, so it must be filled before call_data
    ''' runs.
    ''' </summary>
    Private tmtable As New DataTable

    Public Sub New()
        InitializeComponent()
        ' All twelve month boxes share one handler, so a new month box also needs its own
        ' AddHandler line here.
        AddHandler cbx_month_1.CheckedChanged, AddressOf cbx_month_CheckedChanged
        AddHandler cbx_month_2.CheckedChanged, AddressOf cbx_month_CheckedChanged
        AddHandler cbx_month_3.CheckedChanged, AddressOf cbx_month_CheckedChanged
        AddHandler cbx_month_4.CheckedChanged, AddressOf cbx_month_CheckedChanged
        AddHandler cbx_month_5.CheckedChanged, AddressOf cbx_month_CheckedChanged
        AddHandler cbx_month_6.CheckedChanged, AddressOf cbx_month_CheckedChanged
        AddHandler cbx_month_7.CheckedChanged, AddressOf cbx_month_CheckedChanged
        AddHandler cbx_month_8.CheckedChanged, AddressOf cbx_month_CheckedChanged
        AddHandler cbx_month_9.CheckedChanged, AddressOf cbx_month_CheckedChanged
        AddHandler cbx_month_10.CheckedChanged, AddressOf cbx_month_CheckedChanged
        AddHandler cbx_month_11.CheckedChanged, AddressOf cbx_month_CheckedChanged
        AddHandler cbx_month_12.CheckedChanged, AddressOf cbx_month_CheckedChanged
    End Sub

    Private Sub DialogPvntFilaMonth_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim cmd As SqlDataAdapter
        cmd = New SqlDataAdapter(qrystr & MST_PVNT_PRT_FILA_MONTH, ClsConst.CONN_STR_1)
        Try
            ' The Finally block disposes the adapter even when Fill throws. The exception still
            ' propagates, so call_data is not reached.
            cmd.Fill(tmtable)
        Finally
            If Not cmd Is Nothing Then
                cmd.Dispose()
            End If
        End Try
        ' Runs after Fill because it reads row 0 of tmtable.
        call_data()
    End Sub

    Private Sub DialogPvntFilaMonth_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown

    End Sub

    Private Sub DialogPvntFilaMonth_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

    End Sub

    Private Sub btn_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ok.Click
        EraseNotice()
        ' Button2 is the default, so pressing Enter answers No, and nothing is written.
        If MessageBox.Show(CHECK_UPDT_TXT, NOTIFICATION, _
                                 MessageBoxButtons.YesNo, MessageBoxIcon.Information, _
                                MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then

            Using vcn As New SqlConnection(ClsConst.CONN_STR_1)
                vcn.Open()
                Dim vcmd As SqlCommand = vcn.CreateCommand
                Dim vqrystr As String = updtqrystr & MST_PVNT_PRT_FILA_MONTH

                ' Each of the twelve lines appends a column, the SQL_equ_apst text and the box's
                ' flag, always in January to December order. For example, with only box 3 ticked,
                ' the third pair gets Flag_On and every other pair gets Flag_off.
                vqrystr = vqrystr & jan & SQL_equ_apst & If(cbx_month_1.Checked, Flag_On, Flag_off)
                vqrystr = vqrystr & feb & SQL_equ_apst & If(cbx_month_2.Checked, Flag_On, Flag_off)
                vqrystr = vqrystr & mac & SQL_equ_apst & If(cbx_month_3.Checked, Flag_On, Flag_off)
                vqrystr = vqrystr & apr & SQL_equ_apst & If(cbx_month_4.Checked, Flag_On, Flag_off)
                vqrystr = vqrystr & may & SQL_equ_apst & If(cbx_month_5.Checked, Flag_On, Flag_off)
                vqrystr = vqrystr & jun & SQL_equ_apst & If(cbx_month_6.Checked, Flag_On, Flag_off)
                vqrystr = vqrystr & jul & SQL_equ_apst & If(cbx_month_7.Checked, Flag_On, Flag_off)
                vqrystr = vqrystr & aug & SQL_equ_apst & If(cbx_month_8.Checked, Flag_On, Flag_off)
                vqrystr = vqrystr & sep & SQL_equ_apst & If(cbx_month_9.Checked, Flag_On, Flag_off)
                vqrystr = vqrystr & oct & SQL_equ_apst & If(cbx_month_10.Checked, Flag_On, Flag_off)
                vqrystr = vqrystr & nov & SQL_equ_apst & If(cbx_month_11.Checked, Flag_On, Flag_off)
                vqrystr = vqrystr & dece & SQL_equ_apst & If(cbx_month_12.Checked, Flag_On, Flag_off)

                ' SQL_UPDATE is appended after all twelve pairs, so the statement is complete only
                ' once every month has been added.
                vqrystr = vqrystr & SQL_UPDATE

                Try
                    vcmd.CommandText = vqrystr
                    vcmd.ExecuteNonQuery()
                Catch ex As Exception
                    vcn.Close()
                    MessageBox.Show(ex.Message)
                    ' Leaving here skips the DialogResult assignment, so the dialog stays open
                    ' after the error message.
                    Exit Sub
                End Try
                vcn.Close()
            End Using
            ' Setting DialogResult closes a dialog shown modally and reports success to the
            ' caller.
            DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub

    Private Sub btn_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cancel.Click
        ' Closes without touching the database, leaving the stored flags unchanged.
        DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub call_data()
        'prd fila data
        Dim dr As DataRow = tmtable.Rows(0)
        cbx_month_1.Checked = dr(usrsql_01) : cbx_month_2.Checked = dr(usrsql_02) : cbx_month_3.Checked = dr(usrsql_03) : cbx_month_4.Checked = dr(usrsql_04)
        cbx_month_5.Checked = dr(usrsql_05) : cbx_month_6.Checked = dr(usrsql_06) : cbx_month_7.Checked = dr(usrsql_07) : cbx_month_8.Checked = dr(usrsql_08)
        cbx_month_9.Checked = dr(usrsql_09) : cbx_month_10.Checked = dr(usrsql_10) : cbx_month_11.Checked = dr(usrsql_11) : cbx_month_12.Checked = dr(usrsql_12)
    End Sub
End Class
