Partial Class DialogKensaItemSelect

    ''' <summary>
    ''' A single quote and its doubled form; inside a quoted filter literal a quote has to be
    ''' written doubled.
    ''' </summary>
    Private Const QT_CHANGE As String = "'"
    Private Const CHANGED_QT As String = "''"
    ''' <summary>
    ''' Joined as column &amp; LIKE1 &amp; value &amp; LIKE2, these give a test such as name LIKE
    ''' 'abc'.
    ''' </summary>
    Private Const LIKE1 As String = " LIKE '"
    Private Const LIKE2 As String = "'"

    ' 列名と絞り込み条件
    Private Shared ReadOnly KENSA_CODE As String = "kensa_code"
    Private Shared ReadOnly K_CATEGORY As String = "category"
    Private Shared ReadOnly K_KANA_NAME As String = "kana_name"
    ''' <summary>
    ''' Holds the start of an equality test on kensa_code, not on kana_name; the value is appended
    ''' after the trailing space.
    ''' </summary>
    Private Shared ReadOnly K_KANA_NAME_SEARCH As String = "kensa_code = "
    Private Shared ReadOnly K_NAME As String = "name"
    Private Shared ReadOnly K_UNIT As String = "unit"
    ''' <summary>
    ''' Each T_ value is a whole filter that compares the category column with a fixed text, so it
    ''' needs no further joining.
    ''' </summary>
    Private Shared ReadOnly T_OTHER As String = "category = 'その他'"
    Private Shared ReadOnly T_PRESSURE_L As String = "category = '血圧（左）'"
    Private Shared ReadOnly T_PRESSURE_R As String = "category = '血圧（右）'"
    Private Shared ReadOnly T_PULSE_L As String = "category = '脈拍（左）'"
    Private Shared ReadOnly T_PULSE_R As String = "category = '脈拍（右）'"
    Private Shared ReadOnly T_SIGNAL As String = "category = '心電図'"

End Class
