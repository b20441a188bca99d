''' <summary>
''' Edits the tb_config row whose id is 1 through three text boxes. On load, HaveRows copies
''' PlanderName, subDirName and DirName from that row into the boxes, or blanks them when the row is
''' absent. OK runs EditData, which sends the update inside a transaction. It commits only after the
''' user answers Yes to a confirmation prompt, and rolls back if the user answers No or an error
''' occurs.
''' </summary>
Public Class frmSingControl

    Sub HaveRows()
        Dim et As New ClsCommand
        Dim sql As String
        sql = " SELECT  id,  DepChiefName, PlanderName,  subDirName, DirName FROM tb_config"
        sql += "  where  id='1'"

        et.ReadData(sql)
        If et.dr.HasRows Then
            ' Only the first returned row is read, and a read failure leaves the boxes as they
            ' were.
            et.dr.Read()
            Try
                PlanderName.Text = et.dr.Item("PlanderName").ToString
                subDirName.Text = et.dr.Item("subDirName").ToString
                DirName.Text = et.dr.Item("DirName").ToString
                PlanderName.Focus()
            Catch ex As Exception

            End Try
        Else
            PlanderName.Text = ""
            subDirName.Text = ""
            DirName.Text = ""
        End If
        et.closedb()

    End Sub

    Private Sub frmSingControl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        HaveRows()
    End Sub
    Sub EditData()
        Dim et As New ClsCommand
        ' TRRun must run before ExcData so the update joins a transaction that the Commit or
        ' Rollback below ends.
        et.TRRun()
        Dim sql As String
        sql = " update tb_config set PlanderName='" & PlanderName.Text.Replace("'", "''") & "'"
        sql += " , subDirName='" & subDirName.Text.Replace("'", "''") & "'"
        sql += " , DirName='" & DirName.Text.Replace("'", "''") & "'"
        sql += " where id='1'"

        Try
            ' The update is sent before the prompt, so answering No has to roll it back instead of
            ' just skipping it.
            et.ExcData(sql)

            If MessageBox.Show("คุณต้องการบันทึกข้อมูลนี้ใช่หรือไม่", "ยืนยัน", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                et.Commit()
                MessageBox.Show("บันทึกข้อมูลเรียบร้อยแล้ว", "แจ้งให้ทราบ", MessageBoxButtons.OK)
            Else
                et.Rollback()
                MessageBox.Show("ถูกยกเลิกโดยผู้ใช้งาน", "แจ้งให้ทราบ", MessageBoxButtons.OK)
            End If
            et.closedb()

        Catch ex As Exception
            ' A failure in the update or the commit rolls back and closes the connection before
            ' the error message is shown.
            et.Rollback()
            et.closedb()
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
