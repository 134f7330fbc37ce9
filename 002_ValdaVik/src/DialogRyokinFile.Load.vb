' Dialog that writes the rows of dt_ryokin to a CSV or XLS file the user picks, either every row
' or only the rows of one category. The constructor stores the category number and private copies
' of both tables. Load then looks up that category's tag, which is used for the labels and for the
' default file name. The export button first checks that a range and a file type are chosen, then
' asks for a path and writes the file, and closes the dialog only after a successful write. The
' radio-button and tab-change handlers hide the warning labels again once the user acts.
Partial Public Class DialogRyokinFile
    Inherits System.Windows.Forms.Form

    Public Sub New(ByVal category_no As Integer, ByVal dt_category As DataTable, ByVal dt_ryokin As DataTable)
        InitializeComponent()
        Me.category_no = category_no
        ' DataTable.Copy duplicates schema and data, so filtering and exporting here never change
        ' the caller's tables.
        Me.dt_category = dt_category.Copy
        Me.dt_ryokin = dt_ryokin.Copy
    End Sub

    Private ReadOnly category_no As Integer
    Private category_tag As String = ""
    Private dt_category As DataTable
    Private dt_ryokin As DataTable
    Friend success_importing As Boolean = False
    Private ReadOnly column_count1 As Integer = 15
    Private ReadOnly column_count2 As Integer = 13

    Private Sub DialogRyokinFile_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        ' Expects at least one matching category row; with none, rows(0) throws before any label
        ' is filled.
        Dim rows As DataRow() = dt_category.Select(TAG_CATEGORY_NO & " = " & category_no)
        category_tag = rows(0).Item(TAG_CATEGORY_TAG)

        Me.lbl_export_category_name.Text = RYOKIN_CATEGORY_FIX & category_tag & RYOKIN_CATEGORY_NAME
        Me.lbl_import_category_name.Text = RYOKIN_CATEGORY_FIX & category_tag & RYOKIN_CATEGORY_NAME

        Me.lbl_export_msg.Text = LABEL_FILE_EXPORT_DESCRIPTION
        Me.lbl_import_info_msg.Text = LABEL_FILE_IMPORT_DESCRIPTION

        Me.lbl_export_xls_warning.Text = ""
        Me.lbl_export_xls_warning.Visible = True

        Me.lbl_import_xls_warning.Text = ""
        Me.lbl_import_xls_warning.Visible = True

    End Sub

    Private Sub DialogRyokinFile_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Puts first focus on btn_dummy, so no radio button or action button starts focused when
        ' the dialog opens.
        Me.btn_dummy.Focus()
    End Sub

    Private Sub btn_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_close.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Leaving a tab hides every warning, so a warning left blinking on one tab is not seen on
    ''' return.
    ''' </summary>
    Private Sub C1DockingTab1_SelectedIndexChanging(ByVal sender As Object, ByVal e As C1.Win.C1Command.SelectedIndexChangingEventArgs) Handles C1DockingTab1.SelectedIndexChanging
        Me.lbl_export_range_warn.Visible = False
        Me.lbl_export_type_warn.Visible = False
        Me.lbl_import_range_warn.Visible = False
        Me.lbl_import_method_warn.Visible = False
        Me.lbl_import_type_warn.Visible = False
    End Sub

    Private Sub btn_export_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_export.Click
        ' AndAlso short-circuits, so the save dialog appears only when both option groups have a
        ' choice. The form closes only when the file was written successfully.
        If ValidateAge() AndAlso ValidateFile() Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Gathers a warning label for each option group with nothing checked, blinks them all
    ''' together, and returns False if any were found.
    ''' </summary>
    Private Function ValidateAge() As Boolean
        Dim labels As New List(Of Label)

        If Not Me.rbtn_export_range_all.Checked AndAlso Not Me.rbtn_export_range_category.Checked Then
            labels.Add(lbl_export_range_warn)
        End If

        If Not Me.rbtn_export_csv.Checked AndAlso Not Me.rbtn_export_xls.Checked Then
            labels.Add(lbl_export_type_warn)
        End If

        If labels.Count > 0 Then
            W.CommonModule.BlinkLabel(labels)
            Return False
        End If

        Return True
    End Function

    Private Function ValidateFile() As Boolean
        Dim success_exporting As Boolean = False
        Dim fileDialog As New SaveFileDialog
        With fileDialog
            ' With the whole range chosen, the name ends in RYOKIN_FILENAME_ALL. Otherwise it ends
            ' in the category tag, with characters unusable in file names removed.
            .FileName = String.Concat(RYOKIN_FILENAME, _
                                      If(Me.rbtn_export_range_all.Checked, _
                                         RYOKIN_FILENAME_ALL, _
                                         W.CommonModule.GetFilename_TrimUnusableStr(category_tag)))
            If Me.rbtn_export_csv.Checked Then
                .Filter = RYOKIN_CSV_FILTER
                .DefaultExt = RYOKIN_CSV_EXT
            ElseIf Me.rbtn_export_xls.Checked Then
                .Filter = RYOKIN_XLS_FILTER
                .DefaultExt = RYOKIN_XLS_EXT
            End If

            .FilterIndex = 0

            ' Returns False when the user cancels, which keeps the dialog open with no file
            ' written.
            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' Disabling the form blocks input while the file is being written.
                Me.Enabled = False

                Dim tmp_dt_ryokin As DataTable

                If Me.rbtn_export_range_category.Checked Then
                    ' Clone copies only the columns, and ImportRow adds the matching rows. For
                    ' example, category_no 3 gives the filter "<TAG_CATEGORY_NO> = 3" and exports
                    ' just that category.
                    tmp_dt_ryokin = dt_ryokin.Clone
                    Dim category_rows As DataRow() = dt_ryokin.Select(String.Concat(TAG_CATEGORY_NO, " = ", category_no))
                    For Each row As DataRow In category_rows
                        tmp_dt_ryokin.ImportRow(row)
                    Next
                Else
                    tmp_dt_ryokin = dt_ryokin.Copy()
                End If


                If Me.rbtn_export_csv.Checked Then
                    ' success_exporting is set only when the writer reports success, and the
                    ' notice is shown only in that case.
                    If UnderhandWriteSTFile(.FileName, tmp_dt_ryokin) Then
                        success_exporting = True

                        W.CommonModule.ShowNotice(MSG_KIND_FILE_OUTPUT_SUCCESS, Me)
                    End If
                ElseIf Me.rbtn_export_xls.Checked Then
                    If UnderhandWriteSTFileXLS(.FileName, tmp_dt_ryokin) Then
                        success_exporting = True

                        W.CommonModule.ShowNotice(MSG_KIND_FILE_OUTPUT_XL_SUCCESS, Me)
                    End If
                End If

                Me.Enabled = True
            Else
                Return False
            End If
        End With
        Return success_exporting
    End Function

    Private Function ValidateImportFile(ByVal filename As String, ByVal dt As DataTable) As Boolean
        Return False
    End Function

    ''' <summary>
    ''' Handles both range buttons, so picking either one clears the range warning.
    ''' </summary>
    Private Sub rbtn_export_range_category_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_export_range_category.CheckedChanged, rbtn_export_range_all.CheckedChanged
        Me.lbl_export_range_warn.Visible = False
    End Sub

    Private Sub rbtn_export_csv_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_export_csv.CheckedChanged
        Me.lbl_export_type_warn.Visible = False
        ' Choosing a format replaces the export description with that format's warning text.
        Me.lbl_export_msg.Text = MSG_File_CSV_Warning
    End Sub

    Private Sub rbtn_export_xls_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_export_xls.CheckedChanged
        Me.lbl_export_type_warn.Visible = False
        Me.lbl_export_msg.Text = MSG_File_XLS_Warning
    End Sub

End Class
