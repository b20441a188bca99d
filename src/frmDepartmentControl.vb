''' <summary>
''' Maintains one row of tb_department, keyed by the department id typed into DepId. Pressing Enter
''' in the id box, leaving it, or picking an id from the list dialog runs HaveRows, which fills the
''' name, chief and remark boxes and sets HV to show whether that id already exists. The OK button
''' inserts when HV is False and updates when it is True. Editing the id disables the buttons until
''' the next lookup. Each write runs the statement first and then asks the user, committing on Yes
''' and rolling back on No.
''' </summary>
Public Class frmDepartmentControl
    Dim Fdate As New formatData
    ''' <summary>
    ''' True only while the last lookup found a row for the current DepId; btOk_Click uses it to
    ''' choose between insert and update.
    ''' </summary>
    Dim HV As Boolean = False
    Dim Pid As String = ""
    Dim id As String = ""
    Public set2Select As Boolean = False
    Public selectData As String = ""
    Private copyStatus As Boolean = False

    Sub HaveRows()
        '========================================================================
        Dim DB As New ClsCommand
        Dim sql As String = "  SELECT  DepId, DepName, DepRemark,DepChief FROM tb_department "
        ' Each single quote is doubled so it stays inside the SQL literal; for example an id of
        ' A'1 is sent as 'A''1'.
        sql &= "  where  DepId='" & Replace(DepId.Text, "'", "''") & "'"
        DB.ReadData(sql)
        ' When no row is found, the boxes are cleared so values left from the previous id are not
        ' saved under a new one.
        If DB.dr.HasRows = True Then
            HV = True
            btDelete.Enabled = True
            DB.dr.Read()
            ' An error while reading the columns is swallowed, so the boxes keep whatever was
            ' assigned before the failure.
            Try
                DepName.Text = DB.dr("DepName").ToString
                DepRemark.Text = DB.dr("DepRemark").ToString
                DepChief.Text = DB.dr("DepChief").ToString
                DepName.Focus()
            Catch ex As Exception

            End Try
        Else

            HV = False
            btDelete.Enabled = False
            DepName.Text = ""
            DepRemark.Text = ""
            DepChief.Text = ""
        End If

        ' Closes the reader's connection; the form keeps no open connection between calls.
        DB.closedb()
        '========================================================================
    End Sub

    Sub SaveData()
        Dim DB As New ClsCommand
        ' The insert below executes before the confirmation prompt, so the user's answer decides
        ' between Commit and Rollback on work already done.
        DB.TRRun()
        '=====================================================================
        Dim sql As String = ""
        sql = " insert into tb_department(DepId, DepName, DepRemark,DepChief)"
        sql = sql & " values ('" & Replace(DepId.Text, "'", "''") & "','" & Replace(DepName.Text, "'", "''") & "'"
        sql = sql & ",'" & Replace(DepRemark.Text, "'", "''") & "','" & Replace(DepChief.Text, "'", "''") & "')"
        Try
            ' If the statement fails, for example on a duplicate id, control jumps to Catch and
            ' the prompt is never shown.
            DB.ExcData(sql)
            '********************************************************************
            If MessageBox.Show("คุณต้องการบันทึกข้อมูลนี้ใช่หรือไม่", "ยืนยัน", MessageBoxButtons.YesNo) = System.Windows.Forms.DialogResult.Yes Then
                DB.Commit()
                MessageBox.Show("บันทึกข้อมูลเรียบร้อยแล้ว", "แจ้งให้ทราบ", MessageBoxButtons.OK)
                ' Re-reading after the commit sets HV to True, so a second press of OK updates the
                ' row instead of inserting it again.
                HaveRows()
            Else
                DB.Rollback()
                MessageBox.Show("ถูกยกเลิกโดยผู้ใช้งาน", "แจ้งให้ทราบ", MessageBoxButtons.OK)
            End If


            DB.closedb()
        Catch ex As Exception
            ' The Catch path rolls back and closes before the error message, so an exception never
            ' leaves the work open.
            DB.Rollback()
            DB.closedb()
            MessageBox.Show("พบข้อผิดพลาดไม่สามารถดำเนินการได้ โปรดตรวจสอบข้อมูล ก่อนลองอีกครั้งหรือ แจ้งเจ้าหน้าที่", "แจ้งให้ทราบ", MessageBoxButtons.OK)
        End Try
    End Sub

    Sub EditData()
        '=====================================================================
        Dim DB As New ClsCommand
        DB.TRRun()

        Dim sql As String = " update tb_department set DepName='" & Replace(DepName.Text, "'", "''") & "'"
        sql &= " , DepRemark='" & Replace(DepRemark.Text, "'", "''") & "'"
        sql &= " , DepChief='" & Replace(DepChief.Text, "'", "''") & "'"
        sql &= " where DepId='" & Replace(DepId.Text, "'", "''") & "'"
        Try
            DB.ExcData(sql)
            '********************************************************************
            If MessageBox.Show("คุณต้องการบันทึกข้อมูลนี้ใช่หรือไม่", "ยืนยัน", MessageBoxButtons.YesNo) = System.Windows.Forms.DialogResult.Yes Then
                DB.Commit()
                MessageBox.Show("บันทึกข้อมูลเรียบร้อยแล้ว", "แจ้งให้ทราบ", MessageBoxButtons.OK)
            Else
                DB.Rollback()
                MessageBox.Show("ถูกยกเลิกโดยผู้ใช้งาน", "แจ้งให้ทราบ", MessageBoxButtons.OK)
            End If
            ' There is no reload here because the boxes already hold the values just written.
            DB.closedb()
        Catch ex As Exception
            DB.Rollback()
            DB.closedb()
            MessageBox.Show("พบข้อผิดพลาดไม่สามารถดำเนินการได้ โปรดตรวจสอบข้อมูล ก่อนลองอีกครั้งหรือ แจ้งเจ้าหน้าที่", "แจ้งให้ทราบ", MessageBoxButtons.OK)
        End Try
    End Sub

    Sub DeleteData()
        '=====================================================================
        Dim DB As New ClsCommand
        DB.TRRun()

        Dim sql As String = " delete from tb_department"

        sql &= " where DepId='" & Replace(DepId.Text, "'", "''") & "'"
        Try
            DB.ExcData(sql)
            '********************************************************************
            If MessageBox.Show("คุณต้องการลบข้อมูลนี้ใช่หรือไม่", "ยืนยัน", MessageBoxButtons.YesNo) = System.Windows.Forms.DialogResult.Yes Then
                DB.Commit()
                MessageBox.Show("ลบข้อมูลเรียบร้อยแล้ว", "แจ้งให้ทราบ", MessageBoxButtons.OK)
                ' After a committed delete, the lookup finds nothing, which clears the boxes, sets
                ' HV to False and disables Delete.
                HaveRows()
            Else
                DB.Rollback()
                MessageBox.Show("ถูกยกเลิกโดยผู้ใช้งาน", "แจ้งให้ทราบ", MessageBoxButtons.OK)
            End If
            DB.closedb()
        Catch ex As Exception
            DB.Rollback()
            DB.closedb()
            MessageBox.Show("พบข้อผิดพลาดไม่สามารถดำเนินการได้ โปรดตรวจสอบข้อมูล ก่อนลองอีกครั้งหรือ แจ้งเจ้าหน้าที่", "แจ้งให้ทราบ", MessageBoxButtons.OK)
        End Try
    End Sub

    Private Sub btOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btOk.Click
        ' Only an empty id is rejected; an empty name, chief or remark is saved as an empty
        ' string.
        If DepId.Text = "" Then
            MessageBox.Show("ไม่สามารถดำเนินการต่อได้ เนื่องจากข้อมูลในการบันทึกไม่สมบูรณ์ครบถ้วน โปรดตรวจสอบและลองอีกครั้ง", "แจ้งให้ทราบ", MessageBoxButtons.OK)
            Return
        End If

        If HV = False Then
            SaveData()
        Else
            EditData()
        End If

    End Sub

    Private Sub DepId_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles DepId.KeyPress
        ' Asc of the Enter key gives 13, which equals Keys.Enter.
        If Asc(e.KeyChar) = Keys.Enter Then
            ' The buttons are enabled first so that HaveRows can then switch Delete off when the
            ' id does not exist; in the reverse order, Delete would stay enabled for a missing id.
            Call SetControl(True)
            Call HaveRows()
        End If
    End Sub

    Private Sub DepId_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DepId.LostFocus
        SetControl(True)
        Call HaveRows()
    End Sub

    Private Sub DepId_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DepId.TextChanged
        ' Any change to the id disables the buttons, so OK cannot write using an HV value left
        ' from a different id.
        Call SetControl(False)
    End Sub
    Private Sub btDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btDelete.Click
        Call DeleteData()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim frm As New frmDepartmentList
        frm.ShowDialog()
        ' The id is applied only when the list dialog reports a selection; closing it without
        ' choosing leaves the form unchanged.
        If frm.SelectStatus = True Then
            Me.DepId.Text = frm.SelectValue
            SetControl(True)
            Call HaveRows()
        End If
        ' ShowDialog does not dispose the form, so it is disposed here after its values have been
        ' read.
        frm.Dispose()
    End Sub

    Private Sub frmDepartmentControl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call SetControl(False)
    End Sub

    ''' <summary>
    ''' Delete is enabled together with OK and Cancel; HaveRows narrows it afterwards based on
    ''' whether the row exists.
    ''' </summary>
    Sub SetControl(ByVal status As Boolean)
        btOk.Enabled = status
        btCancel.Enabled = status
        btDelete.Enabled = status
    End Sub

    Private Sub btCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btCancel.Click
        Me.Close()
    End Sub

    Private Sub DepName_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles DepName.KeyPress
        ' The Enter key moves focus from name to chief and then to remark, the same order as the
        ' two handlers below.
        If Asc(e.KeyChar) = Keys.Enter Then
            Me.DepChief.Focus()
        End If
    End Sub

    Private Sub DepChief_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles DepChief.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            Me.DepRemark.Focus()
        End If
    End Sub

End Class
