Public Class LoginTests
    <Fact>
    Public Sub SeedUserLogsInWithTermDepartmentAndName()
        NewDatabase()
        Dim f As New frmLogin
        f.UsernameTextBox.Text = "admin"
        f.PasswordTextBox.Text = "admin"
        f.onTerm.Text = "2/2557"
        f.HaveRows()
        Assert.True(f.Hv)
        Assert.Equal("ผู้ดูแลระบบ", config.SaveFullname)
        Assert.Equal("คอมพิวเตอร์ธุรกิจ", config.SaveDepartmentName)
        Assert.True(config.SaveIsadmin)
        Assert.Equal("2/2557", config.SetOnterm)
        f.Dispose()
    End Sub
End Class
