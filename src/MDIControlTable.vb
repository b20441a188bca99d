''' <summary>
''' Serves as the main menu window of a timetable program: each menu click opens one management or
''' report form modally and disposes it once closed. On load it loops on a login dialog until
''' credentials are accepted or the user confirms exit, storing the chosen term in config. The
''' cancel-timetable command opens a transaction first, then clears that term's planner slots only
''' after a confirmation and a re-entered password that matches the logged-in user.
''' </summary>
Public Class MDIControlTable
    
    ''' <summary>
    ''' Each menu handler follows one pattern: ShowDialog blocks until the child form closes, then
    ''' Dispose frees it, so every click builds a fresh form.
    ''' </summary>
    Private Sub mnudepartment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnudepartment.Click
        Dim frmDep As New frmDepartmentControl
        frmDep.ShowDialog()
        frmDep.Dispose()
    End Sub

    Private Sub mnuGroup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuGroup.Click
        Dim frmGroup As New frmGroupControl
        frmGroup.ShowDialog()
        frmGroup.Dispose()
    End Sub

    Private Sub mnuTeacher_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTeacher.Click
        Dim frmTeacher As New frmTeacherControl
        frmTeacher.ShowDialog()
        frmTeacher.Dispose()
    End Sub

    Private Sub mnuSubject_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSubject.Click
        Dim frmSub As New frmSubject
        frmSub.ShowDialog()
        frmSub.Dispose()
    End Sub

    Private Sub mnuroom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuroom.Click
        Dim frmroom As New frmRoomControl
        frmroom.ShowDialog()
        frmroom.Dispose()
    End Sub

    Private Sub mnuPlaner_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPlaner.Click
        Dim frmplaner As New frmPlanner
        frmplaner.ShowDialog()
        frmplaner.Dispose()
    End Sub

    Private Sub mnuSetTable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSetTable.Click
        Dim frmset As New frmTabelManament
        frmset.ShowDialog()
        frmset.Dispose()
    End Sub

    Private Sub mnuTSummary_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTSummary.Click
        Dim frmTean As New frmTeacherSummary
        frmTean.ShowDialog()
        frmTean.Dispose()
    End Sub

    Private Sub mnuCancelTable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCancelTable.Click
        Dim db As New ClsCommand
        ' The transaction starts before the user is asked anything, so every branch below must end
        ' with closedb, and the Catch rolls it back.
        db.TRRun()
        Dim sql As String
        Dim Pass As String

        ' Blanks all six P and R slot pairs in every planner row of the current term, leaving
        ' other terms untouched.
        sql = " update tb_planner set P1=''"
        sql &= " , R1=''"
        sql &= " , P2=''"
        sql &= " , R2=''"
        sql &= " , P3=''"
        sql &= " , R3=''"
        sql &= " , P4=''"
        sql &= " , R4=''"
        sql &= " , P5=''"
        sql &= " , R5=''"
        sql &= " , P6=''"
        sql &= " , R6=''"
        ' Appending "" turns a Nothing term into an empty string, and doubling single quotes keeps
        ' a term such as O'1 inside the literal as 'O''1'.
        sql &= " where onTerm='" & Replace(config.SetOnterm & "", "'", "''") & "'"
        Try
            If MessageBox.Show("คุณต้องการยกเลิกการจัดตารางทั้งหมดใช่หรือไม่", "ยืนยัน", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then

                Pass = InputBox("รหัสผ่าน", "รหัสป้องกัน", "")
                ' The password is that of the user who logged in.
                Dim check As New ClsCommand
                ' The parameterised query keeps the typed password out of the SQL text; a
                ' cancelled or empty InputBox gives "" and just finds no row.
                check.ReadData("SELECT User_name FROM tb_userlist WHERE User_name=? AND Pass_word=?", config.username, Pass)
                ' HasRows is read before closedb because the reader cannot be queried once closed.
                Dim passOk As Boolean = check.dr.HasRows
                check.closedb()
                If passOk Then
                    ' The update and commit run only on a password match; on mismatch or refusal
                    ' the transaction is closed with nothing executed.
                    db.ExcData(sql)
                    db.Commit()
                    db.closedb()
                    MessageBox.Show("บันทึกข้อมูลเรียบร้อยแล้ว", "แจ้งให้ทราบ", MessageBoxButtons.OK)
                Else
                    db.closedb()
                    MessageBox.Show("ชื่อผู้ใช้งานหรือรหัสผ่านไม่ถูกต้อง", "แจ้งให้ทราบ", MessageBoxButtons.OK)
                End If
            Else
                db.closedb()
                MessageBox.Show("ถูกยกเลิกโดยผู้ใช้งาน", "แจ้งให้ทราบ", MessageBoxButtons.OK)
            End If
        Catch ex As Exception
            ' Any exception, from the password check or the update, rolls back the pending
            ' transaction.
            db.Rollback()
            db.closedb()
            MessageBox.Show("พบข้อผิดพลาดไม่สามารถดำเนินการได้ โปรดตรวจสอบข้อมูล ก่อนลองอีกครั้งหรือ แจ้งเจ้าหน้าที่", "แจ้งให้ทราบ", MessageBoxButtons.OK)
        End Try
    End Sub

    Private Sub mnuPrintTable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim frmEx As New frmExcelTable
        frmEx.ShowDialog()
        frmEx.Dispose()
    End Sub

    Private Sub mnuOkTable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOkTable.Click
        Dim frmSing As New frmSingControl
        frmSing.ShowDialog()
        frmSing.Dispose()
    End Sub

    Private Sub mnuUserList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuUserList.Click
        Dim frmuser As New frmUserControl
        frmuser.ShowDialog()
        frmuser.Dispose()
    End Sub

    Private Sub MDIControlTable_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' login blocks until it returns, so the status bar reads config values only after a login
        ' attempt has finished.
        login()
        tsbFullname.Text = config.SaveFullname & " " & "แผนกวิชา" & config.SaveDepartmentName
    End Sub
    Sub login()
        Dim frmlog As New frmLogin
        ' The same login form is reshown on each pass and is disposed only after a successful
        ' login.
        Do While True
            frmlog.ShowDialog()
            If frmlog.Hv = True Then
                ' The term picked on the login form becomes the term later planner commands filter
                ' on.
                config.SetOnterm = frmlog.onTerm.Text
                frmlog.Dispose()
                Exit Do
            End If
            If frmlog.closeAppa = True Then
                If MessageBox.Show("คุณต้องการปิดโปรแกรมใช่หรือไม่", "ยืนยัน", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                    Application.Exit()
                Else
                    ' Declining the exit prompt shows the login dialog again without the error
                    ' message.
                    Continue Do
                End If
                Exit Do
            End If
            ' Reached when the dialog closed without success or an exit request; the loop then
            ' shows it again.
            MessageBox.Show("ชื่อผู้ใช้งานหรือรหัสผ่านไม่ถูกต้อง", "แจ้งให้ทราบ ไม่สามารถเข้าใช้งานได้", MessageBoxButtons.OK)
        Loop
    End Sub

    Private Sub mnuaboutme_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuaboutme.Click
        MessageBox.Show("โปรแกรมจัดทำตาราง แผนกคอมพิวเตอร์ธุรกิจ วิทยาลัยตัวอย่าง", "Update 19 มีนาคม 2557", MessageBoxButtons.OK)
    End Sub
End Class
