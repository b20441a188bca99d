''' <summary>
''' Maintains one tb_group row keyed by the GId text box. Looking up a key fills the form, and OK
''' inserts or updates depending on whether that lookup found a row. HV carries the lookup result
''' from HaveRows to btOk_Click, so HaveRows must run after every change of GId. GId_TextChanged
''' disables the action buttons until Enter, focus loss or a pick from the list runs that lookup.
''' Havedep and Havetacher turn department and teacher keys into display names, and each write runs
''' its statement inside a transaction, then commits or rolls back on the user's answer.
''' </summary>
Public Class frmGroupControl
    Dim Fdate As New formatData
    ''' <summary>
    ''' Set by HaveRows: True when a row exists for the current GId, which makes btOk_Click update
    ''' instead of insert.
    ''' </summary>
    Dim HV As Boolean = False
    Dim Pid As String = ""
    Dim id As String = ""
    Public set2Select As Boolean = False
    Public selectData As String = ""
    Dim copyStatus As Boolean = False

    ''' <summary>
    ''' Doubles each single quote so the value stays inside a quoted SQL literal, for example O'Neil
    ''' becomes O''Neil; Nothing becomes an empty string.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        If value Is Nothing Then Return ""
        Return value.Replace("'", "''")
    End Function

    ''' <summary>
    ''' Loads the row for GId.Text into the edit boxes and records in HV whether it exists; with no
    ''' row it clears the boxes and disables delete, ready for a new record.
    ''' </summary>
    Public Sub HaveRows()

        Dim DB As New ClsCommand
        Dim Sql As String = "  SELECT  GId ,Gname ,Tid ,DepId,GVolume  FROM tb_group "
        Sql += "  where  GId='" & SqlText(GId.Text) & "'"
        DB.ReadData(Sql)
        If DB.dr.HasRows = True Then
            HV = True
            btDelete.Enabled = True
            DB.dr.Read()
            Try
                Gname.Text = DB.dr("Gname").ToString
                Tid.Text = DB.dr("Tid").ToString

                DepId.Text = DB.dr("DepId").ToString
                GVolume.Text = DB.dr("GVolume").ToString
                ' Refreshes the department and teacher name labels from the codes just loaded;
                ' Havetacher may move focus to TFullname, so Gname.Focus must come after it.
                Havedep()
                Havetacher()


                Gname.Focus()

            Catch ex As Exception

            End Try
        Else
            HV = False
            btDelete.Enabled = False

            Gname.Text = ""
            Tid.Text = ""
            DepId.Text = ""
            GVolume.Text = ""
        End If

        DB.closedb()
    End Sub

    ''' <summary>
    ''' The insert runs inside the transaction before the user is asked, so the confirmation only
    ''' chooses between commit and rollback.
    ''' </summary>
    Sub SaveData()
        Dim DB As New ClsCommand
        DB.TRRun()
        Dim Q1 As String = ""
        Q1 = " insert into tb_group(GId ,Gname ,Tid ,DepId,GVolume)"
        Q1 += " values ('" & SqlText(GId.Text) & "','" & SqlText(Gname.Text) & "','" & SqlText(Tid.Text) & "','" & SqlText(DepId.Text) & "','" & SqlText(GVolume.Text) & "')"

        Try
            DB.ExcData(Q1)

            If MessageBox.Show("คุณต้องการบันทึกข้อมูลนี้ใช่หรือไม่", "ยืนยัน", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                DB.Commit()
                MessageBox.Show("บันทึกข้อมูลเรียบร้อยแล้ว", "แจ้งให้ทราบ", MessageBoxButtons.OK)
                ' Reloading after the commit sets HV to True, so a second OK on the same key
                ' updates instead of inserting a duplicate.
                HaveRows()

            Else
                DB.Rollback()

                MessageBox.Show("ถูกยกเลิกโดยผู้ใช้งาน", "แจ้งให้ทราบ", MessageBoxButtons.OK)
            End If

            DB.closedb()
        Catch ex As Exception
            ' Any failure in execute or commit rolls back the transaction and closes the
            ' connection before reporting.
            DB.Rollback()
            DB.closedb()
            MessageBox.Show("พบข้อผิดพลาดไม่สามารถดำเนินการได้ โปรดตรวจสอบข้อมูล ก่อนลองอีกครั้งหรือ แจ้งเจ้าหน้าที่", "แจ้งให้ทราบ", MessageBoxButtons.OK)
        End Try
    End Sub

    ''' <summary>
    ''' Rewrites every non-key column of the row matching GId; GId itself never changes here, and if
    ''' no row matches, nothing is updated.
    ''' </summary>
    Sub EditData()

        Dim DB As New ClsCommand
        DB.TRRun()
        Dim Q1 As String = " update tb_group set Gname='" & SqlText(Gname.Text) & "'"
        Q1 += " , Tid='" & SqlText(Tid.Text) & "'"
        Q1 += " , DepId='" & SqlText(DepId.Text) & "'"
        Q1 += " , GVolume='" & SqlText(GVolume.Text) & "'"

        Q1 += " where GId='" & SqlText(GId.Text) & "'"

        Try
            DB.ExcData(Q1)

            If MessageBox.Show("คุณต้องการบันทึกข้อมูลนี้ใช่หรือไม่", "ยืนยัน", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                DB.Commit()
                MessageBox.Show("บันทึกข้อมูลเรียบร้อยแล้ว", "แจ้งให้ทราบ", MessageBoxButtons.OK)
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

    ''' <summary>
    ''' Deletes the row for GId, then asks for confirmation before commit. After a commit, HaveRows
    ''' finds no row, clears the form, sets HV to False and disables delete.
    ''' </summary>
    Public Sub DeleteData()
        Dim DB As New ClsCommand
        DB.TRRun()
        Dim Q1 As String = " delete from tb_group"

        Q1 += " where GId='" & SqlText(GId.Text) & "'"
        Try
            DB.ExcData(Q1)

            If MessageBox.Show("คุณต้องการลบข้อมูลนี้ใช่หรือไม่", "ยืนยัน", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                DB.Commit()
                MessageBox.Show("ลบข้อมูลเรียบร้อยแล้ว", "แจ้งให้ทราบ", MessageBoxButtons.OK)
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
        ' An empty key is refused before any database work.
        If GId.Text = "" Then


            MessageBox.Show("ไม่สามารถดำเนินการต่อได้ เนื่องจากข้อมูลในการบันทึกไม่สมบูรณ์ครบถ้วน โปรดตรวจสอบและลองอีกครั้ง", "แจ้งให้ทราบ", MessageBoxButtons.OK)
            Exit Sub
        End If

        ' HV reflects the last lookup, so it is only current if HaveRows ran after GId last
        ' changed.
        If HV = False Then
            SaveData()
        Else

            EditData()

        End If

    End Sub

    Private Sub GId_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles GId.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            ' SetControl comes first because HaveRows then sets btDelete from whether the row
            ' exists; the other order would leave delete enabled for new keys.
            SetControl(True)
            HaveRows()


        End If
    End Sub

    Private Sub GId_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles GId.LostFocus
        SetControl(True)
        HaveRows()
    End Sub

    Private Sub GId_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GId.TextChanged
        ' Any edit to the key makes HV stale, so the buttons stay off until a new lookup runs.
        SetControl(False)
    End Sub

    Private Sub btDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btDelete.Click
        DeleteData()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Modal picker: its SelectValue is used only when SelectStatus reports a choice, and the
        ' dialog is disposed either way.
        Dim pname As New frmGroupList
        pname.ShowDialog()
        If pname.SelectStatus = True Then
            GId.Text = pname.SelectValue
            SetControl(True)
            HaveRows()
        End If
        pname.Dispose()
    End Sub

    Private Sub frmGroupControl_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Buttons start disabled because no key has been looked up yet.
        SetControl(False)
    End Sub

    Sub SetControl(ByVal status As Boolean)
        btOk.Enabled = status

        btCancel.Enabled = status
        btDelete.Enabled = status
    End Sub

    Private Sub btCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btCancel.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Enter moves through the fields in order Gname, DepId, Tid.
    ''' </summary>
    Private Sub Gname_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Gname.KeyPress
        If (Asc(e.KeyChar) = Keys.Enter) Then
            DepId.Focus()
        End If
    End Sub

    Private Sub DepId_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles DepId.KeyPress
        If (Asc(e.KeyChar) = Keys.Enter) Then
            ' Resolves the typed department code to its name before moving on to the teacher
            ' field.
            Havedep()
            Tid.Focus()
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim pname As New frmDepartmentList
        pname.ShowDialog()
        If pname.SelectStatus = True Then
            DepId.Text = pname.SelectValue
            SetControl(True)
            Havedep()
        End If
        pname.Dispose()
    End Sub

    ''' <summary>
    ''' Shows the name for DepId.Text in DepName, or blanks it when the code matches no department.
    ''' </summary>
    Sub Havedep()

        Dim DB As New ClsCommand
        Dim Sql As String = "  SELECT  DepId, DepName, DepRemark,DepChief FROM tb_department "
        Sql += "  where  DepId='" & SqlText(DepId.Text) & "'"
        DB.ReadData(Sql)
        If DB.dr.HasRows = True Then

            DB.dr.Read()
            Try
                DepName.Text = DB.dr("DepName").ToString


            Catch ex As Exception

            End Try
        Else
            DepName.Text = ""

        End If

        DB.closedb()
    End Sub


    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim pname As New frmTeacherList
        pname.ShowDialog()
        If pname.SelectStatus = True Then
            Tid.Text = pname.SelectValue
            SetControl(True)
            Havetacher()
        End If
        pname.Dispose()
    End Sub

    ''' <summary>
    ''' Shows the full name for Tid.Text in TFullname and focuses it, or blanks it when no teacher
    ''' matches.
    ''' </summary>
    Sub Havetacher()

        Dim DB As New ClsCommand
        Dim Sql As String = "  SELECT  Tid ,TFullname,TNickname,DepId ,LoadIN,LoadOut  FROM  tb_teacher "
        Sql += "  where  Tid='" & SqlText(Tid.Text) & "'"
        DB.ReadData(Sql)
        If DB.dr.HasRows = True Then

            DB.dr.Read()
            Try
                TFullname.Text = DB.dr("TFullname").ToString

                TFullname.Focus()

            Catch ex As Exception

            End Try
        Else
            TFullname.Text = ""

        End If

        DB.closedb()
    End Sub

    Private Sub DepId_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DepId.TextChanged

    End Sub

    Private Sub Tid_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Tid.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            ' Enter resolves the teacher code but, unlike the other fields, does not move focus to
            ' another box.
            Havetacher()
        End If
    End Sub

    Private Sub Tid_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tid.TextChanged

    End Sub
End Class
