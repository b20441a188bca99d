''' <summary>
''' Maintains one teacher row in tb_teacher, keyed by the Tid text box, through ClsCommand. Entering
''' or leaving Tid runs HaveRows, which fills the fields from the database and sets HV. btOk then
''' inserts when HV is False or updates when it is True. Each write opens a transaction with TRRun,
''' runs the statement, and then commits or rolls back on the user's Yes/No answer, closing the
''' connection on every path. Typing in Tid disables the action buttons until a lookup runs again,
''' and the department name beside DepId is looked up separately by Havedep.
''' </summary>
Public Class frmTeacherControl
    Dim Fdate As New formatData
    ''' <summary>
    ''' True when the last HaveRows lookup found a row for the current Tid. btOk_Click uses it to
    ''' choose between SaveData and EditData, and Button3_Click uses it to restore btDelete.
    ''' </summary>
    Dim HV As Boolean = False
    Dim Pid As String = ""
    Dim id As String = ""
    Public set2Select As Boolean = False
    Public selectData As String = ""
    Dim copyStatus As Boolean = False

    ''' <summary>
    ''' Doubles each single quote so the value can sit inside a quoted SQL literal, for example
    ''' O'Neil becomes O''Neil. Nothing becomes an empty string.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        If value Is Nothing Then Return ""
        Return value.Replace("'", "''")
    End Function

    ''' <summary>
    ''' Reads the row whose Tid equals the text box and copies its columns into the form, or clears
    ''' the fields when no row matches. It runs again after a committed insert or delete so that HV
    ''' and btDelete follow the new table state.
    ''' </summary>
    Public Sub HaveRows()

        Dim cmdd As New ClsCommand

        Dim tmp As String = "  SELECT  Tid ,TFullname,TNickname,DepId ,LoadIN,LoadOut,EduName,SPJob  FROM  tb_teacher "
        tmp += "  where  Tid='" & SqlText(Me.Tid.Text) & "'"
        cmdd.ReadData(tmp)

        If cmdd.dr.HasRows <> 0 Then
            HV = True
            Me.btDelete.Enabled = True
            ' Only the first matching row is read. Havedep runs after DepId is filled so that
            ' DepName belongs to the loaded row.
            cmdd.dr.Read()
            Try
                Me.TFullname.Text = cmdd.dr("TFullname").ToString
                Me.TNickname.Text = cmdd.dr("TNickname").ToString
                Me.DepId.Text = cmdd.dr("DepId").ToString
                Me.LoadIN.Text = cmdd.dr("LoadIN").ToString
                Me.LoadOut.Text = cmdd.dr("LoadOut").ToString
                Me.EduName.Text = cmdd.dr("EduName").ToString
                Me.SPJob.Text = cmdd.dr("SPJob").ToString
                Havedep()
                Me.TFullname.Focus()
            Catch ex As Exception

            End Try

        Else
            ' A miss leaves the form ready for a new teacher. DepName is not cleared here.
            HV = False
            Me.btDelete.Enabled = False
            Me.TFullname.Text = ""
            Me.TNickname.Text = ""
            Me.DepId.Text = ""
            Me.LoadIN.Text = ""
            Me.LoadOut.Text = ""
            Me.EduName.Text = ""
            Me.SPJob.Text = ""
        End If

        ' Reached on both branches, so the reader's connection is closed whether or not a row was
        ' found.
        cmdd.closedb()

    End Sub
    ''' <summary>
    ''' Inserts the form's values as a new row. The insert runs inside the transaction before the
    ''' user is asked, so answering No rolls it back and leaves the table unchanged. An exception
    ''' from the insert or the commit also leads to a rollback and an error message.
    ''' </summary>
    Public Sub SaveData()
        Dim cmdd As New ClsCommand

        cmdd.TRRun()
        Dim tmp As String = ""
        tmp = " insert into tb_teacher(Tid ,TFullname,TNickname,DepId ,LoadIN,LoadOut,EduName,SPJob)"
        tmp += " values ('" & SqlText(Me.Tid.Text) & "','" & SqlText(Me.TFullname.Text) & "','" & SqlText(Me.TNickname.Text) & "','" & SqlText(Me.DepId.Text) & "','" & SqlText(Me.LoadIN.Text) & "','" & SqlText(Me.LoadOut.Text) & "','" & SqlText(Me.EduName.Text) & "','" & SqlText(Me.SPJob.Text) & "')"

        Try

            cmdd.ExcData(tmp)

            If MessageBox.Show("คุณต้องการบันทึกข้อมูลนี้ใช่หรือไม่", "ยืนยัน", MessageBoxButtons.YesNo) = DialogResult.Yes Then
                cmdd.Commit()
                MessageBox.Show("บันทึกข้อมูลเรียบร้อยแล้ว", "แจ้งให้ทราบ", MessageBoxButtons.OK)
                ' The lookup after the commit sets HV to True, so the next btOk press updates this
                ' row rather than inserting it again.
                HaveRows()
            Else
                cmdd.Rollback()
                MessageBox.Show("ถูกยกเลิกโดยผู้ใช้งาน", "แจ้งให้ทราบ", MessageBoxButtons.OK)
            End If
            cmdd.closedb()
        Catch ex As Exception
            cmdd.Rollback()
            cmdd.closedb()
            MessageBox.Show("พบข้อผิดพลาดไม่สามารถดำเนินการได้ โปรดตรวจสอบข้อมูล ก่อนลองอีกครั้งหรือ แจ้งเจ้าหน้าที่", "แจ้งให้ทราบ", MessageBoxButtons.OK)
        End Try

    End Sub
    ''' <summary>
    ''' Overwrites every editable column of the row with the matching Tid; the key itself never
    ''' changes. It uses the same confirm-then-commit pattern as SaveData. HaveRows is not rerun
    ''' because HV stays True.
    ''' </summary>
    Public Sub EditData()
        Dim cmdd As New ClsCommand

        cmdd.TRRun()
        Dim tmp As String = " update tb_teacher set TFullname='" & SqlText(Me.TFullname.Text) & "'"
        tmp += " , TNickname='" & SqlText(Me.TNickname.Text) & "'"
        tmp += " , DepId='" & SqlText(Me.DepId.Text) & "'"
        tmp += " , LoadIN='" & SqlText(Me.LoadIN.Text) & "'"
        tmp += " , LoadOut='" & SqlText(Me.LoadOut.Text) & "'"
        tmp += " , EduName='" & SqlText(Me.EduName.Text) & "'"
        tmp += " , SPJob='" & SqlText(Me.SPJob.Text) & "'"
        tmp += " where Tid='" & SqlText(Me.Tid.Text) & "'"
        Try

            cmdd.ExcData(tmp)

            If MessageBox.Show("คุณต้องการบันทึกข้อมูลนี้ใช่หรือไม่", "ยืนยัน", MessageBoxButtons.YesNo) = DialogResult.Yes Then
                cmdd.Commit()
                MessageBox.Show("บันทึกข้อมูลเรียบร้อยแล้ว", "แจ้งให้ทราบ", MessageBoxButtons.OK)
            Else
                cmdd.Rollback()
                MessageBox.Show("ถูกยกเลิกโดยผู้ใช้งาน", "แจ้งให้ทราบ", MessageBoxButtons.OK)
            End If
            cmdd.closedb()
        Catch ex As Exception
            cmdd.Rollback()
            cmdd.closedb()
            MessageBox.Show("พบข้อผิดพลาดไม่สามารถดำเนินการได้ โปรดตรวจสอบข้อมูล ก่อนลองอีกครั้งหรือ แจ้งเจ้าหน้าที่", "แจ้งให้ทราบ", MessageBoxButtons.OK)
        End Try

    End Sub
    ''' <summary>
    ''' Deletes by Tid, and the confirmation comes after the statement has already run. After a
    ''' commit, HaveRows finds no row, clears the fields and sets HV to False, so a later save
    ''' inserts.
    ''' </summary>
    Public Sub DeleteData()
        Dim cmdd As New ClsCommand

        cmdd.TRRun()
        Dim tmp As String = " delete from tb_teacher"
        tmp += " where Tid='" & SqlText(Me.Tid.Text) & "'"
        Try

            cmdd.ExcData(tmp)

            If MessageBox.Show("คุณต้องการลบข้อมูลนี้ใช่หรือไม่", "ยืนยัน", MessageBoxButtons.YesNo) = DialogResult.Yes Then
                cmdd.Commit()
                MessageBox.Show("ลบข้อมูลเรียบร้อยแล้ว", "แจ้งให้ทราบ", MessageBoxButtons.OK)
                HaveRows()
            Else
                cmdd.Rollback()
                MessageBox.Show("ถูกยกเลิกโดยผู้ใช้งาน", "แจ้งให้ทราบ", MessageBoxButtons.OK)
            End If
            cmdd.closedb()
        Catch ex As Exception
            cmdd.Rollback()
            cmdd.closedb()
            MessageBox.Show("พบข้อผิดพลาดไม่สามารถดำเนินการได้ โปรดตรวจสอบข้อมูล ก่อนลองอีกครั้งหรือ แจ้งเจ้าหน้าที่", "แจ้งให้ทราบ", MessageBoxButtons.OK)
        End Try
    End Sub
    Private Sub btOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btOk.Click
        ' An empty Tid is rejected before any database call, because every statement is keyed on
        ' it.
        If Me.Tid.Text = "" Then
            MessageBox.Show("ไม่สามารถดำเนินการต่อได้ เนื่องจากข้อมูลในการบันทึกไม่สมบูรณ์ครบถ้วน โปรดตรวจสอบและลองอีกครั้ง", "แจ้งให้ทราบ", MessageBoxButtons.OK)
            Exit Sub
        End If

        If HV = False Then
            SaveData()
        Else
            EditData()
        End If

    End Sub

    Private Sub Tid_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Tid.KeyPress
        ' Enter starts the lookup. LostFocus below does the same, so tabbing out of Tid also loads
        ' the record.
        If Asc(e.KeyChar) = Keys.Enter Then
            SetControl(True)
            HaveRows()
        End If
    End Sub

    Private Sub Tid_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tid.LostFocus
        SetControl(True)
        HaveRows()
    End Sub

    ''' <summary>
    ''' Any edit to Tid disables the buttons, so a stale HV cannot save or delete against a
    ''' different key before HaveRows runs.
    ''' </summary>
    Private Sub Tid_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tid.TextChanged
        SetControl(False)
    End Sub

    Private Sub btDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btDelete.Click
        DeleteData()
    End Sub

    ''' <summary>
    ''' Opens the teacher list modally and takes the id only when the dialog reports a selection.
    ''' Setting Tid.Text fires TextChanged, which disables the buttons; SetControl(True) then
    ''' enables them before the lookup. The list form is disposed in both cases.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim frmlist As New frmTeacherList
        frmlist.ShowDialog()
        If frmlist.SelectStatus = True Then
            Me.Tid.Text = frmlist.SelectValue
            SetControl(True)
            HaveRows()
        End If

        frmlist.Dispose()

    End Sub

    Private Sub frmTeacherControl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SetControl(False)

    End Sub
    ''' <summary>
    ''' Passing True also enables btDelete whether or not a row exists. Callers that look up a
    ''' teacher run HaveRows straight afterwards, and it sets btDelete from the result.
    ''' </summary>
    Public Sub SetControl(ByVal status As Boolean)
        Me.btOk.Enabled = status
        Me.btCancel.Enabled = status
        Me.btDelete.Enabled = status
    End Sub
    Private Sub btCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Enter moves focus along TFullname, then TNickname, then DepId.
    ''' </summary>
    Private Sub TFullname_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TFullname.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            Me.TNickname.Focus()
        End If

    End Sub

    Private Sub TNickname_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TNickname.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            Me.DepId.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Picks a department. SetControl(True) enables Delete unconditionally, so the next line sets
    ''' it back from HV before the name lookup.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim frmlist As New frmDepartmentList
        frmlist.ShowDialog()
        If frmlist.SelectStatus = True Then
            Me.DepId.Text = frmlist.SelectValue
            SetControl(True)
            btDelete.Enabled = HV
            Havedep()
        End If

        frmlist.Dispose()
    End Sub

    ''' <summary>
    ''' Shows the name of the department whose DepId matches the text box, or blanks DepName when
    ''' none matches. Only DepName is used, although the query also selects other columns.
    ''' </summary>
    Public Sub Havedep()

        Dim cmdd As New ClsCommand

        Dim tmp As String = "  SELECT  DepId, DepName, DepRemark,DepChief FROM tb_department "
        tmp += "  where  DepId='" & SqlText(Me.DepId.Text) & "'"
        cmdd.ReadData(tmp)

        If cmdd.dr.HasRows <> 0 Then

            cmdd.dr.Read()
            Try
                Me.DepName.Text = cmdd.dr("DepName").ToString
            Catch ex As Exception

            End Try

        Else
            Me.DepName.Text = ""

        End If

        cmdd.closedb()
    End Sub

    ''' <summary>
    ''' Enter refreshes the department name. Unlike Tid, leaving DepId does not trigger a lookup.
    ''' </summary>
    Private Sub DepId_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles DepId.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            Havedep()
        End If
    End Sub

    Private Sub DepId_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DepId.TextChanged
    End Sub
End Class
