''' <summary>
''' Sets the joint group (STogether) and joint teacher (TTogether) of the term's plan rows for the
''' subject, group and teacher that frmTabelManament passes in lblSubjectId and lblTeacher.
''' </summary>
Public Class frmToGather
    ''' <summary>
    ''' The four ? marks are bound in order to the term, lblSubjectId.Text,
    ''' lblSubjectId.AccessibleDescription and lblTeacher.AccessibleDescription, so both queries
    ''' below pass their values in that order.
    ''' </summary>
    Const RowFilter As String = " where onTerm=? and SubId=? and GId=? and Tid=?"

    ''' <summary>
    ''' Only the first matching row is read; when none match, both boxes keep the text they had.
    ''' </summary>
    Sub HaveRows()
        Dim et As New ClsCommand
        et.ReadData(" SELECT STogether, TTogether FROM tb_planner" & RowFilter, config.SetOnterm, lblSubjectId.Text, lblSubjectId.AccessibleDescription, lblTeacher.AccessibleDescription)
        If et.dr.HasRows Then
            et.dr.Read()
            STogether.Text = et.dr.Item("STogether").ToString
            TTogether.Text = et.dr.Item("TTogether").ToString
        End If
        et.closedb()
    End Sub

    Private Sub frmToGather_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        HaveRows()
    End Sub

    ''' <summary>
    ''' The update is sent after et.TRRun and before the user is asked. Yes leads to et.Commit and
    ''' No to et.Rollback, and any exception also leads to et.Rollback with an error message.
    ''' </summary>
    Sub EditData()
        Dim et As New ClsCommand
        et.TRRun()
        Try
            ' Every row matching the filter gets the same two values; empty boxes send empty
            ' strings.
            et.ExcData(" update tb_planner set STogether=?, TTogether=?" & RowFilter, STogether.Text, TTogether.Text, config.SetOnterm, lblSubjectId.Text, lblSubjectId.AccessibleDescription, lblTeacher.AccessibleDescription)

            If MessageBox.Show("คุณต้องการบันทึกข้อมูลนี้ใช่หรือไม่", "ยืนยัน", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                et.Commit()
                MessageBox.Show("บันทึกข้อมูลเรียบร้อยแล้ว", "แจ้งให้ทราบ", MessageBoxButtons.OK)
            Else
                et.Rollback()
                MessageBox.Show("ถูกยกเลิกโดยผู้ใช้งาน", "แจ้งให้ทราบ", MessageBoxButtons.OK)
            End If
            et.closedb()

        Catch ex As Exception
            et.Rollback()
            MessageBox.Show("พบข้อผิดพลาดไม่สามารถดำเนินการได้ โปรดตรวจสอบข้อมูล ก่อนลองอีกครั้งหรือ แจ้งเจ้าหน้าที่", "แจ้งให้ทราบ", MessageBoxButtons.OK)
        End Try
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        EditData()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.Close()
    End Sub

End Class
