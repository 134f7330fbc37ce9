Partial Class DialogSpecDiagList

    ''' <summary>
    ''' 種類 (一般・アニコム) のカテゴリと診断名を読み込み、カテゴリ一覧を表示する
    ''' </summary>
    Private Sub DialogSpecDiagList_Load(ByVal sender As Object, ByVal e As System.EventArgs)

        ' Starts with the general tables and switches both to the Anicom ones for that type.
        Dim table_category As String = MST_DIAG_CAT_GENERAL
        Dim table_name As String = MST_DIAG_NAME_GENERAL
        If m_DiagTypu = FormSpecDiagnosis.DIAG_TYPE.Anicom Then
            table_category = MST_DIAG_CAT_ANICOM
            table_name = MST_DIAG_NAME_ANICOM
        End If

        ' The list reads the Anicom category number of every category; a general category is its own.
        Dim anicom_no As String = If(m_DiagTypu = FormSpecDiagnosis.DIAG_TYPE.Anicom, "", ", category_no AS anicom_category_no")
        ' For the general type the query reads "SELECT *, category_no AS anicom_category_no FROM "
        ' plus the table, so m_dtCategory gains that column; Fill appends to any rows already
        ' there.
        Using da As New SqlClient.SqlDataAdapter("SELECT *" & anicom_no & " FROM " & table_category, W.DB_ConnectString)
            da.Fill(m_dtCategory)
        End Using
        ' Neither read is wrapped in Try, so a database error leaves Load as an exception.
        Using da As New SqlClient.SqlDataAdapter("SELECT * FROM " & table_name, W.DB_ConnectString)
            da.Fill(m_dtName)
        End Using

        W.SetC1FlexGridBase(c1fg_diag_category)
        W.SetC1RowGlyph(c1fg_diag_category)

        ' Runs for both types.
        ShowDiagCategoryAnicom()

    End Sub

End Class
