' Brings database tables to an expected content by running SQL text built from fragments returned
' by W.ap and names from W.ad and W.ClsConst. Every routine that takes an SqlCommand uses that one
' command, so they share its connection and any transaction set on it, and each replaces
' CommandText before every execution. AddExam reads a list of names once and calls each of six
' batch builders only when the name that builder uses is missing from that list. The blood
' routines choose between update and insert from scalar checks, and number each new row one past a
' value they query. UpdateBloodExamItem instead opens its own connections and ignores their
' failures.
Imports System.Data.SqlClient
Imports System.Text

Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

#Region " Private:Blood "
    ''' <summary>
    ''' Handles two blood exam master entries in turn. The first (edr, edh, eds, edt) is updated or
    ''' inserted depending on two scalar checks. The second (edx, edo, edy, edz) goes to
    ''' InsertBloodItem, which inserts it only when its own check returns 0.
    ''' </summary>
    Private Sub AddBlood(ByVal _cmd As SqlCommand)

        Try
            Dim Dict As String = ""
            Dim KeyCode As String = ""
            Dim KeyName As String = ""
            Dim DictName As String = ""
            Dim Ln_Num As Integer

            Dict = W.ap.edr()
            KeyCode = W.ap.edh()
            KeyName = W.ap.eds()
            DictName = W.ap.edt()

            ' The first check uses Dict alone. A result above 0 leads to the second check, and 0
            ' or less goes to the insert in the Else branch. CInt throws on a result it cannot
            ' convert.
            _cmd.CommandText = W.ap.bfw() & W.ClsConst.MST_BLOOD_EXAM_ITEM_MASTER & W.ap.eda() & Dict & W.ap.dmc()
            If CInt(_cmd.ExecuteScalar()) > 0 Then
                _cmd.CommandText = W.ap.bfw() & W.ClsConst.MST_BLOOD_EXAM_ITEM_MASTER & W.ap.eda() & Dict & W.ap.edu()

                ' KeyName is written into the existing Dict rows only when both checks return
                ' above 0. If the first check is above 0 and the second is 0, nothing is written
                ' for the first entry.
                If CInt(_cmd.ExecuteScalar()) > 0 Then
                    _cmd.CommandText = W.ap.bgc() & W.ClsConst.MST_BLOOD_EXAM_ITEM_MASTER & W.ap.edv() & KeyName & W.ap.edw() & Dict & W.ap.dmc()
                    _cmd.ExecuteNonQuery()
                End If
            Else
                _cmd.CommandText = W.ap.edc() & W.ClsConst.MST_BLOOD_EXAM_ITEM_MASTER & W.ap.edd()
                ' New rows are numbered one past the scalar value of this query; for example, a
                ' result of 12 gives Ln_Num 13, which goes after the edf fragment.
                Ln_Num = CInt(_cmd.ExecuteScalar()) + 1
                ' The four text values are joined with the dch fragment between them and placed
                ' into the SQL text as they are.
                _cmd.CommandText = W.ap.bcn() & W.ClsConst.MST_BLOOD_EXAM_ITEM_MASTER & W.ap.ede() & Dict & W.ap.dch() & KeyCode & W.ap.dch() & _
                       KeyName & W.ap.dch() & DictName & W.ap.edf() & Ln_Num & W.ap.bct()
                _cmd.ExecuteNonQuery()
            End If
            ' The second entry is reached after either branch finishes, so an error in the first
            ' entry skips it.
            Dict = W.ap.edx()
            KeyCode = W.ap.edo()
            KeyName = W.ap.edy()
            DictName = W.ap.edz()

            InsertBloodItem(_cmd, Dict, KeyCode, KeyName, DictName)

        Catch ex As Exception
            ' Callers receive a plain Exception carrying only the message. The original exception
            ' type, inner exception and stack trace are not kept; the other Catch blocks in this
            ' file that rethrow do the same.
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Passes three blood exam entries to InsertBloodItem in a fixed order. The first two share the
    ''' edh key code. The third uses edo, the same key code as AddBlood's second entry.
    ''' </summary>
    Private Sub AddBloodKey(ByVal _cmd As SqlCommand)
        Try
            Dim Dict As String = ""
            Dim KeyCode As String = ""
            Dim KeyName As String = ""
            Dim DictName As String = ""

            Dict = W.ap.edg()
            KeyCode = W.ap.edh()
            KeyName = W.ap.edi()
            DictName = W.ap.edj()
            InsertBloodItem(_cmd, Dict, KeyCode, KeyName, DictName)

            Dict = W.ap.edk()
            KeyCode = W.ap.edh()
            KeyName = W.ap.edl()
            DictName = W.ap.edm()
            InsertBloodItem(_cmd, Dict, KeyCode, KeyName, DictName)

            Dict = W.ap.edn()
            KeyCode = W.ap.edo()
            KeyName = W.ap.edp()
            DictName = W.ap.edq()
            InsertBloodItem(_cmd, Dict, KeyCode, KeyName, DictName)

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Returns True only when the check built from Dict and KeyName returns 0 and the new row is
    ''' written. Otherwise no statement is sent and False is returned.
    ''' </summary>
    Private Function InsertBloodItem(ByVal _cmd As SqlCommand, ByVal Dict As String, _
                                      ByVal KeyCode As String, ByVal KeyName As String, ByVal DictName As String) As Boolean
        Dim blnRet As Boolean = False
        Try
            Dim Ln_Num As Integer
            _cmd.CommandText = W.ap.bfw() & W.ClsConst.MST_BLOOD_EXAM_ITEM_MASTER & W.ap.eda() & Dict & W.ap.edb() & KeyName & W.ap.dmc()
            If CInt(_cmd.ExecuteScalar()) = 0 Then
                _cmd.CommandText = W.ap.edc() & W.ClsConst.MST_BLOOD_EXAM_ITEM_MASTER & W.ap.edd()
                ' Ln_Num is queried again for each insert, so consecutive calls such as those in
                ' AddBloodKey each get a number from a fresh query.
                Ln_Num = CInt(_cmd.ExecuteScalar()) + 1
                _cmd.CommandText = W.ap.bcn() & W.ClsConst.MST_BLOOD_EXAM_ITEM_MASTER & W.ap.ede() & Dict & W.ap.dch() & KeyCode & W.ap.dch() & _
                       KeyName & W.ap.dch() & DictName & W.ap.edf() & Ln_Num & W.ap.bct()
                _cmd.ExecuteNonQuery()
                blnRet = True
            End If

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

        Return blnRet

    End Function

    ''' <summary>
    ''' Each of the six builders below is skipped when the name it uses (W.ad.ce, a, F, s, cg, V)
    ''' already appears in the list read here.
    ''' </summary>
    Private Sub AddExam(ByVal _cmd As SqlCommand)

        Dim Actions As New List(Of String)
        Try
            ' This statement around W.ad.ca runs here and again at the start of each builder,
            ' before any other SQL in that routine.
            _cmd.CommandText = W.ap.dlt() & W.ad.ca & W.ap.bcv()
            _cmd.ExecuteNonQuery()

            _cmd.CommandText = W.ap.ecy()

            ' The Using block closes the reader before the builders run. They send further
            ' statements on the same command and connection, which cannot be done while this
            ' reader is still open.
            Using aManyRecordsDataReader As SqlDataReader = _cmd.ExecuteReader()
                While aManyRecordsDataReader.Read()
                    ' CStr throws on a DBNull in this column, which ends the setup before any
                    ' builder runs.
                    Actions.Add(CStr(aManyRecordsDataReader.Item(W.ap.ecz())))
                End While
                aManyRecordsDataReader.Dispose()
            End Using
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

        ' These calls are outside the Try. An error in one builder, already rewrapped by that
        ' builder, stops the builders after it.
        If Not Actions.Contains(W.ad.ce) Then
            AddTelegramExam(_cmd)
        End If
        If Not Actions.Contains(W.ad.a) Then
            AddBasicExam(_cmd)
        End If
        If Not Actions.Contains(W.ad.F) Then
            AddHBVExam(_cmd)
        End If
        If Not Actions.Contains(W.ad.s) Then
            AddImmerse(_cmd)
        End If
        If Not Actions.Contains(W.ad.cg) Then
            AddCovid19(_cmd)
        End If
        If Not Actions.Contains(W.ad.V) Then
            AddAutopsyKey(_cmd)
        End If

    End Sub

    ''' <summary>
    ''' Sends one batch in a single ExecuteNonQuery. The batch opens with a statement for W.ad.ce
    ''' that has five fragments, ecm to ecq, between bco and bct. Seven statements follow, each
    ''' starting with bcn and the same name.
    ''' </summary>
    Private Sub AddTelegramExam(ByVal _cmd As SqlCommand)
        Try
            _cmd.CommandText = W.ap.dlt() & W.ad.ca & W.ap.bcv()
            _cmd.ExecuteNonQuery()

            Dim sCmd As New StringBuilder
            sCmd.Append(W.ap.dzk() & W.ad.ce)
            sCmd.Append(W.ap.bco())
            sCmd.Append(W.ap.ecm())
            sCmd.Append(W.ap.ecn())
            sCmd.Append(W.ap.eco())
            sCmd.Append(W.ap.ecp())
            sCmd.Append(W.ap.ecq())
            sCmd.Append(W.ap.bct())
            sCmd.Append(W.ap.bcn() & W.ad.ce & W.ap.ecr())
            sCmd.Append(W.ap.bcn() & W.ad.ce & W.ap.ecs())
            sCmd.Append(W.ap.bcn() & W.ad.ce & W.ap.ect())
            sCmd.Append(W.ap.bcn() & W.ad.ce & W.ap.ecu())
            sCmd.Append(W.ap.bcn() & W.ad.ce & W.ap.ecv())
            sCmd.Append(W.ap.bcn() & W.ad.ce & W.ap.ecw())
            sCmd.Append(W.ap.bcn() & W.ad.ce & W.ap.ecx())

            _cmd.CommandText = sCmd.ToString
            _cmd.ExecuteNonQuery()

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Changes MST_ND only when the lookup for the eby id returns a numeric value. Nothing or
    ''' DBNull from ExecuteScalar fails IsNumeric, and then no further statement runs.
    ''' </summary>
    Private Sub UpdateExamNode(ByVal _cmd As SqlCommand)
        Try
            _cmd.CommandText = W.ap.dlt() & W.ad.ca & W.ap.bcv()
            _cmd.ExecuteNonQuery()

            Dim ndId As String = W.ap.eby()
            _cmd.CommandText = W.ap.dlv() & W.ClsConst.MST_ND & W.ap.dlw() & ndId & W.ap.dlx()
            If IsNumeric(_cmd.ExecuteScalar()) Then
                _cmd.CommandText = W.ap.dly() & W.ClsConst.MST_ND & W.ap.dlz() & ndId & W.ap.ebz()
                _cmd.ExecuteNonQuery()

                ' The second statement reuses ndId with the eca id and a different closing
                ' fragment, and it runs only after the first.
                ndId = W.ap.eca()
                _cmd.CommandText = W.ap.dly() & W.ClsConst.MST_ND & W.ap.dlz() & ndId & W.ap.ecb()
                _cmd.ExecuteNonQuery()

                ' The registry value is kept only if it is one of the seven listed values;
                ' anything else is replaced by W.ap.ece(). That same value is the third argument
                ' of this read and is itself one of the listed values.
                Dim server As String = W.CommonModule.GetRegValue(W.ap.ecc(), W.ap.ecd(), W.ap.ece())

                Select Case server
                    Case W.ap.ecf(), W.ap.ecg(), W.ap.ech(), W.ap.eci(), W.ap.ece(), W.ap.ecj(), W.ap.eck()
                    Case Else
                        server = W.ap.ece()
                End Select

                ' The checked value is placed into the SQL text between ecl and bcv.
                _cmd.CommandText = W.ap.bgc() & W.ClsConst.MST_ND & W.ap.ecl() & server & W.ap.bcv()
                _cmd.ExecuteNonQuery()
            End If

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Optionally runs the ebr statement for the ebq id. It then reads the rows of W.ad.ce and
    ''' sends one new statement per row into that same table.
    ''' </summary>
    Private Sub AddExamRange(ByVal _cmd As SqlCommand)
        Try
            _cmd.CommandText = W.ap.dlt() & W.ad.ca & W.ap.bcv()
            _cmd.ExecuteNonQuery()

            Dim ndId As String = W.ap.ebq()
            _cmd.CommandText = W.ap.dlv() & W.ad.ce & W.ap.dlw() & ndId & W.ap.dlx()
            ' The same IsNumeric rule applies: no number from the lookup means no statement.
            If IsNumeric(_cmd.ExecuteScalar()) Then
                _cmd.CommandText = W.ap.dly() & W.ad.ce & W.ap.dlz() & ndId & W.ap.ebr()
                _cmd.ExecuteNonQuery()
            End If

            Using dt As New DataTable
                _cmd.CommandText = W.ap.bcw() & W.ad.ce & W.ap.bcv()
                ' The whole result is loaded before any insert. This closes the reader before the
                ' command is reused, and the inserts cannot change the rows being looped over.
                dt.Load(_cmd.ExecuteReader)

                ' With more than seven rows, no statement is sent at all. For example, 5 rows give
                ' 5 executions and 8 rows give none.
                If dt.Rows.Count <= 7 Then
                    For i As Integer = 0 To dt.Rows.Count - 1
                        Dim dr As DataRow = dt.Rows(i)
                        Dim sCmd As New StringBuilder
                        sCmd.Append(W.ap.bcn() & W.ad.ce)
                        sCmd.Append(W.ap.ebs())
                        sCmd.Append(W.ap.ebt())
                        sCmd.Append(W.ap.ebu())
                        sCmd.Append(W.ap.ebv())
                        sCmd.Append(W.ap.ebw())
                        sCmd.Append(W.ap.bcq())
                        ' Two integer columns and two string columns from the row go into the
                        ' text, with the strings placed between bel and bcr. CInt or CStr throws
                        ' on DBNull.
                        sCmd.Append(CInt(dr(W.ap.bgw())) & "")
                        sCmd.Append(W.ap.bel() & CStr(dr(W.ap.bgj())) & W.ap.bcr())
                        sCmd.Append(W.ap.bcs() & CInt(dr(W.ap.bgl())))
                        sCmd.Append(W.ap.bel() & CStr(dr(W.ap.bgn())) & W.ap.bcr())
                        sCmd.Append(W.ap.ebx())
                        sCmd.Append(W.ap.bct())

                        _cmd.CommandText = sCmd.ToString
                        _cmd.ExecuteNonQuery()
                    Next
                End If
            End Using

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Builds one batch for W.ad.s. Its third statement after the opening one carries a value read
    ''' from W.ad.R.
    ''' </summary>
    Private Sub AddImmerse(ByVal _cmd As SqlCommand)
        Try
            _cmd.CommandText = W.ap.dlt() & W.ad.ca & W.ap.bcv()
            _cmd.ExecuteNonQuery()

            ' strValue keeps the bgb default unless the W.ad.R query returns something numeric;
            ' for example, 4 becomes "4". Nothing or DBNull keeps the default.
            Dim strValue As String = W.ap.bgb()
            _cmd.CommandText = W.ap.ebh() & W.ad.R & W.ap.bcv()
            Dim RowValue As Object = _cmd.ExecuteScalar()
            If IsNumeric(RowValue) Then
                strValue = CStr(RowValue)
            End If

            Dim sCmd As New StringBuilder
            sCmd.Append(W.ap.dzk() & W.ad.s)
            sCmd.Append(W.ap.bco())
            sCmd.Append(W.ap.ebi())
            sCmd.Append(W.ap.ebj())
            sCmd.Append(W.ap.ebk())
            sCmd.Append(W.ap.ebl())
            sCmd.Append(W.ap.bct())
            sCmd.Append(W.ap.bcn() & W.ad.s & W.ap.ebm())
            sCmd.Append(W.ap.bcn() & W.ad.s & W.ap.ebn())
            ' Only this statement is assembled around strValue and closed with bct.
            sCmd.Append(W.ap.bcn() & W.ad.s & W.ap.ebo() & strValue & W.ap.bct())
            sCmd.Append(W.ap.bcn() & W.ad.s & W.ap.ebp())

            _cmd.CommandText = sCmd.ToString
            _cmd.ExecuteNonQuery()

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Follows the same batch pattern as AddTelegramExam for W.ad.a. Five fragments, eaw to eba,
    ''' sit between bco and bct, followed by six bcn statements.
    ''' </summary>
    Private Sub AddBasicExam(ByVal _cmd As SqlCommand)
        Try
            _cmd.CommandText = W.ap.dlt() & W.ad.ca & W.ap.bcv()
            _cmd.ExecuteNonQuery()

            Dim sCmd As New StringBuilder
            sCmd.Append(W.ap.dzk() & W.ad.a)
            sCmd.Append(W.ap.bco())
            sCmd.Append(W.ap.eaw())
            sCmd.Append(W.ap.eax())
            sCmd.Append(W.ap.eay())
            sCmd.Append(W.ap.eaz())
            sCmd.Append(W.ap.eba())
            sCmd.Append(W.ap.bct())
            sCmd.Append(W.ap.bcn() & W.ad.a & W.ap.ebb())
            sCmd.Append(W.ap.bcn() & W.ad.a & W.ap.ebc())
            sCmd.Append(W.ap.bcn() & W.ad.a & W.ap.ebd())
            sCmd.Append(W.ap.bcn() & W.ad.a & W.ap.ebe())
            sCmd.Append(W.ap.bcn() & W.ad.a & W.ap.ebf())
            sCmd.Append(W.ap.bcn() & W.ad.a & W.ap.ebg())

            _cmd.CommandText = sCmd.ToString
            _cmd.ExecuteNonQuery()

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Follows the same batch pattern for W.ad.F, with ten fragments, dzu to ead, and eighteen bcn
    ''' statements. Each bcn prefix and its fragment are appended separately, which gives the same
    ''' text as joining them.
    ''' </summary>
    Private Sub AddHBVExam(ByVal _cmd As SqlCommand)
        Try
            _cmd.CommandText = W.ap.dlt() & W.ad.ca & W.ap.bcv()
            _cmd.ExecuteNonQuery()

            Dim sCmd As New StringBuilder
            sCmd.Append(W.ap.dzk() & W.ad.F)
            sCmd.Append(W.ap.bco())
            sCmd.Append(W.ap.dzu())
            sCmd.Append(W.ap.dzv())
            sCmd.Append(W.ap.dzw())
            sCmd.Append(W.ap.dzx())
            sCmd.Append(W.ap.dzy())
            sCmd.Append(W.ap.dzz())
            sCmd.Append(W.ap.eaa())
            sCmd.Append(W.ap.eab())
            sCmd.Append(W.ap.eac())
            sCmd.Append(W.ap.ead())
            sCmd.Append(W.ap.bct())
            sCmd.Append(W.ap.bcn() & W.ad.F)
            sCmd.Append(W.ap.eae())
            sCmd.Append(W.ap.bcn() & W.ad.F)
            sCmd.Append(W.ap.eaf())
            sCmd.Append(W.ap.bcn() & W.ad.F)
            sCmd.Append(W.ap.eag())
            sCmd.Append(W.ap.bcn() & W.ad.F)
            sCmd.Append(W.ap.eah())
            sCmd.Append(W.ap.bcn() & W.ad.F)
            sCmd.Append(W.ap.eai())
            sCmd.Append(W.ap.bcn() & W.ad.F)
            sCmd.Append(W.ap.eaj())
            sCmd.Append(W.ap.bcn() & W.ad.F)
            sCmd.Append(W.ap.eak())
            sCmd.Append(W.ap.bcn() & W.ad.F)
            sCmd.Append(W.ap.eal())
            sCmd.Append(W.ap.bcn() & W.ad.F)
            sCmd.Append(W.ap.eam())
            sCmd.Append(W.ap.bcn() & W.ad.F)
            sCmd.Append(W.ap.ean())
            sCmd.Append(W.ap.bcn() & W.ad.F)
            sCmd.Append(W.ap.eao())
            sCmd.Append(W.ap.bcn() & W.ad.F)
            sCmd.Append(W.ap.eap())
            sCmd.Append(W.ap.bcn() & W.ad.F)
            sCmd.Append(W.ap.eaq())
            sCmd.Append(W.ap.bcn() & W.ad.F)
            sCmd.Append(W.ap.ear())
            sCmd.Append(W.ap.bcn() & W.ad.F)
            sCmd.Append(W.ap.eas())
            sCmd.Append(W.ap.bcn() & W.ad.F)
            sCmd.Append(W.ap.eat())
            sCmd.Append(W.ap.bcn() & W.ad.F)
            sCmd.Append(W.ap.eau())
            sCmd.Append(W.ap.bcn() & W.ad.F)
            sCmd.Append(W.ap.eav())

            _cmd.CommandText = sCmd.ToString
            _cmd.ExecuteNonQuery()

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Follows the same batch pattern for W.ad.cg: four fragments, dzo to dzr, then two bcn
    ''' statements.
    ''' </summary>
    Private Sub AddCovid19(ByVal _cmd As SqlCommand)
        Try
            _cmd.CommandText = W.ap.dlt() & W.ad.ca & W.ap.bcv()
            _cmd.ExecuteNonQuery()

            Dim sCmd As New StringBuilder
            sCmd.Append(W.ap.dzk() & W.ad.cg)
            sCmd.Append(W.ap.bco())
            sCmd.Append(W.ap.dzo())
            sCmd.Append(W.ap.dzp())
            sCmd.Append(W.ap.dzq())
            sCmd.Append(W.ap.dzr())
            sCmd.Append(W.ap.bct())
            sCmd.Append(W.ap.bcn() & W.ad.cg & W.ap.dzs())
            sCmd.Append(W.ap.bcn() & W.ad.cg & W.ap.dzt())

            _cmd.CommandText = sCmd.ToString
            _cmd.ExecuteNonQuery()

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Follows the same batch pattern for W.ad.V, with two fragments and a single bcn statement.
    ''' </summary>
    Private Sub AddAutopsyKey(ByVal _cmd As SqlCommand)
        Try
            _cmd.CommandText = W.ap.dlt() & W.ad.ca & W.ap.bcv()
            _cmd.ExecuteNonQuery()

            Dim sCmd As New StringBuilder
            sCmd.Append(W.ap.dzk() & W.ad.V)
            sCmd.Append(W.ap.bco())
            sCmd.Append(W.ap.dzl())
            sCmd.Append(W.ap.dzm())
            sCmd.Append(W.ap.bct())
            sCmd.Append(W.ap.bcn() & W.ad.V & W.ap.dzn())

            _cmd.CommandText = sCmd.ToString
            _cmd.ExecuteNonQuery()

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

