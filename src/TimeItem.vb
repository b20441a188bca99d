''' <summary>
''' A schedule cell user control that shows one period slot in four labels: subject code, subject
''' name, teacher or group, and room or group. When moving is enabled, a label dropped onto the cell
''' carries a planner row id in its AccessibleDescription. The drop handler first loads that row and
''' then checks whether its teacher already holds this slot in the current term. If not, it writes
''' this cell's slot and the configured room into the P/R column pair chosen by the dragged label's
''' name. A committed write raises updateComplate, which Load wires to LoadDataTable, so the cell
''' re-reads the database for this slot and room. PNo is taken from the control's Name at load and
''' is the slot key in every query; teacherId is filled by GetSubjectDetail and then read by
''' ProtTeacher.
''' </summary>
Public Class TimeItem
    Public Event updateComplate()
    ''' <summary>
    ''' Slot key compared with the P1..P6 columns; Load overwrites it with the control's Name, so
    ''' any value set before Load does not last.
    ''' </summary>
    Public PNo As String = "" ' กำหนดคาบ พีเรียด แถว
    ''' <summary>
    ''' Name of the dragged label; updatePxRx only recognises lblP1 to lblP6 and uses the digit to
    ''' pick the p/r column pair.
    ''' </summary>
    Private SenderName As String = "" ' เก็บชื่อช่องเวลาที่นำสลับไป
    ''' <summary>
    ''' Filled by GetSubjectDetail during a drop and read by ProtTeacher right after; a lookup that
    ''' finds no row leaves the earlier value in place.
    ''' </summary>
    Private teacherId As String = ""  'เก็บ ID ครูผู้สอน
    ''' <summary>
    ''' Gates all three drag handlers; it starts False, so the cell ignores drags until a caller
    ''' turns it on.
    ''' </summary>
    Public ToEnabled As Boolean = False 'อนุญาตให้งานย้ายเวลา
    ''' <summary>
    ''' Empties all four labels and whitens them; the drop handler uses it to wipe the preview after
    ''' a teacher clash.
    ''' </summary>
    Public Sub ClareText()
        lblSNo.Text = ""
        lblSName.Text = ""
        lblCNo.Text = ""
        lblRNo.Text = ""
        lblSNo.BackColor = Color.White
        lblSName.BackColor = Color.White
        lblCNo.BackColor = Color.White
        lblRNo.BackColor = Color.White
    End Sub
    ''' <summary>
    ''' The three presets tint all four labels with one colour; in this class, LoadDataTable applies
    ''' the room preset when it finds a row.
    ''' </summary>
    Public Sub UseTimeStudentColor()
        lblSNo.BackColor = Color.FromArgb(&HFF, &HFF, &HC0)
        lblSName.BackColor = Color.FromArgb(&HFF, &HFF, &HC0)
        lblCNo.BackColor = Color.FromArgb(&HFF, &HFF, &HC0)
        lblRNo.BackColor = Color.FromArgb(&HFF, &HFF, &HC0)
    End Sub
    Public Sub UseTimeteacherColor()
        lblSNo.BackColor = Color.FromArgb(&HC0, &HFF, &HFF)
        lblSName.BackColor = Color.FromArgb(&HC0, &HFF, &HFF)
        lblCNo.BackColor = Color.FromArgb(&HC0, &HFF, &HFF)
        lblRNo.BackColor = Color.FromArgb(&HC0, &HFF, &HFF)
    End Sub
    Public Sub UseTimeRoomColor()
        lblSNo.BackColor = Color.FromArgb(&HFF, &HE0, &HC0)
        lblSName.BackColor = Color.FromArgb(&HFF, &HE0, &HC0)
        lblCNo.BackColor = Color.FromArgb(&HFF, &HE0, &HC0)
        lblRNo.BackColor = Color.FromArgb(&HFF, &HE0, &HC0)
    End Sub
    Public Sub UseTimeColor()
    End Sub

    ''' <summary>
    ''' Doubles each single quote so the value can sit inside a quoted SQL literal, e.g. a'b becomes
    ''' a''b; Nothing becomes an empty string.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        If value Is Nothing Then Return ""
        Return value.Replace("'", "''")
    End Function

    ''' <summary>
    ''' Accepts only text that parses as a Long (surrounding spaces and a sign allowed), so " 42 "
    ''' becomes "42"; empty, non-numeric or overflowing text throws instead of reaching the SQL.
    ''' </summary>
    Private Function SqlNumber(ByVal value As String) As String
        Return Long.Parse(value, Globalization.CultureInfo.InvariantCulture).ToString(Globalization.CultureInfo.InvariantCulture)
    End Function

    ''' <summary>
    ''' Shared by all four labels, so the whole cell is one drop target; the payload is the source
    ''' Label itself, not a copy of its text.
    ''' </summary>
    Private Sub lblSNo_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lblSNo.DragDrop, lblSName.DragDrop, lblCNo.DragDrop, lblRNo.DragDrop
        If (ToEnabled = False) Then Return
        Dim targetLb As Label = CType(sender, Label)
        Dim senderLb As Label = CType(e.Data.GetData(GetType(Label)), Label)
        SenderName = senderLb.Name
        ' Must come before ProtTeacher because it sets teacherId; it also fills the labels as a
        ' preview that a clash then clears.
        Call GetSubjectDetail(senderLb.AccessibleDescription)

        If ProtTeacher() = True Then
            MessageBox.Show("ไม่สามารถจัดตารางคาบนี้ได้ เนื่องจากผู้สอนท่านนี้ มีตารางสอนคาบนี้แล้ว", "ไม่สามารถทำรายการได้", MessageBoxButtons.OK)
            Call ClareText()
        Else
            ' Passes the same row id; on success the raised event reloads the cell from the
            ' database.
            Call updatePxRx(senderLb.AccessibleDescription)
        End If
        ' Runs after both branches, so even a rejected drop leaves the dropped-on label with the
        ' source label's colour.
        targetLb.BackColor = senderLb.BackColor
        ' Undoes the FixedSingle highlight set in DragEnter.
        targetLb.BorderStyle = BorderStyle.Fixed3D
    End Sub
    ''' <summary>
    ''' Offers Copy only for a Label payload, the same format the drop handler reads, and marks the
    ''' hovered label with a thin border.
    ''' </summary>
    Private Sub lblSNo_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lblSNo.DragEnter, lblSName.DragEnter, lblCNo.DragEnter, lblRNo.DragEnter
        If (ToEnabled = False) Then Return
        Dim targetLb As Label = CType(sender, Label)
        If (e.Data.GetDataPresent(GetType(Label))) Then
            e.Effect = DragDropEffects.Copy
            targetLb.BorderStyle = BorderStyle.FixedSingle
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub
    Private Sub lblSNo_DragLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblSNo.DragLeave, lblSName.DragLeave, lblCNo.DragLeave, lblRNo.DragLeave
        If (ToEnabled = False) Then Return
        Dim targetLb As Label = CType(sender, Label)
        targetLb.BorderStyle = BorderStyle.Fixed3D
    End Sub

    ''' <summary>
    ''' Loads one planner row by AutoId with its subject, group and teacher joined in. lblCNo
    ''' depends on config.tableType: teacher full name or nickname for "Student", group id for
    ''' "Teacher", and unchanged for any other value. lblRNo is never touched here.
    ''' </summary>
    Sub GetSubjectDetail(ByVal id As String)
        Dim cmd As New ClsCommand
        Dim strSelect As String = "  SELECT tb_planner.AutoId, tb_planner.onTerm, tb_planner.SubId, tb_planner.GId, tb_planner.Tid, tb_planner.CreditValue, "
        strSelect &= " tb_planner.PeriodPerWeek, tb_planner.TPeriod, tb_planner.PPeriod, tb_subject.SubjectsName, tb_subject.SubTitel,"
        strSelect &= "  tb_group.Gname, tb_teacher.TFullname, tb_teacher.TNickname, tb_planner.P1, tb_planner.P2, tb_planner.P3, tb_planner.P4,"
        strSelect &= "  tb_planner.P5, tb_planner.P6, tb_planner.Status, tb_planner.R1, tb_planner.R2, tb_planner.R3, tb_planner.R4, tb_planner.R5, tb_planner.R6"
        strSelect &= " FROM ((tb_planner LEFT JOIN tb_group ON tb_planner.GId = tb_group.GId) LEFT JOIN tb_subject ON tb_planner.SubId = tb_subject.SubId) LEFT JOIN tb_teacher ON tb_planner.Tid = tb_teacher.Tid"
        ' A non-integer id throws here, before the query runs, and nothing in this method catches
        ' it.
        strSelect &= "  where  tb_planner.AutoId= " & SqlNumber(id)
        cmd.ReadData(strSelect)
        ' Only the first returned row is read; a column read that throws is swallowed, leaving the
        ' labels partly filled.
        If cmd.dr.HasRows = True Then
            cmd.dr.Read()
            Try
                lblSNo.Text = cmd.dr.Item("SubId").ToString
                lblSName.Text = cmd.dr.Item("SubjectsName").ToString
                teacherId = cmd.dr.Item("Tid").ToString
                If config.tableType = "Student" Then
                    If config.ShowFullname = True Then
                        lblCNo.Text = cmd.dr.Item("TFullname").ToString
                    Else
                        lblCNo.Text = cmd.dr.Item("TNickname").ToString
                    End If
                ElseIf config.tableType = "Teacher" Then
                    lblCNo.Text = cmd.dr.Item("GId").ToString
                End If
            Catch ex As Exception

            End Try
        Else
            lblSNo.Text = ""
            lblSName.Text = ""
            lblCNo.Text = ""
        End If
        cmd.closedb()
    End Sub
    ''' <summary>
    ''' Writes this cell's slot and config.RoomNo into one p/r pair of the row; e.g. dragging lblP3
    ''' onto a cell named X with room 5 sets p3='X' and r3='5'.
    ''' </summary>
    Sub updatePxRx(ByVal id As String)
        Dim cmd As New ClsCommand
        cmd.TRRun()
        Dim sqlUpdate As String = ""
        If SenderName = "lblP1" Then
            sqlUpdate = " update tb_planner set p1='" & SqlText(PNo) & "'"
            sqlUpdate &= " , r1='" & SqlText(config.RoomNo) & "'"
        ElseIf SenderName = "lblP2" Then
            sqlUpdate = " update tb_planner set p2='" & SqlText(PNo) & "'"
            sqlUpdate &= " , r2='" & SqlText(config.RoomNo) & "'"
        ElseIf SenderName = "lblP3" Then
            sqlUpdate = " update tb_planner set p3='" & SqlText(PNo) & "'"
            sqlUpdate &= " , r3='" & SqlText(config.RoomNo) & "'"
        ElseIf SenderName = "lblP4" Then
            sqlUpdate = " update tb_planner set p4='" & SqlText(PNo) & "'"
            sqlUpdate &= " , r4='" & SqlText(config.RoomNo) & "'"
        ElseIf SenderName = "lblP5" Then
            sqlUpdate = " update tb_planner set p5='" & SqlText(PNo) & "'"
            sqlUpdate &= " , r5='" & SqlText(config.RoomNo) & "'"
        ElseIf SenderName = "lblP6" Then
            sqlUpdate = " update tb_planner set p6='" & SqlText(PNo) & "'"
            sqlUpdate &= " , r6='" & SqlText(config.RoomNo) & "'"
        End If
        ' The where clause is built inside the Try, so a bad id also ends in Rollback and the
        ' message.
        Try
            ' If SenderName matched no lblP name, sqlUpdate is still empty here and the statement
            ' is only this where clause.
            sqlUpdate &= " where  AutoId =" & SqlNumber(id)
            cmd.ExcData(sqlUpdate)
            cmd.Commit()
            cmd.closedb()
            ' Raised only after Commit; the failure path shows a message and never raises it.
            RaiseEvent updateComplate()
        Catch ex As Exception
            cmd.Rollback()
            cmd.closedb()
            MessageBox.Show("พบข้อผิดพลาดไม่สามารถดำเนินการได้ โปรดตรวจสอบข้อมูล ก่อนลองอีกครั้งหรือ แจ้งเจ้าหน้าที่", "แจ้งให้ทราบ", MessageBoxButtons.OK)
        End Try
    End Sub

    Private Sub TimeItem_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Each cell's Name must therefore equal the slot value stored in the P columns.
        PNo = Me.Name
        AddHandler updateComplate, AddressOf LoadDataTable
    End Sub

    Private Sub lblRNo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblRNo.Click

    End Sub
    ''' <summary>
    ''' Shows the first planner row in the configured term where some Pn equals this slot and the Rn
    ''' of the same index equals the configured room; it does nothing while no room is set.
    ''' </summary>
    Sub LoadDataTable()
        If config.RoomNo = "" Then Exit Sub
        Dim cmd As New ClsCommand
        Dim strSelect As String = "  SELECT tb_planner.AutoId, tb_planner.onTerm, tb_planner.SubId, tb_planner.GId, tb_planner.Tid, tb_planner.CreditValue, "
        strSelect &= " tb_planner.PeriodPerWeek, tb_planner.TPeriod, tb_planner.PPeriod, tb_subject.SubjectsName, tb_subject.SubTitel,"
        strSelect &= "  tb_group.Gname, tb_teacher.TFullname, tb_teacher.TNickname, tb_planner.P1, tb_planner.P2, tb_planner.P3, tb_planner.P4,"
        strSelect &= "  tb_planner.P5, tb_planner.P6, tb_planner.Status, tb_planner.R1, tb_planner.R2, tb_planner.R3, tb_planner.R4, tb_planner.R5, tb_planner.R6"
        strSelect &= " FROM ((tb_planner LEFT JOIN tb_group ON tb_planner.GId = tb_group.GId) LEFT JOIN tb_subject ON tb_planner.SubId = tb_subject.SubId) LEFT JOIN tb_teacher ON tb_planner.Tid = tb_teacher.Tid"
        strSelect &= "  where  tb_planner.onTerm='" & SqlText(config.SetOnterm) & "'"
        ' P and R are matched per index: p2 equal to the slot with only r5 equal to the room does
        ' not match.
        strSelect &= "  and (( tb_planner.p1='" & SqlText(PNo) & "' and  tb_planner.r1='" & SqlText(config.RoomNo) & "')"
        strSelect &= "  or ( tb_planner.p2='" & SqlText(PNo) & "' and  tb_planner.r2='" & SqlText(config.RoomNo) & "')"
        strSelect &= "  or ( tb_planner.p3='" & SqlText(PNo) & "' and  tb_planner.r3='" & SqlText(config.RoomNo) & "')"
        strSelect &= "  or ( tb_planner.p4='" & SqlText(PNo) & "' and  tb_planner.r4='" & SqlText(config.RoomNo) & "')"
        strSelect &= "  or ( tb_planner.p5='" & SqlText(PNo) & "' and  tb_planner.r5='" & SqlText(config.RoomNo) & "')"
        strSelect &= "  or ( tb_planner.p6='" & SqlText(PNo) & "' and  tb_planner.r6='" & SqlText(config.RoomNo) & "'))"
        cmd.ReadData(strSelect)
        If cmd.dr.HasRows = True Then
            cmd.dr.Read()
            Try
                lblSNo.Text = cmd.dr.Item("SubId").ToString
                lblSName.Text = cmd.dr.Item("SubjectsName").ToString
                If config.ShowFullname = True Then
                    lblCNo.Text = cmd.dr.Item("TFullname").ToString
                Else
                    lblCNo.Text = cmd.dr.Item("TNickname").ToString
                End If
                ' Here the room label shows the group name rather than a room.
                lblRNo.Text = cmd.dr.Item("Gname").ToString
                Call UseTimeRoomColor()
            Catch ex As Exception

            End Try
        Else
            ' lblRNo keeps its old text; only its colour is reset.
            lblSNo.Text = ""
            lblSName.Text = ""
            lblCNo.Text = ""
            lblSNo.BackColor = Color.White
            lblSName.BackColor = Color.White
            lblCNo.BackColor = Color.White
            lblRNo.BackColor = Color.White
        End If
        cmd.closedb()
    End Sub
    ''' <summary>
    ''' Shows this slot for one group by name, with any Pn equal to the slot and any room; it still
    ''' exits when config.RoomNo is empty, although the room is not part of the filter. Colours stay
    ''' as they are when a row is found.
    ''' </summary>
    Sub LoadDataTableAt(ByVal GName As String)
        If config.RoomNo = "" Then Exit Sub
        Dim cmd As New ClsCommand
        Dim strSelect As String = "  SELECT tb_planner.AutoId, tb_planner.onTerm, tb_planner.SubId, tb_planner.GId, tb_planner.Tid, tb_planner.CreditValue, "
        strSelect &= " tb_planner.PeriodPerWeek, tb_planner.TPeriod, tb_planner.PPeriod, tb_subject.SubjectsName, tb_subject.SubTitel,"
        strSelect &= "  tb_group.Gname, tb_teacher.TFullname, tb_teacher.TNickname, tb_planner.P1, tb_planner.P2, tb_planner.P3, tb_planner.P4,"
        strSelect &= "  tb_planner.P5, tb_planner.P6, tb_planner.Status, tb_planner.R1, tb_planner.R2, tb_planner.R3, tb_planner.R4, tb_planner.R5, tb_planner.R6,tb_group.Gname"
        strSelect &= " FROM ((tb_planner LEFT JOIN tb_group ON tb_planner.GId = tb_group.GId) LEFT JOIN tb_subject ON tb_planner.SubId = tb_subject.SubId) LEFT JOIN tb_teacher ON tb_planner.Tid = tb_teacher.Tid"
        strSelect &= "  where  tb_planner.onTerm='" & SqlText(config.SetOnterm) & "'"
        strSelect &= "  and  tb_group.Gname='" & SqlText(GName) & "'"
        strSelect &= "  and (( tb_planner.p1='" & SqlText(PNo) & "')"
        strSelect &= "  or ( tb_planner.p2='" & SqlText(PNo) & "')"
        strSelect &= "  or ( tb_planner.p3='" & SqlText(PNo) & "')"
        strSelect &= "  or ( tb_planner.p4='" & SqlText(PNo) & "')"
        strSelect &= "  or ( tb_planner.p5='" & SqlText(PNo) & "')"
        strSelect &= "  or ( tb_planner.p6='" & SqlText(PNo) & "'))"
        cmd.ReadData(strSelect)
        If cmd.dr.HasRows = True Then
            cmd.dr.Read()
            Try
                lblSNo.Text = cmd.dr.Item("SubId").ToString
                lblSName.Text = cmd.dr.Item("SubjectsName").ToString
                If config.ShowFullname = True Then
                    lblCNo.Text = cmd.dr.Item("TFullname").ToString
                Else
                    lblCNo.Text = cmd.dr.Item("TNickname").ToString
                End If
                ' Group name is a fallback that the room of the first matching index replaces; the
                ' checks run p1 to p6, so if p2 and p4 both equal PNo, R2 is shown.
                lblRNo.Text = cmd.dr.Item("Gname").ToString
                If cmd.dr.Item("p1").ToString = PNo Then
                    lblRNo.Text = cmd.dr.Item("R1").ToString
                Else
                    If cmd.dr.Item("p2").ToString = PNo Then
                        lblRNo.Text = cmd.dr.Item("R2").ToString
                    Else
                        If cmd.dr.Item("p3").ToString = PNo Then
                            lblRNo.Text = cmd.dr.Item("R3").ToString
                        Else
                            If cmd.dr.Item("p4").ToString = PNo Then
                                lblRNo.Text = cmd.dr.Item("R4").ToString
                            Else
                                If cmd.dr.Item("p5").ToString = PNo Then
                                    lblRNo.Text = cmd.dr.Item("R5").ToString
                                Else
                                    If cmd.dr.Item("p6").ToString = PNo Then
                                        lblRNo.Text = cmd.dr.Item("R6").ToString
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If

            Catch ex As Exception

            End Try
        Else
            lblSNo.Text = ""
            lblSName.Text = ""
            lblRNo.Text = ""
            lblCNo.Text = ""
            lblSNo.BackColor = Color.White
            lblSName.BackColor = Color.White
            lblCNo.BackColor = Color.White
            lblRNo.BackColor = Color.White
        End If
        cmd.closedb()
    End Sub
    ''' <summary>
    ''' True when any row in the term has this teacherId and any Pn equal to this slot. Room is
    ''' ignored, and the dragged row itself can count, e.g. if its p1 already holds this slot.
    ''' </summary>
    Function ProtTeacher() As Boolean
        Dim cmd As New ClsCommand
        Dim strSelect As String = "  SELECT  Tid, P1,  P2, P3, P4, P5, P6 FROM tb_planner"
        strSelect &= "  where  onTerm='" & SqlText(config.SetOnterm) & "'"
        strSelect &= "  and  Tid='" & SqlText(teacherId) & "'"
        strSelect &= "  and  (P1='" & SqlText(PNo) & "' or P2='" & SqlText(PNo) & "' or P3='" & SqlText(PNo) & "' or P4='" & SqlText(PNo) & "' or P5='" & SqlText(PNo) & "' or P6='" & SqlText(PNo) & "')"
        cmd.ReadData(strSelect)
        If cmd.dr.HasRows = True Then
            ProtTeacher = True
        Else
            ProtTeacher = False
        End If
        cmd.closedb()
    End Function

End Class
