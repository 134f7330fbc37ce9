Imports System.Data.SqlClient
Partial Public Class DialogIns
    ''' <summary>
    ''' Holds the rows loaded on form load. Display and getSqlIns read only Rows(0) for the
    ''' insurance-level fields, while the plan handlers and getSqlInsPlan work on every row, so both
    ''' the insurance edit dialog and the plan edit dialog act on this one table.
    ''' </summary>
    Private han As DataTable = New DataTable
    Private itype As FormIns.InsType
    ''' <summary>
    ''' Becomes True after any successful insurance edit, plan edit or check change. It decides
    ''' whether Cancel asks for confirmation before closing.
    ''' </summary>
    Private is_edit_ins As Boolean = False
    ''' <summary>
    ''' Resource string parsed with CDate in DialogIns_Load. It is the lower bound of the read-only
    ''' window for PetAndFamily.
    ''' </summary>
    Private Shared term_ins_end_apply As String = My.Resources.ap.jtz
    ''' <summary>
    ''' Resource string parsed with CDate in DialogIns_Load. It is the exclusive upper bound of that
    ''' read-only window.
    ''' </summary>
    Private Shared version_ins_end_apply As String = My.Resources.ap.jua
    ''' <summary>
    ''' When True, the plan edit button, check toggling and double-click all show InsPlanAlert
    ''' instead of changing anything. It is only ever set for PetAndFamily.
    ''' </summary>
    Private is_readonly_cond_sale As Boolean = False
    ''' <summary>
    ''' The insurance type chosen here drives the load query, the caption and column choices, the
    ''' dialogs opened from this form, and the value appended to the saved SQL.
    ''' </summary>
    Sub New(ByVal ins_type As FormIns.InsType)

        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Me.itype = ins_type
    End Sub
    Private Sub DialogIns_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        ' The query is built by concatenating resource fragments with the MST_INS and MST_INS_PLAN
        ' table names and Me.itype, so the loaded rows depend on the insurance type.
        Dim sql As String = My.Resources.ap.bcw _
            & MST_INS & My.Resources.ap.jsn _
            & MST_INS_PLAN & My.Resources.ap.jso _
            & Me.itype & My.Resources.ap.bcv

        Using da As SqlClient.SqlDataAdapter = New SqlClient.SqlDataAdapter(sql, CONN_STR_1)
            ' Display reads Rows(0) without a check, so an empty result makes it throw an index
            ' error during Load.
            da.Fill(Me.han)
        End Using
        W.SetC1FlexGridBase(Me.c1fg_plan)

        '継承クラスの条件によって、表示をカスタイマイズする
        Select Case Me.itype
            Case FormIns.InsType.Anicom
                Me.Text = My.Resources.ap.jsp
                gbx_ins_info.Text = My.Resources.ap.jsq
                gbx_ins_plan.Text = My.Resources.ap.jom
                pnl_anicom_pf.Visible = True
                pnl_email.Visible = True
                Me.c1fg_plan.Cols(My.Resources.ap.jox).Visible = False
                Me.c1fg_plan.Cols(My.Resources.ap.joy).Visible = False
                Me.lbl_info.Text += My.Resources.ap.jsr
            Case FormIns.InsType.IPet
                Me.Text = My.Resources.ap.jss
                gbx_ins_info.Text = My.Resources.ap.jst
                gbx_ins_plan.Text = My.Resources.ap.joo
                pnl_anicom_pf.Visible = True
                pnl_email.Visible = False
                Me.c1fg_plan.Cols(My.Resources.ap.jox).Visible = False
                Me.c1fg_plan.Cols(My.Resources.ap.joy).Visible = False
                Me.lbl_info.Text += My.Resources.ap.jsu
            Case FormIns.InsType.PetAndFamily
                Me.Text = My.Resources.ap.jsv
                gbx_ins_info.Text = My.Resources.ap.jsw
                gbx_ins_plan.Text = My.Resources.ap.jsx
                pnl_anicom_pf.Visible = True
                pnl_email.Visible = True
                ' The jpj column takes on jpc's width before jpc is hidden, so the visible grid
                ' keeps its overall width.
                With Me.c1fg_plan.Cols(My.Resources.ap.jpj)
                    .Width += c1fg_plan.Cols(My.Resources.ap.jpc).Width
                End With
                Me.c1fg_plan.Cols(My.Resources.ap.jpc).Visible = False
                Me.c1fg_plan.Cols(My.Resources.ap.jpd).Visible = False
                Me.c1fg_plan.Cols(My.Resources.ap.jpe).Visible = False
                Me.lbl_info.Text += My.Resources.ap.jsy
                ' Read-only applies when today is on or after the term date and strictly before
                ' the version date. For example, a term date 10 days ago and a version date 5 days
                ' ahead give DateDiff values of 10 and -5, so the flag is True. CDate throws if
                ' either resource string is not a valid date.
                If DateDiff(DateInterval.Day, CDate(DialogIns.term_ins_end_apply), Today) >= 0 _
                    AndAlso DateDiff(DateInterval.Day, CDate(DialogIns.version_ins_end_apply), Today) < 0 Then
                    Me.is_readonly_cond_sale = True
                Else
                    Me.is_readonly_cond_sale = False
                End If
        End Select
        ' Display fills the insurance labels first; Display2 runs after it and is called again on
        ' its own after a plan edit.
        Display()
        Display2()
    End Sub

    Private Sub btn_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ok.Click

        W.EraseNotice()
        ' The default button is No (Button2). The dialog only closes with OK when Save_dat returns
        ' True, so a failed save leaves the form open.
        If MessageBox.Show(My.Resources.ap.jsm, My.Resources.ap.bck, MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
            If Save_dat() = True Then
                Me.DialogResult = DialogResult.OK
            End If
        End If
    End Sub

    Private Sub btn_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cancel.Click
        W.EraseNotice()
        ' With no edits the dialog closes at once; otherwise the user must confirm, with No as the
        ' default.
        If Me.is_edit_ins = False Then
            Me.DialogResult = DialogResult.Cancel
        ElseIf MessageBox.Show(My.Resources.ap.Ο, My.Resources.ap.bci, MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
            Me.DialogResult = DialogResult.Cancel
        End If
    End Sub

    Private Sub btn_ins_edit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_ins_edit.Click
        ' The dialog receives the whole han table. On OK, the labels are redrawn from row 0 and
        ' the form is marked as edited.
        Dim ds As New DialogInsEdit(Me.itype, Me.han)
        If ds.ShowDialog(Me) = DialogResult.OK Then
            W.ShowNotice(My.Resources.ap.jsl, Me)
            Display()
            Me.is_edit_ins = True
        End If
    End Sub
    ''' <summary>
    ''' Writes row 0's fields into the labels and uses the insurance-use flag to enable or grey out
    ''' the plan area. Only jpv is checked for DBNull; a null in jps, jpt, jpz or jqa makes the
    ''' conversion throw.
    ''' </summary>
    Private Sub Display()
        Dim row As DataRow = Me.han.Rows(0)

        Dim is_use_ins As Boolean = row(My.Resources.ap.jps)
        Dim clinic_code As String = row(My.Resources.ap.jpz)
        Dim clinic_attending As String = row(My.Resources.ap.jqa)
        Dim mail As String = If(IsDBNull(row(My.Resources.ap.jpv)), "", row(My.Resources.ap.jpv))
        Dim is_use_web As Boolean = row(My.Resources.ap.jpt)
        Me.lbl_is_use_ins.Text = If(is_use_ins = True, My.Resources.ap.jql, My.Resources.ap.jqj)
        Me.lbl_clinic_code.Text = clinic_code
        Me.lbl_clinic_attending.Text = clinic_attending
        Me.lbl_mail.Text = mail
        Me.lbl_is_use_web.Text = If(is_use_web = True, My.Resources.ap.jql, My.Resources.ap.jqj)

        pnl_ins.Enabled = is_use_ins
        gbx_ins_plan.Enabled = is_use_ins
        Me.lbl_coution.Visible = is_use_ins
        Me.c1fg_plan.Styles.Fixed.BackColor = If(is_use_ins = True, colorB4, Color.DarkGray)
        Me.c1fg_plan.Styles.Normal.BackColor = If(is_use_ins = True, colorG1, SystemColors.ControlLight)
        ' Rows.Fixed selects the first data row when insurance is used; -1 clears the selection.
        Me.c1fg_plan.Row = If(is_use_ins = True, Me.c1fg_plan.Rows.Fixed, -1)
    End Sub

    Private Sub btn_plan_edit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_plan_edit.Click
        If Me.is_readonly_cond_sale = True Then
            InsPlanAlert()
        Else
            ' The current selection is used, not the mouse position, which is why the double-click
            ' handler can call this method directly.
            Dim i As Integer = c1fg_plan.Row
            Dim id As String = CStr(c1fg_plan(i, My.Resources.ap.dyr))
            ' The filter is built from the row's dyr value. Indexing with (0) takes the first
            ' match and throws if no row matches.
            Dim row As DataRow = Me.han.Select(My.Resources.ap.jsj & id & My.Resources.ap.bcr)(0)
            Dim ds As New DialogInsPlan(Me.itype, row)

            If ds.ShowDialog(Me) = DialogResult.OK Then
                W.ShowNotice(My.Resources.ap.jsk, Me)
                Display2()
                ' Restores the row index that was selected before the refresh.
                c1fg_plan.Row = i
                Me.is_edit_ins = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' Handles CellChecked, despite its name. In read-only mode the change is cancelled and the
    ''' cell is forced back to Checked, so any toggle ends checked.
    ''' </summary>
    Private Sub c1fg_plan_Click(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles c1fg_plan.CellChecked
        If Me.is_readonly_cond_sale = True Then
            e.Cancel = True
            If Me.c1fg_plan.GetCellCheck(e.Row, e.Col) <> C1.Win.C1FlexGrid.CheckEnum.Checked Then
                Me.c1fg_plan.SetCellCheck(e.Row, e.Col, C1.Win.C1FlexGrid.CheckEnum.Checked)
            End If
            InsPlanAlert()
        Else

            Dim id As String = CStr(Me.c1fg_plan(e.Row, My.Resources.ap.dyr))
            Dim is_use_plan As Boolean = CBool(Me.c1fg_plan(e.Row, My.Resources.ap.bim))
            ' This filter uses the dxl fragment, unlike the jsj fragment in btn_plan_edit_Click.
            ' The check state is stored in joh as 1 or 0, and the jpk display text is rebuilt
            ' using the row's dyy value.
            Dim row As DataRow = Me.han.Select(My.Resources.ap.dxl & id & My.Resources.ap.bcr)(0)
            row(My.Resources.ap.joh) = If(is_use_plan, 1, 0)
            Me.c1fg_plan(e.Row, My.Resources.ap.jpk) = If(is_use_plan = True, My.Resources.ap.jsi & CStr(row(My.Resources.ap.dyy)) & My.Resources.ap.jng, My.Resources.ap.jsh)
            Me.is_edit_ins = True
        End If

    End Sub

    Private Sub c1fg_plan_OwnerDrawCell(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.OwnerDrawCellEventArgs)
    End Sub

    Private Sub c1fg_plan_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles c1fg_plan.DoubleClick
        ' Header rows are ignored. A double-click on the bim check column does not open the plan
        ' editor, so toggling a checkbox never also starts an edit.
        If Me.c1fg_plan.MouseRow >= Me.c1fg_plan.Rows.Fixed Then
            If Me.is_readonly_cond_sale = True Then
                InsPlanAlert()
            Else
                If Me.c1fg_plan.MouseCol <> Me.c1fg_plan.Cols(My.Resources.ap.bim).Index Then
                    btn_plan_edit_Click(Me.btn_plan_edit, Nothing)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs the insurance statement and the plan batch on one connection inside one transaction, so
    ''' both commit together or neither does. An exception rolls back, shows its message, and
    ''' returns False.
    ''' </summary>
    Private Function Save_dat() As Boolean

        ' Starts as False, so any path that does not reach the commit reports failure.
        Save_dat = False

        Using cn As SqlConnection = New SqlConnection(CONN_STR_1)
            Dim cm As SqlCommand = cn.CreateCommand

            cn.Open()
            cm.Transaction = cn.BeginTransaction

            Try

                cm.CommandText = getSqlIns()
                ' An empty command text is skipped rather than executed; getSqlInsPlan returns
                ' empty when han has no rows.
                If cm.CommandText <> "" Then
                    cm.ExecuteNonQuery()
                End If

                cm.CommandText = getSqlInsPlan()
                If cm.CommandText <> "" Then
                    cm.ExecuteNonQuery()
                End If

                cm.Transaction.Commit()

                Save_dat = True

            Catch wEx As Exception
                cm.Transaction.Rollback()
                MessageBox.Show(wEx.Message)
                Save_dat = False
            End Try

            cn.Close()

        End Using

    End Function
    ''' <summary>
    ''' Builds a single statement from row 0. Text values go through Replace(bcr, bsr) and are
    ''' wrapped in bcr; booleans are written as 1 or 0. A DBNull in jpv, jpw or jpx becomes an empty
    ''' string, and a DBNull in jpy counts as False; Me.itype is appended last.
    ''' </summary>
    Private Function getSqlIns() As String
        Dim sql As New Text.StringBuilder
        Dim row As DataRow = Me.han.Rows(0)

        sql.Append(My.Resources.ap.bgc & MST_INS & My.Resources.ap.dwy)
        sql.Append(My.Resources.ap.jrv & CStr(row(My.Resources.ap.jrw)).Replace(My.Resources.ap.bcr, My.Resources.ap.bsr) & My.Resources.ap.bcr)
        sql.Append(My.Resources.ap.jrx & If(CBool(row(My.Resources.ap.jps)) = True, 1, 0))
        sql.Append(My.Resources.ap.jry & If(CBool(row(My.Resources.ap.jpt)) = True, 1, 0))
        sql.Append(My.Resources.ap.jrz & CStr(row(My.Resources.ap.jpu)).Replace(My.Resources.ap.bcr, My.Resources.ap.bsr) & My.Resources.ap.bcr)
        sql.Append(My.Resources.ap.jsa & If(IsDBNull(row(My.Resources.ap.jpv)), "", CStr(row(My.Resources.ap.jpv))).Replace(My.Resources.ap.bcr, My.Resources.ap.bsr) & My.Resources.ap.bcr)
        sql.Append(My.Resources.ap.jsb & If(IsDBNull(row(My.Resources.ap.jpw)), "", CStr(row(My.Resources.ap.jpw))).Replace(My.Resources.ap.bcr, My.Resources.ap.bsr) & My.Resources.ap.bcr)
        sql.Append(My.Resources.ap.jsc & If(IsDBNull(row(My.Resources.ap.jpx)), "", CStr(row(My.Resources.ap.jpx))).Replace(My.Resources.ap.bcr, My.Resources.ap.bsr) & My.Resources.ap.bcr)
        sql.Append(My.Resources.ap.jsd & If(If(IsDBNull(row(My.Resources.ap.jpy)), False, CBool(row(My.Resources.ap.jpy))) = True, 1, 0))
        sql.Append(My.Resources.ap.jse & CStr(row(My.Resources.ap.jpz)).Replace(My.Resources.ap.bcr, My.Resources.ap.bsr) & My.Resources.ap.bcr)
        sql.Append(My.Resources.ap.jsf & CStr(row(My.Resources.ap.jqa)).Replace(My.Resources.ap.bcr, My.Resources.ap.bsr) & My.Resources.ap.bcr)
        sql.Append(My.Resources.ap.jsg & Me.itype)
        sql.Append(My.Resources.ap.bcv)

        Return sql.ToString

    End Function
    ''' <summary>
    ''' Appends one statement per row of han, each ending with bcv, into one batch; for example,
    ''' three plan rows yield three statements. Numeric fields go through CInt, and dyr, the same
    ''' value the grid uses to find a row, is written last after the same Replace and bcr wrapping.
    ''' </summary>
    Private Function getSqlInsPlan() As String
        Dim sql As New Text.StringBuilder

        For Each row As DataRow In Me.han.Rows
            sql.Append(My.Resources.ap.bgc & MST_INS_PLAN & My.Resources.ap.dwy)
            sql.Append(My.Resources.ap.jrp & CStr(row(My.Resources.ap.dxn)).Replace(My.Resources.ap.bcr, My.Resources.ap.bsr) & My.Resources.ap.bcr)
            sql.Append(My.Resources.ap.jrq & If(CBool(row(My.Resources.ap.joh)) = True, 1, 0))
            sql.Append(My.Resources.ap.jrr & CInt(row(My.Resources.ap.joi)))
            sql.Append(My.Resources.ap.jrs & CInt(row(My.Resources.ap.joj)))
            sql.Append(My.Resources.ap.jrt & CInt(row(My.Resources.ap.jok)))
            sql.Append(My.Resources.ap.dxp & CInt(row(My.Resources.ap.dxq)))
            sql.Append(My.Resources.ap.dxr & CInt(row(My.Resources.ap.dxs)))
            sql.Append(My.Resources.ap.dxt & CInt(row(My.Resources.ap.dxu)))
            sql.Append(My.Resources.ap.jru & CInt(row(My.Resources.ap.dyy)))
            sql.Append(My.Resources.ap.dxv & CStr(row(My.Resources.ap.dyr)).Replace(My.Resources.ap.bcr, My.Resources.ap.bsr) & My.Resources.ap.bcr)
            sql.Append(My.Resources.ap.bcv)
        Next

        Return sql.ToString

    End Function
End Class
