' Manages the general password screen. On load it reads the single password row into a shared
' table and decrypts its admin and lock_menu_pw columns in place. Each button passes that table to
' a dialog. When a dialog returns OK, the form shows a notice, rereads the row and refreshes the
' main form's security label. Locking the menu requires an admin password to exist and to be
' entered first.
Imports Peaks.Common64
Imports ValdaVik.Common

Public Class FormGeneralPw
    ''' <summary>
    ''' The dialogs receive this same table of decrypted values, so it is reloaded after any of them
    ''' returns OK.
    ''' </summary>
    Dim dtPwInfo As New DataTable
    Public Enum PwType
        Admin = 0
        Staff = 1
    End Enum

    Private Sub FormGeneralPw_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'admin pw 가져오기
        readAdminPwInfo()
    End Sub
    Private Sub FormGeneralPw_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        btn_dummy.Focus()
    End Sub

    'close
    Private Sub btn_close_Click(sender As Object, e As EventArgs) Handles btn_close.Click
        Me.Close()
    End Sub

    'local function - read admin pw
    Private Sub readAdminPwInfo()
        ' Clearing first stops Fill from appending a second copy on reload, so Rows(0) stays the
        ' current record.
        dtPwInfo.Clear()
        Using da As New SqlClient.SqlDataAdapter(SQL_SELECT + " FROM " + MST_PW, DB_CONN)
            da.Fill(dtPwInfo)
        End Using

        ' Expects at least one row and uses only the first.
        Dim dr As DataRow = dtPwInfo.Rows(0)
        ' An empty value is left as is; the lock button treats an empty admin value as no password
        ' set.
        If CStr(dr("admin")) <> "" Then
            dr("admin") = Crypto.DecryptString(dr("admin"), UK)
        End If
        If CStr(dr("lock_menu_pw")) <> "" Then
            dr("lock_menu_pw") = Crypto.DecryptString(dr("lock_menu_pw"), UK)
        End If
    End Sub

    ''' <summary>
    ''' pw setting button click event
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub btn_pw_Click(sender As Object, e As EventArgs) Handles btn_pw.Click
        If New DialogGeneralPwSetting(dtPwInfo).ShowDialog(Me) = DialogResult.OK Then
            CommonModule.ShowNotice(Resource.GeneralPwMsg, Me)
            readAdminPwInfo()
            FormMain.lbl_security_pw_state.Text = CommonModule.GetConvPw()
        End If
    End Sub

    ''' <summary>
    ''' lock / unlock menu button click event
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub btn_lock_menu_Click(sender As Object, e As EventArgs) Handles btn_lock_menu.Click
        ' With no admin password the menu cannot be locked, so the user is told and nothing else
        ' runs.
        If CStr(dtPwInfo.Rows(0).Item("admin")) = "" Then
            MessageBox.Show(Resource.GeneralLockMenuNoPwMsg, Resource.GeneralLockMenuNoPwCaption, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If
        ' The admin password must be confirmed before the lock dialog opens; cancelling either
        ' dialog changes nothing here.
        If New DialogPasswordInput(dtPwInfo, PwType.Admin).ShowDialog(Me) = DialogResult.OK Then
            If New DialogGeneralPwLockMenu(dtPwInfo).ShowDialog(Me) = DialogResult.OK Then
                CommonModule.ShowNotice(Resource.GeneralLockMenu, Me)
                readAdminPwInfo()
                FormMain.lbl_security_pw_state.Text = CommonModule.GetConvPw()
            End If
        End If
    End Sub

End Class