#End Region

#Region " Private:BloodExamItem "
    Private Sub CheckBloodExamItem()
        UpdateBloodExamItem()
    End Sub

    ''' <summary>
    ''' Only the first row of each query is checked. These updates use their own connections from
    ''' W.ClsConst.CONN_STR_1, not the command the Add methods share.
    ''' </summary>
    Private Sub UpdateBloodExamItem()
        Dim dt As New DataTable
        ' Fill opens and closes the connection by itself. It is outside any Try, so a failed read
        ' here reaches the caller, unlike the updates below.
        Dim daItem As New SqlDataAdapter(W.ap.bcw() & W.ClsConst.MST_BLOOD_EXAM_ITEM & W.ap.dzb(), W.ClsConst.CONN_STR_1)
        daItem.Fill(dt)
        If dt.Rows.Count > 0 Then
            Dim dr As DataRow = dt.Rows(0)
            Dim strValue1 As String = CStr(dr(W.ap.cpz()))
            Dim strValue2 As String = CStr(dr(W.ap.cpw()))
            ' The two column checks are independent: neither, one or both updates may run, in this
            ' order.
            If strValue1 = W.ap.dzc() Then
                Try
                    Using cn As New SqlConnection(W.ClsConst.CONN_STR_1)
                        cn.Open()
                        ' The empty Catch blocks swallow errors from Open and ExecuteNonQuery, so
                        ' the method goes on to the next check after a failed update.
                        Try
                            Dim sql As String = W.ap.bgc() & W.ClsConst.MST_BLOOD_EXAM_ITEM & W.ap.dzd()
                            Dim cmd As New SqlCommand(sql, cn)
                            cmd.ExecuteNonQuery()
                        Catch ex As Exception
                        Finally
                            cn.Close()
                        End Try
                    End Using
                Catch ex As Exception
                End Try
            End If
            If strValue2 = W.ap.dze() Then
                Try
                    Using cn As New SqlConnection(W.ClsConst.CONN_STR_1)
                        cn.Open()
                        Try
                            Dim sql As String = W.ap.bgc() & W.ClsConst.MST_BLOOD_EXAM_ITEM & W.ap.dzf()
                            Dim cmd As New SqlCommand(sql, cn)
                            cmd.ExecuteNonQuery()
                        Catch ex As Exception
                        Finally
                            cn.Close()
                        End Try
                    End Using
                Catch ex As Exception
                End Try
            End If
        End If

        dt = New DataTable
        ' The master table is read into a new DataTable. Its dzh value is compared against the
        ' same dzc fragment used for the item table, and a match runs the dzj update.
        Dim daMaster As New SqlDataAdapter(W.ap.bcw() & W.ClsConst.MST_BLOOD_EXAM_ITEM_MASTER & W.ap.dzg(), W.ClsConst.CONN_STR_1)
        daMaster.Fill(dt)
        If dt.Rows.Count > 0 Then
            Dim drMaster As DataRow = dt.Rows(0)
            Dim strMasterValue1 As String = CStr(drMaster(W.ap.dzh()))
            Dim strMasterValue2 As String = CStr(drMaster(W.ap.dzi()))
            If strMasterValue1 = W.ap.dzc() Then
                Try
                    Using cn As New SqlConnection(W.ClsConst.CONN_STR_1)
                        cn.Open()
                        Try
                            Dim sql As String = W.ap.bgc() & W.ClsConst.MST_BLOOD_EXAM_ITEM_MASTER & W.ap.dzj()
                            Dim cmd As New SqlCommand(sql, cn)
                            cmd.ExecuteNonQuery()
                        Catch ex As Exception
                        Finally
                            cn.Close()
                        End Try
                    End Using
                Catch ex As Exception
                End Try
            End If
        End If
    End Sub
#End Region

End Class
