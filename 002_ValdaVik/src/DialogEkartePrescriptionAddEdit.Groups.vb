' Lets the user create or edit one prescription row in a dialog. In add mode (row_edit Nothing)
' the inputs start blank and both classification combos use the fallback code from mf_get(9002010,
' 0). In edit mode the inputs are filled from row_edit and both codes are taken from PS_NO. Before
' filling, the load handler wires the input handlers and builds the two combo lists from
' ps_grp_master and ps_med_type_master. The two edit buttons open DialogEkartePsGrpTypeEdit on the
' matching table and, on OK, relabel, rebuild and reselect the combo. Entering a URL swaps the
' database-number panel for a button that opens the address through Process.Start.
Partial Public Class DialogEkartePrescriptionAddEdit
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' SetControlFunction runs first because it fills both combo boxes from ps_grp_master,
	''' ps_med_type_master and row_edit. All three must be set before the form loads.
	''' </summary>
	Private Sub DialogPrescriptionAddEdit_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

		Call SetControlFunction()

		' row_edit being Nothing means add mode. Otherwise the fields are filled from that row.
		If row_edit Is Nothing Then
			'新規の場合


			Me.Text = Common_ProcessData.CONS_FORM_TITLE_POSTFIX_ADD

			' Add mode has no PS_NO to split, so the same fallback code selects both the group and
			' the medicine type. AddPsGrp and AddPsMedType use this same fallback to decide which
			' rows to list.
			Dim ps_grp_type As String = mf_get(9002010, 0)

			Call SelectPsGrp(ps_grp_type)
			Call SelectPsMedType(mf_get(9002010, 0))

			tbx_ps_no_suffix.Text = ""
			tbx_medicine_code.Text = ""
			tbx_jan_code.Text = ""
			tbx_medicine_name.Text = ""
			tbx_medicine_type.Text = ""
			tbx_efficacy_type.Text = ""
			tbx_method.Text = ""
			tbx_target.Text = ""
			tbx_efficacy.Text = ""
			tbx_admin_dose.Text = ""
			tbx_db_no.Text = ""
			' Setting tbx_url fires tbx_url_TextChanged only when the text actually changes. An
			' empty URL keeps pnl_db_no visible and the test button hidden.
			tbx_url.Text = ""
			tbx_ryokin_no.Text = ""


		Else

			Me.Text = Common_ProcessData.CONS_FORM_TITLE_POSTFIX_EDIT

			'編集の場合

			Dim psno As String = mf_pxRow_get_String(row_edit, NMEPP.PS_NO)

			' PS_NO is read in parts: mf_MoveInteger with 0,2 gives the group code and with 2,2
			' the medicine-type code. These are the same arguments AddPsGrp and AddPsMedType use.
			Dim ps_kubun As String = mf_MoveInteger(psno, 0, 2)
			Dim ps_grp As String = mf_MoveInteger(psno, 2, 2)


			' An unknown code does not stop the form. The warning label is shown and both codes
			' are still passed to the select calls below.
			If mf_IsPsGrp(ps_kubun) = False OrElse mf_IsPsMecdGrp(ps_grp) = False Then
				lbl_warn_invalid.Text = mf_get(9070002, psno) & ps_grp		'この処方番号の分類項目は使えません。
				lbl_warn_invalid.Visible = True
			End If

			Call SelectPsGrp(ps_kubun)
			Call SelectPsMedType(ps_grp)

			' Substring(4, 3) needs PS_NO to be at least seven characters long, or it throws
			' ArgumentOutOfRangeException. For example, "0102003" gives the suffix "003".
			tbx_ps_no_suffix.Text = psno.Substring(4, 3)
			tbx_medicine_code.Text = mf_remove("'", mf_pxRow_get_String(row_edit, NMEPP.MEDICINE_CODE))
			tbx_jan_code.Text = mf_remove("'", mf_pxRow_get_String(row_edit, NMEPP.JUCHUMEISAI_NUMBER))
			tbx_medicine_name.Text = mf_remove2("'", mf_pxRow_get_String(row_edit, NMEPP.MEDICINE_NAME))
			tbx_medicine_type.Text = mf_remove2("'", mf_pxRow_get_String(row_edit, NMEPP.MEDICINE_TYPE))
			tbx_efficacy_type.Text = mf_remove2("'", mf_pxRow_get_String(row_edit, NMEPP.EFFICACY_TYPE))
			tbx_method.Text = mf_remove2("'", mf_pxRow_get_String(row_edit, NMEPP.TREAT_METHOD))
			tbx_target.Text = mf_remove2("'", mf_pxRow_get_String(row_edit, NMEPP.TREAT_PART))
			tbx_efficacy.Text = mf_remove2("'", mf_pxRow_get_String(row_edit, NMEPP.TREAT_EFFECT))
			tbx_admin_dose.Text = mf_remove2("'", mf_pxRow_get_String(row_edit, NMEPP.ADMIN_AMOUNT))
			' DB_NO and TOKUREI_RYOUKIN_NO are checked against DBNull.Value first, so a null
			' column yields an empty box without passing through mf_dbno_remove2 or mf_remove2.
			tbx_db_no.Text = If(mf_pxRow_get(row_edit, NMEPP.DB_NO) Is DBNull.Value, "", mf_dbno_remove2(mf_pxRow_get_String(row_edit, NMEPP.DB_NO)))
			tbx_url.Text = mf_remove2("'", mf_pxRow_get_String(row_edit, NMEPP.URL))
			tbx_ryokin_no.Text = If(mf_pxRow_get(row_edit, NMEPP.TOKUREI_RYOUKIN_NO) Is DBNull.Value, "", mf_remove2("'", mf_pxRow_get_String(row_edit, NMEPP.TOKUREI_RYOUKIN_NO)))

			' When JUCHUBANGO still has content after mf_remove_zero, the database number becomes
			' read-only. Its text is copied into lbl_db_no and the editable box is hidden.
			If mf_IsEmpty(mf_remove_zero(mf_pxRow_get_String(row_edit, NMEPP.JUCHUBANGO))) = False Then
				lbl_db_no.Text = mf_type_input_get_string(tbx_db_no)
				lbl_db_no.Visible = True
				tbx_db_no.Visible = False
			End If

		End If

	End Sub


	Private Sub SetControlFunction()


		' Every box gets the Enter/Leave colour pair. Numeric codes get InputControlNumeric with
		' the IME disabled, and free-text boxes use Hiragana input. Handlers are attached with
		' AddHandler, so running this method twice would make each handler fire twice.
		AddHandler tbx_ps_no_suffix.Enter, AddressOf ChangeControlBackColor_Enter
		AddHandler tbx_ps_no_suffix.TextChanged, AddressOf SelectAll
		AddHandler tbx_ps_no_suffix.Leave, AddressOf ChangeControlBackColor_Leave
		AddHandler tbx_ps_no_suffix.KeyPress, AddressOf InputControlNumeric
		tbx_ps_no_suffix.ImeMode = ImeMode.Disable

		AddHandler tbx_medicine_code.Enter, AddressOf ChangeControlBackColor_Enter
		AddHandler tbx_medicine_code.TextChanged, AddressOf SelectAll
		AddHandler tbx_medicine_code.Leave, AddressOf ChangeControlBackColor_Leave
		AddHandler tbx_medicine_code.KeyPress, AddressOf txt_KeyPress
		tbx_medicine_code.ImeMode = ImeMode.Disable

		AddHandler tbx_jan_code.Enter, AddressOf ChangeControlBackColor_Enter
		AddHandler tbx_jan_code.TextChanged, AddressOf SelectAll
		AddHandler tbx_jan_code.Leave, AddressOf ChangeControlBackColor_Leave
		AddHandler tbx_jan_code.KeyPress, AddressOf InputControlNumeric
		tbx_jan_code.ImeMode = ImeMode.Disable

		' Name, type and efficacy-type boxes have a second TextChanged handler. Both run on each
		' change, with SelectAll first because it was attached first.
		AddHandler tbx_medicine_name.Enter, AddressOf ChangeControlBackColor_Enter
		AddHandler tbx_medicine_name.TextChanged, AddressOf SelectAll
		AddHandler tbx_medicine_name.Leave, AddressOf ChangeControlBackColor_Leave
		AddHandler tbx_medicine_name.KeyPress, AddressOf txt_KeyPress
		AddHandler tbx_medicine_name.TextChanged, AddressOf TextBoxTextChangedCheck	'文字チェック
		tbx_medicine_name.ImeMode = ImeMode.Hiragana

		AddHandler tbx_medicine_type.Enter, AddressOf ChangeControlBackColor_Enter
		AddHandler tbx_medicine_type.TextChanged, AddressOf SelectAll
		AddHandler tbx_medicine_type.Leave, AddressOf ChangeControlBackColor_Leave
		AddHandler tbx_medicine_type.KeyPress, AddressOf txt_KeyPress
		AddHandler tbx_medicine_type.TextChanged, AddressOf TextBoxTextChangedCheck	'文字チェック
		tbx_medicine_type.ImeMode = ImeMode.Hiragana

		AddHandler tbx_efficacy_type.Enter, AddressOf ChangeControlBackColor_Enter
		AddHandler tbx_efficacy_type.TextChanged, AddressOf SelectAll
		AddHandler tbx_efficacy_type.Leave, AddressOf ChangeControlBackColor_Leave
		AddHandler tbx_efficacy_type.KeyPress, AddressOf txt_KeyPress
		AddHandler tbx_efficacy_type.TextChanged, AddressOf TextBoxTextChangedCheck	'文字チェック
		tbx_efficacy_type.ImeMode = ImeMode.Hiragana

		AddHandler tbx_method.Enter, AddressOf ChangeControlBackColor_Enter
		AddHandler tbx_method.TextChanged, AddressOf SelectAll
		AddHandler tbx_method.Leave, AddressOf ChangeControlBackColor_Leave
		AddHandler tbx_method.KeyPress, AddressOf txt_KeyPress
		tbx_method.ImeMode = ImeMode.Hiragana

		AddHandler tbx_target.Enter, AddressOf ChangeControlBackColor_Enter
		AddHandler tbx_target.TextChanged, AddressOf SelectAll
		AddHandler tbx_target.Leave, AddressOf ChangeControlBackColor_Leave
		AddHandler tbx_target.KeyPress, AddressOf txt_KeyPress
		tbx_target.ImeMode = ImeMode.Hiragana

		' tbx_efficacy and tbx_admin_dose get no KeyPress handler, so any key is accepted in them.
		AddHandler tbx_efficacy.Enter, AddressOf ChangeControlBackColor_Enter
		AddHandler tbx_efficacy.TextChanged, AddressOf SelectAll
		AddHandler tbx_efficacy.Leave, AddressOf ChangeControlBackColor_Leave
		tbx_efficacy.ImeMode = ImeMode.Hiragana

		AddHandler tbx_admin_dose.Enter, AddressOf ChangeControlBackColor_Enter
		AddHandler tbx_admin_dose.TextChanged, AddressOf SelectAll
		AddHandler tbx_admin_dose.Leave, AddressOf ChangeControlBackColor_Leave
		tbx_admin_dose.ImeMode = ImeMode.Hiragana

		AddHandler tbx_db_no.Enter, AddressOf ChangeControlBackColor_Enter
		AddHandler tbx_db_no.TextChanged, AddressOf SelectAll
		AddHandler tbx_db_no.Leave, AddressOf ChangeControlBackColor_Leave
		AddHandler tbx_db_no.KeyPress, AddressOf InputControlNumeric
		tbx_db_no.ImeMode = ImeMode.Disable

		' tbx_ryokin_no is the only box without the SelectAll handler.
		AddHandler tbx_ryokin_no.Enter, AddressOf ChangeControlBackColor_Enter
		AddHandler tbx_ryokin_no.Leave, AddressOf ChangeControlBackColor_Leave
		AddHandler tbx_ryokin_no.KeyPress, AddressOf InputControlNumeric
		tbx_ryokin_no.ImeMode = ImeMode.Disable

		' The combo lists are built last. Both depend on row_edit to choose between the fallback
		' code and the current row's code.
		Call AddPsGrp()
		Call AddPsMedType()
	End Sub

	Private Sub DialogParentAddEdit_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown

	End Sub

	Private Sub btn_cancel_Click(sender As System.Object, e As System.EventArgs) Handles btn_cancel.Click

		' Setting DialogResult closes the modal dialog and returns Cancel from the caller's
		' ShowDialog.
		Me.DialogResult = Windows.Forms.DialogResult.Cancel

	End Sub

	Private Sub btn_test_web_Click(sender As Object, e As EventArgs) Handles btn_test_web.Click
		Dim target_url As String = mf_txbx_get_String(tbx_url)
		' An empty URL only shows an information message. Otherwise Process.Start hands the text
		' to the shell.
		If target_url = "" Then
			MessageBox.Show(mf_get(9130002), mf_get_caption(), MessageBoxButtons.OK, MessageBoxIcon.Information)
		Else
			Try
				Process.Start(target_url)
			Catch ex As Exception
				' On failure, the message is chosen by whether the URL starts with the text from
				' mf_get(9130003), and then mf_ErrorProc runs.
				If mf_StringStartsWith(target_url, mf_get(9130003)) Then
					MessageBox.Show(mf_reconst(mf_get(9130004), ex.Message), mf_get_caption, MessageBoxButtons.OK, MessageBoxIcon.Information)
				Else
					MessageBox.Show(mf_get(9130005, target_url, mf_get(9130006), ex.Message), mf_get_caption, MessageBoxButtons.OK, MessageBoxIcon.Information)
				End If
				mf_ErrorProc()
			End Try

		End If

	End Sub

	Private Sub tbx_url_TextChanged(sender As System.Object, e As System.EventArgs) Handles tbx_url.TextChanged

		Dim target_url As String = mf_txbx_get_String(tbx_url)
		' The URL and the database-number panel are mutually exclusive on screen. Any non-empty
		' URL hides pnl_db_no and shows the URL message and test button, and clearing the URL
		' reverses all three.
		If target_url <> "" Then
			pnl_db_no.Visible = False
			lbl_url_msg.Visible = True
			btn_test_web.Visible = True
		Else
			pnl_db_no.Visible = True
			lbl_url_msg.Visible = False
			btn_test_web.Visible = False
		End If

	End Sub

	Private Function GetPsGrpName(str As String) As String

		Dim ret As String = ""

		Try

			' Builds a DataTable.Select filter on BUNRUI_CODE. Single quotes are doubled, so a'b
			' becomes 'a''b' and cannot end the literal early, and a Nothing code is treated as
			' empty.
			Dim x() As DataRow = ps_grp_master.Select(mf_reconst(NMLBG.BUNRUI_CODE.name & "='{0}' {1}", If(str, "").Replace("'", "''"), symSQL_eq))

			' Only the first match is used. With no match or any exception the result stays "", so
			' callers never get an error from this lookup.
			If x.Length > 0 Then
				ret = mf_pxRow_get_String(x(0), NMLBG.BUNRUI_NAME)
			End If

		Catch ex As Exception

			mf_ErrorProc()

		End Try

		Return ret
	End Function

	Private Function GetPsMedTypeName(str As String) As String

		Dim ret As String = ""

		Try

			' Same lookup as GetPsGrpName, but against the medicine-type table ps_med_type_master.
			Dim x() As DataRow = ps_med_type_master.Select(mf_reconst(NMLBG.BUNRUI_CODE.name & "='{0}' {1}", If(str, "").Replace("'", "''"), symSQL_eq))

			If x.Length > 0 Then
				ret = mf_pxRow_get_String(x(0), NMLBG.BUNRUI_NAME)
			End If

		Catch ex As Exception

			mf_ErrorProc()

		End Try

		Return ret
	End Function

	Private Sub btn_ps_grp_Click(sender As System.Object, e As System.EventArgs) Handles btn_ps_grp.Click

		' The code comes from the prefix label, not from the combo, so the dialog opens on
		' whatever group code the prefix currently shows.
		Dim code As String = mf_MoveInteger(lbl_ps_no_prefix.Text, 0, 2)

		Dim dlg As New DialogEkartePsGrpTypeEdit(DialogEkartePsGrpTypeEdit.DispMode.PsGrp, ps_grp_master, code)

		Dim ret As DialogResult = dlg.ShowDialog(Me)

		If ret = DialogResult.OK Then

			' On OK the name is looked up again in ps_grp_master after the dialog has closed; any
			' other result leaves the form unchanged.
			lbl_ps_grp.Text = mf_get(9002011, code, GetPsGrpName(code))		'分類項目:{0} {1}

			' SetPsGrp rebuilds the list so that code is kept, and the loop then finds its index.
			' If it is not found, idx stays 0 and the first item is selected.
			Call SetPsGrp(code)

			Dim idx As Integer = 0

			For i As Integer = 0 To cbbx_ps_grp.Items.Count - 1

				If mf_StringEquals(cbbx_ps_grp.Items(i), code) Then

					idx = i

					Exit For
				End If

			Next

			cbbx_ps_grp.SelectedIndex = idx

		End If

	End Sub

	Private Sub btn_ps_med_type_Click(sender As System.Object, e As System.EventArgs) Handles btn_ps_med_type.Click

		' Follows the same flow as btn_ps_grp_Click, using mf_MoveInteger with 2,2 on the prefix
		' and ps_med_type_master.
		Dim code As String = mf_MoveInteger(lbl_ps_no_prefix.Text, 2, 2)

		Dim dlg As New DialogEkartePsGrpTypeEdit(DialogEkartePsGrpTypeEdit.DispMode.PsMedType, ps_med_type_master, code)

		Dim ret As DialogResult = dlg.ShowDialog(Me)

		If ret = DialogResult.OK Then

			lbl_ps_med_type.Text = mf_get(9002011, code, GetPsMedTypeName(code))		'分類項目:{0} {1}

			Call RebuildPsMedTypeItems(code)

			' If code is not among the rebuilt items, idx stays 0 and the first item is selected.
			Dim idx As Integer = 0

			For i As Integer = 0 To cbbx_ps_med_type.Items.Count - 1

				If mf_StringEquals(cbbx_ps_med_type.Items(i), code) Then

					idx = i

					Exit For
				End If

			Next

			cbbx_ps_med_type.SelectedIndex = idx

		End If

	End Sub

	Private Sub AddPsGrp()
		Try

			' The list is cleared first, so calling this again replaces the items rather than
			' appending to them.
			cbbx_ps_grp.Items.Clear()

			Dim str As String = ""
			If row_edit Is Nothing Then
				str = mf_get(9002010, 0)		'***フォールバック***
			Else
				str = mf_MoveInteger(mf_pxRow_get_String(row_edit, NMEPP.PS_NO), 0, 2)
			End If

			For Each row As DataRow In ps_grp_master.Rows

				Dim bunruikomoku_bunrui_kubun As String = mf_pxRow_get_String_Trim(row, NMLBG.BUNRUIKOMOKU_BUNRUI_KUBUN)		'１．処方グループ
				Dim disp_range As String = mf_pxRow_get_String(row, NMLBG.DISP_RANGE)
				' A row is listed when it has any DISP_RANGE text, or when its kubun equals the
				' current code. For example, with a current code of 05, a kubun-05 row with an
				' empty DISP_RANGE is still offered, while other empty-range rows are hidden.
				If disp_range <> "" OrElse bunruikomoku_bunrui_kubun = str Then
					cbbx_ps_grp.Items.Add(mf_pxRow_get_String_Trim(row, NMLBG.BUNRUI_CODE))
				End If
			Next

		Catch ex As Exception

			' On an exception, the combo keeps whatever items were added before the failure.
			mf_ErrorProc()

		End Try

	End Sub


	Private Sub SetPsGrp(str As String)
		Try

			cbbx_ps_grp.Items.Clear()

			Dim tmp As String = ""

			If row_edit Is Nothing Then
				tmp = mf_get(9002010, 0)		'***フォールバック***
			Else
				tmp = mf_MoveInteger(mf_pxRow_get_String(row_edit, NMEPP.PS_NO), 0, 2)
			End If

			For Each row As DataRow In ps_grp_master.Rows

				Dim bunruikomoku_bunrui_kubun As String = mf_pxRow_get_String_Trim(row, NMLBG.BUNRUIKOMOKU_BUNRUI_KUBUN)		'１．処方グループ
				Dim disp_range As String = mf_pxRow_get_String(row, NMLBG.DISP_RANGE)
				' Unlike AddPsGrp, a third match on str keeps the code passed by btn_ps_grp_Click
				' in the list, alongside the current row's own code.
				If disp_range <> "" OrElse bunruikomoku_bunrui_kubun = tmp OrElse bunruikomoku_bunrui_kubun = str Then
					cbbx_ps_grp.Items.Add(mf_pxRow_get_String_Trim(row, NMLBG.BUNRUI_CODE))
				End If
			Next

		Catch ex As Exception

			mf_ErrorProc()

		End Try

	End Sub

	Private Sub AddPsMedType()
		Try

			cbbx_ps_med_type.Items.Clear()

			Dim str As String = ""
			If row_edit Is Nothing Then
				str = mf_get(9002010, 0)		'***フォールバック***
			Else
				' Medicine types use mf_MoveInteger with 2,2 on PS_NO, matching the load handler's
				' split.
				str = mf_MoveInteger(mf_pxRow_get_String(row_edit, NMEPP.PS_NO), 2, 2)
			End If

			For Each row As DataRow In ps_med_type_master.Rows

				Dim bunruikomoku_bunrui_kubun As String = mf_pxRow_get_String_Trim(row, NMLBG.BUNRUIKOMOKU_BUNRUI_KUBUN)		'１．処方グループ
				Dim disp_range As String = mf_pxRow_get_String(row, NMLBG.DISP_RANGE)
				' Applies the same inclusion rule as AddPsGrp to ps_med_type_master.
				If disp_range <> "" OrElse bunruikomoku_bunrui_kubun = str Then
					cbbx_ps_med_type.Items.Add(mf_pxRow_get_String_Trim(row, NMLBG.BUNRUI_CODE))
				End If
			Next

		Catch ex As Exception

			mf_ErrorProc()

		End Try

	End Sub
End Class
