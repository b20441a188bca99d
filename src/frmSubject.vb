' Maintains one row of tb_subject at a time, keyed by the SubId text box. Loading through HaveRows
' sets HV, and HV decides whether OK runs SaveData (insert) or EditData (update). Save, edit and
' delete each open a transaction, run the SQL, and commit or roll back only after the user answers
' a Yes/No prompt. SetControl disables the buttons while SubId is being typed. They are re-enabled
' when SubId is confirmed by Enter, by losing focus or by picking from the list form, and HaveRows
' then runs.
Imports System.Data.SqlClient
Public Class frmSubject
    Dim Fdate As New formatData
    ''' <summary>
    ''' True when the last HaveRows call found a row for the current SubId. btOk_Click reads it to
    ''' choose between an update and an insert.
    ''' </summary>
    Dim HV As Boolean = False
    Dim Pid As String = ""
    Dim id As String = ""
    Public set2Select As Boolean = False
    Public selectData As String = ""
    Dim copyStatus As Boolean = False

    ''' <summary>
    ''' Doubles each single quote so the value can sit inside a quoted SQL literal, e.g. O'Neil
    ''' becomes O''Neil; every query below passes user text through it.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function

    ''' <summary>
    ''' Reads the row for SubId.Text and fills the fields, or resets them to defaults when none
    ''' exists. It also sets HV and btDelete.Enabled, so callers that run SetControl must do so
    ''' before this method or it would undo the delete state.
    ''' </summary>
    Sub HaveRows()
        Dim db As New ClsCommand
        Dim sqlStr As String = " SELECT  SubId,  SubjectsName, SubTitel, CreditValue, PeriodPerWeek,TPeriod,PPeriod FROM tb_subject"
        sqlStr = sqlStr & "  where  SubId='" & SqlText(SubId.Text) & "'"
        db.ReadData(sqlStr)
        If db.dr.HasRows Then
            HV = True
            btDelete.Enabled = True
            db.dr.Read()
            Try

                SubjectsName.Text = db.dr("SubjectsName").ToString
                SubTitel.Text = db.dr("SubTitel").ToString

                CreditValue.Text = db.dr("CreditValue").ToString
                TPeriod.Text = db.dr("TPeriod").ToString
                ' Assigning TPeriod and PPeriod raises TextChanged, which recomputes PeriodPerWeek
                ' as their sum, so the stored PeriodPerWeek is shown after them.
                PPeriod.Text = db.dr("PPeriod").ToString
                PeriodPerWeek.Text = db.dr("PeriodPerWeek").ToString
                SubjectsName.Focus()
            Catch ex As Exception

            End Try
        Else
            ' On no match the defaults T=1 and P=0 make Sumpriod yield 1, which agrees with the
            ' PeriodPerWeek default set just before.
            HV = False
            btDelete.Enabled = False
            SubjectsName.Text = ""
            SubTitel.Text = ""

            CreditValue.Text = "1"
            PeriodPerWeek.Text = "1"
            TPeriod.Text = "1"
            PPeriod.Text = "0"
        End If
        db.closedb()
    End Sub


    ''' <summary>
    ''' Runs inside a transaction opened by TRRun, so the inserts stay pending until the user
    ''' confirms; answering No rolls them back.
    ''' </summary>
    Public Sub SaveData()
        Dim db As New ClsCommand
        db.TRRun()

        Dim sqlStr As String = ""
        Try
            ' When checked, two rows are written: SubId with the first name suffix and
            ' PeriodPerWeek set to TPeriod, and SubId plus "." with the second suffix and
            ' PeriodPerWeek set to PPeriod. For example, A1 with T=3 and P=2 gives A1 with 3 and
            ' A1. with 2; both rows keep T=3 and P=2.
            If CheckBox1.Checked Then
                Dim SubjectsName2, SubIdP As String
                SubjectsName2 = ""
                SubIdP = ""
                Dim SubIdT As String = ""
                SubIdP = SubId.Text
                SubIdT = SubId.Text & "."
                SubjectsName2 = SubjectsName.Text & "(ท)"
                sqlStr = " insert into tb_subject(SubId,  SubjectsName, SubTitel, CreditValue, PeriodPerWeek,TPeriod,PPeriod)"
                sqlStr = sqlStr & " values ('" & SqlText(SubId.Text) & "','" & SqlText(SubjectsName2) & "','" & SqlText(SubTitel.Text) & "','" & SqlText(CreditValue.Text) & "','" & SqlText(TPeriod.Text) & "','" & SqlText(TPeriod.Text) & "','" & SqlText(PPeriod.Text) & "')"
                db.ExcData(sqlStr)

                SubjectsName2 = SubjectsName.Text & "(ป)"
                sqlStr = " insert into tb_subject(SubId,  SubjectsName, SubTitel, CreditValue, PeriodPerWeek,TPeriod,PPeriod)"
                sqlStr = sqlStr & " values ('" & SqlText(SubIdT) & "','" & SqlText(SubjectsName2) & "','" & SqlText(SubTitel.Text) & "','" & SqlText(CreditValue.Text) & "','" & SqlText(PPeriod.Text) & "','" & SqlText(TPeriod.Text) & "','" & SqlText(PPeriod.Text) & "')"
                db.ExcData(sqlStr)
            Else
                sqlStr = " insert into tb_subject(SubId,  SubjectsName, SubTitel, CreditValue, PeriodPerWeek,TPeriod,PPeriod)"
                sqlStr = sqlStr & " values ('" & SqlText(SubId.Text) & "','" & SqlText(SubjectsName.Text) & "','" & SqlText(SubTitel.Text) & "','" & SqlText(CreditValue.Text) & "','" & SqlText(PeriodPerWeek.Text) & "','" & SqlText(TPeriod.Text) & "','" & SqlText(PPeriod.Text) & "')"
                db.ExcData(sqlStr)
            End If

            If MessageBox.Show("คุณต้องการบันทึกข้อมูลนี้ใช่หรือไม่", "ยืนยัน", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                db.Commit()
                MessageBox.Show("บันทึกข้อมูลเรียบร้อยแล้ว", "แจ้งให้ทราบ", MessageBoxButtons.OK)
                ' Reloads SubId after commit, so HV turns True and a second OK press updates
                ' instead of inserting again.
                HaveRows()
            Else
                db.Rollback()
                MessageBox.Show("ถูกยกเลิกโดยผู้ใช้งาน", "แจ้งให้ทราบ", MessageBoxButtons.OK)
            End If
            db.closedb()
        Catch ex As Exception
            db.Rollback()
            db.closedb()
            MessageBox.Show("พบข้อผิดพลาดไม่สามารถดำเนินการได้ โปรดตรวจสอบข้อมูล ก่อนลองอีกครั้งหรือ แจ้งเจ้าหน้าที่", "แจ้งให้ทราบ", MessageBoxButtons.OK)
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' Updates every editable column of the row matching SubId, with the same confirm-then-commit
    ''' pattern as SaveData. It does not reload the form afterwards.
    ''' </summary>
    Public Sub EditData()
        Dim db As New ClsCommand
        db.TRRun()
        Dim sqlStr As String = " update tb_subject set SubjectsName='" & SqlText(SubjectsName.Text) & "'"
        sqlStr = sqlStr & " , SubTitel='" & SqlText(SubTitel.Text) & "'"
        sqlStr = sqlStr & " , CreditValue='" & SqlText(CreditValue.Text) & "'"
        sqlStr = sqlStr & " , PeriodPerWeek='" & SqlText(PeriodPerWeek.Text) & "'"
        sqlStr = sqlStr & " , TPeriod='" & SqlText(TPeriod.Text) & "'"
        sqlStr = sqlStr & " , PPeriod='" & SqlText(PPeriod.Text) & "'"
        sqlStr = sqlStr & " where SubId='" & SqlText(SubId.Text) & "'"
        Try
            db.ExcData(sqlStr)
            If MessageBox.Show("คุณต้องการบันทึกข้อมูลนี้ใช่หรือไม่", "ยืนยัน", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                db.Commit()
                MessageBox.Show("บันทึกข้อมูลเรียบร้อยแล้ว", "แจ้งให้ทราบ", MessageBoxButtons.OK)
            Else
                db.Rollback()
                MessageBox.Show("ถูกยกเลิกโดยผู้ใช้งาน", "แจ้งให้ทราบ", MessageBoxButtons.OK)
            End If
            db.closedb()
        Catch ex As Exception
            db.Rollback()
            db.closedb()
            MessageBox.Show("พบข้อผิดพลาดไม่สามารถดำเนินการได้ โปรดตรวจสอบข้อมูล ก่อนลองอีกครั้งหรือ แจ้งเจ้าหน้าที่", "แจ้งให้ทราบ", MessageBoxButtons.OK)
            Exit Sub
        End Try

    End Sub

    Sub DeleteData()
        Dim db As New ClsCommand
        db.TRRun()
        Dim sqlStr As String = " delete from tb_subject"
        sqlStr = sqlStr & " where SubId='" & SqlText(SubId.Text) & "'"
        Try
            db.ExcData(sqlStr)
            If MessageBox.Show("คุณต้องการลบข้อมูลนี้ใช่หรือไม่", "ยืนยัน", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                db.Commit()
                MessageBox.Show("ลบข้อมูลเรียบร้อยแล้ว", "แจ้งให้ทราบ", MessageBoxButtons.OK)
                ' After a committed delete the reload finds no row, so HV becomes False and the
                ' fields return to their defaults.
                HaveRows()
            Else
                db.Rollback()
                MessageBox.Show("ถูกยกเลิกโดยผู้ใช้งาน", "แจ้งให้ทราบ", MessageBoxButtons.OK)
            End If
            db.closedb()
        Catch ex As Exception
            db.Rollback()
            db.closedb()
            MessageBox.Show("พบข้อผิดพลาดไม่สามารถดำเนินการได้ โปรดตรวจสอบข้อมูล ก่อนลองอีกครั้งหรือ แจ้งเจ้าหน้าที่", "แจ้งให้ทราบ", MessageBoxButtons.OK)
            Exit Sub
        End Try
    End Sub

    Private Sub btOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btOk.Click
        ' An empty SubId stops here; otherwise HV from the last load picks an insert or an update.
        If SubId.Text = "" Then
            MessageBox.Show("ไม่สามารถดำเนินการต่อได้ เนื่องจากข้อมูลในการบันทึกไม่สมบูรณ์ครบถ้วน โปรดตรวจสอบและลองอีกครั้ง", "แจ้งให้ทราบ", MessageBoxButtons.OK)
            Exit Sub
        ElseIf HV = False Then
            SaveData()
        Else
            EditData()
        End If

    End Sub

    Private Sub SubId_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles SubId.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            SetControl(True)
            HaveRows()
        End If
    End Sub

    Private Sub SubId_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles SubId.LostFocus
        SetControl(True)
        HaveRows()
    End Sub

    ''' <summary>
    ''' Any edit to SubId disables OK, Cancel and Delete until the new value is confirmed and
    ''' reloaded.
    ''' </summary>
    Private Sub SubId_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SubId.TextChanged
        SetControl(False)
    End Sub

    Private Sub btDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btDelete.Click
        DeleteData()
    End Sub

    Private Sub btSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSelect.Click
        Dim frmViewSubject As New frmSubjectList
        frmViewSubject.ShowDialog()
        If frmViewSubject.SelectStatus = True Then
            ' Assigning SubId raises TextChanged, which disables the buttons, so SetControl(True)
            ' must follow before HaveRows.
            SubId.Text = frmViewSubject.SelectValue
            SetControl(True)
            HaveRows()
        End If

        frmViewSubject.Dispose()
    End Sub

    Private Sub frmSubject_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call SetControl(False)
    End Sub
    ''' <summary>
    ''' Turns OK, Cancel and Delete on or off together; HaveRows may then adjust Delete alone.
    ''' </summary>
    Sub SetControl(ByVal status As Boolean)
        btOk.Enabled = status
        btCancel.Enabled = status
        btDelete.Enabled = status
    End Sub

    Private Sub btCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btCancel.Click
        Me.Close()
    End Sub

    Private Sub SubjectsName_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles SubjectsName.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            SubTitel.Focus()
        End If
    End Sub

    Private Sub SubTitel_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles SubTitel.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            CreditValue.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Runs before normal key handling. Returning True for F1, F10, F12, F3 and Escape swallows
    ''' those keys with no action. Enter is replaced by a Tab, moving focus to the next control;
    ''' leaving SubId this way fires its LostFocus reload.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        Select Case keyData
            Case Keys.F1
            Case Keys.F10
            Case Keys.F12
            Case Keys.F3

            Case Keys.Enter
                SendKeys.Send("{Tab}")
            Case Keys.Escape
            Case Else
                Return MyBase.ProcessCmdKey(msg, keyData)
        End Select
        Return True
    End Function

    ''' <summary>
    ''' Fires for both period boxes, so PeriodPerWeek is recomputed whenever either changes,
    ''' including when HaveRows assigns them.
    ''' </summary>
    Private Sub TPeriod_TextChanged(sender As System.Object, e As System.EventArgs) Handles TPeriod.TextChanged, PPeriod.TextChanged
        Call Sumpriod()
    End Sub

    ''' <summary>
    ''' Sets PeriodPerWeek to TPeriod plus PPeriod. A non-numeric box counts as 0, and Int drops any
    ''' fraction, so T=3.7 and P=2 give 5.
    ''' </summary>
    Sub Sumpriod()
        Dim T1 As Integer = 0
        Dim P1 As Integer
        If IsNumeric(TPeriod.Text) Then
            T1 = Int(TPeriod.Text)
        End If

        If IsNumeric(PPeriod.Text) Then
            P1 = Int(PPeriod.Text)
        End If

        ' The integer sum is converted implicitly to text for the box.
        PeriodPerWeek.Text = P1 + T1
    End Sub


End Class
