''' <summary>
''' Exercises the main window's login loop, ClsCommand's transaction and file-binding statements,
''' the format helpers, the clearing of a term's periods, the teacher-load summary and the about
''' box. Most dialogs are answered with replies queued through Answer. A login form is answered by
''' an Action that fills it and then posts its OK click. Where a test skips the login, it sets
''' config fields such as SetOnterm and username directly.
''' </summary>
Public Class MainWindowTests
    Const Term As String = "2/2557"

    ''' <summary>
    ''' Returns a reply for the login dialog that fills user, password and term and posts the OK
    ''' click with BeginInvoke rather than clicking inside the answerer's timer tick, so the tick
    ''' finishes first.
    ''' </summary>
    Private Function LogIn(ByVal user As String, ByVal password As String) As Action(Of Form)
        Return Sub(g)
                   Dim form As frmLogin = g
                   form.UsernameTextBox.Text = user
                   form.PasswordTextBox.Text = password
                   form.onTerm.Text = Term
                   form.BeginInvoke(New Action(AddressOf form.OK.PerformClick))
               End Sub
    End Function

    <Fact>
    Public Sub WrongPasswordShowsTheMessageAndTheLoginAgainThenTheStatusBarShowsTheUser()
        NewDatabase()
        config.SaveFullname = ""
        Dim main As New MDIControlTable
        ' Replies in order: the first login fails, OK closes the error box, and the second login
        ' succeeds. Shown(1) is the error box, whose second bar-separated part is its message, and
        ' Shown(2) is the login shown again.
        Answer(LogIn("admin", "wrong"), "OK", LogIn("admin", "admin"))
        main.Show()
        Assert.Equal("ชื่อผู้ใช้งานหรือรหัสผ่านไม่ถูกต้อง", Shown(1).Split("|"c)(1))
        Assert.StartsWith("frmLogin", Shown(2))
        Assert.Equal(Term, config.SetOnterm)
        Assert.True(config.SaveIsadmin)
        Assert.Equal("ผู้ดูแลระบบ แผนกวิชาคอมพิวเตอร์ธุรกิจ", main.tsbFullname.Text)
        main.Close()
    End Sub

    <Fact>
    Public Sub CommittedTransactionKeepsItsRowsAndAFailedStatementRollsAllBack()
        NewDatabase()
        Dim db As New ClsCommand
        ' TRRun begins the transaction, so the insert stays pending until Commit; ExcData returns
        ' 1 for the one row written.
        db.TRRun()
        Assert.Equal(1, db.ExcData("INSERT INTO tb_department(DepId) VALUES ('02')"))
        db.Commit()
        db.closedb()
        Assert.Equal("02", Scalar("SELECT DepId FROM tb_department WHERE DepId='02'"))

        db = New ClsCommand
        db.TRRun()
        db.ExcData("INSERT INTO tb_department(DepId) VALUES ('03')")
        ' Department 01 already exists, so this insert fails: ExcData gives 0 and sets
        ' ErrorStarus.
        Assert.Equal(0, db.ExcData("INSERT INTO tb_department(DepId) VALUES ('01')"))
        Assert.True(db.ErrorStarus)
        ' Commit then shows the failure message instead of keeping the rows, so the 03 insert is
        ' undone and ErrorStarus is cleared.
        Answer("OK")
        db.Commit()
        db.closedb()
        Assert.False(db.ErrorStarus)
        Assert.Contains(Shown, Function(s) s.Contains("ไม่สามารถบันทึกข้อมูลตามที่ต้องการได้"))
        Assert.Null(Scalar("SELECT DepId FROM tb_department WHERE DepId='03'"))

        ' A failure before the transaction began does not undo it.
        db = New ClsCommand
        db.ExcData("INSERT INTO tb_department(DepId) VALUES ('01')")
        db.TRRun()
        db.ExcData("INSERT INTO tb_department(DepId) VALUES ('04')")
        db.Commit()
        db.closedb()
        Assert.Equal("04", Scalar("SELECT DepId FROM tb_department WHERE DepId='04'"))
    End Sub

    <Fact>
    Public Sub EachImageStatementBindsOnlyItsOwnFile()
        NewDatabase()
        Dim db As New ClsCommand
        Dim sql As String = "UPDATE tb_department SET DepRemark=? WHERE DepId='01'"
        ' Three temp files of 1, 2 and 3 bytes, so the stored length shows which file was bound.
        Dim files = Enumerable.Range(1, 3).Select(Function(n)
                                                      Dim file As String = IO.Path.GetTempFileName()
                                                      IO.File.WriteAllBytes(file, New Byte(n - 1) {})
                                                      Return file
                                                  End Function).ToArray()
        db.ExcData2(sql, files(0))
        db.ExcData2(sql, files(1))
        ' Length 2 means the second statement saved files(1) and not the 1-byte file from the
        ' first call.
        Assert.Equal("2", Scalar("SELECT length(DepRemark) FROM tb_department"))
        db.ExcData3(sql, files(2))
        ' ExcData3 is checked the same way: length 3 is the third file alone.
        Assert.Equal("3", Scalar("SELECT length(DepRemark) FROM tb_department"))
        db.closedb()
    End Sub

    <Fact>
    Public Sub FormatHelpersGiveWhatTheirNamesSay()
        Dim f As New formatData
        Assert.Equal("2014/03/19", f.dtformatYYYYMMdd(New Date(2014, 3, 19)))
        Assert.Equal("ORGTeacher", f.FileNameWithoutExtension(IO.Path.Combine("work", "ORGTeacher.xlsx")))
        ' KeyNo returns True for a digit and False for a letter.
        Assert.True(f.KeyNo(Nothing, New KeyPressEventArgs("7"c), False))
        Assert.False(f.KeyNo(Nothing, New KeyPressEventArgs("x"c), False))
    End Sub

    <Fact>
    Public Sub ClearingTheTermEmptiesItsPeriodsAfterTheQuestionAndThePasswordBox()
        ' Two terms are seeded so the test can check that clearing the current term leaves the
        ' other term's S2 row alone.
        NewDatabase("INSERT INTO tb_planner(onTerm, SubId, P1, R1, P2, R2) VALUES ('" & Term & "', 'S1', 'A1', 'R101', 'B2', 'R101'), ('1/2557', 'S2', 'A1', 'R101', '', '')")
        config.SetOnterm = Term
        config.username = "admin"
        Dim main As New MDIControlTable
        ' Answering No to the question leaves the periods unchanged.
        Answer("No", "OK")
        main.mnuCancelTable.PerformClick()
        Assert.Equal("A1", Scalar("SELECT P1 FROM tb_planner WHERE SubId='S1'"))
        ' An empty or wrong password clears nothing, and says so.
        For Each wrong As String In New String() {"=", "=wrong"}
            ' After Yes, "=" submits the password box empty and "=wrong" submits a wrong password;
            ' OK closes the error box that follows.
            Answer("Yes", wrong, "OK")
            main.mnuCancelTable.PerformClick()
            Assert.Equal("A1", Scalar("SELECT P1 FROM tb_planner WHERE SubId='S1'"))
            Assert.Equal("ชื่อผู้ใช้งานหรือรหัสผ่านไม่ถูกต้อง", Shown.Last().Split("|"c)(1))
        Next
        ' The admin's own password empties P1, R1, P2 and R2 of the current term's row, which the
        ' query joins as three bars.
        Answer("Yes", "=admin", "OK")
        main.mnuCancelTable.PerformClick()
        Assert.Equal("|||", Scalar("SELECT P1 || '|' || R1 || '|' || P2 || '|' || R2 FROM tb_planner WHERE SubId='S1'"))
        Assert.Equal("A1", Scalar("SELECT P1 FROM tb_planner WHERE SubId='S2'"))
        main.Dispose()
    End Sub

    <Fact>
    Public Sub TeacherLoadIsSummedPerTeacherWithATotalAndOpensThePlan()
        ' Periods are summed per teacher for the current term only: T01 has 4 + 2 = 6, its row of
        ' 9 in another term is left out, and the total row is 6 + 3 + 5 = 14.
        NewDatabase("INSERT INTO tb_teacher(Tid, TFullname, DepId) VALUES ('T01', 'ครูก', '01'), ('T02', 'ครูข', '01'), ('T09', 'ครูค', '02')",
                    "INSERT INTO tb_department(DepId, DepName) VALUES ('02', 'บัญชี')",
                    "INSERT INTO tb_planner(onTerm, SubId, Tid, PeriodPerWeek) VALUES ('" & Term & "', 'S1', 'T01', '4'), ('" & Term & "', 'S2', 'T01', '2'), ('" & Term & "', 'S1', 'T02', '3'), ('" & Term & "', 'S1', 'T09', '5'), ('1/2557', 'S1', 'T01', '9')")
        config.SetOnterm = Term
        Dim f As New frmTeacherSummary
        f.Show()
        Dim rows = Function() String.Join(";", f.ListView1.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(2).Text & "=" & i.SubItems(3).Text))
        Assert.Equal("ครูก=6;ครูข=3;ครูค=5;รวมจำนวนคาบ=14", rows())
        f.DepId.Text = "02"
        ' Enter on the department code limits the list to department 02, so only T09's 5 remains
        ' and the total is 5.
        PressEnter(f.DepId)
        Assert.Equal("บัญชี", f.DepName.Text)
        Assert.Equal("ครูค=5;รวมจำนวนคาบ=5", rows())

        Dim planned As String = ""
        ' The plan form opens as a dialog; this reply reads its subject column and closes it. The
        ' trailing comma comes from the total row, which has no subject.
        Answer(New Action(Of Form)(Sub(g)
                                       Dim plan As frmPlanner = g
                                       planned = String.Join(",", plan.ListView1.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(3).Text))
                                       plan.Close()
                                   End Sub))
        ' Row 0 is now T09, whose only plan in the term is S1.
        Choose(f.ListView1, 0, True)
        Assert.Equal("S1,", planned)
        f.Close()
    End Sub

    <Fact>
    Public Sub AboutShowsTheProgramsNote()
        Dim main As New MDIControlTable
        Answer("OK")
        main.mnuaboutme.PerformClick()
        ' The about box's title and message are recorded as one string separated by a bar.
        Assert.Equal("Update 19 มีนาคม 2557|โปรแกรมจัดทำตาราง แผนกคอมพิวเตอร์ธุรกิจ วิทยาลัยตัวอย่าง", Shown.Last())
        main.Dispose()
    End Sub
End Class
