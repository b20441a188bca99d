''' <summary>
''' Drives the basic-data forms the way a user does, by typing into boxes, pressing Enter and
''' clicking buttons, and then reads the resulting rows back through Scalar. Each test starts from
''' NewDatabase, so no rows carry over from another test. The dialogs each click opens are answered
''' from replies queued with Answer before that click, because the click does not return until those
''' dialogs close. A pick-list reply of "#0" double-clicks the first row, and in the fresh database
''' that is department 01, which several asserts rely on.
''' </summary>
Public Class BasicDataTests
    ''' <summary>
    ''' Text of the dialog that refuses an incomplete save; the tests look for it among the dialog
    ''' texts that Shown records.
    ''' </summary>
    Const Refused As String = "ไม่สามารถดำเนินการต่อได้ เนื่องจากข้อมูลในการบันทึกไม่สมบูรณ์ครบถ้วน โปรดตรวจสอบและลองอีกครั้ง"

    <Fact>
    Public Sub DepartmentIsAddedFoundEditedAndDeleted()
        NewDatabase()
        Dim f As New frmDepartmentControl
        f.Show()
        f.DepId.Text = "02"
        ' Enter on the code box makes the form look the code up; the second Enter, after the save,
        ' finds the saved row and fills the chief box from it.
        PressEnter(f.DepId)
        f.DepName.Focus()
        f.DepName.Text = "การบัญชี"
        f.DepChief.Text = "ครูสมชาย"
        ' The save asks for confirmation and then reports the result, so Yes answers the first
        ' dialog and OK the second.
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

        ' The same Yes-then-OK pair confirms the delete; Scalar gives Nothing once no row matches
        ' the code.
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
        ' The controls are set up for entry without any code being typed, so the save below runs
        ' with the code box empty.
        f.SetControl(True)
        ' Only OK is queued, because the refusal is the one dialog this save opens.
        Answer("OK")
        f.btOk.PerformClick()
        Assert.Contains(Shown, Function(s) s.Contains(Refused))
        ' A count of 1 means only the department already in the fresh database is there, so
        ' nothing was written.
        Assert.Equal("1", Scalar("SELECT count(*) AS n FROM tb_department"))
        f.Close()
    End Sub

    <Fact>
    Public Sub GroupTakesDepartmentAndAdvisorFromTheirLists()
        ' The seeded teacher belongs to department 01, so both pick-lists have a row 0 to
        ' double-click.
        NewDatabase("INSERT INTO tb_teacher(Tid, TFullname, DepId) VALUES ('T01', 'ครูสมศรี', '01')")
        Dim f As New frmGroupControl
        f.Show()
        f.GId.Text = "G1"
        PressEnter(f.GId)
        f.Gname.Focus()
        f.Gname.Text = "ชคธ.1/1"
        f.GVolume.Text = "30"
        ' Button2 opens the department pick-list, and "#0" double-clicks its first row, which
        ' fills the department name on the form.
        Answer("#0")
        f.Button2.PerformClick()
        Assert.Equal("คอมพิวเตอร์ธุรกิจ", f.DepName.Text)
        Answer("#0")
        f.Button3.PerformClick()
        Assert.Equal("ครูสมศรี", f.TFullname.Text)
        Answer("Yes", "OK")
        f.btOk.PerformClick()
        ' Name, advisor, department and size are joined with bars, so one compare checks that each
        ' value reached the row, the size as the typed "30".
        Assert.Equal("ชคธ.1/1|T01|01|30", Scalar("SELECT Gname || '|' || Tid || '|' || DepId || '|' || GVolume FROM tb_group WHERE GId='G1'"))
        f.Close()
    End Sub

    <Fact>
    Public Sub TeacherIsSavedAndPickedBackFromTheTeacherList()
        NewDatabase()
        Dim f As New frmTeacherControl
        f.Show()
        f.Tid.Text = "T02"
        PressEnter(f.Tid)
        f.TFullname.Focus()
        f.TFullname.Text = "ครูสมหญิง"
        f.TNickname.Text = "หญิง"
        Answer("#0")
        ' Here Button3 opens the department pick-list, and its row 0 gives department 01, which
        ' the query below requires.
        f.Button3.PerformClick()
        Assert.Equal("คอมพิวเตอร์ธุรกิจ", f.DepName.Text)
        Answer("Yes", "OK")
        f.btOk.PerformClick()
        Assert.Equal("ครูสมหญิง", Scalar("SELECT TFullname FROM tb_teacher WHERE Tid='T02' AND DepId='01'"))

        ' A second form checks that Button1's teacher list finds the saved row and loads it back,
        ' nickname included.
        Dim again As New frmTeacherControl
        again.Show()
        Answer("#0")
        again.Button1.PerformClick()
        Assert.Equal("T02", again.Tid.Text)
        Assert.Equal("หญิง", again.TNickname.Text)
        again.Close()
        f.Close()
    End Sub

    <Fact>
    Public Sub SubjectWithTheoryAndPracticeSavesTwoRowsFoundByTheListSearch()
        NewDatabase()
        Dim f As New frmSubject
        f.Show()
        f.SubId.Text = "2204-2101"
        PressEnter(f.SubId)
        f.SubjectsName.Focus()
        f.SubjectsName.Text = "คอมพิวเตอร์"
        f.CreditValue.Text = "3"
        f.TPeriod.Text = "2"
        f.PPeriod.Text = "3"
        ' With the box ticked the save writes two rows: the theory row under the code as typed
        ' with TPeriod as its periods, and the practice row under the code plus a trailing dot
        ' with PPeriod as its periods, each name given its own suffix.
        f.CheckBox1.Checked = True
        Answer("Yes", "OK")
        f.btOk.PerformClick()
        Assert.Equal("คอมพิวเตอร์(ท)|2", Scalar("SELECT SubjectsName || '|' || PeriodPerWeek FROM tb_subject WHERE SubId='2204-2101'"))
        Assert.Equal("คอมพิวเตอร์(ป)|3", Scalar("SELECT SubjectsName || '|' || PeriodPerWeek FROM tb_subject WHERE SubId='2204-2101.'"))
        ' The theory row is shown and saved again with its own periods, not theory plus practice.
        Dim again As New frmSubject
        again.Show()
        ' Row 0 of the btSelect list is the theory row, and the assert reads its code and
        ' PeriodPerWeek in one string.
        Answer("#0")
        again.btSelect.PerformClick()
        Assert.Equal("2204-2101|2", again.SubId.Text & "|" & again.PeriodPerWeek.Text)
        Answer("Yes", "OK")
        again.btOk.PerformClick()
        Assert.Equal("2", Scalar("SELECT PeriodPerWeek FROM tb_subject WHERE SubId='2204-2101'"))
        again.Close()

        Dim list As New frmSubjectList
        list.Show()
        ' Searching by subject name for the practice suffix matches only the practice row, whose
        ' code, trailing dot included, is in the second column.
        list.cboIf.Text = "ค้นหาจากชื่อวิชา"
        list.txtData.Text = "(ป)"
        PressEnter(list.txtData)
        Assert.Equal(1, list.ListView1.Items.Count)
        Assert.Equal("2204-2101.", list.ListView1.Items(0).SubItems(1).Text)
        list.Close()
        f.Close()
    End Sub

    <Fact>
    Public Sub RoomIsSavedWithItsDepartment()
        NewDatabase()
        Dim f As New frmRoomControl
        f.Show()
        f.roomId.Text = "R101"
        PressEnter(f.roomId)
        f.roomName.Focus()
        f.roomName.Text = "ห้องคอม 1"
        ' Button2 picks department 01 for the room; after the save, Button1's room list loads R101
        ' back.
        Answer("#0")
        f.Button2.PerformClick()
        Answer("Yes", "OK")
        f.btOk.PerformClick()
        Assert.Equal("ห้องคอม 1|01", Scalar("SELECT roomName || '|' || DepId FROM tb_room WHERE roomId='R101'"))
        Answer("#0")
        f.Button1.PerformClick()
        Assert.Equal("R101", f.roomId.Text)
        ' An enabled delete button shows the form treats R101 as an existing room.
        Assert.True(f.btDelete.Enabled)
        f.Close()
    End Sub

    <Fact>
    Public Sub SignerNamesAreSavedInConfigRowOne()
        NewDatabase()
        ' The names go to row one of the config table, so a second form opened afterwards must
        ' show them without any lookup.
        Dim f As New frmSingControl
        f.Show()
        f.PlanderName.Text = "นายวางแผน"
        f.subDirName.Text = "นายรอง"
        f.DirName.Text = "นายผู้อำนวยการ"
        Answer("Yes", "OK")
        f.OK_Button.PerformClick()
        f.Close()
        Dim again As New frmSingControl
        again.Show()
        Assert.Equal("นายรอง", again.subDirName.Text)
        Assert.Equal("นายผู้อำนวยการ", again.DirName.Text)
        again.Close()
    End Sub

    <Fact>
    Public Sub NewUserCanLogIn()
        NewDatabase()
        Dim f As New frmUserControl
        f.Show()
        f.User_name.Text = "somsri"
        PressEnter(f.User_name)
        f.Full_name.Focus()
        f.Full_name.Text = "สมศรี ใจดี"
        f.Pass_word.Text = "pw"
        f.TryPass_word.Text = "pw"
        ' The Button2 pick is answered with row 0 before the save, as in the other forms.
        Answer("#0")
        f.Button2.PerformClick()
        Answer("Yes", "OK")
        f.btOk.PerformClick()
        f.Close()

        Dim login As New frmLogin
        login.UsernameTextBox.Text = "somsri"
        login.PasswordTextBox.Text = "pw"
        ' HaveRows is called directly instead of clicking OK, so the login check runs without
        ' opening the main window; Hv and the config fields show its result.
        login.HaveRows()
        Assert.True(login.Hv)
        Assert.Equal("สมศรี ใจดี", config.SaveFullname)
        ' A user added through this form is not saved as an admin.
        Assert.False(config.SaveIsadmin)
        login.Dispose()
    End Sub

    <Fact>
    Public Sub PasswordIsMaskedAndMustMatchItsConfirmation()
        NewDatabase()
        Dim f As New frmUserControl
        f.Show()
        f.User_name.Text = "somsri"
        PressEnter(f.User_name)
        f.Pass_word.Text = "pw"
        ' The confirmation differs from the password, so the save is refused and no row appears.
        f.TryPass_word.Text = "wp"
        Answer("OK")
        f.btOk.PerformClick()
        Assert.Null(Scalar("SELECT User_name FROM tb_userlist WHERE User_name='somsri'"))
        Assert.Contains(Refused, Shown.Last())

        ' Loading admin fills the password boxes from its row, and both must stay masked with
        ' asterisks.
        f.User_name.Text = "admin"
        PressEnter(f.User_name)
        Assert.Equal("*"c, f.Pass_word.PasswordChar)
        Assert.Equal("*"c, f.TryPass_word.PasswordChar)
        ' Changing only the password leaves the confirmation out of step, so the save is refused
        ' until both hold the same text.
        f.Pass_word.Text = "new"
        Answer("OK")
        f.btOk.PerformClick()
        Assert.Contains(Refused, Shown.Last())
        f.TryPass_word.Text = "new"
        Answer("Yes", "OK")
        f.btOk.PerformClick()
        Assert.Equal("new", Scalar("SELECT Pass_word FROM tb_userlist WHERE User_name='admin'"))
        f.Close()
    End Sub

    <Fact>
    Public Sub TypingAUserNameLooksUpOnlyTheWholeName()
        ' A user "ad" is seeded so that a lookup run on a prefix of "admin", typed one character
        ' at a time, would find the wrong row; the full name must be admin's, and focus must stay
        ' in the box while typing.
        NewDatabase("INSERT INTO tb_userlist VALUES ('ad', 'x', 'ผู้ใช้สั้น', '01', 'False')")
        Dim f As New frmUserControl
        f.Show()
        f.Activate()
        f.User_name.Focus()
        For Each c As Char In "admin"
            f.User_name.AppendText(c)
        Next
        Assert.True(f.User_name.Focused)
        PressEnter(f.User_name)
        Assert.Equal("ผู้ดูแลระบบ", f.Full_name.Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub DatabaseSettingsAreSavedAndShownAgain()
        ' This test needs no database; the three settings must survive closing the form and appear
        ' again in a new one.
        Dim f As New frmConfig
        f.Show()
        f.txtServerName.Text = "dbserver"
        f.txtUserName.Text = "teacher"
        f.txtPassword.Text = "secret"
        Answer("OK")
        f.OK_Button.PerformClick()
        f.Close()
        Dim again As New frmConfig
        again.Show()
        Assert.Equal("dbserver|teacher|secret", again.txtServerName.Text & "|" & again.txtUserName.Text & "|" & again.txtPassword.Text)
        again.Close()
    End Sub
End Class
