''' <summary>
''' コンボボックスの項目：コードと表示名を持ち、表示名を見せる
''' </summary>
Public Class ClassComboGeneral

    Public ReadOnly Property Code As String
    Public ReadOnly Property Name As String

    Public Sub New(ByVal code As String, ByVal name As String)
        Me.Code = code
        Me.Name = name
    End Sub

    ''' <summary>
    ''' A ComboBox with no DisplayMember shows ToString, so the list shows Name while Code stays on
    ''' the item.
    ''' </summary>
    Public Overrides Function ToString() As String
        Return Me.Name
    End Function

End Class
