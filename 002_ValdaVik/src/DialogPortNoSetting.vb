' Lets the user pick one serial port from a fixed list of COM1 to COM15, each marked available or
' not by comparing against W.GetAvailableSerialPort(). On load the grid is styled, the port list
' is fetched, bindc1fg fills the rows, and the row matching the port passed to the constructor is
' selected. OK rejects an unavailable row with a message; otherwise it stores the port in
' port_no_select and closes with OK. OwnerDrawCell greys unavailable rows except the selected one.
Imports W

Public Class DialogPortNoSetting
    Private Shared ReadOnly defAppStyle As String = cs.DefAppStyle

    Private _portStrs As List(Of String)

    Private _current_port_no As String

    Sub New(ByVal port_no As String)
        ' This call is required by the designer.
        InitializeComponent()

        _current_port_no = port_no
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub DialogInertFluidSetting_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Registers the grey style that OwnerDrawCell later applies to unavailable rows.
        c1fg.Styles.Add(DialogPortNoSetting.defAppStyle).ForeColor = Color.Gray
        W.SetC1FlexGridBase(c1fg)
        c1fg.Styles.Highlight.BackColor = ClsConst.colorG2
        c1fg.Styles.Highlight.ForeColor = Color.Black

        c1fg.FocusRect = C1.Win.C1FlexGrid.FocusRectEnum.None
        c1fg.Styles.Alternate.Border.Style = C1.Win.C1FlexGrid.BorderStyleEnum.None
        c1fg.Styles.Normal.BackColor = Color.White
        c1fg.Styles.Normal.Border.Style = C1.Win.C1FlexGrid.BorderStyleEnum.None

        ' Must run before bindc1fg, which checks each COM name against this list.
        Me._portStrs = W.GetAvailableSerialPort()
        Me.bindc1fg()

        ' Compares against the row text, so an unavailable current port, whose text carries the
        ' "(不可用)" suffix, is never matched and the selection stays where binding left it.
        For i As Integer = 0 To c1fg.Rows.Count - 1
            If CStr(c1fg(i, "port_no")) = _current_port_no Then
                c1fg.Row = i
                Exit For
            End If
        Next
    End Sub

    Private Sub btn_ok_Click(sender As Object, e As EventArgs) Handles btn_ok.Click
        Dim port_no As String = CStr(c1fg(c1fg.Row, "port_no"))
        ' enable_tag was set False in bindc1fg for any port missing from the available list.
        If Not CBool(c1fg(c1fg.Row, "enable_tag")) Then
            MessageBox.Show("端口 " & port_no.Replace("(不可用)", "") & " 目前已被占用等不可用，请先释放端口使用权再做指定", "COM Port 指定", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        Else
            ' Only available rows reach here, so the value has no suffix, e.g. "COM3".
            Me.port_no_select = port_no
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub

    Private Sub btn_cancel_Click(sender As Object, e As EventArgs) Handles btn_cancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Public port_no_select As String
    Private Sub bindc1fg()
        ''清空c1fg
        With Me.c1fg
            Dim index As Integer = .Rows.Count - 1
            ' Removes rows from the last down to the first non-fixed one, keeping the header rows.
            For i As Integer = index To .Rows.Fixed Step -1
                .RemoveItem()
            Next
        End With

        ' i runs 0 to 14, so i = 2 gives "COM3" and the list always ends at COM15.
        For i As Integer = 0 To 14
            Dim port_no_str As String = "COM" & (i + 1)
            Dim addItems As Object() = If(Me._portStrs.Contains(port_no_str),
                                        {True, port_no_str},
                                        {False, port_no_str & "(不可用)"}
                                        )

            Me.c1fg.AddItem(addItems)
        Next
    End Sub

    Private Sub c1fg_OwnerDrawCell(sender As Object, e As C1.Win.C1FlexGrid.OwnerDrawCellEventArgs) Handles c1fg.OwnerDrawCell
        With DirectCast(sender, C1.Win.C1FlexGrid.C1FlexGrid)
            If e.Row < .Rows.Fixed Or e.Col < .Cols.Fixed Then
                Exit Sub
            End If

            ' The selected row keeps the Highlight style even when its port is unavailable.
            If e.Row = .Row Then
                Exit Sub
            End If

            If CBool(.Item(e.Row, "enable_tag")) Then
                Exit Sub
            Else
                e.Style = .Styles(DefAppStyle)
            End If
        End With
    End Sub
End Class
