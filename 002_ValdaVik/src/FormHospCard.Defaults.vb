' Resets the card print layout controls to preset values and records that a card has been made for
' a karte number. SetDefault only writes form controls: one branch of positions for A4, the other
' for landscape A5, with the checkbox states shared. KarteInsert reads the karte number text box
' and the configured default hospital number. It then runs one MERGE that copies clinic details
' from T_HOSP into T_HOSP_CARD when no card row exists yet for that hospital and karte pair.
' Database failures end KarteInsert quietly, so callers get no result or error back from it.
Imports System.Data.SqlClient
Imports System.Text

Partial Public Class FormHospCard
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' 設定初期値をセットする
    ''' </summary>
    ''' <param name="prtSizeFlg">用紙サイズ</param>
    Private Sub SetDefault(ByVal prtSizeFlg As Boolean)
        '印刷非表示
        cbx_cust_no.Checked = True
        ' These checkbox states are set before the paper-size branch, so both sizes share them:
        ' the five text items are checked and the logo and face items are cleared.
        cbx_karte_no.Checked = True
        cbx_cust_name.Checked = True
        cbx_pet_name.Checked = True
        cbx_pet_kind.Checked = True
        cbx_clinic_logo.Checked = False
        cbx_face.Checked = False

        ' True picks the A4 preset and False the landscape A5 preset. Only x and y differ between
        ' the branches; font sizes (12, 10, 9, 9) and widths (32, 27, 20) are the same in both.
        ' Setting a NumericUpDown Value outside its Minimum and Maximum throws
        ' ArgumentOutOfRangeException, so the control ranges must admit every value here, up to
        ' 63.
        If prtSizeFlg = True Then
            'A4サイズ
            ud_cust_no_size.Value = 12
            ud_cust_no_x.Value = 5.5
            ud_cust_no_y.Value = 19

            ' On A4 the name, pet name and pet kind stack down one column at y 29, 38.5 and 47,
            ' which are steps of 9.5 and then 8.5.
            ud_cust_name_size.Value = 10
            ud_cust_name_x.Value = 15.5
            ud_cust_name_y.Value = 29
            ud_cust_name_width.Value = 32

            ud_pet_name_size.Value = 9
            ud_pet_name_x.Value = 15.5
            ud_pet_name_y.Value = 38.5
            ud_pet_name_width.Value = 27

            ud_pet_kind_size.Value = 9
            ud_pet_kind_x.Value = 12
            ud_pet_kind_y.Value = 47
            ud_pet_kind_width.Value = 20

        Else
            'A5サイズ(横)
            ud_cust_no_size.Value = 12
            ' On A5 the customer number moves to x 45 and up to y 4.5, instead of the A4 left-side
            ' position at 5.5, 19.
            ud_cust_no_x.Value = 45
            ud_cust_no_y.Value = 4.5

            ud_cust_name_size.Value = 10
            ud_cust_name_x.Value = 16
            ud_cust_name_y.Value = 15.5
            ud_cust_name_width.Value = 32

            ud_pet_name_size.Value = 9
            ud_pet_name_x.Value = 16
            ud_pet_name_y.Value = 22.5
            ud_pet_name_width.Value = 27

            ' Pet kind shares y 22.5 with pet name, so on A5 the two print on one line, starting
            ' at x 16 and x 63.
            ud_pet_kind_size.Value = 9
            ud_pet_kind_x.Value = 63
            ud_pet_kind_y.Value = 22.5
            ud_pet_kind_width.Value = 20

        End If

    End Sub

