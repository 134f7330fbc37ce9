Partial Class DialogRyokinUpdateCheck

    ''' <summary>適用する (is_update_check_flg)</summary>
    Friend ReadOnly Property IsTekiyo As Boolean
        Get
            ' Read-only for the caller; this property never sets is_update_check_flg.
            Return is_update_check_flg
        End Get
    End Property

End Class
