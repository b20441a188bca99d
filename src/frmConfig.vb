''' <summary>
''' Dialog for server connection settings: on load it fills the three text boxes from per-user
''' registry settings, falling back to defaults, and OK writes them back.
''' </summary>
Public Class frmConfig

    ''' <summary>
    ''' All three fields are saved on every click and a confirmation is shown, but the dialog stays
    ''' open; only Cancel closes it.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        SaveSetting("ElleTra", "Config", "ServerName", txtServerName.Text)
        SaveSetting("ElleTra", "Config", "Username", txtUserName.Text)
        SaveSetting("ElleTra", "Config", "Password", txtPassword.Text)
        MessageBox.Show("บันทึกข้อมูลแล้ว", "แจ้งให้ทราบ", MessageBoxButtons.OK)

    End Sub
    Public Sub loadData()
        txtServerName.Text = GetSetting("ElleTra", "Config", "ServerName", "localhost")
        txtUserName.Text = GetSetting("ElleTra", "Config", "Username", "root")
        txtPassword.Text = GetSetting("ElleTra", "Config", "Password", "")
    End Sub
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub frmConfig_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        loadData()
    End Sub
End Class