#Region "診察カード作成チェック"

    ''' <summary>
    ''' 診察カード作成チェック更新
    ''' </summary>
    Private Sub KarteInsert()
        ' The ON condition compares only target columns with the two parameters and never refers
        ' to SRC. Whether anything is inserted therefore depends only on T_HOSP_CARD. For example,
        ' with hospital 1 and karte 100, the first call inserts and a second call finds the
        ' existing row and changes nothing.
        Dim strSQL As New StringBuilder
        strSQL.AppendLine("MERGE INTO T_HOSP_CARD AS CRT ")         '作成データが無い場合はインサートされる
        strSQL.AppendLine(vbTab & "USING ( SELECT @KARTE_NO AS ")
        strSQL.AppendLine(vbTab & vbTab & "CRT_KARTE_NO ")
        strSQL.AppendLine(vbTab & vbTab & ",HOSP_NO")
        strSQL.AppendLine(vbTab & vbTab & ",CLINIC_TELLNO")
        strSQL.AppendLine(vbTab & vbTab & ",CLINIC_BUSINESS_HOUR")
        strSQL.AppendLine(vbTab & vbTab & ",CLINIC_HOLIDAY")
        strSQL.AppendLine(vbTab & vbTab & ",CLINIC_CHARGE")
        strSQL.AppendLine(vbTab & vbTab & ",CLINIC_HOLIDAY_NIGHT")
        strSQL.AppendLine(vbTab & vbTab & ",HOSP_NAME")
        strSQL.AppendLine(vbTab & vbTab & ",HOSP_STRET_ADDRESS1")
        strSQL.AppendLine(vbTab & vbTab & ",HOSP_STRET_ADDRESS2")
        strSQL.AppendLine(vbTab & vbTab & ",HOSP_PHOTO_FULL_PATH")
        strSQL.AppendLine(vbTab & vbTab & ",HOSP_ZIP_CODE")
        strSQL.AppendLine(vbTab & vbTab & ",HOSP_PREF")
        strSQL.AppendLine(vbTab & vbTab & ",HOSP_ADDRESS1")
        strSQL.AppendLine(vbTab & vbTab & ",HOSP_ADDRESS2")
        strSQL.AppendLine(vbTab & vbTab & ",HOSP_TELL_NO")
        strSQL.AppendLine(vbTab & vbTab & ",HOSP_FAX_NO")
        strSQL.AppendLine(vbTab & vbTab & ",HOSP_MAIL_ADDRESS")
        strSQL.AppendLine(vbTab & vbTab & ",DIRECTOR")
        strSQL.AppendLine(vbTab & vbTab & ",DIRECTOR_CLINIC_DEPT")
        strSQL.AppendLine(vbTab & vbTab & ",DIRECTOR_CLINIC_NAME")
        ' The source SELECT has no WHERE clause, so its rows are whatever T_HOSP returns, with the
        ' parameter added as a constant column.
        strSQL.AppendLine(vbTab & "FROM T_HOSP)")
        ' This list renames the source columns by position, so it must keep the same count and
        ' order as the SELECT list above. The entered karte number becomes CRT_KARTE_NO and HOSP_NO
        ' becomes CRT_HOSP_NO.
        strSQL.AppendLine(vbTab & "AS SRC ( ")
        strSQL.AppendLine(vbTab & vbTab & "CRT_KARTE_NO")
        strSQL.AppendLine(vbTab & vbTab & ",CRT_HOSP_NO")
        strSQL.AppendLine(vbTab & vbTab & ",CLINIC_TELLNO")
        strSQL.AppendLine(vbTab & vbTab & ",CLINIC_BUSINESS_HOUR")
        strSQL.AppendLine(vbTab & vbTab & ",CLINIC_HOLIDAY")
        strSQL.AppendLine(vbTab & vbTab & ",CLINIC_CHARGE")
        strSQL.AppendLine(vbTab & vbTab & ",CLINIC_HOLIDAY_NIGHT")
        strSQL.AppendLine(vbTab & vbTab & ",HOSP_NAME")
        strSQL.AppendLine(vbTab & vbTab & ",HOSP_STRET_ADDRESS1")
        strSQL.AppendLine(vbTab & vbTab & ",HOSP_STRET_ADDRESS2")
        strSQL.AppendLine(vbTab & vbTab & ",HOSP_PHOTO_FULL_PATH")
        strSQL.AppendLine(vbTab & vbTab & ",HOSP_ZIP_CODE")
        strSQL.AppendLine(vbTab & vbTab & ",HOSP_PREF")
        strSQL.AppendLine(vbTab & vbTab & ",HOSP_ADDRESS1")
        strSQL.AppendLine(vbTab & vbTab & ",HOSP_ADDRESS2")
        strSQL.AppendLine(vbTab & vbTab & ",HOSP_TELL_NO")
        strSQL.AppendLine(vbTab & vbTab & ",HOSP_FAX_NO")
        strSQL.AppendLine(vbTab & vbTab & ",HOSP_MAIL_ADDRESS")
        strSQL.AppendLine(vbTab & vbTab & ",DIRECTOR")
        strSQL.AppendLine(vbTab & vbTab & ",DIRECTOR_CLINIC_DEPT")
        strSQL.AppendLine(vbTab & vbTab & ",DIRECTOR_CLINIC_NAME")
        strSQL.AppendLine(vbTab & ") ")
        strSQL.AppendLine(vbTab & "ON ( ")
        strSQL.AppendLine(vbTab & vbTab & "CRT.CRT_HOSP_NO = @HOSP_NO ")
        strSQL.AppendLine(vbTab & vbTab & "AND CRT.CRT_KARTE_NO = @KARTE_NO ")
        strSQL.AppendLine(vbTab & ") ")
        ' There is only a NOT MATCHED branch. An existing card row is never updated, even if the
        ' T_HOSP details have changed since it was written.
        strSQL.AppendLine(vbTab & "WHEN NOT MATCHED THEN ")
        strSQL.AppendLine(vbTab & vbTab & "INSERT (")
        strSQL.AppendLine(vbTab & vbTab & vbTab & "CRT_KARTE_NO")
        strSQL.AppendLine(vbTab & vbTab & vbTab & ",CRT_HOSP_NO")
        strSQL.AppendLine(vbTab & vbTab & vbTab & ",CLINIC_TELLNO")
        strSQL.AppendLine(vbTab & vbTab & vbTab & ",CLINIC_BUSINESS_HOUR")
        strSQL.AppendLine(vbTab & vbTab & vbTab & ",CLINIC_HOLIDAY")
        strSQL.AppendLine(vbTab & vbTab & vbTab & ",CLINIC_CHARGE")
        strSQL.AppendLine(vbTab & vbTab & vbTab & ",CLINIC_HOLIDAY_NIGHT")
        strSQL.AppendLine(vbTab & vbTab & vbTab & ",HOSP_NAME")
        strSQL.AppendLine(vbTab & vbTab & vbTab & ",HOSP_STRET_ADDRESS1")
        strSQL.AppendLine(vbTab & vbTab & vbTab & ",HOSP_STRET_ADDRESS2")
        strSQL.AppendLine(vbTab & vbTab & vbTab & ",HOSP_PHOTO_FULL_PATH")
        strSQL.AppendLine(vbTab & vbTab & vbTab & ",HOSP_ZIP_CODE")
        strSQL.AppendLine(vbTab & vbTab & vbTab & ",HOSP_PREF")
        strSQL.AppendLine(vbTab & vbTab & vbTab & ",HOSP_ADDRESS1")
        strSQL.AppendLine(vbTab & vbTab & vbTab & ",HOSP_ADDRESS2")
        strSQL.AppendLine(vbTab & vbTab & vbTab & ",HOSP_TELL_NO")
        strSQL.AppendLine(vbTab & vbTab & vbTab & ",HOSP_FAX_NO")
        strSQL.AppendLine(vbTab & vbTab & vbTab & ",HOSP_MAIL_ADDRESS")
        strSQL.AppendLine(vbTab & vbTab & vbTab & ",DIRECTOR")
        strSQL.AppendLine(vbTab & vbTab & vbTab & ",DIRECTOR_CLINIC_DEPT")
        strSQL.AppendLine(vbTab & vbTab & vbTab & ",DIRECTOR_CLINIC_NAME")
        strSQL.AppendLine(vbTab & vbTab & ")")
        ' These names resolve to the SRC aliases. The inserted karte number is the parameter, but
        ' the inserted hospital number is T_HOSP's HOSP_NO, not the @HOSP_NO value used for
        ' matching.
        strSQL.AppendLine(vbTab & vbTab & "VALUES (")
        strSQL.AppendLine(vbTab & vbTab & vbTab & "CRT_KARTE_NO")
        strSQL.AppendLine(vbTab & vbTab & vbTab & ",CRT_HOSP_NO")
        strSQL.AppendLine(vbTab & vbTab & vbTab & ",CLINIC_TELLNO")
        strSQL.AppendLine(vbTab & vbTab & vbTab & ",CLINIC_BUSINESS_HOUR")
        strSQL.AppendLine(vbTab & vbTab & vbTab & ",CLINIC_HOLIDAY")
        strSQL.AppendLine(vbTab & vbTab & vbTab & ",CLINIC_CHARGE")
        strSQL.AppendLine(vbTab & vbTab & vbTab & ",CLINIC_HOLIDAY_NIGHT")
        strSQL.AppendLine(vbTab & vbTab & vbTab & ",HOSP_NAME")
        strSQL.AppendLine(vbTab & vbTab & vbTab & ",HOSP_STRET_ADDRESS1")
        strSQL.AppendLine(vbTab & vbTab & vbTab & ",HOSP_STRET_ADDRESS2")
        strSQL.AppendLine(vbTab & vbTab & vbTab & ",HOSP_PHOTO_FULL_PATH")
        strSQL.AppendLine(vbTab & vbTab & vbTab & ",HOSP_ZIP_CODE")
        strSQL.AppendLine(vbTab & vbTab & vbTab & ",HOSP_PREF")
        strSQL.AppendLine(vbTab & vbTab & vbTab & ",HOSP_ADDRESS1")
        strSQL.AppendLine(vbTab & vbTab & vbTab & ",HOSP_ADDRESS2")
        strSQL.AppendLine(vbTab & vbTab & vbTab & ",HOSP_TELL_NO")
        strSQL.AppendLine(vbTab & vbTab & vbTab & ",HOSP_FAX_NO")
        strSQL.AppendLine(vbTab & vbTab & vbTab & ",HOSP_MAIL_ADDRESS")
        strSQL.AppendLine(vbTab & vbTab & vbTab & ",DIRECTOR")
        strSQL.AppendLine(vbTab & vbTab & vbTab & ",DIRECTOR_CLINIC_DEPT")
        strSQL.AppendLine(vbTab & vbTab & vbTab & ",DIRECTOR_CLINIC_NAME")
        strSQL.AppendLine(vbTab & vbTab & ");")
        ' The check runs right after the MERGE. A severity 16 RAISERROR is surfaced by SqlClient
        ' as a SqlException from ExecuteNonQuery.
        strSQL.AppendLine(vbTab & "IF @@ERROR <> 0")
        strSQL.AppendLine(vbTab & vbTab & "RAISERROR('An error has occuerd in MERGE statement', 16, 1);")
        ' The Using block disposes the connection even when the Catch leaves through Exit Sub, and
        ' the Finally block calls ConClose before that happens.
        Using con As New SqlConnection(strConnection)

            Try
                ConOpen(con)
                Dim com As New SqlCommand(GetQueryString(strSQL), con)
                ' Both values fill the ON condition, and @KARTE_NO is also the inserted karte
                ' number. The other inserted values come from the T_HOSP row.
                com.Parameters.AddWithValue("@HOSP_NO", GetVal(cl_ConfData.DefaultHospNo))
                com.Parameters.AddWithValue("@KARTE_NO", GetVal(tb_karte_no.Text, 0))
                ' The affected row count is discarded, so a caller cannot tell an insert from a
                ' call that matched an existing card.
                com.ExecuteNonQuery()
            Catch ex As Exception
                ' Any exception here ends the method with nothing logged or rethrown. This
                ' includes open failures, parameter conversion errors and the RAISERROR above.
                Exit Sub
            Finally
                ConClose(con)
            End Try
        End Using

    End Sub

#End Region


End Class
