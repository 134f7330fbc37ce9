' Lets the user open a modal DialogSpecDiagList for one of two diagnosis types, chosen by which
' button is clicked. After the dialog closes with OK, a notice is shown that carries the clicked
' button's text.
Option Strict On

Public Class FormSpecDiagnosis
    ''' <summary>
    ''' Passed to the DialogSpecDiagList constructor to choose which diagnosis type the list dialog
    ''' works on.
    ''' </summary>
    Public Enum DIAG_TYPE
        General
        Anicom
    End Enum
    Private Sub FormSpecDiagnosis_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Activated

    End Sub
    Private Sub FormSpecDiagnosis_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub

    Private Sub FormSpecDiagnosis_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        Me.btn_dummy.Focus() 'to avoid auto focus
    End Sub

    Private Sub btn_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_close.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The notice is erased before the dialog opens, so a cancelled dialog leaves no notice from an
    ''' earlier run on screen.
    ''' </summary>
    Private Sub btn_general_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_general.Click
        CommonModule.EraseNotice()
        If (New DialogSpecDiagList(FormSpecDiagnosis.DIAG_TYPE.General)).ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            CommonModule.ShowNotice(Me.btn_general.Text, Me)
        End If
    End Sub

    Private Sub btn_anicom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_anicom.Click
        CommonModule.EraseNotice()
        ' Works the same as the General button, but passes Anicom and labels the notice with this
        ' button's caption.
        If (New DialogSpecDiagList(FormSpecDiagnosis.DIAG_TYPE.Anicom)).ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            CommonModule.ShowNotice(Me.btn_anicom.Text, Me)
        End If
    End Sub
End Class
