' DialogEkartePsGrpTypeEdit: the initial display and the names its pieces use. Field names and filters are those of the tables it edits.
Partial Public Class DialogEkartePsGrpTypeEdit
    Friend Shared ReadOnly Property PsGrpKeyFieldName() As String
        Get
            ' Not a bare column name but the start of a row filter: InitDisplay appends a
            ' two-digit code and FilterSuffixText, so code 7 gives bunrui_code = '07'.
            Return "bunrui_code = '"
        End Get
    End Property
    Friend Shared ReadOnly Property FilterSuffixText() As String
        Get
            Return "'"
        End Get
    End Property
    Friend Shared ReadOnly Property PsGrpValueFieldName() As String
        Get
            Return "bunrui_name"
        End Get
    End Property
    Friend Shared ReadOnly Property MedTypeKeyFieldName() As String
        Get
            ' Same text as PsGrpKeyFieldName, so both display modes filter on the same column and
            ' only the helper that is called differs.
            Return "bunrui_code = '"
        End Get
    End Property
    Friend Shared ReadOnly Property MedTypeValueFieldName() As String
        Get
            Return "bunrui_name"
        End Get
    End Property
    ''' <summary>
    ''' 初期表示：2桁の分類コード 00～99 のうちデータにあるものを、コードと名称の2列で並べる
    ''' </summary>
    Private Sub InitDisplay()
        ' Exactly two data columns follow the fixed ones, code then name, and they are named here
        ' so later lookups through KeyColName and EditColName resolve.
        c1fg.Cols.Count = c1fg.Cols.Fixed + 2
        c1fg.Cols(c1fg.Cols.Fixed).Name = KeyColName()
        c1fg.Cols(c1fg.Cols.Fixed + 1).Name = EditColName()
        c1fg.Cols(KeyColName()).AllowEditing = False
        c1fg.Cols(KeyColName()).StyleNew.BackColor = ReadonlybackcolorFixedGrid
        ' Keeps only the fixed rows, so a repeated call rebuilds the list instead of appending
        ' duplicates.
        c1fg.Rows.Count = c1fg.Rows.Fixed
        For code As Integer = 0 To 99
            Dim keystr As String = code.ToString("00")
            Dim keyField As String = If(m_DispMode = DispMode.PsGrp, PsGrpKeyField(), MedTypeKeyField())
            ' A code gets a grid row only if at least one data row matches it, so numbers can be
            ' skipped; rows follow the loop from 00 upward.
            If m_Data.Select(keyField & keystr & FilterSuffix()).Length > 0 Then
                Dim value As String = GetValue(keystr)
                ' Index Rows.Count appends the row, and starting at Cols.Fixed puts the array's
                ' first item, the code, in the code column.
                c1fg.AddItem(New Object() {keystr, value}, c1fg.Rows.Count, c1fg.Cols.Fixed)
                ' An empty name picks the NotInput style and colour, any other value the FromDb
                ' one.
                Dim st As C1.Win.C1FlexGrid.CellStyle = c1fg.Styles.Add(If(value = "", "NotInput", "FromDb"))
                st.BackColor = If(value = "", NotInput, ReadonlybackcolorFromDb)
                ' Rows.Count - 1 is the row just added; only its name cell is styled.
                c1fg.SetCellStyle(c1fg.Rows.Count - 1, c1fg.Cols(EditColName()).Index, st)
            End If
        Next
    End Sub
    ''' <summary>グリッドのコード列</summary>
    Private Function KeyColName() As String
        Return "code"
    End Function
    ''' <summary>グリッドの名称列 (編集可)</summary>
    Private Function EditColName() As String
        Return "name"
    End Function
    Private Function PsGrpKeyField() As String
        Return PsGrpKeyFieldName
    End Function
    Private Function PsGrpValueField() As String
        Return PsGrpValueFieldName
    End Function
    Private Function MedTypeKeyField() As String
        Return MedTypeKeyFieldName
    End Function
    Private Function MedTypeValueField() As String
        Return MedTypeValueFieldName
    End Function
    Private Function FilterSuffix() As String
        Return FilterSuffixText
    End Function
    Private Function GetLenB(ByVal str As String) As Integer
        Return Global.W.CommonModule.GetLenBByTextBox(str)
    End Function
End Class
