' Static helpers that take a form or control typed as plain Object, cast it with DirectCast, and
' then set a form property, resume layout, force a layout pass, or dispose the form. No state is
' kept between calls: each method acts only on the object passed in, so call order is left
' entirely to the caller. The numbered ResumeLayout and PerformLayout helpers all have identical
' bodies and differ only by name. None of them calls SuspendLayout, so any matching SuspendLayout
' has to be issued by the caller before the ResumeLayout helper runs. DisposeForm passes the
' form's asz field to ajod when disposing is True and the field is set, and it calls akke in a
' Finally block so that call runs even if the first step throws.
Imports System.Windows.Forms
Imports C1.Win.C1FlexGrid
Imports C1.C1Excel
Imports PeaksCommon64
Imports Peaks.Calendar7.Peaks_Calendar
Imports C1.Win.C1Command
Imports C1.Win.C1SuperTooltip
Imports ValdaVik.C1ThemeController


Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

    Partial Friend Class CallHelpers

        ''' <summary>
        ''' Casts target to Form before setting StartPosition, so passing a plain Control throws
        ''' InvalidCastException, and passing Nothing fails with NullReferenceException when the
        ''' property is set. StartPosition is read when the form is first shown, so a value set
        ''' after that has no effect on where the form already appeared.
        ''' </summary>
        Friend Shared Sub SetStartPosition(ByVal target As Object, ByVal value As System.Windows.Forms.FormStartPosition)
            DirectCast(target, System.Windows.Forms.Form).StartPosition = value
        End Sub

        ''' <summary>
        ''' For a Form, Text is the caption shown in the title bar. The cast is to Form rather than
        ''' Control, so a child control can't be passed here, even though Control also has a Text
        ''' property.
        ''' </summary>
        Friend Shared Sub SetText(ByVal target As Object, ByVal value As String)
            DirectCast(target, System.Windows.Forms.Form).Text = value
        End Sub

        ''' <summary>
        ''' The cast is only to Control, so any form or child control is accepted. A value of True
        ''' asks WinForms to carry out any layout requests that built up while layout was suspended.
        ''' A value of False lifts the suspension but leaves layout to a later pass, such as the one
        ''' PerformLayout1 forces.
        ''' </summary>
        Friend Shared Sub ResumeLayout1(ByVal target As Object, ByVal value As Boolean)
            DirectCast(target, System.Windows.Forms.Control).ResumeLayout(value)
        End Sub

        ''' <summary>
        ''' Forces an immediate layout pass on target and its children. It is typically called after
        ''' the paired ResumeLayout was given False, so the control is laid out once after the batch
        ''' of property changes rather than once per change.
        ''' </summary>
        Friend Shared Sub PerformLayout1(ByVal target As Object)
            DirectCast(target, System.Windows.Forms.Control).PerformLayout()
        End Sub

        ''' <summary>
        ''' This and each later ResumeLayoutN repeat the body of ResumeLayout1 exactly. Changing how
        ''' one of them behaves means editing it alone, because none of them calls another.
        ''' </summary>
        Friend Shared Sub ResumeLayout2(ByVal target As Object, ByVal value As Boolean)
            DirectCast(target, System.Windows.Forms.Control).ResumeLayout(value)
        End Sub

        ''' <summary>
        ''' Like every PerformLayoutN, this has the same body as PerformLayout1 and carries the same
        ''' rule: the cast throws if target is not a Control.
        ''' </summary>
        Friend Shared Sub PerformLayout2(ByVal target As Object)
            DirectCast(target, System.Windows.Forms.Control).PerformLayout()
        End Sub

        Friend Shared Sub ResumeLayout3(ByVal target As Object, ByVal value As Boolean)
            DirectCast(target, System.Windows.Forms.Control).ResumeLayout(value)
        End Sub

        Friend Shared Sub PerformLayout3(ByVal target As Object)
            DirectCast(target, System.Windows.Forms.Control).PerformLayout()
        End Sub

        Friend Shared Sub ResumeLayout4(ByVal target As Object, ByVal value As Boolean)
            DirectCast(target, System.Windows.Forms.Control).ResumeLayout(value)
        End Sub

        Friend Shared Sub PerformLayout4(ByVal target As Object)
            DirectCast(target, System.Windows.Forms.Control).PerformLayout()
        End Sub

        Friend Shared Sub ResumeLayout5(ByVal target As Object, ByVal value As Boolean)
            DirectCast(target, System.Windows.Forms.Control).ResumeLayout(value)
        End Sub

        Friend Shared Sub PerformLayout5(ByVal target As Object)
            DirectCast(target, System.Windows.Forms.Control).PerformLayout()
        End Sub

        Friend Shared Sub ResumeLayout6(ByVal target As Object, ByVal value As Boolean)
            DirectCast(target, System.Windows.Forms.Control).ResumeLayout(value)
        End Sub

        Friend Shared Sub PerformLayout6(ByVal target As Object)
            DirectCast(target, System.Windows.Forms.Control).PerformLayout()
        End Sub

        Friend Shared Sub ResumeLayout7(ByVal target As Object, ByVal value As Boolean)
            DirectCast(target, System.Windows.Forms.Control).ResumeLayout(value)
        End Sub

        Friend Shared Sub PerformLayout7(ByVal target As Object)
            DirectCast(target, System.Windows.Forms.Control).PerformLayout()
        End Sub

        Friend Shared Sub ResumeLayout8(ByVal target As Object, ByVal value As Boolean)
            DirectCast(target, System.Windows.Forms.Control).ResumeLayout(value)
        End Sub

        Friend Shared Sub PerformLayout8(ByVal target As Object)
            DirectCast(target, System.Windows.Forms.Control).PerformLayout()
        End Sub

        Friend Shared Sub ResumeLayout9(ByVal target As Object, ByVal value As Boolean)
            DirectCast(target, System.Windows.Forms.Control).ResumeLayout(value)
        End Sub

        Friend Shared Sub PerformLayout9(ByVal target As Object)
            DirectCast(target, System.Windows.Forms.Control).PerformLayout()
        End Sub

        Friend Shared Sub ResumeLayout10(ByVal target As Object, ByVal value As Boolean)
            DirectCast(target, System.Windows.Forms.Control).ResumeLayout(value)
        End Sub

        Friend Shared Sub PerformLayout10(ByVal target As Object)
            DirectCast(target, System.Windows.Forms.Control).PerformLayout()
        End Sub

        Friend Shared Sub ResumeLayout11(ByVal target As Object, ByVal value As Boolean)
            DirectCast(target, System.Windows.Forms.Control).ResumeLayout(value)
        End Sub

        Friend Shared Sub PerformLayout11(ByVal target As Object)
            DirectCast(target, System.Windows.Forms.Control).PerformLayout()
        End Sub

        Friend Shared Sub ResumeLayout12(ByVal target As Object, ByVal value As Boolean)
            DirectCast(target, System.Windows.Forms.Control).ResumeLayout(value)
        End Sub

        ''' <summary>
        ''' The numeric suffixes match in pairs only up to 26. After that the ResumeLayout and
        ''' PerformLayout counters drift apart, so a shared suffix doesn't show which calls belong
        ''' together.
        ''' </summary>
        Friend Shared Sub PerformLayout12(ByVal target As Object)
            DirectCast(target, System.Windows.Forms.Control).PerformLayout()
        End Sub

        Friend Shared Sub ResumeLayout13(ByVal target As Object, ByVal value As Boolean)
            DirectCast(target, System.Windows.Forms.Control).ResumeLayout(value)
        End Sub

        Friend Shared Sub PerformLayout13(ByVal target As Object)
            DirectCast(target, System.Windows.Forms.Control).PerformLayout()
        End Sub

        Friend Shared Sub ResumeLayout14(ByVal target As Object, ByVal value As Boolean)
            DirectCast(target, System.Windows.Forms.Control).ResumeLayout(value)
        End Sub

        Friend Shared Sub PerformLayout14(ByVal target As Object)
            DirectCast(target, System.Windows.Forms.Control).PerformLayout()
        End Sub

        Friend Shared Sub ResumeLayout15(ByVal target As Object, ByVal value As Boolean)
            DirectCast(target, System.Windows.Forms.Control).ResumeLayout(value)
        End Sub

        Friend Shared Sub PerformLayout15(ByVal target As Object)
            DirectCast(target, System.Windows.Forms.Control).PerformLayout()
        End Sub

        Friend Shared Sub ResumeLayout16(ByVal target As Object, ByVal value As Boolean)
            DirectCast(target, System.Windows.Forms.Control).ResumeLayout(value)
        End Sub

        Friend Shared Sub PerformLayout16(ByVal target As Object)
            DirectCast(target, System.Windows.Forms.Control).PerformLayout()
        End Sub

        Friend Shared Sub ResumeLayout17(ByVal target As Object, ByVal value As Boolean)
            DirectCast(target, System.Windows.Forms.Control).ResumeLayout(value)
        End Sub

        Friend Shared Sub PerformLayout17(ByVal target As Object)
            DirectCast(target, System.Windows.Forms.Control).PerformLayout()
        End Sub

        Friend Shared Sub ResumeLayout18(ByVal target As Object, ByVal value As Boolean)
            DirectCast(target, System.Windows.Forms.Control).ResumeLayout(value)
        End Sub

        Friend Shared Sub PerformLayout18(ByVal target As Object)
            DirectCast(target, System.Windows.Forms.Control).PerformLayout()
        End Sub

        Friend Shared Sub ResumeLayout19(ByVal target As Object, ByVal value As Boolean)
            DirectCast(target, System.Windows.Forms.Control).ResumeLayout(value)
        End Sub

        Friend Shared Sub PerformLayout19(ByVal target As Object)
            DirectCast(target, System.Windows.Forms.Control).PerformLayout()
        End Sub

        Friend Shared Sub ResumeLayout20(ByVal target As Object, ByVal value As Boolean)
            DirectCast(target, System.Windows.Forms.Control).ResumeLayout(value)
        End Sub

        Friend Shared Sub PerformLayout20(ByVal target As Object)
            DirectCast(target, System.Windows.Forms.Control).PerformLayout()
        End Sub

        Friend Shared Sub ResumeLayout21(ByVal target As Object, ByVal value As Boolean)
            DirectCast(target, System.Windows.Forms.Control).ResumeLayout(value)
        End Sub

        Friend Shared Sub PerformLayout21(ByVal target As Object)
            DirectCast(target, System.Windows.Forms.Control).PerformLayout()
        End Sub

        Friend Shared Sub ResumeLayout22(ByVal target As Object, ByVal value As Boolean)
            DirectCast(target, System.Windows.Forms.Control).ResumeLayout(value)
        End Sub

        Friend Shared Sub PerformLayout22(ByVal target As Object)
            DirectCast(target, System.Windows.Forms.Control).PerformLayout()
        End Sub

        Friend Shared Sub ResumeLayout23(ByVal target As Object, ByVal value As Boolean)
            DirectCast(target, System.Windows.Forms.Control).ResumeLayout(value)
        End Sub

        Friend Shared Sub PerformLayout23(ByVal target As Object)
            DirectCast(target, System.Windows.Forms.Control).PerformLayout()
        End Sub

        Friend Shared Sub ResumeLayout24(ByVal target As Object, ByVal value As Boolean)
            DirectCast(target, System.Windows.Forms.Control).ResumeLayout(value)
        End Sub

        Friend Shared Sub PerformLayout24(ByVal target As Object)
            DirectCast(target, System.Windows.Forms.Control).PerformLayout()
        End Sub

        Friend Shared Sub ResumeLayout25(ByVal target As Object, ByVal value As Boolean)
            DirectCast(target, System.Windows.Forms.Control).ResumeLayout(value)
        End Sub

        Friend Shared Sub PerformLayout25(ByVal target As Object)
            DirectCast(target, System.Windows.Forms.Control).PerformLayout()
        End Sub

        Friend Shared Sub ResumeLayout26(ByVal target As Object, ByVal value As Boolean)
            DirectCast(target, System.Windows.Forms.Control).ResumeLayout(value)
        End Sub

        Friend Shared Sub PerformLayout26(ByVal target As Object)
            DirectCast(target, System.Windows.Forms.Control).PerformLayout()
        End Sub

        ''' <summary>
        ''' ResumeLayout27 has no PerformLayout27 next to it. Two ResumeLayout helpers appear in a
        ''' row here, and PerformLayout27 only follows ResumeLayout28.
        ''' </summary>
        Friend Shared Sub ResumeLayout27(ByVal target As Object, ByVal value As Boolean)
            DirectCast(target, System.Windows.Forms.Control).ResumeLayout(value)
        End Sub

        Friend Shared Sub ResumeLayout28(ByVal target As Object, ByVal value As Boolean)
            DirectCast(target, System.Windows.Forms.Control).ResumeLayout(value)
        End Sub

        ''' <summary>
        ''' From here on each PerformLayout number is one lower than the ResumeLayout just before
        ''' it. For example, ResumeLayout29 is followed by PerformLayout28, and ResumeLayout38 by
        ''' PerformLayout37.
        ''' </summary>
        Friend Shared Sub PerformLayout27(ByVal target As Object)
            DirectCast(target, System.Windows.Forms.Control).PerformLayout()
        End Sub

        Friend Shared Sub ResumeLayout29(ByVal target As Object, ByVal value As Boolean)
            DirectCast(target, System.Windows.Forms.Control).ResumeLayout(value)
        End Sub

        Friend Shared Sub PerformLayout28(ByVal target As Object)
            DirectCast(target, System.Windows.Forms.Control).PerformLayout()
        End Sub

        Friend Shared Sub ResumeLayout30(ByVal target As Object, ByVal value As Boolean)
            DirectCast(target, System.Windows.Forms.Control).ResumeLayout(value)
        End Sub

        Friend Shared Sub PerformLayout29(ByVal target As Object)
            DirectCast(target, System.Windows.Forms.Control).PerformLayout()
        End Sub

        Friend Shared Sub ResumeLayout31(ByVal target As Object, ByVal value As Boolean)
            DirectCast(target, System.Windows.Forms.Control).ResumeLayout(value)
        End Sub

        Friend Shared Sub PerformLayout30(ByVal target As Object)
            DirectCast(target, System.Windows.Forms.Control).PerformLayout()
        End Sub

        Friend Shared Sub ResumeLayout32(ByVal target As Object, ByVal value As Boolean)
            DirectCast(target, System.Windows.Forms.Control).ResumeLayout(value)
        End Sub

        Friend Shared Sub PerformLayout31(ByVal target As Object)
            DirectCast(target, System.Windows.Forms.Control).PerformLayout()
        End Sub

        Friend Shared Sub ResumeLayout33(ByVal target As Object, ByVal value As Boolean)
            DirectCast(target, System.Windows.Forms.Control).ResumeLayout(value)
        End Sub

        Friend Shared Sub PerformLayout32(ByVal target As Object)
            DirectCast(target, System.Windows.Forms.Control).PerformLayout()
        End Sub

        Friend Shared Sub ResumeLayout34(ByVal target As Object, ByVal value As Boolean)
            DirectCast(target, System.Windows.Forms.Control).ResumeLayout(value)
        End Sub

        Friend Shared Sub PerformLayout33(ByVal target As Object)
            DirectCast(target, System.Windows.Forms.Control).PerformLayout()
        End Sub

        Friend Shared Sub ResumeLayout35(ByVal target As Object, ByVal value As Boolean)
            DirectCast(target, System.Windows.Forms.Control).ResumeLayout(value)
        End Sub

        Friend Shared Sub PerformLayout34(ByVal target As Object)
            DirectCast(target, System.Windows.Forms.Control).PerformLayout()
        End Sub

        Friend Shared Sub ResumeLayout36(ByVal target As Object, ByVal value As Boolean)
            DirectCast(target, System.Windows.Forms.Control).ResumeLayout(value)
        End Sub

        Friend Shared Sub PerformLayout35(ByVal target As Object)
            DirectCast(target, System.Windows.Forms.Control).PerformLayout()
        End Sub

        Friend Shared Sub ResumeLayout37(ByVal target As Object, ByVal value As Boolean)
            DirectCast(target, System.Windows.Forms.Control).ResumeLayout(value)
        End Sub

        Friend Shared Sub PerformLayout36(ByVal target As Object)
            DirectCast(target, System.Windows.Forms.Control).PerformLayout()
        End Sub

        Friend Shared Sub ResumeLayout38(ByVal target As Object, ByVal value As Boolean)
            DirectCast(target, System.Windows.Forms.Control).ResumeLayout(value)
        End Sub

        Friend Shared Sub PerformLayout37(ByVal target As Object)
            DirectCast(target, System.Windows.Forms.Control).PerformLayout()
        End Sub

        Friend Shared Sub ResumeLayout39(ByVal target As Object, ByVal value As Boolean)
            DirectCast(target, System.Windows.Forms.Control).ResumeLayout(value)
        End Sub

        Friend Shared Sub PerformLayout38(ByVal target As Object)
            DirectCast(target, System.Windows.Forms.Control).PerformLayout()
        End Sub

        ''' <summary>
        ''' ResumeLayout40 and ResumeLayout41 again sit back to back with no PerformLayout between
        ''' them, which widens the gap between the two counters to two.
        ''' </summary>
        Friend Shared Sub ResumeLayout40(ByVal target As Object, ByVal value As Boolean)
            DirectCast(target, System.Windows.Forms.Control).ResumeLayout(value)
        End Sub

        Friend Shared Sub ResumeLayout41(ByVal target As Object, ByVal value As Boolean)
            DirectCast(target, System.Windows.Forms.Control).ResumeLayout(value)
        End Sub

        ''' <summary>
        ''' PerformLayout39 is the last layout helper. At this point there are 41 ResumeLayout
        ''' helpers and 39 PerformLayout helpers, so the counts are not equal.
        ''' </summary>
        Friend Shared Sub PerformLayout39(ByVal target As Object)
            DirectCast(target, System.Windows.Forms.Control).PerformLayout()
        End Sub

        ''' <summary>
        ''' Follows the usual Dispose(disposing) shape: disposing is True for an explicit Dispose
        ''' call and False when called from a finalizer. In the False case, managed fields such as
        ''' asz should not be touched, and AndAlso skips the cast and the field check entirely.
        ''' </summary>
        Friend Shared Sub DisposeForm(ByVal form As Object, ByVal disposing As Boolean)
            ' The Try/Finally makes akke run whatever happens to the asz step. An exception from
            ' the cast or from ajod still propagates, but only after akke has been called.
            Try
                ' The cast to FormMain happens only when disposing is True, because AndAlso
                ' short-circuits. If form is some other type, the cast throws InvalidCastException
                ' inside the Try. For example, with disposing True and asz equal to Nothing, the
                ' condition is False and the method goes straight to akke.
                If disposing AndAlso DirectCast(form, FormMain).asz IsNot Nothing Then
                    ' The form is cast a second time here to read the same asz field it just
                    ' tested. No local variable holds it in between.
                    ajod(DirectCast(form, FormMain).asz)
                End If
            Finally
                ' This runs on every path out of the Try, with the same form and disposing values
                ' the method received, whether or not the asz branch ran or threw.
                akke(form, disposing)
            End Try
        End Sub

    End Class

End Class
