''' <summary>
''' A Windows Forms editor for rows of tb_userlist, each holding a user name, password, full name,
''' department and admin flag. Typing or picking a user name calls HaveRows, which loads that user's
''' row. It sets HV to say whether the row exists and keeps its stored password in oldpassword. btOk
''' uses HV to choose between SaveData (insert) and EditData (update). All three write methods run
''' their SQL first and then ask the user to confirm, which commits or rolls back the pending
''' change. Any change to DepId calls HaveDIP, which shows the department name.
''' </summary>
Public Class frmUserControl
    Dim Fdate As New formatData
    Dim HV As Boolean = False
    Dim Pid As String = ""
    Dim id As String = ""
    Public set2Select As Boolean = False
    Public selectData As String = ""
    Dim copyStatus As Boolean = False
    Dim oldpassword As String = ""
    ''' <summary>
    ''' Doubles each single quote so text can sit inside a quoted SQL literal, for example O'Neil
    ''' becomes O''Neil. Nothing becomes an empty string.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        If value Is Nothing Then
            Return ""
        End If
        Return value.Replace("'", "''")
    End Function
    ''' <summary>
    ''' Looks up the row for the current User_name and fills the form from it. HV and oldpassword
    ''' keep the result for btOk and EditData. Setting DepId.Text here also fires DepId_TextChanged,
    ''' so the department name refreshes as well.
    ''' </summary>
    Sub HaveRows()
        Dim dbc As New ClsCommand
        'คำสั่ง 
        Dim sql As String
        sql = " SELECT  User_name, Pass_word, Full_name, DepId,Isadmin FROM tb_userlist"
        sql = sql & "  where  User_name='" & SqlText(User_name.Text) & "'"

        dbc.ReadData(sql)

        'ดำเนินการคำสั่ง
        If dbc.dr.HasRows Then
            'มีรายการ
            HV = True
            btDelete.Enabled = True
            dbc.dr.Read()
            Try
                Full_name.Text = dbc.dr.Item("Full_name").ToString()
                Pass_word.Text = dbc.dr.Item("Pass_word").ToString()
                DepId.Text = dbc.dr.Item("DepId").ToString()
                ' The flag's text, such as True or False, is converted back to a Boolean.
                Isadmin.Checked = CBool(dbc.dr.Item("Isadmin").ToString())
                ' Keeps the password as loaded, so EditData can match on it and btOk can tell
                ' whether it was changed.
                oldpassword = dbc.dr.Item("Pass_word").ToString()
                Full_name.Focus()
            Catch ex As Exception

            End Try

        Else
            'ไม่มีรายการ
            HV = False
            btDelete.Enabled = False
            Full_name.Text = ""
            TryPass_word.Text = ""
            Pass_word.Text = ""
            DepId.Text = ""
        End If
        dbc.closedb()
    End Sub
    ''' <summary>
    ''' Inserts a new user row. ExcData runs before the prompt, so the insert is already pending
    ''' when the user answers. Yes commits it and No rolls it back. After a commit, HaveRows reloads
    ''' the row, which sets HV to True so the next OK updates instead of inserting.
    ''' </summary>
    Public Sub SaveData()
        Dim dbc As New ClsCommand
        dbc.TRRun()
        Dim sql As String = ""
        sql = " insert into tb_userlist(User_name, Pass_word, Full_name, DepId,Isadmin)"
        sql = sql & " values ('" & SqlText(User_name.Text) & "','" & SqlText(Pass_word.Text) & "','" & SqlText(Full_name.Text) & "'"
        ' Isadmin.Checked is joined in as its text, True or False, inside quotes.
        sql = sql & ",'" & SqlText(DepId.Text) & "','" & Isadmin.Checked & "')"
        Try
            dbc.ExcData(sql)

            Dim ret As DialogResult
            ret = MessageBox.Show("คุณต้องการบันทึกข้อมูลนี้ใช่หรือไม่", "ยืนยัน", MessageBoxButtons.YesNo)
            If ret = Windows.Forms.DialogResult.Yes Then
                dbc.Commit()
                MessageBox.Show("บันทึกข้อมูลเรียบร้อยแล้ว", "แจ้งให้ทราบ", MessageBoxButtons.OK)
                HaveRows()
            Else
                dbc.Rollback()
                MessageBox.Show("ถูกยกเลิกโดยผู้ใช้งาน", "แจ้งให้ทราบ", MessageBoxButtons.OK)
            End If
            dbc.closedb()
        Catch ex As Exception
            dbc.Rollback()
            dbc.closedb()
            MessageBox.Show("พบข้อผิดพลาดไม่สามารถดำเนินการได้ โปรดตรวจสอบข้อมูล ก่อนลองอีกครั้งหรือ แจ้งเจ้าหน้าที่", "แจ้งให้ทราบ", MessageBoxButtons.OK)
        End Try


    End Sub
    ''' <summary>
    ''' Updates the user's name, department and admin flag. The password changes only when both
    ''' password boxes match.
    ''' </summary>
    Public Sub EditData()
        Dim dbc As New ClsCommand
        dbc.TRRun()
        Dim sql As String = ""
        sql = " update tb_userlist set Full_name='" & SqlText(Full_name.Text) & "'"
        sql = sql & " , Isadmin='" & Isadmin.Checked & "'"
        sql = sql & " , DepId='" & SqlText(DepId.Text) & "'"
        If Pass_word.Text = TryPass_word.Text Then
            sql = sql & " , Pass_word='" & SqlText(Pass_word.Text) & "'"
        End If

        sql = sql & " where User_name='" & SqlText(User_name.Text) & "'"
        ' The WHERE clause also requires the password loaded by HaveRows. If the stored password
        ' changed after loading, the update matches no row.
        sql = sql & " and Pass_word='" & SqlText(oldpassword) & "'"
        Try
            dbc.ExcData(sql)
            Dim ret As DialogResult
            ret = MessageBox.Show("คุณต้องการบันทึกข้อมูลนี้ใช่หรือไม่", "ยืนยัน", MessageBoxButtons.YesNo)
            If ret = Windows.Forms.DialogResult.Yes Then
                dbc.Commit()
                MessageBox.Show("บันทึกข้อมูลเรียบร้อยแล้ว", "แจ้งให้ทราบ", MessageBoxButtons.OK)
                HaveRows()
            Else
                dbc.Rollback()
                MessageBox.Show("ถูกยกเลิกโดยผู้ใช้งาน", "แจ้งให้ทราบ", MessageBoxButtons.OK)
            End If
            dbc.closedb()
        Catch ex As Exception
            dbc.Rollback()
            dbc.closedb()
            MessageBox.Show("พบข้อผิดพลาดไม่สามารถดำเนินการได้ โปรดตรวจสอบข้อมูล ก่อนลองอีกครั้งหรือ แจ้งเจ้าหน้าที่", "แจ้งให้ทราบ", MessageBoxButtons.OK)
        End Try
    End Sub
    ''' <summary>
    ''' Deletes the user row after confirmation. The HaveRows call that follows then finds nothing,
    ''' so it clears the fields and disables btDelete.
    ''' </summary>
    Public Sub DeleteData()
        Dim dbc As New ClsCommand
        dbc.TRRun()

        Dim sql As String = ""
        sql = " delete from tb_userlist"

        sql = sql & " where User_name='" & SqlText(User_name.Text) & "'"
        Try
            dbc.ExcData(sql)
            Dim ret As DialogResult
            ret = MessageBox.Show("คุณต้องการลบข้อมูลนี้ใช่หรือไม่", "ยืนยัน", MessageBoxButtons.YesNo)
            If ret = Windows.Forms.DialogResult.Yes Then
                dbc.Commit()
                MessageBox.Show("ลบข้อมูลเรียบร้อยแล้ว", "แจ้งให้ทราบ", MessageBoxButtons.OK)
                HaveRows()
            Else
                dbc.Rollback()
                MessageBox.Show("ถูกยกเลิกโดยผู้ใช้งาน", "แจ้งให้ทราบ", MessageBoxButtons.OK)
            End If
            dbc.closedb()
        Catch ex As Exception
            dbc.Rollback()
            dbc.closedb()
            MessageBox.Show("พบข้อผิดพลาดไม่สามารถดำเนินการได้ โปรดตรวจสอบข้อมูล ก่อนลองอีกครั้งหรือ แจ้งเจ้าหน้าที่", "แจ้งให้ทราบ", MessageBoxButtons.OK)
        End Try
    End Sub
    Private Sub btOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btOk.Click
        If User_name.Text = "" Then
            MessageBox.Show("ไม่สามารถดำเนินการต่อได้ เนื่องจากข้อมูลในการบันทึกไม่สมบูรณ์ครบถ้วน โปรดตรวจสอบและลองอีกครั้ง", "แจ้งให้ทราบ", MessageBoxButtons.OK)
            Exit Sub
        End If
        ' A password mismatch blocks a new user. For an existing user it is allowed only when
        ' Pass_word still equals oldpassword. Example: a loaded user with TryPass_word left empty
        ' gives True And (False Or False), which is False, so the save goes on and EditData leaves
        ' the password unchanged.
        If Pass_word.Text <> TryPass_word.Text And (HV = False Or Pass_word.Text <> oldpassword) Then
            MessageBox.Show("ไม่สามารถดำเนินการต่อได้ เนื่องจากข้อมูลในการบันทึกไม่สมบูรณ์ครบถ้วน โปรดตรวจสอบและลองอีกครั้ง", "แจ้งให้ทราบ", MessageBoxButtons.OK)
            Exit Sub
        End If
        If HV = False Then
            SaveData()
        Else
            EditData()
        End If
    End Sub

    Private Sub User_name_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles User_name.KeyPress
        ' Keys.Enter is 13, the code of the Enter key character.
        If Asc(e.KeyChar) = Keys.Enter Then
            SetControl(True)
            HaveRows()
        End If
    End Sub

    Private Sub User_name_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles User_name.LostFocus
        SetControl(True)
        HaveRows()

    End Sub

    Private Sub User_name_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles User_name.TextChanged
        ' Only changes made by code, not typing, load the row here. Typing is handled by the Enter
        ' and LostFocus handlers.
        If Not User_name.Focused Then HaveRows()

    End Sub

    Private Sub btDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btDelete.Click
        DeleteData()
    End Sub

    ''' <summary>
    ''' Opens the user list as a modal dialog. If a user is chosen, that name is loaded into the
    ''' form, and the dialog is disposed either way.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim frm As New frmUserList
        frm.ShowDialog()
        If frm.SelectStatus Then
            User_name.Text = frm.SelectValue
            SetControl(True)
            HaveRows()
        End If

        frm.Dispose()

    End Sub

    ''' <summary>
    ''' Calls SetControl with False when the form opens. The lookup paths (Enter on User_name,
    ''' leaving it, and choosing from the user list) call it with True.
    ''' </summary>
    Private Sub frmUserControl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SetControl(False)
    End Sub
    Public Sub SetControl(ByVal status As Boolean)

    End Sub

    Private Sub btCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Enter moves focus along the entry order: Full_name, then TryPass_word, then Pass_word.
    ''' </summary>
    Private Sub Full_name_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Full_name.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            TryPass_word.Focus()
        End If
    End Sub

    Private Sub TryPass_word_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TryPass_word.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            Pass_word.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Runs on every change to DepId, whether typed, chosen from the department list or loaded by
    ''' HaveRows.
    ''' </summary>
    Private Sub DepId_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DepId.TextChanged
        HaveDIP()
    End Sub
    ''' <summary>
    ''' Shows the name of the department whose DepId is entered, or clears DepName when none
    ''' matches.
    ''' </summary>
    Sub HaveDIP()
        Dim dbc As New ClsCommand
        'คำสั่ง 
        Dim sql As String
        sql = "  SELECT  DepId, DepName, DepRemark,DepChief FROM tb_department "

        sql = sql & "  where  DepId='" & SqlText(DepId.Text) & "'"

        dbc.ReadData(sql)

        'ดำเนินการคำสั่ง
        If dbc.dr.HasRows Then
            'มีรายการ

            dbc.dr.Read()
            Try
                DepName.Text = dbc.dr.Item("DepName").ToString()

                ' Focus moves to DepName only when DepId is not focused, so typing in DepId is not
                ' interrupted.
                If Not DepId.Focused Then DepName.Focus()
            Catch ex As Exception

            End Try

        Else
            'ไม่มีรายการ
            DepName.Text = ""

        End If
        dbc.closedb()
    End Sub
    ''' <summary>
    ''' Opens the department list as a modal dialog and puts the chosen DepId into the form. HaveDIP
    ''' runs from the TextChanged handler and again from the explicit call below.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim frm As New frmDepartmentList
        frm.ShowDialog()
        If frm.SelectStatus Then
            DepId.Text = frm.SelectValue
            SetControl(True)

            HaveDIP()
        End If

        frm.Dispose()
    End Sub
End Class
