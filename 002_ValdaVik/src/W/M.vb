' Holds clinic settings read from the clinic master table in SQL Server and cached in shared
' fields, plus a separate lookup of the tax type. GetClinicName triggers CMS_DBAccess on first
' use; that method fills every shared field from the first row, and later calls return the cached
' name. GetTaxType queries the special account setting table on every call, with no caching. It
' returns Free when the query fails or the code is not recognised.
Imports ValdaVik
Namespace Global.W
''' <summary>
''' Module名は通例の『Module』でなく頭1文字の『M』
''' 【理由】コードレビュー結果にて、"Moduleはよくある単語なので使用を避ける。"旨の指摘があった為
''' </summary>
Friend Class M
    '保険医療機関・診療所名称
    Private Shared clinicName As String = Nothing

    '消費税率
    Private Shared taxRate As String = Nothing

    '消費税率・端数・金額の取り扱いに対してパックで採用している言葉
    Private Shared taxFracCls As String = Nothing        '消費税率：端数処理区分 ※帳票用
    Private Shared shouhiAddtion As String = Nothing     '消費税率：加算方式 ※帳票用

    '消費税率・端数・金額の取り扱いに対してサーバで採用されている言葉
    Private Shared shouhiHasuCls As String = Nothing     '消費税率：端数処理区分 ※ レセプト用
    Private Shared shouhiKasanhou As String = Nothing    '消費税率：加算方式 ※ レセプト用

    '加算方式(1:請求書単位、2:月単位)
    Private Shared kagenHoushiki As String = Nothing
    Private Shared masterTaxType As String = Nothing     '外税設定(0⇒内税、1⇒外税、2⇒非課税)
    Private Shared genponKazei As String = Nothing       '原本課税(1:課税、2:非課税)
    Private Shared extraCls As String = Nothing


    ''' <summary>
    ''' 種別という項目に対して採用している言葉
    ''' </summary>
    Friend Enum TaxType
        ''' <summary>
        ''' The numbers follow the 0/1/2 codes described for masterTaxType. GetTaxType maps from
        ''' resource strings, not from these numeric values.
        ''' </summary>
        InTax = 0
        OutTax = 1
        Free = 2
    End Enum

    ''' <summary>
    ''' 医療機関名称取得
    ''' </summary>
    Shared Function GetClinicName() As String
        '無ければDBから取得
        If clinicName Is Nothing Then
            ' A Nothing name means no successful load yet. On failure the user is warned and an
            ' empty string is returned, but clinicName stays Nothing, so the next call tries the
            ' database again.
            If Not CMS_DBAccess() Then
                MessageBox.Show(My.Resources.MstClinicLoadError, My.Resources.dockErrorMessage, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return ""
            Else
                ' CMS_DBAccess has just set clinicName from the first row.
                Return clinicName
            End If
        End If

        Return clinicName
    End Function

    Private Shared Function CMS_DBAccess() As Boolean
        '医療機関名称
        Dim ret As Boolean = False

        ' SqlDataAdapter opens and closes its own connection during Fill. The Finally block
        ' disposes the adapter on every exit path, including the early Return False.
        Dim adapt As New System.Data.SqlClient.SqlDataAdapter(My.Resources.sqlCmnSelect & ClsConst.MST_CLINIC, ClsConst.CONN_STR_1)
        Try
            Dim table As New Data.DataTable

            adapt.Fill(table)

            '取得レコードが無ければ失敗
            If 0 = table.Rows.Count Then
                ' With no rows, no shared field is touched, so the cache stays empty.
                Return False
            End If

            Dim row As Data.DataRow = table.Rows(0)

            '消費税率取得
            Dim tmpTaxRate As String = row(My.Resources.MstClinic_tax_rate)
            ' A value equal to Separate0 means there is no rate, and it is stored as an empty
            ' string. Otherwise the Separate1 resource is inserted after the first three
            ' characters, so "abcde" becomes "abc" + Separate1 + "de". This needs at least three
            ' characters.
            If tmpTaxRate = My.Resources.Separate0 Then
                tmpTaxRate = ""
            Else
                tmpTaxRate = tmpTaxRate.Substring(0, 3) + My.Resources.Separate1 + tmpTaxRate.Substring(3)
            End If

            ' The fields are filled from the same row, so all cached settings come from one read.
            clinicName = row(My.Resources.MstClinic_clinic_name)
            taxFracCls = row(My.Resources.MstClinic_inp_tax_frc)
            taxRate = tmpTaxRate
            shouhiAddtion = row(My.Resources.MstClinic_shouhi_addition)
            shouhiHasuCls = row(My.Resources.MstClinic_shouhi_hasu_cls)
            shouhiKasanhou = row(My.Resources.MstClinic_shouhi_kasanhou)
            kagenHoushiki = row(My.Resources.MstClinic_kagen_housiki)
            masterTaxType = row(My.Resources.MstClinic_master_tax_type)
            genponKazei = row(My.Resources.MstClinic_genpon_kazei)
            extraCls = row(My.Resources.MstClinic_extra_cls)

            ret = True 'ＤＢのやり取りは完了

        Finally
            adapt.Dispose()
        End Try

        Return ret

    End Function

    Friend Shared Function GetTaxType() As TaxType

        ' Free is the starting value, so an exception or an unmatched code both return Free.
        Dim resultType As TaxType = TaxType.Free   '消費税の種別（戻り値）
        Using conn As New SqlClient.SqlConnection(ClsConst.CONN_STR_1)
            Try
                conn.Open()
                Dim cmd As SqlClient.SqlCommand = conn.CreateCommand()
                cmd.CommandText = My.Resources.sqlSelectTaxType & ClsConst.MST_SPEC_ACCNT_SETTING _
        & My.Resources.whereIdOneRec

                ' ExecuteScalar returns the first column of the first row only. The returned code
                ' is compared against resource strings, not the TaxType numbers.
                Dim classifyCode As String = cmd.ExecuteScalar()

                Select Case classifyCode
                    Case My.Resources.TaxTypeIn 'classifyCodeが「内税(0)」の場合
                        resultType = M.TaxType.InTax
                    Case My.Resources.TaxTypeOut 'classifyCodeが「外税(1)」の場合
                        resultType = M.TaxType.OutTax
                    Case My.Resources.TaxTypeFre 'classifyCodeが「非課税(2)」の場合
                        resultType = M.TaxType.Free
                    ' Any code that is not one of the three resources is treated as non-taxable.
                    Case Else
                        resultType = M.TaxType.Free
                End Select
            Catch ex As Exception
            End Try
        End Using
        ' The exception was swallowed above and the Using block has closed the connection, so
        ' callers always get a TaxType, never an error.
        Return resultType
    End Function

End Class
End Namespace
