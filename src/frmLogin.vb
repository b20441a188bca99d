Imports System.Data.OleDb
Public Class frmLogin
    ''' <summary>
    ''' Hv reports whether the last HaveRows call matched a user; closeAppa is set only by Cancel,
    ''' so a caller can tell a cancel from a failed login.
    ''' </summary>
    Public Hv As Boolean = False
    Public closeAppa As Boolean = False

    Public Sub HaveRows()
        Dim MySqlstr As String
        ' When the typed pair equals the configured pair, the config dialog opens modally first,
        ' and the database lookup still runs afterwards.
        If UsernameTextBox.Text = My.Settings.ConfigUser And PasswordTextBox.Text = My.Settings.ConfigPassword Then          'โหดมั้ย
            Dim frmx As New frmConfig
            frmx.ShowDialog()
            frmx.Dispose()
        End If
        Dim dt As New ClsCommand
        MySqlstr = "  SELECT tb_department.DepName, tb_userlist.User_name, tb_userlist.Pass_word, tb_userlist.Full_name, tb_userlist.DepId, tb_userlist.Isadmin, tb_department.DepName"
        MySqlstr = MySqlstr & "  FROM tb_userlist LEFT JOIN tb_department ON tb_userlist.DepId = tb_department.DepId "
        ' Single quotes are doubled so the typed text stays inside the SQL string literal.
        MySqlstr = MySqlstr & "  where  User_name='" & Replace(UsernameTextBox.Text, "'", "''") & "'"
        MySqlstr = MySqlstr & "  and  Pass_word='" & Replace(PasswordTextBox.Text, "'", "''") & "'"
        dt.ReadData(MySqlstr)
        If dt.dr.HasRows Then
            Hv = True
            ' Only the first matching row is read into the shared session values.
            dt.dr.Read()
            Try

                username = UsernameTextBox.Text
                SaveFullname = dt.dr.Item("Full_name").ToString
                SaveDepId = dt.dr.Item("DepId").ToString
                SaveIsadmin = dt.dr.Item("Isadmin").ToString
                SaveDepartmentName = dt.dr.Item("DepName").ToString
                SetOnterm = onTerm.Text             'เทอม && ปีการศึกษาที่จะเอาไว้ใช้เป็น Default
                myterm = onTerm.Text
            Catch ex As Exception
            End Try
        Else
            ' On no match the session values are cleared, though username and the term values keep
            ' what they had.
            Hv = False
            SaveFullname = ""
            SaveDepId = ""
            SaveIsadmin = False
            SaveDepartmentName = ""
        End If
        dt.closedb()
    End Sub

    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        HaveRows()
        ' The form closes whether or not the login matched, so callers must check Hv.
        Me.Close()
    End Sub

    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        closeAppa = True
        Me.Close()
    End Sub
End Class
