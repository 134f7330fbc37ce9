' Provides stateless shared helpers in the nested class ҹ, each taking its target as Object,
' casting it to a DataRow, DataTable, TextBox, ComboBox or Form, and making one library call on
' it. The helpers read and set control text, read and write row columns, convert and compare
' strings, build strings by concatenation, filter tables, resolve and test file paths, start
' processes and show message boxes. A wrong object type fails at the CType cast with
' InvalidCastException, not at the caller. Because ҹ holds no fields, call order matters only in
' the disposal helper at the end, where the cleanup for xu runs before the final Ћ call.
Partial Public Class DialogKensaItemAddEdit
    Inherits System.Windows.Forms.Form

    Partial Friend Class ҹ

        ''' <summary>
        ''' Stores value in the named column of row; ssb through sso have this same body. An unknown
        ''' column name throws ArgumentException, as does a value that cannot be converted to the
        ''' column's DataType.
        ''' </summary>
        Friend Shared Sub ssa(ByVal row As Object, ByVal column As String, ByVal value As Object)
            CType(row, System.Data.DataRow).Item(column) = value
        End Sub

        ''' <summary>
        ''' Returns the box's current Text; rpf through rpu read in exactly the same way, so they
        ''' give identical results for the same box.
        ''' </summary>
        Friend Shared Function rpe(ByVal textBox As Object) As String
            Return CType(textBox, System.Windows.Forms.TextBox).Text
        End Function

        Friend Shared Sub ssb(ByVal row As Object, ByVal column As String, ByVal value As Object)
            CType(row, System.Data.DataRow).Item(column) = value
        End Sub

        Friend Shared Function rpf(ByVal textBox As Object) As String
            Return CType(textBox, System.Windows.Forms.TextBox).Text
        End Function

        Friend Shared Sub ssc(ByVal row As Object, ByVal column As String, ByVal value As Object)
            CType(row, System.Data.DataRow).Item(column) = value
        End Sub

        Friend Shared Function rpg(ByVal textBox As Object) As String
            Return CType(textBox, System.Windows.Forms.TextBox).Text
        End Function

        Friend Shared Sub ssd(ByVal row As Object, ByVal column As String, ByVal value As Object)
            CType(row, System.Data.DataRow).Item(column) = value
        End Sub

        Friend Shared Function rph(ByVal textBox As Object) As String
            Return CType(textBox, System.Windows.Forms.TextBox).Text
        End Function

        Friend Shared Sub sse(ByVal row As Object, ByVal column As String, ByVal value As Object)
            CType(row, System.Data.DataRow).Item(column) = value
        End Sub

        Friend Shared Function rpi(ByVal textBox As Object) As String
            Return CType(textBox, System.Windows.Forms.TextBox).Text
        End Function

        Friend Shared Sub ssf(ByVal row As Object, ByVal column As String, ByVal value As Object)
            CType(row, System.Data.DataRow).Item(column) = value
        End Sub

        Friend Shared Function rpj(ByVal textBox As Object) As String
            Return CType(textBox, System.Windows.Forms.TextBox).Text
        End Function

        Friend Shared Sub ssg(ByVal row As Object, ByVal column As String, ByVal value As Object)
            CType(row, System.Data.DataRow).Item(column) = value
        End Sub

        Friend Shared Function rpk(ByVal textBox As Object) As String
            Return CType(textBox, System.Windows.Forms.TextBox).Text
        End Function

        Friend Shared Sub ssh(ByVal row As Object, ByVal column As String, ByVal value As Object)
            CType(row, System.Data.DataRow).Item(column) = value
        End Sub

        Friend Shared Function rpl(ByVal textBox As Object) As String
            Return CType(textBox, System.Windows.Forms.TextBox).Text
        End Function

        Friend Shared Sub ssi(ByVal row As Object, ByVal column As String, ByVal value As Object)
            CType(row, System.Data.DataRow).Item(column) = value
        End Sub

        Friend Shared Function rpm(ByVal textBox As Object) As String
            Return CType(textBox, System.Windows.Forms.TextBox).Text
        End Function

        Friend Shared Sub ssj(ByVal row As Object, ByVal column As String, ByVal value As Object)
            CType(row, System.Data.DataRow).Item(column) = value
        End Sub

        Friend Shared Function rpn(ByVal textBox As Object) As String
            Return CType(textBox, System.Windows.Forms.TextBox).Text
        End Function

        Friend Shared Sub ssk(ByVal row As Object, ByVal column As String, ByVal value As Object)
            CType(row, System.Data.DataRow).Item(column) = value
        End Sub

        Friend Shared Function rpo(ByVal textBox As Object) As String
            Return CType(textBox, System.Windows.Forms.TextBox).Text
        End Function

        Friend Shared Sub ssl(ByVal row As Object, ByVal column As String, ByVal value As Object)
            CType(row, System.Data.DataRow).Item(column) = value
        End Sub

        Friend Shared Function rpp(ByVal textBox As Object) As String
            Return CType(textBox, System.Windows.Forms.TextBox).Text
        End Function

        Friend Shared Sub ssm(ByVal row As Object, ByVal column As String, ByVal value As Object)
            CType(row, System.Data.DataRow).Item(column) = value
        End Sub

        Friend Shared Function rpq(ByVal textBox As Object) As String
            Return CType(textBox, System.Windows.Forms.TextBox).Text
        End Function

        Friend Shared Sub ssn(ByVal row As Object, ByVal column As String, ByVal value As Object)
            CType(row, System.Data.DataRow).Item(column) = value
        End Sub

        Friend Shared Function rpr(ByVal textBox As Object) As String
            Return CType(textBox, System.Windows.Forms.TextBox).Text
        End Function

        Friend Shared Sub sso(ByVal row As Object, ByVal column As String, ByVal value As Object)
            CType(row, System.Data.DataRow).Item(column) = value
        End Sub

        ''' <summary>
        ''' Shows form modally over owner and blocks until it closes. The result is the DialogResult
        ''' the form or one of its buttons set before closing, such as OK or Cancel.
        ''' </summary>
        Friend Shared Function Ћ(ByVal form As Object, ByVal owner As System.Windows.Forms.IWin32Window) As System.Windows.Forms.DialogResult
            Return CType(form, System.Windows.Forms.Form).ShowDialog(owner)
        End Function

        ''' <summary>
        ''' Replacing Text raises the box's TextChanged event, so any handler attached to it runs
        ''' during this call; sgg and sgh behave the same.
        ''' </summary>
        Friend Shared Sub sge(ByVal textBox As Object, ByVal text As String)
            CType(textBox, System.Windows.Forms.TextBox).Text = text
        End Sub

        ''' <summary>
        ''' On a ComboBox, setting Text affects the edit portion or the matching item, depending on
        ''' the box's DropDownStyle.
        ''' </summary>
        Friend Shared Sub sgf(ByVal comboBox As Object, ByVal text As String)
            CType(comboBox, System.Windows.Forms.ComboBox).Text = text
        End Sub

        Friend Shared Sub sgg(ByVal textBox As Object, ByVal text As String)
            CType(textBox, System.Windows.Forms.TextBox).Text = text
        End Sub

        Friend Shared Sub sgh(ByVal textBox As Object, ByVal text As String)
            CType(textBox, System.Windows.Forms.TextBox).Text = text
        End Sub

        Friend Shared Function rps(ByVal textBox As Object) As String
            Return CType(textBox, System.Windows.Forms.TextBox).Text
        End Function

        ''' <summary>
        ''' Returns the raw column value as Object; an empty field comes back as DBNull.Value, not
        ''' Nothing, which matters when the result goes to rpt or rpv.
        ''' </summary>
        Friend Shared Function sgi(ByVal row As Object, ByVal column As String) As Object
            Return CType(row, System.Data.DataRow).Item(column)
        End Function

        ''' <summary>
        ''' CStr applies VB conversion rules: Nothing converts to Nothing, while DBNull.Value throws
        ''' InvalidCastException, so a null column read through sgi fails here.
        ''' </summary>
        Friend Shared Function rpt(ByVal value As Object) As String
            Return CStr(value)
        End Function

        ''' <summary>
        ''' StrComp returns -1, 0 or 1. With textCompare True, "abc" and "ABC" compare as 0; with
        ''' False the comparison is binary, and 'a' (97) is above 'A' (65), so the result is 1.
        ''' Nothing is treated as an empty string; srk and srl match this body.
        ''' </summary>
        Friend Shared Function srj(ByVal left As String, ByVal right As String, ByVal textCompare As Boolean) As Integer
            Return StrComp(left, right, If(textCompare, CompareMethod.Text, CompareMethod.Binary))
        End Function

        Friend Shared Function srk(ByVal left As String, ByVal right As String, ByVal textCompare As Boolean) As Integer
            Return StrComp(left, right, If(textCompare, CompareMethod.Text, CompareMethod.Binary))
        End Function

        ''' <summary>
        ''' Joins the three parts in order, with &amp; treating Nothing as empty text. For example,
        ''' srd("Code = '", "A1", "'") yields "Code = 'A1'", the form of expression DataTable.Select
        ''' accepts.
        ''' </summary>
        Friend Shared Function srd(ByVal first As String, ByVal second As String, ByVal third As String) As String
            Return first & second & third
        End Function

        ''' <summary>
        ''' Select returns every row whose values satisfy the filter expression, or an empty array
        ''' when none match. A malformed expression throws instead of returning rows.
        ''' </summary>
        Friend Shared Function sgj(ByVal table As Object, ByVal filter As String) As System.Data.DataRow()
            Return CType(table, System.Data.DataTable).Select(filter)
        End Function

        Friend Shared Function rpu(ByVal textBox As Object) As String
            Return CType(textBox, System.Windows.Forms.TextBox).Text
        End Function

        Friend Shared Function sgk(ByVal row As Object, ByVal column As String) As Object
            Return CType(row, System.Data.DataRow).Item(column)
        End Function

        Friend Shared Function rpv(ByVal value As Object) As String
            Return CStr(value)
        End Function

        Friend Shared Function srl(ByVal left As String, ByVal right As String, ByVal textCompare As Boolean) As Integer
            Return StrComp(left, right, If(textCompare, CompareMethod.Text, CompareMethod.Binary))
        End Function

        Friend Shared Function sre(ByVal first As String, ByVal second As String, ByVal third As String) As String
            Return first & second & third
        End Function

        Friend Shared Function sgl(ByVal table As Object, ByVal filter As String) As System.Data.DataRow()
            Return CType(table, System.Data.DataTable).Select(filter)
        End Function

        ''' <summary>
        ''' Two-part counterpart of srd; the same rule for Nothing applies.
        ''' </summary>
        Friend Shared Function sqg(ByVal first As String, ByVal second As String) As String
            Return first & second
        End Function

        ''' <summary>
        ''' Resolves a relative path against the process's current directory. For example,
        ''' "docs\a.pdf" with a current directory of C:\app becomes C:\app\docs\a.pdf; the file need
        ''' not exist.
        ''' </summary>
        Friend Shared Function Ћ(ByVal path As String) As String
            Return System.IO.Path.GetFullPath(path)
        End Function

        ''' <summary>
        ''' File.Exists returns False instead of throwing when the path is Nothing, malformed,
        ''' missing or not accessible, so False alone does not say which case occurred.
        ''' </summary>
        Friend Shared Function ssq(ByVal path As String) As Boolean
            Return System.IO.File.Exists(path)
        End Function

        Friend Shared Function srf(ByVal first As String, ByVal second As String, ByVal third As String) As String
            Return first & second & third
        End Function

        ''' <summary>
        ''' Blocks until the user closes the box and returns the button pressed. For example, with
        ''' YesNo buttons the result is Yes or No.
        ''' </summary>
        Friend Shared Function srm(ByVal text As String, ByVal caption As String, ByVal buttons As System.Windows.Forms.MessageBoxButtons, ByVal icon As System.Windows.Forms.MessageBoxIcon) As System.Windows.Forms.DialogResult
            Return System.Windows.Forms.MessageBox.Show(text, caption, buttons, icon)
        End Function

        ''' <summary>
        ''' Process.Start can return Nothing when no new process is started, so callers should not
        ''' assume an object comes back. A missing file or missing association throws.
        ''' </summary>
        Friend Shared Function ssr(ByVal fileName As String) As System.Diagnostics.Process
            Return System.Diagnostics.Process.Start(fileName)
        End Function

        ''' <summary>
        ''' Disposal helper called with the dialog and the disposing flag. It releases xu only on an
        ''' explicit dispose, then always hands off to the two-argument Ћ.
        ''' </summary>
        Friend Shared Sub rsf(ByVal dialog As Object, ByVal disposing As Boolean)
            Try
                ' When disposing is False, xu is left untouched and control goes straight to the
                ' Finally block.
                If disposing Then
                    ' The Is Nothing test skips the call when xu was never assigned, so disposing
                    ' a dialog that never set xu does not fail here.
                    If Not CType(dialog, DialogKensaItemAddEdit).xu Is Nothing Then
                        Ћ(CObj(CType(dialog, DialogKensaItemAddEdit).xu))
                    End If
                End If
            Finally
                Ћ(dialog, disposing)
            End Try
        End Sub

    End Class

End Class
