Public Class BasicDataTests
    Const Refused As String = "ไม่สามารถดำเนินการต่อได้ เนื่องจากข้อมูลในการบันทึกไม่สมบูรณ์ครบถ้วน โปรดตรวจสอบและลองอีกครั้ง"

    <Fact>
    Public Sub DepartmentIsAddedFoundEditedAndDeleted()
        NewDatabase()
        Dim f As New frmDepartmentControl
        f.Show()
        f.DepId.Text = "02"
        PressEnter(f.DepId)
        f.DepName.Text = "การบัญชี"
        f.DepChief.Text = "ครูสมชาย"
        Answer("Yes", "OK")
        f.btOk.PerformClick()
        Assert.Equal("การบัญชี", Scalar("SELECT DepName FROM tb_department WHERE DepId='02'"))

        f.DepId.Text = "02"
        PressEnter(f.DepId)
        Assert.Equal("ครูสมชาย", f.DepChief.Text)
        f.DepName.Text = "บัญชี"
        Answer("Yes", "OK")
        f.btOk.PerformClick()
        Assert.Equal("บัญชี", Scalar("SELECT DepName FROM tb_department WHERE DepId='02'"))

        Answer("Yes", "OK")
        f.btDelete.PerformClick()
        Assert.Null(Scalar("SELECT DepName FROM tb_department WHERE DepId='02'"))
        f.Close()
    End Sub

    <Fact>
    Public Sub EmptyCodeIsRefusedWithTheFormsMessage()
        NewDatabase()
        Dim f As New frmDepartmentControl
        f.Show()
        f.SetControl(True)
        Answer("OK")
        f.btOk.PerformClick()
        Assert.Contains(Shown, Function(s) s.Contains(Refused))
        Assert.Equal("1", Scalar("SELECT count(*) AS n FROM tb_department"))
        f.Close()
    End Sub
End Class
