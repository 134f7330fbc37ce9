' Validates rows of medicine data and merges them into the dialog's medicine table dtPSK_MSR.
' CheckMedicineData rejects duplicate medicine or dosage codes within a block of rows, reporting
' positions offset by the block's start. It also rejects rows with no dosage code whose medicine
' code already appears in dtPSK_MSR. ExistDeleteMedicineData works on a copy of dtPSK_MSR: through
' the two CheckMedicine overloads it updates or appends one row per input row, then drops entries
' absent from the input, renumbers, and only then replaces the field. CheckNewMedicine fills
' lookup columns of dtPSK_MED and dtPSK_ADM from caller-supplied dictionaries.
Imports Peaks.communication.ekarte

Partial Public Class DialogEkartePrescriptionFile
    Inherits Form

    ''' <summary>
    ''' Read by CheckMedicineData for existing codes and replaced wholesale by
    ''' ExistDeleteMedicineData after a successful merge, after which its drugRowNo values run from
    ''' 1 with no gaps.
    ''' </summary>
    Friend dtPSK_MSR As DataTable
    Friend dtPSK_MED As DataTable
    Friend dtPSK_ADM As DataTable
    ''' <summary>
    ''' Keyed by the first two characters of a medicine code in both CheckMedicine overloads, with
    ''' dictToSXKBN keyed by the next two; if either field is Nothing or lacks the key, the lookup
    ''' throws and the overload returns False.
    ''' </summary>
    Dim dictToTKBN As Dictionary(Of String, String)
    Dim dictToSXKBN As Dictionary(Of String, String)

    ''' <summary>
    ''' Returns False at the first failing row after showing a message; indexOfDaysInMonthTable
    ''' shifts the reported positions so they are 1-based within the larger table. Column 0 holds
    ''' the medicine code and column 5 the dosage code.
    ''' </summary>
    Private Function CheckMedicineData(ByVal dtMedicine As DataTable, ByVal indexOfDaysInMonthTable As Integer) As Boolean
        Try

            ' Both lists get exactly one entry per visited row, empty codes included, so IndexOf
            ' on either gives the row index of the first occurrence.
            Dim lstMed As New List(Of String)
            Dim lstDosage As New List(Of String)

            '２．医薬品重複の存在確認
            For i As Integer = 0 To dtMedicine.Rows.Count - 1
                Dim row As DataRow = dtMedicine.Rows(i)
                Dim YKKMCD As String = If(String.IsNullOrEmpty(row(0).ToString), "", CStr(row(0)))
                Dim DSGMCD As String = If(String.IsNullOrEmpty(row(5).ToString), "", CStr(row(5)))

                ' Example: with an offset of 10, equal codes at rows 0 and 2 are reported as
                ' positions 11 and 13.
                If lstMed.Contains(YKKMCD) Then
                    '医薬品重複の場合
                    MessageBox.Show(My.Resources.EkPrescriptionFileDuplicateMedicine &
                        CStr(indexOfDaysInMonthTable + lstMed.IndexOf(YKKMCD) + 1) &
                        My.Resources.EkPrintMTMSRowAt &
                        CStr(indexOfDaysInMonthTable + i + 1) &
                        My.Resources.EkPrescriptionFileMedicineCode &
                        YKKMCD, My.Resources.EkMTMSErrorCaption, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return False

                End If

                lstMed.Add(YKKMCD)

                '剤形重複の場合
                If DSGMCD <> "" AndAlso lstDosage.Contains(DSGMCD) Then
                    MessageBox.Show(My.Resources.EkPrescriptionFileDuplicateDosage &
                        CStr(indexOfDaysInMonthTable + lstDosage.IndexOf(DSGMCD) + 1) &
                        My.Resources.EkPrintMTMSRowAt &
                        CStr(indexOfDaysInMonthTable + i + 1) &
                        My.Resources.EkPrescriptionFileMedicineCode &
                        YKKMCD, My.Resources.EkMTMSErrorCaption, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return False
                End If
                lstDosage.Add(DSGMCD)

                ' A row without a dosage code is refused when its medicine code already appears in
                ' the drugStartFlag column of dtPSK_MSR.
                If DSGMCD = "" AndAlso dtPSK_MSR.Select(PharmacyMessageProperties.drugStartFlag & "='" & YKKMCD & "'").Length > 0 Then
                    MessageBox.Show(My.Resources.EkPrescriptionFileRowItemCheck0 &
                        CStr(indexOfDaysInMonthTable + i + 1) &
                        My.Resources.EkPrescriptionFileMedicineCode &
                        YKKMCD, My.Resources.EkMTMSErrorCaption, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                    Return False
                End If

            Next

        Catch ex As Exception
            ' Unlike the CheckMedicine overloads, errors here reach the caller instead of becoming
            ' False.
            Throw ex
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Merges dtMed into a copy so that any False return leaves dtPSK_MSR as it was; the field is
    ''' reassigned only after all three passes finish.
    ''' </summary>
    Private Function ExistDeleteMedicineData(dtMed As DataTable) As Boolean
        Try
            Using dt As DataTable = dtPSK_MSR.Copy

                For i As Integer = 0 To dtMed.Rows.Count - 1
                    Dim row As DataRow = dtMed.Rows(i)

                    Dim kmcd As String = CStr(row.Item(PharmacyMessageProperties.drugStartFlag))
                    Dim ykkmcd As String = CStr(row.Item(y_kmcd))

                    Dim ExistDt As Boolean = False

                    ' A row is matched to an existing entry only when its key is non-empty and
                    ' passes CheckKMCD; otherwise it is appended as a new row.
                    If kmcd <> "" Then
                        If CheckKMCD(kmcd) Then
                            ExistDt = dt.Select(PharmacyMessageProperties.drugStartFlagFilter & kmcd).Length > 0
                        End If
                    End If

                    ' The new row's number is its position in dtMed; the renumbering pass below
                    ' overwrites it.
                    Dim rowNo As Integer = i + 1

                    If ExistDt Then
                        ' When several rows match the filter, only the first one is updated.
                        If Not CheckMedicine(row, dt.Select(PharmacyMessageProperties.drugStartFlagFilter & kmcd)(0)) Then
                            Return False
                        End If
                    Else
                        If Not CheckMedicine(row, dt, rowNo) Then
                            Return False
                        End If
                    End If
                Next

                ' Walks backwards so RemoveAt does not shift rows still to be checked. Rows
                ' updated or added above carry a code taken from dtMed's y_kmcd column, so only
                ' entries with no counterpart in dtMed are removed.
                For i As Integer = dt.Rows.Count - 1 To 0 Step -1
                    Dim kmcd As String = CStr(dt.Rows(i).Item(PharmacyMessageProperties.drugDrugCode))
                    If dtMed.Select(y_kmcd & "='" & kmcd & "'").Length = 0 Then
                        dt.Rows.RemoveAt(i)
                    End If
                Next

                ' Renumbers from 1 so gaps left by removals close; rows numbered 1, 2 and 3 with
                ' row 2 removed become 1 and 2.
                For i As Integer = 0 To dt.Rows.Count - 1
                    dt.Rows(i).Item(PharmacyMessageProperties.drugRowNo) = i + 1
                Next

                ' Copies again because the Using block disposes dt on exit.
                dtPSK_MSR = dt.Copy
            End Using

        Catch ex As Exception
            Throw ex
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Appends a new row to dtMed built from the input row's medicine code and four other values;
    ''' False means no row was added.
    ''' </summary>
    Private Function CheckMedicine(ByVal dr As DataRow, ByVal dtMed As DataTable, ByVal index As Integer) As Boolean

        Dim bRet As Boolean = False
        Try
            ' The emptiness tests use column positions 0 to 4 while the values come from the named
            ' y_ columns, so those columns are expected at those positions in dr.
            Dim ykkmcd As String = If(String.IsNullOrEmpty(dr.Item(0).ToString), "", CStr(dr.Item(y_kmcd)))   '(G3)医薬品コード１ ～
            Dim sdate1 As String = If(String.IsNullOrEmpty(dr.Item(1).ToString), "", CStr(dr.Item(y_sdate1)))
            Dim sdate2 As String = If(String.IsNullOrEmpty(dr.Item(2).ToString), "", CStr(dr.Item(y_sdate2)))
            Dim sdate3 As String = If(String.IsNullOrEmpty(dr.Item(3).ToString), "", CStr(dr.Item(y_sdate3)))
            Dim sdate4 As String = If(String.IsNullOrEmpty(dr.Item(4).ToString), "", CStr(dr.Item(y_sdate4)))
            ' Needs a code of at least four characters: an empty or shorter code makes Substring
            ' throw, as does a key absent from either dictionary, and both end in False. For a
            ' code starting 1234, the keys 12 and 34 are looked up.
            Dim sonei As String = dictToTKBN(ykkmcd.Substring(0, 2))
            Dim sokorate As String = dictToSXKBN(ykkmcd.Substring(2, 2))

            ' Every column not derived from the input row receives the same fixed value for each
            ' added row.
            Dim row As DataRow = dtMed.NewRow
            row(PharmacyMessageProperties.drugStartFlag) = -1
            row(PharmacyMessageProperties.drugNxtFlag) = ""
            row(PharmacyMessageProperties.drugDrugCategoryA) = ""
            row(PharmacyMessageProperties.drugUsagan) = sdate1
            row(PharmacyMessageProperties.drugDateStart) = sonei
            row(PharmacyMessageProperties.drugDateEnd) = sokorate
            row(PharmacyMessageProperties.drugDateA) = ""
            row(PharmacyMessageProperties.drugUsaguc) = sdate2
            row(PharmacyMessageProperties.drugUsagud) = sdate3
            row(PharmacyMessageProperties.drugUsague) = sdate4
            row(PharmacyMessageProperties.drugUsagUFlag) = DBNull.Value
            row(PharmacyMessageProperties.drugUsagESb) = ""
            row(PharmacyMessageProperties.drugUsagPrCend) = True
            row(PharmacyMessageProperties.drugUsagDrgBul) = CommonTekiyou45.RecieiptUsageDrugBBul
            row(PharmacyMessageProperties.drugUsagDrugCode) = DBNull.Value
            row(PharmacyMessageProperties.drugUsagDrgD) = ""
            row(PharmacyMessageProperties.drugUsagDrgE) = DBNull.Value
            row(PharmacyMessageProperties.drugRowNo) = index
            row(PharmacyMessageProperties.drugDrugCode) = ykkmcd
            dtMed.Rows.Add(row)

            bRet = True

        Catch ex As Exception
            bRet = False
        End Try
        Return bRet

    End Function

    ''' <summary>
    ''' Overwrites the code-derived columns of an existing row in place, leaving its other columns
    ''' and its row number untouched.
    ''' </summary>
    Private Function CheckMedicine(ByVal dr As DataRow, ByVal row As DataRow) As Boolean

        Dim bRet As Boolean = False
        Try
            Dim ykkmcd As String = If(String.IsNullOrEmpty(dr.Item(0).ToString), "", CStr(dr.Item(y_kmcd)))   '(G3)医薬品コード１ ～
            Dim sdate1 As String = If(String.IsNullOrEmpty(dr.Item(1).ToString), "", CStr(dr.Item(y_sdate1)))
            Dim sdate2 As String = If(String.IsNullOrEmpty(dr.Item(2).ToString), "", CStr(dr.Item(y_sdate2)))
            Dim sdate3 As String = If(String.IsNullOrEmpty(dr.Item(3).ToString), "", CStr(dr.Item(y_sdate3)))
            Dim sdate4 As String = If(String.IsNullOrEmpty(dr.Item(4).ToString), "", CStr(dr.Item(y_sdate4)))
            ' All lookups run before the first write below, so a failing code leaves the row
            ' unchanged.
            Dim sonei As String = dictToTKBN(ykkmcd.Substring(0, 2))
            Dim sokorate As String = dictToSXKBN(ykkmcd.Substring(2, 2))

            row.Item(PharmacyMessageProperties.drugDrugCode) = ykkmcd
            row.Item(PharmacyMessageProperties.drugUsagan) = sdate1
            row.Item(PharmacyMessageProperties.drugUsaguc) = sdate2
            row.Item(PharmacyMessageProperties.drugUsagud) = sdate3
            row.Item(PharmacyMessageProperties.drugUsague) = sdate4
            row.Item(PharmacyMessageProperties.drugDateStart) = sonei
            row.Item(PharmacyMessageProperties.drugDateEnd) = sokorate

            bRet = True
        Catch ex As Exception
            bRet = False
        End Try

        Return bRet
    End Function

    ''' <summary>
    ''' These parameters hide the fields of the same name. A missing key stops before any row is
    ''' updated, and the missing code is shown.
    ''' </summary>
    Private Function CheckNewMedicine(ByVal dictToTKBN As Dictionary(Of String, String), ByVal dictToSXKBM As Dictionary(Of String, String)) As Boolean

        Dim bRet As Boolean = False
        Try
            ' Runs before any check, so it is called even when validation then fails.
            Call MTMSTestStart(My.Resources.EkPrescriptionFileMedicineInfo)

            For Each row As DataRow In dtPSK_MED.Rows
                ' A DBNull key makes CStr throw; the Catch turns that into False without showing a
                ' message.
                Dim YKKMCD As String = CStr(row(PharmacyMessageProperties.drugSRelDrg))
                If Not dictToTKBN.ContainsKey(YKKMCD) Then
                    MessageBox.Show(My.Resources.EkPrescriptionFileMedicineCode & YKKMCD, My.Resources.EkMTMSErrorCaption, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return False
                End If
            Next

            For Each row As DataRow In dtPSK_ADM.Rows
                Dim DRGCD1 As String = CStr(row(PharmacyMessageProperties.admDrg))
                If Not dictToSXKBM.ContainsKey(DRGCD1) Then
                    MessageBox.Show(My.Resources.EkPrescriptionFileMedicineCode & DRGCD1, My.Resources.EkMTMSErrorCaption, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return False
                End If
            Next

            ' These lookups cannot miss, since the loops above checked every key.
            For Each row As DataRow In dtPSK_MED.Rows
                Dim YKKMCD As String = CStr(row(PharmacyMessageProperties.drugSRelDrg))

                row(PharmacyMessageProperties.drugUSagDrgB) = dictToTKBN(YKKMCD)
            Next

            For Each row As DataRow In dtPSK_ADM.Rows
                Dim DRGCD1 As String = CStr(row(PharmacyMessageProperties.admDrg))
                row(PharmacyMessageProperties.admRelDrugB) = dictToSXKBM(DRGCD1)
            Next

            bRet = True
        Catch ex As Exception
            bRet = False
        End Try
        Return bRet

    End Function
End Class
