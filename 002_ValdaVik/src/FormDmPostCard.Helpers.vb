Imports System.Drawing.Imaging

Partial Public Class FormDmPostCard
    Inherits System.Windows.Forms.Form

#Region "method"
    ''' <summary>
    ''' DisposeBase gives DisposeHelper, a nested class, a way to reach the Form base class's
    ''' Dispose. The nested class cannot write MyBase for its outer instance, so it calls this
    ''' private method on the form instead.
    ''' </summary>
    Private Sub DisposeBase(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub
#End Region

    ''' <summary>
    ''' DisposeForm frees the designer components and then the form itself. The base Dispose sits in
    ''' Finally, so even if components.Dispose throws, the form still releases its controls and
    ''' handle before the exception propagates.
    ''' </summary>
    Private NotInheritable Class DisposeHelper
        Friend Shared Sub DisposeForm(ByVal form As FormDmPostCard, ByVal disposing As Boolean)
            Try
                ' AndAlso short-circuits: when disposing is False, components is never touched,
                ' and when it is Nothing it is skipped.
                If disposing AndAlso form.components IsNot Nothing Then
                    form.components.Dispose()
                End If
            Finally
                form.DisposeBase(disposing)
            End Try
        End Sub
    End Class

    ' 共通処理 (W.CommonModule)
    Private NotInheritable Class Common
        Inherits Global.W.CommonModule

        ''' <summary>
        ''' CreateBarcodeImage passes its three strings unchanged to CustBarCode.GetCustBarCode and
        ''' returns that image as is. Validation and drawing happen there, not here.
        ''' </summary>
        Friend Shared Function CreateBarcodeImage(ByVal code As String, ByVal addr As String, ByVal extra As String) As Image
            Return CustBarCode.GetCustBarCode(code, addr, extra)
        End Function

        ''' <summary>
        ''' Control_KeyPress has the KeyPress handler signature, so it can be wired to controls'
        ''' KeyPress events. It hands each event, sender included, to W.CommonModule.txt_KeyPress,
        ''' which decides whether the key is handled.
        ''' </summary>
        Friend Shared Sub Control_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs)
            Global.W.CommonModule.txt_KeyPress(sender, e)
        End Sub
    End Class

    ' 文字列リソース (W.ap) と、メッセージ・連結の呼び出し
    Private NotInheritable Class ap
        ''' <summary>
        ''' The Show overloads wrap MessageBox.Show. The one-argument form shows the text with no
        ''' caption and only an OK button. The four-argument form passes caption, buttons and icon
        ''' through. Both return the button the user pressed as a DialogResult.
        ''' </summary>
        Friend Shared Function Show(ByVal text As String) As DialogResult
            Return MessageBox.Show(text)
        End Function
        Friend Shared Function Show(ByVal text As String, ByVal caption As String, ByVal buttons As MessageBoxButtons, ByVal icon As MessageBoxIcon) As DialogResult
            Return MessageBox.Show(text, caption, buttons, icon)
        End Function
        ''' <summary>
        ''' Concat joins with VB's &amp; operator, which turns Nothing into an empty string, so
        ''' Concat("a", Nothing) gives "a" rather than throwing.
        ''' </summary>
        Friend Shared Function Concat(ByVal a As String, ByVal b As String) As String
            Return a & b
        End Function
        Friend Shared Function Concat(ByVal a As String, ByVal b As String, ByVal c As String) As String
            Return a & b & c
        End Function
        ''' <summary>
        ''' Each property below forwards to the same-named member of W.ap on every read and stores
        ''' nothing, so callers see whatever W.ap returns at that moment.
        ''' </summary>
        Friend Shared ReadOnly Property bck() As String
            Get
                Return Global.W.ap.bck()
            End Get
        End Property
        Friend Shared ReadOnly Property bcr() As String
            Get
                Return Global.W.ap.bcr()
            End Get
        End Property
        Friend Shared ReadOnly Property bcv() As String
            Get
                Return Global.W.ap.bcv()
            End Get
        End Property
        Friend Shared ReadOnly Property bgc() As String
            Get
                Return Global.W.ap.bgc()
            End Get
        End Property
        Friend Shared ReadOnly Property ciz() As String
            Get
                Return Global.W.ap.ciz()
            End Get
        End Property
        Friend Shared ReadOnly Property dwy() As String
            Get
                Return Global.W.ap.dwy()
            End Get
        End Property
        Friend Shared ReadOnly Property dys() As String
            Get
                Return Global.W.ap.dys()
            End Get
        End Property
        Friend Shared ReadOnly Property exz() As String
            Get
                Return Global.W.ap.exz()
            End Get
        End Property
        Friend Shared ReadOnly Property fyw() As String
            Get
                Return Global.W.ap.fyw()
            End Get
        End Property
        Friend Shared ReadOnly Property fyx() As String
            Get
                Return Global.W.ap.fyx()
            End Get
        End Property
        Friend Shared ReadOnly Property fyy() As String
            Get
                Return Global.W.ap.fyy()
            End Get
        End Property
        Friend Shared ReadOnly Property fyz() As String
            Get
                Return Global.W.ap.fyz()
            End Get
        End Property
        Friend Shared ReadOnly Property fza() As String
            Get
                Return Global.W.ap.fza()
            End Get
        End Property
        Friend Shared ReadOnly Property fzh() As String
            Get
                Return Global.W.ap.fzh()
            End Get
        End Property
        Friend Shared ReadOnly Property hln() As String
            Get
                Return Global.W.ap.hln()
            End Get
        End Property
        ''' <summary>
        ''' Inside FormDmPostCard, the name ap resolves to this nested class, not W.ap. A W.ap
        ''' member that has no matching property here cannot be reached as ap.x from the form's
        ''' code. The list is kept in alphabetical order.
        ''' </summary>
        Friend Shared ReadOnly Property iar() As String
            Get
                Return Global.W.ap.iar()
            End Get
        End Property
        Friend Shared ReadOnly Property ias() As String
            Get
                Return Global.W.ap.ias()
            End Get
        End Property
        Friend Shared ReadOnly Property iat() As String
            Get
                Return Global.W.ap.iat()
            End Get
        End Property
        Friend Shared ReadOnly Property iau() As String
            Get
                Return Global.W.ap.iau()
            End Get
        End Property
        Friend Shared ReadOnly Property iav() As String
            Get
                Return Global.W.ap.iav()
            End Get
        End Property
        Friend Shared ReadOnly Property iaw() As String
            Get
                Return Global.W.ap.iaw()
            End Get
        End Property
        Friend Shared ReadOnly Property iax() As String
            Get
                Return Global.W.ap.iax()
            End Get
        End Property
        Friend Shared ReadOnly Property iay() As String
            Get
                Return Global.W.ap.iay()
            End Get
        End Property
        Friend Shared ReadOnly Property iaz() As String
            Get
                Return Global.W.ap.iaz()
            End Get
        End Property
        Friend Shared ReadOnly Property iba() As String
            Get
                Return Global.W.ap.iba()
            End Get
        End Property
        Friend Shared ReadOnly Property ibb() As String
            Get
                Return Global.W.ap.ibb()
            End Get
        End Property
        Friend Shared ReadOnly Property ibc() As String
            Get
                Return Global.W.ap.ibc()
            End Get
        End Property
        Friend Shared ReadOnly Property ibd() As String
            Get
                Return Global.W.ap.ibd()
            End Get
        End Property
        Friend Shared ReadOnly Property ibe() As String
            Get
                Return Global.W.ap.ibe()
            End Get
        End Property
        Friend Shared ReadOnly Property ibf() As String
            Get
                Return Global.W.ap.ibf()
            End Get
        End Property
        Friend Shared ReadOnly Property ibg() As String
            Get
                Return Global.W.ap.ibg()
            End Get
        End Property
        Friend Shared ReadOnly Property ibh() As String
            Get
                Return Global.W.ap.ibh()
            End Get
        End Property
        Friend Shared ReadOnly Property ibi() As String
            Get
                Return Global.W.ap.ibi()
            End Get
        End Property
        Friend Shared ReadOnly Property ibj() As String
            Get
                Return Global.W.ap.ibj()
            End Get
        End Property
        Friend Shared ReadOnly Property ibk() As String
            Get
                Return Global.W.ap.ibk()
            End Get
        End Property
    End Class

End Class
