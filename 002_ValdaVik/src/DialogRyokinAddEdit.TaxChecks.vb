' Keeps two warning labels in step with a group of checkboxes. lbl_warn_ins shows when any of
' cbx_ins1–5 is checked while cbx_tax is clear. lbl_warn_sales shows when cbx_tax or any cbx_ins
' box is checked while cbx_sales is clear. The three CheckedChanged handlers update the labels
' from the sender's new state, and validate_ recomputes the first rule.
Option Explicit On

Imports System.Data.Common
Imports ValdaVik.PCKDBDataSet

Partial Public Class DialogRyokinAddEdit
    Inherits System.Windows.Forms.Form

#Region "'Types"
#End Region

#Region "'Constants"
#End Region

#Region "'Fields / Properties"

#End Region

#Region "'Methods"

    ''' <summary>
    ''' Returns False only when cbx_tax is clear and at least one cbx_ins box is checked, and sets
    ''' lbl_warn_ins as a side effect.
    ''' </summary>
    Private Function validate_() As Boolean

        ' 課税売上高以外にだけチェックした場合は警告表示
        Dim ret As Boolean
        If cbx_tax.Checked = False Then
            If cbx_ins1.Checked = True OrElse cbx_ins2.Checked = True OrElse _
                cbx_ins3.Checked = True OrElse _
                cbx_ins4.Checked = True OrElse cbx_ins5.Checked = True Then
                ret = False
            Else
                ret = True
            End If
        Else
            ret = True
        End If

        ' For example, cbx_tax clear and cbx_ins3 checked gives ret False, so the label is shown.
        lbl_warn_ins.Visible = Not ret

        Return ret

    End Function

    Private Sub cbx_sales_tax_Click(sender As System.Object, e As System.EventArgs) Handles cbx_tax.CheckedChanged

        ' Checking cbx_tax always hides the ins warning, since that warning needs cbx_tax clear.
        If CType(sender, CheckBox).Checked Then
            lbl_warn_sales.Visible = Not cbx_sales.Checked
            lbl_warn_ins.Visible = False
        Else
            lbl_warn_sales.Visible = Not cbx_sales.Checked AndAlso (cbx_tax.Checked OrElse cbx_ins1.Checked OrElse cbx_ins2.Checked OrElse _
                                                                 cbx_ins3.Checked OrElse cbx_ins4.Checked OrElse cbx_ins5.Checked)
            lbl_warn_ins.Visible = cbx_tax.Checked OrElse _
                                   cbx_ins1.Checked OrElse cbx_ins2.Checked OrElse cbx_ins3.Checked OrElse cbx_ins4.Checked OrElse cbx_ins5.Checked
        End If

    End Sub

    Private Sub cbx_sales_Click(sender As System.Object, e As System.EventArgs) Handles cbx_sales.CheckedChanged

        ' Checking cbx_sales always hides its warning; otherwise the warning shows if any other
        ' box is checked.
        If CType(sender, CheckBox).Checked Then
            lbl_warn_sales.Visible = False
        ElseIf cbx_tax.Checked OrElse cbx_tax.Checked OrElse cbx_ins1.Checked OrElse cbx_ins2.Checked OrElse _
               cbx_ins3.Checked OrElse cbx_ins4.Checked OrElse cbx_ins5.Checked Then
            lbl_warn_sales.Visible = True
        Else
            lbl_warn_sales.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' One handler serves all five boxes, and the sales warning is rebuilt from every box on each
    ''' change.
    ''' </summary>
    Private Sub cbx_ins_Click(sender As System.Object, e As System.EventArgs) Handles cbx_ins1.CheckedChanged, cbx_ins2.CheckedChanged, cbx_ins3.CheckedChanged, cbx_ins4.CheckedChanged, cbx_ins5.CheckedChanged

        lbl_warn_sales.Visible = Not cbx_sales.Checked AndAlso (cbx_tax.Checked OrElse cbx_ins1.Checked OrElse cbx_ins2.Checked OrElse cbx_ins3.Checked OrElse _
                                                             cbx_ins4.Checked OrElse cbx_ins5.Checked)

        ' A just-checked box guarantees one is checked, so only cbx_tax decides; after an uncheck
        ' the remaining boxes must be scanned.
        If CType(sender, CheckBox).Checked Then
            lbl_warn_ins.Visible = Not cbx_tax.Checked
        Else
            lbl_warn_ins.Visible = Not cbx_tax.Checked AndAlso _
                                   (cbx_ins1.Checked OrElse cbx_ins2.Checked OrElse cbx_ins3.Checked OrElse cbx_ins4.Checked OrElse cbx_ins5.Checked)
        End If

    End Sub

#End Region

#Region "'Events"

#End Region

End Class
