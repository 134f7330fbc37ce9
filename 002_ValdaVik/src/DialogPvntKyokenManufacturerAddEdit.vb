' Lets the user add a manufacturer to a DataTable supplied by the caller, or rename an existing
' row of it. The constructor stores the table and an optional row. Whether that row is Nothing
' picks add or edit mode, both in Load and on OK. Changes go straight into the caller's table or
' row, and setting DialogResult then closes the modal dialog. Cancel leaves the data untouched.
Option Strict On
Option Explicit On

Public Class DialogPvntKyokenManufacturerAddEdit

#Region "Class variables"

    Dim g_dt_manufacturer_list As DataTable = Nothing
    Dim g_row_manufacturer As DataRow = Nothing

#End Region

#Region "Class constructor"

    Public Sub New(ByVal dt As DataTable, Optional ByVal row_edit As DataRow = Nothing)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.g_dt_manufacturer_list = dt
        ' Nothing means add mode; any other row is renamed in place when OK is clicked.
        Me.g_row_manufacturer = row_edit
    End Sub

#End Region

#Region "Form event"

    ''' <summary>
    ''' Form Load
    ''' </summary>
    Private Sub DialogPvntKyokenManudacturerAddEdit_Load(sender As Object, e As EventArgs) Handles Me.Load

        '################################################################
        '### UI display setting
        Call setFormDisplay()
        '################################################################

        Dim frmPJTitle As String = frmTitleAdd
        If Not (Me.g_row_manufacturer Is Nothing) Then
            'Check set display data
            frmPJTitle = frmTitleEdit

            'Set Text
            Me.btn_ok.Text = ButtonTextUpdate
            Me.Text = frmPJTitle
            ' In edit mode the textbox starts with the current name, so the manufacturer column
            ' must hold a value that CStr can convert.
            Me.tbx_manufacturer.Text = CStr(Me.g_row_manufacturer(dtClmManufacturer))
            ' Places the caret after the existing text instead of selecting it.
            Me.tbx_manufacturer.SelectionStart = Me.tbx_manufacturer.Text.Length
        Else
            'Set Dialog Title
            Me.Text = frmPJTitle
            Me.btn_ok.Text = ButtonTextAdd
        End If

    End Sub

    ''' <summary>
    ''' Form Setting
    ''' </summary>
    Private Sub setFormDisplay()
        '#################################
        '### Event
        With Me
            ' This runs once per Load, so each handler is attached a single time; calling it again
            ' would make every handler fire twice.
            AddHandler tbx_manufacturer.Enter, AddressOf ChangeControlBackColor_Enter
            AddHandler tbx_manufacturer.TextChanged, AddressOf TextBoxTextChangedCheck
            AddHandler tbx_manufacturer.Leave, AddressOf ChangeControlBackColor_Leave
            AddHandler tbx_manufacturer.KeyPress, Sub(sndr, ev)
                                          ' Enter moves to the next control the way Tab does, and
                                          ' Handled stops the key from also being processed as a
                                          ' typed character.
                                          If ev.KeyChar = ChrW(Keys.Enter) Then
                                              ev.Handled = True
                                              SendKeys.Send("{TAB}")
                                          End If
                                      End Sub
            Me.tbx_manufacturer.ImeMode = Windows.Forms.ImeMode.Hiragana
        End With

    End Sub

    ''' <summary>
    ''' Show 
    ''' </summary>
    Private Sub DialogPvntKyokenManudacturerAddEdit_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Focus is set in Shown because the textbox can take focus only once the form is visible.
        Call Me.tbx_manufacturer.Focus()

    End Sub

    ''' <summary>
    ''' Btn_OK
    ''' </summary>
    Private Sub btn_ok_Click(sender As Object, e As EventArgs) Handles btn_ok.Click

        If Me.g_row_manufacturer Is Nothing Then
            '### Add
            Dim in_drw_r_manufacturer As DataRow
            in_drw_r_manufacturer = Me.g_dt_manufacturer_list.NewRow

            ' New code is the highest existing code plus one, so codes 1, 4 and 7 give 8. An
            ' empty table starts at 1.
            in_drw_r_manufacturer(dtClmCode) = If(Me.g_dt_manufacturer_list.Rows.Count = 0, 0, CInt(Me.g_dt_manufacturer_list.Select(Nothing, dtClmCode & " Desc")(0).Item(dtClmCode))) + 1
            in_drw_r_manufacturer(dtClmManufacturer) = Me.tbx_manufacturer.Text
            ' The order value is the row count plus one, so three existing rows give 4, whatever
            ' code was computed above.
            in_drw_r_manufacturer(dtClmRepairOrderCount) = Me.g_dt_manufacturer_list.Rows.Count + 1

            ' Appending here makes the new row visible in the caller's table as soon as OK is
            ' clicked; Cancel never reaches this line.
            Me.g_dt_manufacturer_list.Rows.Add(in_drw_r_manufacturer)
        Else
            '### Edit
            Me.g_row_manufacturer(dtClmManufacturer) = Me.tbx_manufacturer.Text
        End If

        'Close form
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    ''' <summary>
    ''' Btn_Cancel
    ''' </summary>
    Private Sub btn_cancel_Click(sender As Object, e As EventArgs) Handles btn_cancel.Click
        ' Setting DialogResult on a modal dialog closes it without touching the table or row.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub


#End Region

End Class
