''' <summary>
''' Keeps tb_room records up to date from a WinForms form. Entering or picking a room id runs a
''' lookup that fills the fields and sets HV, and HV decides whether OK inserts or updates. Insert,
''' update and delete each run inside a ClsCommand transaction. The statement is executed first,
''' then the user is asked to confirm: Yes commits, while No or any exception rolls back. A
''' department id lookup into tb_department fills only the department name, and SetControl keeps the
''' buttons disabled while the room id is being edited until a lookup runs again.
''' </summary>
Public Class frmRoomControl
    Dim Fdate As New formatData
    ''' <summary>
    ''' True when the last HaveRows lookup found the current roomId; btOk_Click relies on it to
    ''' choose between insert and update.
    ''' </summary>
    Dim HV As Boolean = False
    Dim Pid As String = ""
    Dim id As String = ""
    Public set2Select As Boolean = False
    Public selectData As String = ""
    Dim copyStatus As Boolean = False

    ''' <summary>
    ''' Doubles single quotes so text can sit inside the quoted SQL literals below, e.g. O'Neil
    ''' becomes O''Neil.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function

    ''' <summary>
    ''' On a match it fills the fields and enables delete, and on a miss it clears them and disables
    ''' delete. HV records the outcome either way.
    ''' </summary>
    Public Sub HaveRows()
        Dim db As New ClsCommand
        Dim scom As String
        scom = "  SELECT roomId,  roomName,  roomRemark, roomfor,DepId FROM tb_room "
        scom &= "  where  roomId='" & SqlText(roomId.Text) & "'"
        db.ReadData(scom)
        ' HasRows is Boolean, and comparing it with 0 yields True exactly when the reader has
        ' rows.
        If db.dr.HasRows <> 0 Then
            HV = True
            btDelete.Enabled = True
            db.dr.Read()
            ' A column read failure is swallowed, which can leave fields partly filled while HV is
            ' already True.
            Try
                roomName.Text = db.dr("roomName").ToString
                roomRemark.Text = db.dr("roomRemark").ToString
                roomfor.Text = db.dr("roomfor").ToString
                ' Assigning DepId raises DepId_TextChanged, so loading a room also fills the
                ' department name through HaveDIP.
                DepId.Text = db.dr("DepId").ToString
                roomName.Focus()
            Catch ex As Exception
            End Try

        Else
            HV = False
            btDelete.Enabled = False
            roomName.Text = ""
            roomRemark.Text = ""
            roomfor.Text = ""
            DepId.Text = ""
        End If
        db.closedb() 'ปิด connection 
    End Sub
    ''' <summary>
    ''' A key clash or other database error reaches the Catch before any prompt appears. After a
    ''' commit, HaveRows reloads the record, so HV turns True and the next OK updates instead.
    ''' </summary>
    Public Sub SaveData()
        Dim ts As New ClsCommand
        ts.TRRun() 'เริ่มการทำงาน transaction
        Dim scom As String
        scom = ""
        scom = " insert into tb_room(roomId,  roomName,  roomRemark, roomfor,DepId)"
        scom &= " values ('" & SqlText(roomId.Text) & "','" & SqlText(roomName.Text) & "','" & SqlText(roomRemark.Text) & "','" & SqlText(roomfor.Text) & "','" & SqlText(DepId.Text) & "')"
        Try
            ts.ExcData(scom)
            ' The insert is already executed but uncommitted inside the open transaction while
            ' this prompt waits.
            If MessageBox.Show("คุณต้องการบันทึกข้อมูลนี้ใช่หรือไม่", "ยืนยัน", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                ts.Commit()
                MessageBox.Show("บันทึกข้อมูลเรียบร้อยแล้ว", "แจ้งให้ทราบ", MessageBoxButtons.OK)
                HaveRows()
            Else
                ts.Rollback()
                MessageBox.Show("ถูกยกเลิกโดยผู้ใช้งาน", "แจ้งให้ทราบ", MessageBoxButtons.OK)
            End If
            ts.closedb() 'ปิด connection 
        Catch ex As Exception
            ts.Rollback()
            ts.closedb()
            MessageBox.Show("พบข้อผิดพลาดไม่สามารถดำเนินการได้ โปรดตรวจสอบข้อมูล ก่อนลองอีกครั้งหรือ แจ้งเจ้าหน้าที่", "แจ้งให้ทราบ", MessageBoxButtons.OK)
        End Try
    End Sub
    ''' <summary>
    ''' The record is matched on roomId, so this path can never change the id itself, and HV stays
    ''' True without a reload.
    ''' </summary>
    Public Sub EditData()
        Dim ts As New ClsCommand
        ts.TRRun() 'เริ่มการทำงาน transaction
        Dim scom As String
        scom = " update tb_room set roomName='" & SqlText(roomName.Text) & "'"
        scom &= " , roomRemark='" & SqlText(roomRemark.Text) & "'"
        scom &= " , roomfor='" & SqlText(roomfor.Text) & "'"
        scom &= " , DepId='" & SqlText(DepId.Text) & "'"
        scom &= " where roomId='" & SqlText(roomId.Text) & "'"

        Try
            ts.ExcData(scom)
            If MessageBox.Show("คุณต้องการบันทึกข้อมูลนี้ใช่หรือไม่", "ยืนยัน", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                ts.Commit()
                MessageBox.Show("บันทึกข้อมูลเรียบร้อยแล้ว", "แจ้งให้ทราบ", MessageBoxButtons.OK)
            Else
                ts.Rollback()
                MessageBox.Show("ถูกยกเลิกโดยผู้ใช้งาน", "แจ้งให้ทราบ", MessageBoxButtons.OK)
            End If
            ts.closedb() 'ปิด connection 
        Catch ex As Exception
            ts.Rollback()
            ts.closedb()
            MessageBox.Show("พบข้อผิดพลาดไม่สามารถดำเนินการได้ โปรดตรวจสอบข้อมูล ก่อนลองอีกครั้งหรือ แจ้งเจ้าหน้าที่", "แจ้งให้ทราบ", MessageBoxButtons.OK)
        End Try
    End Sub
    ''' <summary>
    ''' After the commit, HaveRows finds no row, which clears the fields, sets HV False and disables
    ''' delete.
    ''' </summary>
    Public Sub DeleteData()
        Dim ts As New ClsCommand
        ts.TRRun() 'เริ่มการทำงาน transaction
        Dim scom As String
        scom = " delete from tb_room"
        scom &= " where roomId='" & SqlText(roomId.Text) & "'"
        Try
            ts.ExcData(scom)
            If MessageBox.Show("คุณต้องการลบข้อมูลนี้ใช่หรือไม่", "ยืนยัน", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                ts.Commit()
                MessageBox.Show("ลบข้อมูลเรียบร้อยแล้ว", "แจ้งให้ทราบ", MessageBoxButtons.OK)
                HaveRows() 'ตรวจสอบ 
            Else
                ts.Rollback()
                MessageBox.Show("ถูกยกเลิกโดยผู้ใช้งาน", "แจ้งให้ทราบ", MessageBoxButtons.OK)
            End If
            ts.closedb() 'ปิด connection 
        Catch ex As Exception
            ts.Rollback()
            ts.closedb()
            MessageBox.Show("พบข้อผิดพลาดไม่สามารถดำเนินการได้ โปรดตรวจสอบข้อมูล ก่อนลองอีกครั้งหรือ แจ้งเจ้าหน้าที่", "แจ้งให้ทราบ", MessageBoxButtons.OK)
        End Try
    End Sub

    Private Sub btOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btOk.Click
        ' Only the room id is required; the other fields may be saved empty.
        If roomId.Text = "" Then
            MessageBox.Show("ไม่สามารถดำเนินการต่อได้ เนื่องจากข้อมูลในการบันทึกไม่สมบูรณ์ครบถ้วน โปรดตรวจสอบและลองอีกครั้ง", "แจ้งให้ทราบ", MessageBoxButtons.OK)
            Exit Sub
        End If
        If HV = False Then 'record not found
            SaveData() 'บันทึกข้อมูลใหม่
        Else 'found record
            'ถ้าพบข้อมูลให้แก้ไขข้อมูล
            EditData()
        End If
    End Sub

    Private Sub roomId_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles roomId.KeyPress
        ' Enter arrives as character 13, which equals the numeric value of Keys.Enter.
        If Asc(e.KeyChar) = Keys.Enter Then ' Enter key pressed
            SetControl(True)
            HaveRows()
        End If
    End Sub

    ''' <summary>
    ''' Leaving the field also re-runs the lookup, so HV matches the id even without Enter.
    ''' </summary>
    Private Sub roomId_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles roomId.LostFocus
        SetControl(True)
        HaveRows()
    End Sub

    ''' <summary>
    ''' Any edit of the id disables OK, Cancel and Delete until a lookup has run, so OK is never
    ''' offered for an id that has not been checked.
    ''' </summary>
    Private Sub roomId_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles roomId.TextChanged
        SetControl(False)
    End Sub

    Private Sub btDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btDelete.Click
        DeleteData()
    End Sub

    ''' <summary>
    ''' Room picker: a confirmed choice is copied in and looked up; a cancelled dialog leaves the
    ''' form as it was.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim F As New frmRoomList
        F.ShowDialog()
        If F.SelectStatus = True Then
            ' This assignment fires roomId_TextChanged and disables the buttons, and the next two
            ' lines re-enable them and reload.
            roomId.Text = F.SelectValue
            SetControl(True)
            HaveRows()
        End If
        F.Dispose()
    End Sub

    Private Sub frmRoomControl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SetControl(False)

    End Sub

    ''' <summary>
    ''' True enables all three buttons; callers that need delete tied to HV call HaveRows afterwards
    ''' or set it again.
    ''' </summary>
    Public Sub SetControl(ByVal status As Boolean)
        btOk.Enabled = status
        btCancel.Enabled = status
        btDelete.Enabled = status
    End Sub

    Private Sub btCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Enter moves focus along roomName, then roomRemark, then roomfor.
    ''' </summary>
    Private Sub roomName_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles roomName.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then ' Enter key pressed
            roomRemark.Focus()
        End If
    End Sub

    Private Sub roomRemark_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles roomRemark.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then ' Enter key pressed
            roomfor.Focus()
        End If
    End Sub

    Private Sub DepId_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DepId.TextChanged
        ' Runs on every change, so a lookup happens per keystroke; a match moves focus to DepName
        ' only when the code was not typed in DepId.
        HaveDIP()
    End Sub
    ''' <summary>
    ''' Looks up DepId.Text in tb_department and fills only DepName; it leaves HV and the room
    ''' fields unchanged.
    ''' </summary>
    Public Sub HaveDIP()
        Dim db As New ClsCommand
        Dim scom As String
        scom = "  SELECT  DepId, DepName, DepRemark,DepChief FROM tb_department "
        scom &= "  where  DepId='" & SqlText(DepId.Text) & "'"
        db.ReadData(scom)
        If db.dr.HasRows <> 0 Then
            db.dr.Read()
            Try
                DepName.Text = db.dr("DepName").ToString
                If Not DepId.Focused Then DepName.Focus()
            Catch ex As Exception
            End Try

        Else
            ' An unknown or partial code simply blanks the name, which is what happens while a
            ' code is typed character by character.
            DepName.Text = ""
        End If
        db.closedb() 'ปิด connection 
    End Sub

    ''' <summary>
    ''' Department picker: copies the chosen code into DepId and re-enables the buttons.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim F As New frmDepartmentList
        F.ShowDialog()
        If F.SelectStatus = True Then
            ' This assignment already triggers HaveDIP through DepId_TextChanged, so the explicit
            ' call below repeats the same lookup.
            DepId.Text = F.SelectValue
            SetControl(True)
            ' Restores delete to the last room lookup result after SetControl(True) enabled it
            ' unconditionally.
            btDelete.Enabled = HV
            HaveDIP()
        End If
        F.Dispose()
    End Sub
End Class
