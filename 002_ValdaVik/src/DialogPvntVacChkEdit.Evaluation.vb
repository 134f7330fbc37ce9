' DialogPvntVacChkEdit: the colours of an evaluation.
Partial Public Class DialogPvntVacChkEdit

    ''' <summary>
    ''' 評価の色 (0: なし, 1: 赤, 2: 黄, 3: 青)
    ''' </summary>
    Private Enum Evaluation
        None = 0
        Red = 1
        Yellow = 2
        Blue = 3
    End Enum

End Class
