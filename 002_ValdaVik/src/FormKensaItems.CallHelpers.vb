' Shared, stateless one-line helpers that each perform a single operation on values passed in as
' Object. They cover reading a named column from a DataRow, testing for DBNull, casting to String
' or Integer, joining strings, appending to a StringBuilder, walking an enumerator, and driving
' SqlClient connections, commands, adapters and transactions. Each helper casts its first argument
' to the type it needs, so a value of the wrong type fails with InvalidCastException, and Nothing
' fails with NullReferenceException when a member is then called on it. Helpers with the same stem
' and different numbers have identical bodies. The database helpers follow the library's required
' order: open the connection, begin a transaction, create a command and attach that transaction,
' set its text and execute it, then commit or roll back, and finally close and dispose.
Partial Public Class FormKensaItems
    Inherits System.Windows.Forms.Form

    Partial Friend Class CallHelpers


        ''' <summary>
        ''' Uses VB's Object-to-String conversion. Nothing comes back as Nothing, a String passes
        ''' through, a boxed 12 becomes "12" and True becomes "True". DBNull.Value throws
        ''' InvalidCastException, so a nullable column value has to be tested with an IsNullValue
        ''' helper before it reaches this cast.
        ''' </summary>
        Friend Shared Function ToText1(ByVal a As Object) As String
            Return CType(a, String)
        End Function

        ''' <summary>
        ''' Reads column b of the row passed as a. The name lookup ignores case unless two columns
        ''' differ only by case. A missing column throws ArgumentException, a non-DataRow throws
        ''' InvalidCastException and Nothing throws NullReferenceException. A stored NULL comes back
        ''' as DBNull.Value, not Nothing.
        ''' </summary>
        Friend Shared Function RowValue1(ByVal a As Object,
                                    ByVal b As String) As Object
            Return CType(a, DataRow)(b)
        End Function

        ''' <summary>
        ''' Hands back the very reference it was given, with no conversion, so a boxed number stays
        ''' boxed; it cannot throw.
        ''' </summary>
        Friend Shared Function ObjectValue1(ByVal a As Object) As Object
            Return a
        End Function

        ''' <summary>
        ''' IsDBNull tests for the DBNull type, so it is True only for a database NULL; Nothing and
        ''' a boxed 0 both give False.
        ''' </summary>
        Friend Shared Function IsNullValue1(ByVal a As Object) As Boolean
            Return IsDBNull(a)
        End Function

        ''' <summary>
        ''' The DataRow indexer returns the default version: the proposed value while BeginEdit is
        ''' in progress, otherwise the current value, so a read during an edit sees the uncommitted
        ''' change.
        ''' </summary>
        Friend Shared Function RowValue2(ByVal a As Object,
                                    ByVal b As String) As Object
            Return CType(a, DataRow)(b)
        End Function

        ''' <summary>
        ''' A boxed Integer -7 gives "-7" and a boxed Char "x" gives "x"; an object with no
        ''' conversion to String, such as a DataRow, throws InvalidCastException.
        ''' </summary>
        Friend Shared Function ToText2(ByVal a As Object) As String
            Return CType(a, String)
        End Function

        ''' <summary>
        ''' A row whose RowState is Deleted throws DeletedRowInaccessibleException here, while a
        ''' newly created detached row can still be read.
        ''' </summary>
        Friend Shared Function RowValue3(ByVal a As Object,
                                    ByVal b As String) As Object
            Return CType(a, DataRow)(b)
        End Function

        ''' <summary>
        ''' Pure pass-through with no side effect; anything done with the result sees exactly what
        ''' was passed.
        ''' </summary>
        Friend Shared Function ObjectValue2(ByVal a As Object) As Object
            Return a
        End Function

        ''' <summary>
        ''' DBNull has a single instance, DBNull.Value, so this gives the same answer as a reference
        ''' comparison with it.
        ''' </summary>
        Friend Shared Function IsNullValue2(ByVal a As Object) As Boolean
            Return IsDBNull(a)
        End Function

        ''' <summary>
        ''' When a table has two columns whose names differ only by case, the exact-case name is
        ''' required; a name matching no column throws ArgumentException.
        ''' </summary>
        Friend Shared Function RowValue4(ByVal a As Object,
                                    ByVal b As String) As Object
            Return CType(a, DataRow)(b)
        End Function

        ''' <summary>
        ''' Nothing as input returns Nothing rather than a String instance, so calling Length on the
        ''' result must allow for that case.
        ''' </summary>
        Friend Shared Function ToText3(ByVal a As Object) As String
            Return CType(a, String)
        End Function

        ''' <summary>
        ''' A data adapter stores each NULL it loads as DBNull.Value, so such a column read here
        ''' yields DBNull.Value.
        ''' </summary>
        Friend Shared Function RowValue5(ByVal a As Object,
                                    ByVal b As String) As Object
            Return CType(a, DataRow)(b)
        End Function

        ''' <summary>
        ''' Because the parameter is Object, a value type arrives boxed, and the same box is
        ''' returned.
        ''' </summary>
        Friend Shared Function ObjectValue3(ByVal a As Object) As Object
            Return a
        End Function

        ''' <summary>
        ''' Does not inspect numbers, so a 0 read from a NOT NULL column gives False.
        ''' </summary>
        Friend Shared Function IsNullValue3(ByVal a As Object) As Boolean
            Return IsDBNull(a)
        End Function

        ''' <summary>
        ''' A DataRowView from a bound grid is not a DataRow, so passing one throws
        ''' InvalidCastException even though it has its own string indexer.
        ''' </summary>
        Friend Shared Function RowValue6(ByVal a As Object,
                                    ByVal b As String) As Object
            Return CType(a, DataRow)(b)
        End Function

        ''' <summary>
        ''' A boxed Double becomes text according to the current culture, so 1.5 may render with a
        ''' comma as the decimal separator.
        ''' </summary>
        Friend Shared Function ToText4(ByVal a As Object) As String
            Return CType(a, String)
        End Function

        Friend Shared Function RowValue7(ByVal a As Object,
                                    ByVal b As String) As Object
            Return CType(a, DataRow)(b)
        End Function

        Friend Shared Function ObjectValue4(ByVal a As Object) As Object
            Return a
        End Function

        ''' <summary>
        ''' A plain type test with no database access; it only looks at the value already held in
        ''' memory.
        ''' </summary>
        Friend Shared Function IsNullValue4(ByVal a As Object) As Boolean
            Return IsDBNull(a)
        End Function

        Friend Shared Function RowValue8(ByVal a As Object,
                                    ByVal b As String) As Object
            Return CType(a, DataRow)(b)
        End Function

        ''' <summary>
        ''' A value from a fixed-width char column keeps the trailing spaces the server padded it
        ''' with.
        ''' </summary>
        Friend Shared Function ToText5(ByVal a As Object) As String
            Return CType(a, String)
        End Function

        ''' <summary>
        ''' Returns the stored object without conversion: a SQL int column yields a boxed Integer,
        ''' and a datetime column a boxed Date.
        ''' </summary>
        Friend Shared Function RowValue9(ByVal a As Object,
                                    ByVal b As String) As Object
            Return CType(a, DataRow)(b)
        End Function

        Friend Shared Function ObjectValue5(ByVal a As Object) As Object
            Return a
        End Function

        Friend Shared Function IsNullValue5(ByVal a As Object) As Boolean
            Return IsDBNull(a)
        End Function

        ''' <summary>
        ''' Each call looks the name up in the table's column collection again; nothing is cached
        ''' between calls.
        ''' </summary>
        Friend Shared Function RowValue10(ByVal a As Object,
                                    ByVal b As String) As Object
            Return CType(a, DataRow)(b)
        End Function

        ''' <summary>
        ''' A boxed Date becomes the current culture's date text, which suits display rather than a
        ''' SQL literal.
        ''' </summary>
        Friend Shared Function ToText6(ByVal a As Object) As String
            Return CType(a, String)
        End Function

        Friend Shared Function RowValue11(ByVal a As Object,
                                    ByVal b As String) As Object
            Return CType(a, DataRow)(b)
        End Function

        Friend Shared Function ObjectValue6(ByVal a As Object) As Object
            Return a
        End Function

        ''' <summary>
        ''' For a non-null int column this is False; for the same column holding NULL after a Fill
        ''' it is True.
        ''' </summary>
        Friend Shared Function IsNullValue6(ByVal a As Object) As Boolean
            Return IsDBNull(a)
        End Function

        Friend Shared Function RowValue12(ByVal a As Object,
                                    ByVal b As String) As Object
            Return CType(a, DataRow)(b)
        End Function

        ''' <summary>
        ''' A boxed Decimal becomes text whose decimal separator follows the current culture.
        ''' </summary>
        Friend Shared Function ToText7(ByVal a As Object) As String
            Return CType(a, String)
        End Function

        Friend Shared Function RowValue13(ByVal a As Object,
                                    ByVal b As String) As Object
            Return CType(a, DataRow)(b)
        End Function

        ''' <summary>
        ''' Identity; a later IsNullValue test on the result is equivalent to testing the original.
        ''' </summary>
        Friend Shared Function ObjectValue7(ByVal a As Object) As Object
            Return a
        End Function

        Friend Shared Function IsNullValue7(ByVal a As Object) As Boolean
            Return IsDBNull(a)
        End Function

        ''' <summary>
        ''' Reading does not change RowState; an Unchanged row stays Unchanged after any number of
        ''' reads.
        ''' </summary>
        Friend Shared Function RowValue14(ByVal a As Object,
                                    ByVal b As String) As Object
            Return CType(a, DataRow)(b)
        End Function

        ''' <summary>
        ''' The cast converts rather than only checking the type: a boxed 5 does not throw but
        ''' becomes "5".
        ''' </summary>
        Friend Shared Function ToText8(ByVal a As Object) As String
            Return CType(a, String)
        End Function

        Friend Shared Function RowValue15(ByVal a As Object,
                                    ByVal b As String) As Object
            Return CType(a, DataRow)(b)
        End Function

        Friend Shared Function ObjectValue8(ByVal a As Object) As Object
            Return a
        End Function

        ''' <summary>
        ''' Never throws, whatever object or Nothing is passed, and returns a plain Boolean.
        ''' </summary>
        Friend Shared Function IsNullValue8(ByVal a As Object) As Boolean
            Return IsDBNull(a)
        End Function

        Friend Shared Function RowValue16(ByVal a As Object,
                                    ByVal b As String) As Object
            Return CType(a, DataRow)(b)
        End Function

        ''' <summary>
        ''' A DBNull argument throws InvalidCastException instead of yielding Nothing.
        ''' </summary>
        Friend Shared Function ToText9(ByVal a As Object) As String
            Return CType(a, String)
        End Function

        Friend Shared Function RowValue17(ByVal a As Object,
                                    ByVal b As String) As Object
            Return CType(a, DataRow)(b)
        End Function

        ''' <summary>
        ''' Returns a untouched.
        ''' </summary>
        Friend Shared Function ObjectValue9(ByVal a As Object) As Object
            Return a
        End Function

        Friend Shared Function IsNullValue9(ByVal a As Object) As Boolean
            Return IsDBNull(a)
        End Function

        ''' <summary>
        ''' The name is resolved only against the columns of the row's own table.
        ''' </summary>
        Friend Shared Function RowValue18(ByVal a As Object,
                                    ByVal b As String) As Object
            Return CType(a, DataRow)(b)
        End Function

        ''' <summary>
        ''' Trace: a boxed True yields "True", a boxed Integer 0 yields "0", and Nothing yields
        ''' Nothing.
        ''' </summary>
        Friend Shared Function ToText10(ByVal a As Object) As String
            Return CType(a, String)
        End Function

        Friend Shared Function RowValue19(ByVal a As Object,
                                    ByVal b As String) As Object
            Return CType(a, DataRow)(b)
        End Function

        Friend Shared Function ObjectValue10(ByVal a As Object) As Object
            Return a
        End Function

        ''' <summary>
        ''' A value produced by ordinary .NET code, such as a control's Text, is never DBNull, so
        ''' this gives False for it.
        ''' </summary>
        Friend Shared Function IsNullValue10(ByVal a As Object) As Boolean
            Return IsDBNull(a)
        End Function

        Friend Shared Function RowValue20(ByVal a As Object,
                                    ByVal b As String) As Object
            Return CType(a, DataRow)(b)
        End Function

        ''' <summary>
        ''' A boxed Guid does not implement IConvertible and throws InvalidCastException here.
        ''' </summary>
        Friend Shared Function ToText11(ByVal a As Object) As String
            Return CType(a, String)
        End Function

        Friend Shared Function RowValue21(ByVal a As Object,
                                    ByVal b As String) As Object
            Return CType(a, DataRow)(b)
        End Function

        Friend Shared Function ObjectValue11(ByVal a As Object) As Object
            Return a
        End Function

        ''' <summary>
        ''' Trace: a column holding DBNull.Value gives True; after the column is assigned 3, it
        ''' gives False.
        ''' </summary>
        Friend Shared Function IsNullValue11(ByVal a As Object) As Boolean
            Return IsDBNull(a)
        End Function

        Friend Shared Function RowValue22(ByVal a As Object,
                                    ByVal b As String) As Object
            Return CType(a, DataRow)(b)
        End Function

        ''' <summary>
        ''' A string column value arrives as a boxed String and is returned as that String.
        ''' </summary>
        Friend Shared Function ToText12(ByVal a As Object) As String
            Return CType(a, String)
        End Function

        Friend Shared Function RowValue23(ByVal a As Object,
                                    ByVal b As String) As Object
            Return CType(a, DataRow)(b)
        End Function

        Friend Shared Function ObjectValue12(ByVal a As Object) As Object
            Return a
        End Function

        ''' <summary>
        ''' Distinguishes a NULL column from one holding a real value of any type.
        ''' </summary>
        Friend Shared Function IsNullValue12(ByVal a As Object) As Boolean
            Return IsDBNull(a)
        End Function

        Friend Shared Function RowValue24(ByVal a As Object,
                                    ByVal b As String) As Object
            Return CType(a, DataRow)(b)
        End Function

        ''' <summary>
        ''' Conversion of Nothing gives Nothing, so the result may need a check before string
        ''' members are used.
        ''' </summary>
        Friend Shared Function ToText13(ByVal a As Object) As String
            Return CType(a, String)
        End Function

        Friend Shared Function RowValue25(ByVal a As Object,
                                    ByVal b As String) As Object
            Return CType(a, DataRow)(b)
        End Function

        Friend Shared Function ObjectValue13(ByVal a As Object) As Object
            Return a
        End Function

        ''' <summary>
        ''' Only the value passed is examined; the row and column it came from play no part.
        ''' </summary>
        Friend Shared Function IsNullValue13(ByVal a As Object) As Boolean
            Return IsDBNull(a)
        End Function

        Friend Shared Function RowValue26(ByVal a As Object,
                                    ByVal b As String) As Object
            Return CType(a, DataRow)(b)
        End Function

        ''' <summary>
        ''' A boxed Long 300 becomes "300"; the source numeric type does not affect the digits.
        ''' </summary>
        Friend Shared Function ToText14(ByVal a As Object) As String
            Return CType(a, String)
        End Function

        Friend Shared Function RowValue27(ByVal a As Object,
                                    ByVal b As String) As Object
            Return CType(a, DataRow)(b)
        End Function

        Friend Shared Function ObjectValue14(ByVal a As Object) As Object
            Return a
        End Function

        ''' <summary>
        ''' Returns True for DBNull.Value regardless of which table or column produced it.
        ''' </summary>
        Friend Shared Function IsNullValue14(ByVal a As Object) As Boolean
            Return IsDBNull(a)
        End Function

        Friend Shared Function RowValue28(ByVal a As Object,
                                    ByVal b As String) As Object
            Return CType(a, DataRow)(b)
        End Function

        ''' <summary>
        ''' Throws InvalidCastException for DBNull.Value, as the other ToText helpers do.
        ''' </summary>
        Friend Shared Function ToText15(ByVal a As Object) As String
            Return CType(a, String)
        End Function

        Friend Shared Function RowValue29(ByVal a As Object,
                                    ByVal b As String) As Object
            Return CType(a, DataRow)(b)
        End Function

        Friend Shared Function ObjectValue15(ByVal a As Object) As Object
            Return a
        End Function

        ''' <summary>
        ''' A column added with AllowDBNull False can still read as DBNull on a new row that was
        ''' never assigned.
        ''' </summary>
        Friend Shared Function IsNullValue15(ByVal a As Object) As Boolean
            Return IsDBNull(a)
        End Function

        Friend Shared Function RowValue30(ByVal a As Object,
                                    ByVal b As String) As Object
            Return CType(a, DataRow)(b)
        End Function

        ''' <summary>
        ''' A boxed String passes through with its content unchanged, including any whitespace.
        ''' </summary>
        Friend Shared Function ToText16(ByVal a As Object) As String
            Return CType(a, String)
        End Function

        Friend Shared Function RowValue31(ByVal a As Object,
                                    ByVal b As String) As Object
            Return CType(a, DataRow)(b)
        End Function

        Friend Shared Function ObjectValue16(ByVal a As Object) As Object
            Return a
        End Function

        ''' <summary>
        ''' False for every non-DBNull input, including Nothing.
        ''' </summary>
        Friend Shared Function IsNullValue16(ByVal a As Object) As Boolean
            Return IsDBNull(a)
        End Function

        Friend Shared Function RowValue32(ByVal a As Object,
                                    ByVal b As String) As Object
            Return CType(a, DataRow)(b)
        End Function

        ''' <summary>
        ''' Conversion rules are VB's, so a boxed Boolean False gives "False".
        ''' </summary>
        Friend Shared Function ToText17(ByVal a As Object) As String
            Return CType(a, String)
        End Function

        Friend Shared Function RowValue33(ByVal a As Object,
                                    ByVal b As String) As Object
            Return CType(a, DataRow)(b)
        End Function

        Friend Shared Function ObjectValue17(ByVal a As Object) As Object
            Return a
        End Function

        ''' <summary>
        ''' Pairs with a RowValue read to tell NULL from a stored value before converting.
        ''' </summary>
        Friend Shared Function IsNullValue17(ByVal a As Object) As Boolean
            Return IsDBNull(a)
        End Function

        Friend Shared Function RowValue34(ByVal a As Object,
                                    ByVal b As String) As Object
            Return CType(a, DataRow)(b)
        End Function

        ''' <summary>
        ''' A boxed Byte 255 becomes "255".
        ''' </summary>
        Friend Shared Function ToText18(ByVal a As Object) As String
            Return CType(a, String)
        End Function

        Friend Shared Function RowValue35(ByVal a As Object,
                                    ByVal b As String) As Object
            Return CType(a, DataRow)(b)
        End Function

        ''' <summary>
        ''' VB conversion to Integer. Nothing gives 0, and the string "12" gives 12. 2.5 rounds to
        ''' even, giving 2, and 3.5 gives 4. DBNull.Value or text such as "abc" throws
        ''' InvalidCastException, and a value outside the Int32 range throws OverflowException.
        ''' </summary>
        Friend Shared Function ToInteger1(ByVal a As Object) As Integer
            Return CType(a, Integer)
        End Function

        ''' <summary>
        ''' The &amp; operator treats Nothing as zero-length, so Concat1(Nothing, "AB") returns
        ''' "AB"; "AB" and "12" give "AB12".
        ''' </summary>
        Friend Shared Function Concat1(ByVal a As String,
                                    ByVal b As String) As String
            Return a & b
        End Function

        ''' <summary>
        ''' Appends in place and returns that same builder, so calls can be chained, and appending
        ''' Nothing leaves the text unchanged. Trace: a builder holding "AB" plus "C" holds "ABC",
        ''' with Length 3.
        ''' </summary>
        Friend Shared Function Append1(ByVal a As Object,
                                    ByVal b As String) As System.Text.StringBuilder
            Return CType(a, System.Text.StringBuilder).Append(b)
        End Function

        ''' <summary>
        ''' Capacity grows as needed; passing a String instead of a StringBuilder as a throws
        ''' InvalidCastException.
        ''' </summary>
        Friend Shared Function Append2(ByVal a As Object,
                                    ByVal b As String) As System.Text.StringBuilder
            Return CType(a, System.Text.StringBuilder).Append(b)
        End Function

        Friend Shared Function Append3(ByVal a As Object,
                                    ByVal b As String) As System.Text.StringBuilder
            Return CType(a, System.Text.StringBuilder).Append(b)
        End Function

        Friend Shared Function Append4(ByVal a As Object,
                                    ByVal b As String) As System.Text.StringBuilder
            Return CType(a, System.Text.StringBuilder).Append(b)
        End Function

        ''' <summary>
        ''' Each call adds at the current end with no separator, so the order of calls fixes the
        ''' final text.
        ''' </summary>
        Friend Shared Function Append5(ByVal a As Object,
                                    ByVal b As String) As System.Text.StringBuilder
            Return CType(a, System.Text.StringBuilder).Append(b)
        End Function

        Friend Shared Function Append6(ByVal a As Object,
                                    ByVal b As String) As System.Text.StringBuilder
            Return CType(a, System.Text.StringBuilder).Append(b)
        End Function

        Friend Shared Function Append7(ByVal a As Object,
                                    ByVal b As String) As System.Text.StringBuilder
            Return CType(a, System.Text.StringBuilder).Append(b)
        End Function

        Friend Shared Function Append8(ByVal a As Object,
                                    ByVal b As String) As System.Text.StringBuilder
            Return CType(a, System.Text.StringBuilder).Append(b)
        End Function

        ''' <summary>
        ''' Mutates the builder object passed in; every holder of that reference sees the added
        ''' text.
        ''' </summary>
        Friend Shared Function Append9(ByVal a As Object,
                                    ByVal b As String) As System.Text.StringBuilder
            Return CType(a, System.Text.StringBuilder).Append(b)
        End Function

        Friend Shared Function Append10(ByVal a As Object,
                                    ByVal b As String) As System.Text.StringBuilder
            Return CType(a, System.Text.StringBuilder).Append(b)
        End Function

        Friend Shared Function Append11(ByVal a As Object,
                                    ByVal b As String) As System.Text.StringBuilder
            Return CType(a, System.Text.StringBuilder).Append(b)
        End Function

        Friend Shared Function Append12(ByVal a As Object,
                                    ByVal b As String) As System.Text.StringBuilder
            Return CType(a, System.Text.StringBuilder).Append(b)
        End Function

        ''' <summary>
        ''' Returns the builder itself, not a new one, so the result and a refer to one object.
        ''' </summary>
        Friend Shared Function Append13(ByVal a As Object,
                                    ByVal b As String) As System.Text.StringBuilder
            Return CType(a, System.Text.StringBuilder).Append(b)
        End Function

        Friend Shared Function Append14(ByVal a As Object,
                                    ByVal b As String) As System.Text.StringBuilder
            Return CType(a, System.Text.StringBuilder).Append(b)
        End Function

        Friend Shared Function Append15(ByVal a As Object,
                                    ByVal b As String) As System.Text.StringBuilder
            Return CType(a, System.Text.StringBuilder).Append(b)
        End Function

        Friend Shared Function Append16(ByVal a As Object,
                                    ByVal b As String) As System.Text.StringBuilder
            Return CType(a, System.Text.StringBuilder).Append(b)
        End Function

        ''' <summary>
        ''' Trace: a builder holding "x=" plus "5" holds "x=5".
        ''' </summary>
        Friend Shared Function Append17(ByVal a As Object,
                                    ByVal b As String) As System.Text.StringBuilder
            Return CType(a, System.Text.StringBuilder).Append(b)
        End Function

        Friend Shared Function Append18(ByVal a As Object,
                                    ByVal b As String) As System.Text.StringBuilder
            Return CType(a, System.Text.StringBuilder).Append(b)
        End Function

        Friend Shared Function Append19(ByVal a As Object,
                                    ByVal b As String) As System.Text.StringBuilder
            Return CType(a, System.Text.StringBuilder).Append(b)
        End Function

        Friend Shared Function Append20(ByVal a As Object,
                                    ByVal b As String) As System.Text.StringBuilder
            Return CType(a, System.Text.StringBuilder).Append(b)
        End Function

        ''' <summary>
        ''' The appended text is copied into the builder's buffer, so later changes to the variable
        ''' holding b do not alter it.
        ''' </summary>
        Friend Shared Function Append21(ByVal a As Object,
                                    ByVal b As String) As System.Text.StringBuilder
            Return CType(a, System.Text.StringBuilder).Append(b)
        End Function

        Friend Shared Function Append22(ByVal a As Object,
                                    ByVal b As String) As System.Text.StringBuilder
            Return CType(a, System.Text.StringBuilder).Append(b)
        End Function

        Friend Shared Function Append23(ByVal a As Object,
                                    ByVal b As String) As System.Text.StringBuilder
            Return CType(a, System.Text.StringBuilder).Append(b)
        End Function

        Friend Shared Function Append24(ByVal a As Object,
                                    ByVal b As String) As System.Text.StringBuilder
            Return CType(a, System.Text.StringBuilder).Append(b)
        End Function

        ''' <summary>
        ''' InvalidCastException for a wrong type, NullReferenceException for Nothing as a.
        ''' </summary>
        Friend Shared Function Append25(ByVal a As Object,
                                    ByVal b As String) As System.Text.StringBuilder
            Return CType(a, System.Text.StringBuilder).Append(b)
        End Function

        Friend Shared Function Append26(ByVal a As Object,
                                    ByVal b As String) As System.Text.StringBuilder
            Return CType(a, System.Text.StringBuilder).Append(b)
        End Function

        Friend Shared Function Append27(ByVal a As Object,
                                    ByVal b As String) As System.Text.StringBuilder
            Return CType(a, System.Text.StringBuilder).Append(b)
        End Function

        Friend Shared Function Append28(ByVal a As Object,
                                    ByVal b As String) As System.Text.StringBuilder
            Return CType(a, System.Text.StringBuilder).Append(b)
        End Function

        ''' <summary>
        ''' Appends the whole of b; there is no length limit other than the builder's MaxCapacity.
        ''' </summary>
        Friend Shared Function Append29(ByVal a As Object,
                                    ByVal b As String) As System.Text.StringBuilder
            Return CType(a, System.Text.StringBuilder).Append(b)
        End Function

        Friend Shared Function Append30(ByVal a As Object,
                                    ByVal b As String) As System.Text.StringBuilder
            Return CType(a, System.Text.StringBuilder).Append(b)
        End Function

        Friend Shared Function Append31(ByVal a As Object,
                                    ByVal b As String) As System.Text.StringBuilder
            Return CType(a, System.Text.StringBuilder).Append(b)
        End Function

        Friend Shared Function Append32(ByVal a As Object,
                                    ByVal b As String) As System.Text.StringBuilder
            Return CType(a, System.Text.StringBuilder).Append(b)
        End Function

        ''' <summary>
        ''' Uses the Integer overload, so digits are written with a leading minus for negatives: 42
        ''' appends "42" and -7 appends "-7", with no padding or grouping.
        ''' </summary>
        Friend Shared Function AppendNumber1(ByVal a As Object,
                                    ByVal b As Integer) As System.Text.StringBuilder
            Return CType(a, System.Text.StringBuilder).Append(b)
        End Function

        ''' <summary>
        ''' Joins three strings left to right with &amp;, counting Nothing as zero-length. Trace:
        ''' "a", "=", "1" gives "a=1".
        ''' </summary>
        Friend Shared Function Combine1(ByVal a As String,
                                    ByVal b As String,
                                    ByVal c As String) As String
            Return a & b & c
        End Function

        ''' <summary>
        ''' Same in-place append; the returned builder is a itself.
        ''' </summary>
        Friend Shared Function Append33(ByVal a As Object,
                                    ByVal b As String) As System.Text.StringBuilder
            Return CType(a, System.Text.StringBuilder).Append(b)
        End Function

        ''' <summary>
        ''' A fresh String is produced each call; neither input is modified.
        ''' </summary>
        Friend Shared Function Combine2(ByVal a As String,
                                    ByVal b As String,
                                    ByVal c As String) As String
            Return a & b & c
        End Function

        Friend Shared Function Append34(ByVal a As Object,
                                    ByVal b As String) As System.Text.StringBuilder
            Return CType(a, System.Text.StringBuilder).Append(b)
        End Function

        Friend Shared Function Combine3(ByVal a As String,
                                    ByVal b As String,
                                    ByVal c As String) As String
            Return a & b & c
        End Function

        Friend Shared Function Append35(ByVal a As Object,
                                    ByVal b As String) As System.Text.StringBuilder
            Return CType(a, System.Text.StringBuilder).Append(b)
        End Function

        ''' <summary>
        ''' Trace: "[", "7", "]" gives "[7]".
        ''' </summary>
        Friend Shared Function Combine4(ByVal a As String,
                                    ByVal b As String,
                                    ByVal c As String) As String
            Return a & b & c
        End Function

        Friend Shared Function Append36(ByVal a As Object,
                                    ByVal b As String) As System.Text.StringBuilder
            Return CType(a, System.Text.StringBuilder).Append(b)
        End Function

        Friend Shared Function Combine5(ByVal a As String,
                                    ByVal b As String,
                                    ByVal c As String) As String
            Return a & b & c
        End Function

        Friend Shared Function Append37(ByVal a As Object,
                                    ByVal b As String) As System.Text.StringBuilder
            Return CType(a, System.Text.StringBuilder).Append(b)
        End Function

        ''' <summary>
        ''' Nothing in the middle position drops out: "a", Nothing, "c" gives "ac".
        ''' </summary>
        Friend Shared Function Combine6(ByVal a As String,
                                    ByVal b As String,
                                    ByVal c As String) As String
            Return a & b & c
        End Function

        Friend Shared Function Append38(ByVal a As Object,
                                    ByVal b As String) As System.Text.StringBuilder
            Return CType(a, System.Text.StringBuilder).Append(b)
        End Function

        Friend Shared Function Combine7(ByVal a As String,
                                    ByVal b As String,
                                    ByVal c As String) As String
            Return a & b & c
        End Function

        Friend Shared Function Append39(ByVal a As Object,
                                    ByVal b As String) As System.Text.StringBuilder
            Return CType(a, System.Text.StringBuilder).Append(b)
        End Function

        ''' <summary>
        ''' Left-to-right order is kept: swapping a and c reverses the outer pieces.
        ''' </summary>
        Friend Shared Function Combine8(ByVal a As String,
                                    ByVal b As String,
                                    ByVal c As String) As String
            Return a & b & c
        End Function

        Friend Shared Function Append40(ByVal a As Object,
                                    ByVal b As String) As System.Text.StringBuilder
            Return CType(a, System.Text.StringBuilder).Append(b)
        End Function

        Friend Shared Function Combine9(ByVal a As String,
                                    ByVal b As String,
                                    ByVal c As String) As String
            Return a & b & c
        End Function

        Friend Shared Function Append41(ByVal a As Object,
                                    ByVal b As String) As System.Text.StringBuilder
            Return CType(a, System.Text.StringBuilder).Append(b)
        End Function

        ''' <summary>
        ''' Result length is the sum of the three input lengths.
        ''' </summary>
        Friend Shared Function Combine10(ByVal a As String,
                                    ByVal b As String,
                                    ByVal c As String) As String
            Return a & b & c
        End Function

        Friend Shared Function Append42(ByVal a As Object,
                                    ByVal b As String) As System.Text.StringBuilder
            Return CType(a, System.Text.StringBuilder).Append(b)
        End Function

        Friend Shared Function Combine11(ByVal a As String,
                                    ByVal b As String,
                                    ByVal c As String) As String
            Return a & b & c
        End Function

        Friend Shared Function Append43(ByVal a As Object,
                                    ByVal b As String) As System.Text.StringBuilder
            Return CType(a, System.Text.StringBuilder).Append(b)
        End Function

        ''' <summary>
        ''' Trace: "x", "", "y" has length 2 and gives "xy".
        ''' </summary>
        Friend Shared Function Combine12(ByVal a As String,
                                    ByVal b As String,
                                    ByVal c As String) As String
            Return a & b & c
        End Function

        Friend Shared Function Append44(ByVal a As Object,
                                    ByVal b As String) As System.Text.StringBuilder
            Return CType(a, System.Text.StringBuilder).Append(b)
        End Function

        Friend Shared Function Combine13(ByVal a As String,
                                    ByVal b As String,
                                    ByVal c As String) As String
            Return a & b & c
        End Function

        Friend Shared Function Append45(ByVal a As Object,
                                    ByVal b As String) As System.Text.StringBuilder
            Return CType(a, System.Text.StringBuilder).Append(b)
        End Function

        ''' <summary>
        ''' Returns a String, not a builder, so it does not touch any StringBuilder.
        ''' </summary>
        Friend Shared Function Combine14(ByVal a As String,
                                    ByVal b As String,
                                    ByVal c As String) As String
            Return a & b & c
        End Function

        Friend Shared Function Append46(ByVal a As Object,
                                    ByVal b As String) As System.Text.StringBuilder
            Return CType(a, System.Text.StringBuilder).Append(b)
        End Function

        Friend Shared Function Combine15(ByVal a As String,
                                    ByVal b As String,
                                    ByVal c As String) As String
            Return a & b & c
        End Function

        Friend Shared Function Append47(ByVal a As Object,
                                    ByVal b As String) As System.Text.StringBuilder
            Return CType(a, System.Text.StringBuilder).Append(b)
        End Function

        ''' <summary>
        ''' Inputs are already Strings, so no conversion rules apply here.
        ''' </summary>
        Friend Shared Function Combine16(ByVal a As String,
                                    ByVal b As String,
                                    ByVal c As String) As String
            Return a & b & c
        End Function

        Friend Shared Function Append48(ByVal a As Object,
                                    ByVal b As String) As System.Text.StringBuilder
            Return CType(a, System.Text.StringBuilder).Append(b)
        End Function

        Friend Shared Function Combine17(ByVal a As String,
                                    ByVal b As String,
                                    ByVal c As String) As String
            Return a & b & c
        End Function

        Friend Shared Function Append49(ByVal a As Object,
                                    ByVal b As String) As System.Text.StringBuilder
            Return CType(a, System.Text.StringBuilder).Append(b)
        End Function

        ''' <summary>
        ''' Trace: "A", "B", "C" gives "ABC".
        ''' </summary>
        Friend Shared Function Combine18(ByVal a As String,
                                    ByVal b As String,
                                    ByVal c As String) As String
            Return a & b & c
        End Function

        Friend Shared Function Append50(ByVal a As Object,
                                    ByVal b As String) As System.Text.StringBuilder
            Return CType(a, System.Text.StringBuilder).Append(b)
        End Function

        Friend Shared Function Combine19(ByVal a As String,
                                    ByVal b As String,
                                    ByVal c As String) As String
            Return a & b & c
        End Function

        Friend Shared Function Append51(ByVal a As Object,
                                    ByVal b As String) As System.Text.StringBuilder
            Return CType(a, System.Text.StringBuilder).Append(b)
        End Function

        ''' <summary>
        ''' Nothing in all three positions gives a zero-length String rather than Nothing.
        ''' </summary>
        Friend Shared Function Combine20(ByVal a As String,
                                    ByVal b As String,
                                    ByVal c As String) As String
            Return a & b & c
        End Function

        Friend Shared Function Append52(ByVal a As Object,
                                    ByVal b As String) As System.Text.StringBuilder
            Return CType(a, System.Text.StringBuilder).Append(b)
        End Function

        Friend Shared Function Combine21(ByVal a As String,
                                    ByVal b As String,
                                    ByVal c As String) As String
            Return a & b & c
        End Function

        Friend Shared Function Append53(ByVal a As Object,
                                    ByVal b As String) As System.Text.StringBuilder
            Return CType(a, System.Text.StringBuilder).Append(b)
        End Function

        ''' <summary>
        ''' Equivalent to two successive &amp; operations on the same inputs.
        ''' </summary>
        Friend Shared Function Combine22(ByVal a As String,
                                    ByVal b As String,
                                    ByVal c As String) As String
            Return a & b & c
        End Function

        Friend Shared Function Append54(ByVal a As Object,
                                    ByVal b As String) As System.Text.StringBuilder
            Return CType(a, System.Text.StringBuilder).Append(b)
        End Function

        Friend Shared Function Combine23(ByVal a As String,
                                    ByVal b As String,
                                    ByVal c As String) As String
            Return a & b & c
        End Function

        Friend Shared Function Append55(ByVal a As Object,
                                    ByVal b As String) As System.Text.StringBuilder
            Return CType(a, System.Text.StringBuilder).Append(b)
        End Function

        ''' <summary>
        ''' Trace: "id=", "3", ";" gives "id=3;".
        ''' </summary>
        Friend Shared Function Combine24(ByVal a As String,
                                    ByVal b As String,
                                    ByVal c As String) As String
            Return a & b & c
        End Function

        Friend Shared Function Append56(ByVal a As Object,
                                    ByVal b As String) As System.Text.StringBuilder
            Return CType(a, System.Text.StringBuilder).Append(b)
        End Function

        Friend Shared Function Combine25(ByVal a As String,
                                    ByVal b As String,
                                    ByVal c As String) As String
            Return a & b & c
        End Function

        Friend Shared Function Append57(ByVal a As Object,
                                    ByVal b As String) As System.Text.StringBuilder
            Return CType(a, System.Text.StringBuilder).Append(b)
        End Function

        ''' <summary>
        ''' No separator is inserted between the parts.
        ''' </summary>
        Friend Shared Function Combine26(ByVal a As String,
                                    ByVal b As String,
                                    ByVal c As String) As String
            Return a & b & c
        End Function

        Friend Shared Function Append58(ByVal a As Object,
                                    ByVal b As String) As System.Text.StringBuilder
            Return CType(a, System.Text.StringBuilder).Append(b)
        End Function

        Friend Shared Function Combine27(ByVal a As String,
                                    ByVal b As String,
                                    ByVal c As String) As String
            Return a & b & c
        End Function

        ''' <summary>
        ''' Same chaining behaviour as the other Append helpers.
        ''' </summary>
        Friend Shared Function Append59(ByVal a As Object,
                                    ByVal b As String) As System.Text.StringBuilder
            Return CType(a, System.Text.StringBuilder).Append(b)
        End Function

        ''' <summary>
        ''' Integer to String with no formatting: 1200 becomes "1200" without a group separator, and
        ''' -3 becomes "-3".
        ''' </summary>
        Friend Shared Function IntToText1(ByVal a As Integer) As String
            Return CType(a, String)
        End Function

        ''' <summary>
        ''' Trace: "n=" and "4" give "n=4".
        ''' </summary>
        Friend Shared Function Concat2(ByVal a As String,
                                    ByVal b As String) As String
            Return a & b
        End Function

        ''' <summary>
        ''' Adds b at the end of whatever the builder already holds.
        ''' </summary>
        Friend Shared Function Append60(ByVal a As Object,
                                    ByVal b As String) As System.Text.StringBuilder
            Return CType(a, System.Text.StringBuilder).Append(b)
        End Function

        Friend Shared Function Append61(ByVal a As Object,
                                    ByVal b As String) As System.Text.StringBuilder
            Return CType(a, System.Text.StringBuilder).Append(b)
        End Function

        ''' <summary>
        ''' Returns False once past the last element, and the first call on an empty collection
        ''' already returns False. Current is valid only after a True result.
        ''' </summary>
        Friend Shared Function MoveNextItem1(ByVal a As Object) As Boolean
            Return CType(a, System.Collections.IEnumerator).MoveNext()
        End Function

        ''' <summary>
        ''' The cast to IDisposable makes an object that does not implement it throw
        ''' InvalidCastException, and Nothing throws NullReferenceException.
        ''' </summary>
        Friend Shared Sub DisposeObject1(ByVal a As Object)
            CType(a, IDisposable).Dispose()
        End Sub

        ''' <summary>
        ''' Returns the text as it stands at this moment; appends made afterwards do not show up in
        ''' the returned String.
        ''' </summary>
        Friend Shared Function BuilderText1(ByVal a As Object) As String
            Return CType(a, System.Text.StringBuilder).ToString()
        End Function

        ''' <summary>
        ''' Same &amp; join as Concat1, with Nothing treated as zero-length.
        ''' </summary>
        Friend Shared Function Concat3(ByVal a As String,
                                    ByVal b As String) As String
            Return a & b
        End Function

        ''' <summary>
        ''' Runs the adapter's select command and adds the result rows to b, returning how many rows
        ''' were added or refreshed. A closed connection is opened and closed again by Fill; an open
        ''' one stays open. Rows whose primary key already exists in b are updated rather than added
        ''' twice. Trace: an empty table and a query returning 5 rows give 5.
        ''' </summary>
        Friend Shared Function FillTable1(ByVal a As Object,
                                    ByVal b As DataTable) As Integer
            Return CType(a, Common.DbDataAdapter).Fill(b)
        End Function

        ''' <summary>
        ''' Disposing an adapter does not dispose the connection it used.
        ''' </summary>
        Friend Shared Sub DisposeObject2(ByVal a As Object)
            CType(a, IDisposable).Dispose()
        End Sub

        ''' <summary>
        ''' The command is bound to this connection with no Transaction set; the connection must be
        ''' open by the time the command runs.
        ''' </summary>
        Friend Shared Function CreateCommand1(ByVal a As Object) As SqlClient.SqlCommand
            Return CType(a, SqlClient.SqlConnection).CreateCommand()
        End Function

        ''' <summary>
        ''' Opening an already open connection throws InvalidOperationException; with pooling, a
        ''' pooled physical connection may be reused.
        ''' </summary>
        Friend Shared Sub OpenConnection1(ByVal a As Object)
            CType(a, SqlClient.SqlConnection).Open()
        End Sub

        ''' <summary>
        ''' Needs an open connection, otherwise InvalidOperationException, and uses ReadCommitted
        ''' isolation by default. SqlClient allows one pending local transaction per connection, so
        ''' a second call before a commit or rollback throws.
        ''' </summary>
        Friend Shared Function StartTransaction1(ByVal a As Object) As SqlClient.SqlTransaction
            Return CType(a, SqlClient.SqlConnection).BeginTransaction()
        End Function

        ''' <summary>
        ''' While a transaction is pending, SqlClient refuses to run a command on that connection
        ''' unless this property names that transaction. It throws InvalidOperationException
        ''' otherwise, so this step has to precede any ExecuteCommand.
        ''' </summary>
        Friend Shared Sub SetTransaction1(ByVal a As Object,
                               ByVal b As SqlClient.SqlTransaction)
            CType(a, SqlClient.SqlCommand).Transaction = b
        End Sub

        ''' <summary>
        ''' Only replaces the text; parameters already on the command stay attached.
        ''' </summary>
        Friend Shared Sub SetCommandText1(ByVal a As Object,
                               ByVal b As String)
            CType(a, SqlClient.SqlCommand).CommandText = b
        End Sub

        ''' <summary>
        ''' Reads back the text exactly as last assigned.
        ''' </summary>
        Friend Shared Function GetCommandText1(ByVal a As Object) As String
            Return CType(a, SqlClient.SqlCommand).CommandText
        End Function

        ''' <summary>
        ''' Returns -1, 0 or 1. With c True, case is ignored under the current culture, so "abc"
        ''' versus "ABC" gives 0. With c False, character codes are compared, so the same pair gives
        ''' 1, because "a" (97) sorts after "A" (65). Nothing compares equal to a zero-length
        ''' string.
        ''' </summary>
        Friend Shared Function CompareText1(ByVal a As String,
                                    ByVal b As String,
                                    ByVal c As Boolean) As Integer
            Return StrComp(a, b, If(c, CompareMethod.Text, CompareMethod.Binary))
        End Function

        ''' <summary>
        ''' Returns the rows changed by INSERT, UPDATE or DELETE, or -1 for other statements; a
        ''' server error surfaces as SqlException.
        ''' </summary>
        Friend Shared Function ExecuteCommand1(ByVal a As Object) As Integer
            Return CType(a, SqlClient.SqlCommand).ExecuteNonQuery()
        End Function

        ''' <summary>
        ''' Reassigning the text lets one command run several statements, and the transaction set
        ''' earlier stays in place.
        ''' </summary>
        Friend Shared Sub SetCommandText2(ByVal a As Object,
                               ByVal b As String)
            CType(a, SqlClient.SqlCommand).CommandText = b
        End Sub

        Friend Shared Function GetCommandText2(ByVal a As Object) As String
            Return CType(a, SqlClient.SqlCommand).CommandText
        End Function

        ''' <summary>
        ''' Trace: "b" against "a" gives 1 in either mode, and "a" against "b" gives -1.
        ''' </summary>
        Friend Shared Function CompareText2(ByVal a As String,
                                    ByVal b As String,
                                    ByVal c As Boolean) As Integer
            Return StrComp(a, b, If(c, CompareMethod.Text, CompareMethod.Binary))
        End Function

        ''' <summary>
        ''' Blocks until the server finishes, or until CommandTimeout (30 seconds by default)
        ''' expires with a SqlException.
        ''' </summary>
        Friend Shared Function ExecuteCommand2(ByVal a As Object) As Integer
            Return CType(a, SqlClient.SqlCommand).ExecuteNonQuery()
        End Function

        ''' <summary>
        ''' Filters rows already in memory using DataColumn expression syntax, not SQL sent to the
        ''' server. String literals go in single quotes, with embedded quotes doubled. The result is
        ''' in primary key order, or in order of addition if there is no key, and no match gives a
        ''' zero-length array. A malformed filter throws SyntaxErrorException.
        ''' </summary>
        Friend Shared Function SelectRows1(ByVal a As Object,
                                    ByVal b As String) As DataRow()
            Return CType(a, DataTable).Select(b)
        End Function

        ''' <summary>
        ''' Replaces the previous statement text on the same command.
        ''' </summary>
        Friend Shared Sub SetCommandText3(ByVal a As Object,
                               ByVal b As String)
            CType(a, SqlClient.SqlCommand).CommandText = b
        End Sub

        Friend Shared Function GetCommandText3(ByVal a As Object) As String
            Return CType(a, SqlClient.SqlCommand).CommandText
        End Function

        ''' <summary>
        ''' Comparison mode is chosen per call by c, not stored anywhere.
        ''' </summary>
        Friend Shared Function CompareText3(ByVal a As String,
                                    ByVal b As String,
                                    ByVal c As Boolean) As Integer
            Return StrComp(a, b, If(c, CompareMethod.Text, CompareMethod.Binary))
        End Function

        ''' <summary>
        ''' Runs under whatever transaction the command currently carries.
        ''' </summary>
        Friend Shared Function ExecuteCommand3(ByVal a As Object) As Integer
            Return CType(a, SqlClient.SqlCommand).ExecuteNonQuery()
        End Function

        ''' <summary>
        ''' After SetTransaction1, this is the same object that StartTransaction1 returned.
        ''' </summary>
        Friend Shared Function GetTransaction1(ByVal a As Object) As SqlClient.SqlTransaction
            Return CType(a, SqlClient.SqlCommand).Transaction
        End Function

        ''' <summary>
        ''' Once committed, the transaction is finished; a later Commit or Rollback on it throws
        ''' InvalidOperationException.
        ''' </summary>
        Friend Shared Sub CommitTransaction1(ByVal a As Object)
            CType(a, SqlClient.SqlTransaction).Commit()
        End Sub

        ''' <summary>
        ''' Loads the exception into VB's Err object, as a VB Catch does, so Err.Number and
        ''' Err.Description describe it until ClearError1 resets them.
        ''' </summary>
        Friend Shared Sub SetError1(ByVal a As Exception)
            Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(a)
        End Sub

        ''' <summary>
        ''' Reads the command's current transaction, which Commit or Rollback then acts on.
        ''' </summary>
        Friend Shared Function GetTransaction2(ByVal a As Object) As SqlClient.SqlTransaction
            Return CType(a, SqlClient.SqlCommand).Transaction
        End Function

        ''' <summary>
        ''' Undoes all work done under the transaction; it throws InvalidOperationException if the
        ''' transaction was already committed or rolled back.
        ''' </summary>
        Friend Shared Sub RollbackTransaction1(ByVal a As Object)
            CType(a, SqlClient.SqlTransaction).Rollback()
        End Sub

        ''' <summary>
        ''' Returns only the top exception's Message; InnerException text is not included.
        ''' </summary>
        Friend Shared Function ErrorMessage1(ByVal a As Object) As String
            Return CType(a, Exception).Message
        End Function

        ''' <summary>
        ''' Shows a modal box with only an OK button, blocking the caller until it is dismissed; the
        ''' result is then DialogResult.OK.
        ''' </summary>
        Friend Shared Function ShowMessage1(ByVal a As String) As DialogResult
            Return MessageBox.Show(a)
        End Function

        ''' <summary>
        ''' Resets Err so that Number is 0, undoing what SetError1 recorded.
        ''' </summary>
        Friend Shared Sub ClearError1()
            Err.Clear()
        End Sub

        ''' <summary>
        ''' Close rolls back any pending transaction and returns the connection to the pool; on an
        ''' already closed connection it does nothing.
        ''' </summary>
        Friend Shared Sub CloseConnection1(ByVal a As Object)
            CType(a, SqlClient.SqlConnection).Close()
        End Sub

        ''' <summary>
        ''' For a SqlConnection, Dispose also closes it, so calling this after CloseConnection1
        ''' raises no error.
        ''' </summary>
        Friend Shared Sub DisposeObject3(ByVal a As Object)
            CType(a, IDisposable).Dispose()
        End Sub

        ''' <summary>
        ''' Same &amp; join; Nothing on either side counts as zero-length.
        ''' </summary>
        Friend Shared Function Concat4(ByVal a As String,
                                    ByVal b As String) As String
            Return a & b
        End Function

        ''' <summary>
        ''' Filling the same table twice without a primary key appends the rows a second time.
        ''' </summary>
        Friend Shared Function FillTable2(ByVal a As Object,
                                    ByVal b As DataTable) As Integer
            Return CType(a, Common.DbDataAdapter).Fill(b)
        End Function

        ''' <summary>
        ''' Releases the object; using it afterwards may throw ObjectDisposedException.
        ''' </summary>
        Friend Shared Sub DisposeObject4(ByVal a As Object)
            CType(a, IDisposable).Dispose()
        End Sub

        ''' <summary>
        ''' Returns the table's own live row collection, so later added or removed rows are visible
        ''' through it.
        ''' </summary>
        Friend Shared Function TableRows1(ByVal a As Object) As DataRowCollection
            Return CType(a, DataTable).Rows
        End Function

        ''' <summary>
        ''' The enumerator starts before the first row; MoveNextItem must return True before
        ''' CurrentItem yields a row.
        ''' </summary>
        Friend Shared Function RowsEnumerator1(ByVal a As Object) _
        As System.Collections.IEnumerator
            Return CType(a, DataRowCollection).GetEnumerator()
        End Function

        ''' <summary>
        ''' Typed as Object; for a DataRowCollection enumerator each item is a DataRow, which the
        ''' RowValue helpers accept.
        ''' </summary>
        Friend Shared Function CurrentItem1(ByVal a As Object) As Object
            Return CType(a, System.Collections.IEnumerator).Current
        End Function

        ''' <summary>
        ''' Same column read as RowValue1, applied to the row taken from the enumerator.
        ''' </summary>
        Friend Shared Function RowValue36(ByVal a As Object,
                                    ByVal b As String) As Object
            Return CType(a, DataRow)(b)
        End Function

        ''' <summary>
        ''' Trace: a boxed Long 7 gives 7, a boxed Short -2 gives -2, and a boxed Long 3000000000
        ''' throws OverflowException.
        ''' </summary>
        Friend Shared Function ToInteger2(ByVal a As Object) As Integer
            Return CType(a, Integer)
        End Function

        ''' <summary>
        ''' Trace: 15 gives "15".
        ''' </summary>
        Friend Shared Function IntToText2(ByVal a As Integer) As String
            Return CType(a, String)
        End Function

        ''' <summary>
        ''' Trace: "ID=" and "15" give "ID=15".
        ''' </summary>
        Friend Shared Function Concat5(ByVal a As String,
                                    ByVal b As String) As String
            Return a & b
        End Function

        ''' <summary>
        ''' The array is a snapshot: rows added later are missing from it, but each element is the
        ''' live DataRow, so later edits show through.
        ''' </summary>
        Friend Shared Function SelectRows2(ByVal a As Object,
                                    ByVal b As String) As DataRow()
            Return CType(a, DataTable).Select(b)
        End Function

        ''' <summary>
        ''' Each True result moves Current to the next item in collection order.
        ''' </summary>
        Friend Shared Function MoveNextItem2(ByVal a As Object) As Boolean
            Return CType(a, System.Collections.IEnumerator).MoveNext()
        End Function

        ''' <summary>
        ''' Same cast-then-dispose as DisposeObject1, with the same failures for a wrong type or
        ''' Nothing.
        ''' </summary>
        Friend Shared Sub DisposeObject5(ByVal a As Object)
            CType(a, IDisposable).Dispose()
        End Sub

        ''' <summary>
        ''' Composite formatting with exactly two arguments: "{0}-{1}" with 3 and "x" gives "3-x". A
        ''' placeholder {2} or an unbalanced brace throws FormatException, and a Nothing argument
        ''' prints as nothing.
        ''' </summary>
        Friend Shared Function FormatText1(ByVal a As String,
                                 ByVal b As Object,
                                 ByVal c As Object) As String
            Return String.Format(a, b, c)
        End Function

        ''' <summary>
        ''' Adds b at the end and returns the same builder.
        ''' </summary>
        Friend Shared Function Append62(ByVal a As Object,
                                    ByVal b As String) As System.Text.StringBuilder
            Return CType(a, System.Text.StringBuilder).Append(b)
        End Function

        ''' <summary>
        ''' Snapshot of the builder's text at this call.
        ''' </summary>
        Friend Shared Function BuilderText2(ByVal a As Object) As String
            Return CType(a, System.Text.StringBuilder).ToString()
        End Function

        ''' <summary>
        ''' Trace: -40 gives "-40".
        ''' </summary>
        Friend Shared Function IntToText3(ByVal a As Integer) As String
            Return CType(a, String)
        End Function

        ''' <summary>
        ''' Trace: "row " and "2" give "row 2".
        ''' </summary>
        Friend Shared Function Concat6(ByVal a As String,
                                    ByVal b As String) As String
            Return a & b
        End Function

        ''' <summary>
        ''' A comparison such as col = 0 is false for rows whose column is DBNull, so they are left
        ''' out; matching them needs IS NULL.
        ''' </summary>
        Friend Shared Function SelectRows3(ByVal a As Object,
                                    ByVal b As String) As DataRow()
            Return CType(a, DataTable).Select(b)
        End Function

        ''' <summary>
        ''' Throws DeletedRowInaccessibleException for a deleted row, and ArgumentException for an
        ''' unknown column name.
        ''' </summary>
        Friend Shared Function RowValue37(ByVal a As Object,
                                    ByVal b As String) As Object
            Return CType(a, DataRow)(b)
        End Function

        ''' <summary>
        ''' DBNull.Value throws InvalidCastException here, and Nothing returns Nothing.
        ''' </summary>
        Friend Shared Function ToText19(ByVal a As Object) As String
            Return CType(a, String)
        End Function

        Friend Shared Function RowValue38(ByVal a As Object,
                                    ByVal b As String) As Object
            Return CType(a, DataRow)(b)
        End Function

        Friend Shared Function ObjectValue18(ByVal a As Object) As Object
            Return a
        End Function

        ''' <summary>
        ''' True only for DBNull.Value.
        ''' </summary>
        Friend Shared Function IsNullValue18(ByVal a As Object) As Boolean
            Return IsDBNull(a)
        End Function

        Friend Shared Function RowValue39(ByVal a As Object,
                                    ByVal b As String) As Object
            Return CType(a, DataRow)(b)
        End Function

        ''' <summary>
        ''' A boxed Integer 9 gives "9".
        ''' </summary>
        Friend Shared Function ToText20(ByVal a As Object) As String
            Return CType(a, String)
        End Function

        Friend Shared Function RowValue40(ByVal a As Object,
                                    ByVal b As String) As Object
            Return CType(a, DataRow)(b)
        End Function

        Friend Shared Function ObjectValue19(ByVal a As Object) As Object
            Return a
        End Function

        Friend Shared Function IsNullValue19(ByVal a As Object) As Boolean
            Return IsDBNull(a)
        End Function

        Friend Shared Function RowValue41(ByVal a As Object,
                                    ByVal b As String) As Object
            Return CType(a, DataRow)(b)
        End Function

        ''' <summary>
        ''' A boxed String is returned with its content unchanged.
        ''' </summary>
        Friend Shared Function ToText21(ByVal a As Object) As String
            Return CType(a, String)
        End Function

        Friend Shared Function RowValue42(ByVal a As Object,
                                    ByVal b As String) As Object
            Return CType(a, DataRow)(b)
        End Function

        ''' <summary>
        ''' A boxed Guid throws InvalidCastException.
        ''' </summary>
        Friend Shared Function ToText22(ByVal a As Object) As String
            Return CType(a, String)
        End Function

        Friend Shared Function RowValue43(ByVal a As Object,
                                    ByVal b As String) As Object
            Return CType(a, DataRow)(b)
        End Function

        Friend Shared Function ObjectValue20(ByVal a As Object) As Object
            Return a
        End Function

        ''' <summary>
        ''' Never throws; Nothing gives False.
        ''' </summary>
        Friend Shared Function IsNullValue20(ByVal a As Object) As Boolean
            Return IsDBNull(a)
        End Function

        Friend Shared Function RowValue44(ByVal a As Object,
                                    ByVal b As String) As Object
            Return CType(a, DataRow)(b)
        End Function

        ''' <summary>
        ''' A boxed Date gives culture-dependent text.
        ''' </summary>
        Friend Shared Function ToText23(ByVal a As Object) As String
            Return CType(a, String)
        End Function

        Friend Shared Function RowValue45(ByVal a As Object,
                                    ByVal b As String) As Object
            Return CType(a, DataRow)(b)
        End Function

        Friend Shared Function ObjectValue21(ByVal a As Object) As Object
            Return a
        End Function

        ''' <summary>
        ''' Tells a NULL column apart from a stored 0 or False.
        ''' </summary>
        Friend Shared Function IsNullValue21(ByVal a As Object) As Boolean
            Return IsDBNull(a)
        End Function

        Friend Shared Function RowValue46(ByVal a As Object,
                                    ByVal b As String) As Object
            Return CType(a, DataRow)(b)
        End Function

        ''' <summary>
        ''' Converts by VB rules, so True gives "True".
        ''' </summary>
        Friend Shared Function ToText24(ByVal a As Object) As String
            Return CType(a, String)
        End Function

        Friend Shared Function RowValue47(ByVal a As Object,
                                    ByVal b As String) As Object
            Return CType(a, DataRow)(b)
        End Function

        Friend Shared Function ObjectValue22(ByVal a As Object) As Object
            Return a
        End Function

        ''' <summary>
        ''' False for any value that is not DBNull, including Nothing.
        ''' </summary>
        Friend Shared Function IsNullValue22(ByVal a As Object) As Boolean
            Return IsDBNull(a)
        End Function

        Friend Shared Function RowValue48(ByVal a As Object,
                                    ByVal b As String) As Object
            Return CType(a, DataRow)(b)
        End Function

        ''' <summary>
        ''' A fixed-width char value keeps its trailing padding.
        ''' </summary>
        Friend Shared Function ToText25(ByVal a As Object) As String
            Return CType(a, String)
        End Function

        Friend Shared Function RowValue49(ByVal a As Object,
                                    ByVal b As String) As Object
            Return CType(a, DataRow)(b)
        End Function

        Friend Shared Function ObjectValue23(ByVal a As Object) As Object
            Return a
        End Function

        ''' <summary>
        ''' Reads only the value passed and touches no row state.
        ''' </summary>
        Friend Shared Function IsNullValue23(ByVal a As Object) As Boolean
            Return IsDBNull(a)
        End Function

        Friend Shared Function RowValue50(ByVal a As Object,
                                    ByVal b As String) As Object
            Return CType(a, DataRow)(b)
        End Function

        ''' <summary>
        ''' Throws InvalidCastException when given DBNull.Value.
        ''' </summary>
        Friend Shared Function ToText26(ByVal a As Object) As String
            Return CType(a, String)
        End Function

        Friend Shared Function RowValue51(ByVal a As Object,
                                    ByVal b As String) As Object
            Return CType(a, DataRow)(b)
        End Function

        Friend Shared Function ObjectValue24(ByVal a As Object) As Object
            Return a
        End Function

        ''' <summary>
        ''' A DBNull from any table matches, since there is only one instance.
        ''' </summary>
        Friend Shared Function IsNullValue24(ByVal a As Object) As Boolean
            Return IsDBNull(a)
        End Function

        Friend Shared Function RowValue52(ByVal a As Object,
                                    ByVal b As String) As Object
            Return CType(a, DataRow)(b)
        End Function

        ''' <summary>
        ''' Trace: a boxed Integer 0 gives "0".
        ''' </summary>
        Friend Shared Function ToText27(ByVal a As Object) As String
            Return CType(a, String)
        End Function

        Friend Shared Function RowValue53(ByVal a As Object,
                                    ByVal b As String) As Object
            Return CType(a, DataRow)(b)
        End Function

        Friend Shared Function ObjectValue25(ByVal a As Object) As Object
            Return a
        End Function

        ''' <summary>
        ''' Returns a plain Boolean without converting the value.
        ''' </summary>
        Friend Shared Function IsNullValue25(ByVal a As Object) As Boolean
            Return IsDBNull(a)
        End Function

        Friend Shared Function RowValue54(ByVal a As Object,
                                    ByVal b As String) As Object
            Return CType(a, DataRow)(b)
        End Function

        ''' <summary>
        ''' Nothing passes through as Nothing.
        ''' </summary>
        Friend Shared Function ToText28(ByVal a As Object) As String
            Return CType(a, String)
        End Function

        Friend Shared Function RowValue55(ByVal a As Object,
                                    ByVal b As String) As Object
            Return CType(a, DataRow)(b)
        End Function

        Friend Shared Function ObjectValue26(ByVal a As Object) As Object
            Return a
        End Function

        ''' <summary>
        ''' True for a column holding DBNull.Value and False once the column is given a real value.
        ''' </summary>
        Friend Shared Function IsNullValue26(ByVal a As Object) As Boolean
            Return IsDBNull(a)
        End Function

    End Class


End Class
