' Handles selection in the timetable-management form. Clicking a room, student or teacher row in
' ListView1, ListView3 or ListView2 resets the grid and loads that entity's timetable.
' Double-clicking a row in ListView4 copies its columns into the subject panel labels and then
' loads the matching teacher, student and room data. The period labels lblP2–lblP6 each start a
' drag of themselves, let a left press move the form, offer to cancel their period on a right
' press, and then refresh the planner. State is shared through the fields lookView and lookId,
' which the list handlers set and the period handlers read back, and through AccessibleDescription
' properties that hold hidden ids next to the visible label text.
Partial Public Class frmTabelManament
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every mouse press on this period label runs the same sequence: drag, then a move or a cancel
    ''' depending on the button, then a planner refresh.
    ''' </summary>
    Private Sub lblP2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblP2.MouseDown
        ' DoDragDrop does not return until the drag ends, so the button checks below run only
        ' after the drop or cancellation; the label object itself is the dragged data.
        lblP2.DoDragDrop(lblP2, DragDropEffects.Copy)
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' The label gives up mouse capture so the window procedure can take over the
            ' synthesized press; otherwise the label would keep receiving the mouse input.
            lblP2.Capture = False


            ' A WM_NCLBUTTONDOWN message with HTCAPTION as wParam makes the default window
            ' procedure treat the press as a press on the title bar, so dragging the label moves
            ' the form.
            Dim msg As Message = Message.Create(lblP2.Handle, WM_NCLBUTTONDOWN, New IntPtr(HTCAPTION), IntPtr.Zero)


            Me.DefWndProc(msg)
        End If
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ' The Thai prompt asks whether to cancel this period's timetable entry, and only a Yes
            ' answer continues.
            If MessageBox.Show("คุณต้องการยกเลิกตารางคาบนี้ใช้หรือไม่", "ยกเลิก", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                ' sender.name is resolved late bound and yields the control name, here "lblP2",
                ' which tells CancelPeriod which slot was chosen.
                CancelPeriod(sender.name)
            End If
        End If
        ' After any press the planner reloads for the list chosen last: mode 3 with lookId for the
        ' student (ผู้เรียน) view, mode 1 for the teacher (ผู้สอน) view. Any other lookView
        ' reloads nothing.
        If lookView = "ผู้เรียน" Then
            LoadPlaner(3, lookId)
        ElseIf lookView = "ผู้สอน" Then
            LoadPlaner(1, lookId)
        End If
    End Sub

    ''' <summary>
    ''' Same sequence as the lblP2 handler, except that sender.name here is "lblP3".
    ''' </summary>
    Private Sub lblP3_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblP3.MouseDown
        lblP3.DoDragDrop(lblP3, DragDropEffects.Copy)
        If e.Button = Windows.Forms.MouseButtons.Left Then
            lblP3.Capture = False


            Dim msg As Message = Message.Create(lblP3.Handle, WM_NCLBUTTONDOWN, New IntPtr(HTCAPTION), IntPtr.Zero)


            Me.DefWndProc(msg)
        End If
        If e.Button = Windows.Forms.MouseButtons.Right Then
            If MessageBox.Show("คุณต้องการยกเลิกตารางคาบนี้ใช้หรือไม่", "ยกเลิก", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                CancelPeriod(sender.name)
            End If
        End If
        If lookView = "ผู้เรียน" Then
            LoadPlaner(3, lookId)
        ElseIf lookView = "ผู้สอน" Then
            LoadPlaner(1, lookId)
        End If
    End Sub

    ''' <summary>
    ''' Same sequence as the lblP2 handler, except that sender.name here is "lblP4".
    ''' </summary>
    Private Sub lblP4_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblP4.MouseDown
        lblP4.DoDragDrop(lblP4, DragDropEffects.Copy)
        If e.Button = Windows.Forms.MouseButtons.Left Then
            lblP4.Capture = False


            Dim msg As Message = Message.Create(lblP4.Handle, WM_NCLBUTTONDOWN, New IntPtr(HTCAPTION), IntPtr.Zero)


            Me.DefWndProc(msg)
        End If
        If e.Button = Windows.Forms.MouseButtons.Right Then
            If MessageBox.Show("คุณต้องการยกเลิกตารางคาบนี้ใช้หรือไม่", "ยกเลิก", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                CancelPeriod(sender.name)
            End If
        End If
        If lookView = "ผู้เรียน" Then
            LoadPlaner(3, lookId)
        ElseIf lookView = "ผู้สอน" Then
            LoadPlaner(1, lookId)
        End If
    End Sub

    ''' <summary>
    ''' Same sequence as the lblP2 handler, except that sender.name here is "lblP5".
    ''' </summary>
    Private Sub lblP5_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblP5.MouseDown
        lblP5.DoDragDrop(lblP5, DragDropEffects.Copy)
        If e.Button = Windows.Forms.MouseButtons.Left Then
            lblP5.Capture = False


            Dim msg As Message = Message.Create(lblP5.Handle, WM_NCLBUTTONDOWN, New IntPtr(HTCAPTION), IntPtr.Zero)


            Me.DefWndProc(msg)
        End If
        If e.Button = Windows.Forms.MouseButtons.Right Then
            If MessageBox.Show("คุณต้องการยกเลิกตารางคาบนี้ใช้หรือไม่", "ยกเลิก", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                CancelPeriod(sender.name)
            End If
        End If
        If lookView = "ผู้เรียน" Then
            LoadPlaner(3, lookId)
        ElseIf lookView = "ผู้สอน" Then
            LoadPlaner(1, lookId)
        End If
    End Sub

    ''' <summary>
    ''' Same sequence as the lblP2 handler, except that sender.name here is "lblP6".
    ''' </summary>
    Private Sub lblP6_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblP6.MouseDown
        lblP6.DoDragDrop(lblP6, DragDropEffects.Copy)
        If e.Button = Windows.Forms.MouseButtons.Left Then
            lblP6.Capture = False


            Dim msg As Message = Message.Create(lblP6.Handle, WM_NCLBUTTONDOWN, New IntPtr(HTCAPTION), IntPtr.Zero)


            Me.DefWndProc(msg)
        End If
        If e.Button = Windows.Forms.MouseButtons.Right Then
            If MessageBox.Show("คุณต้องการยกเลิกตารางคาบนี้ใช้หรือไม่", "ยกเลิก", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                CancelPeriod(sender.name)
            End If
        End If
        If lookView = "ผู้เรียน" Then
            LoadPlaner(3, lookId)
        ElseIf lookView = "ผู้สอน" Then
            LoadPlaner(1, lookId)
        End If
    End Sub

    Private Sub ListView4_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView4.DoubleClick
        Try
            ' SelectedItems.Item(0) throws when nothing is selected, and the empty Catch then
            ' turns the double-click into a no-op; a failure in any later step also silently skips
            ' the loads after it.
            Dim i As Integer = ListView4.SelectedItems.Item(0).Index
            ' Column 20 holds the row id, which AddToSet also copies into every period label.
            lblId.Text = ListView4.Items(i).SubItems(20).Text
            ' AddToSet has to run before the loads because the teacher and student loads read the
            ' ids it stores in lblTeacher and lblGid AccessibleDescription.
            AddToSet(i)
            EnableTimeItem()
            loadTeacherTabelDataBlock(lblTeacher.AccessibleDescription)
            loadStudentTabelDataBlock(lblGid.AccessibleDescription)
            ' The room load uses lblRoom's visible text, which the ListView1 handlers set, rather
            ' than a value from this row.
            loadRoomTabelData(lblRoom.Text)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Blanks every panel text and hidden id; BackColor and Visible keep whatever AddToSet last
    ''' gave them.
    ''' </summary>
    Public Sub CCSubjectSetting()
        lblGid.Text = ""
        lblGid.AccessibleDescription = ""
        lblId.Text = ""
        lblTeacher.Text = ""
        lblSubjectId.Text = ""
        lblSubjectName.Text = ""
        lblCradit.Text = ""
        lblPeriod.Text = ""
        lblTPPeriod.Text = ""
        lblP1.Text = ""
        lblP2.Text = ""
        lblP3.Text = ""
        lblP4.Text = ""
        lblP5.Text = ""
        lblP6.Text = ""

        lblId.AccessibleDescription = ""
        lblP1.AccessibleDescription = ""
        lblP2.AccessibleDescription = ""
        lblP3.AccessibleDescription = ""
        lblP4.AccessibleDescription = ""
        lblP5.AccessibleDescription = ""
        lblP6.AccessibleDescription = ""
    End Sub
    ''' <summary>
    ''' Copies row i of ListView4 into the panel. Columns 1 and 22 give the group name and id, 2 and
    ''' 21 the teacher name and id, 3–7 the subject fields and period count, and 20 the row id.
    ''' </summary>
    Sub AddToSet(ByVal i As Integer)
        lblGid.AccessibleDescription = ListView4.Items(i).SubItems(22).Text
        lblGid.Text = ListView4.Items(i).SubItems(1).Text
        lblTeacher.AccessibleDescription = ListView4.Items(i).SubItems(21).Text
        lblTeacher.Text = ListView4.Items(i).SubItems(2).Text
        lblSubjectId.Text = ListView4.Items(i).SubItems(3).Text
        lblSubjectName.Text = ListView4.Items(i).SubItems(4).Text
        lblCradit.Text = ListView4.Items(i).SubItems(5).Text
        lblPeriod.Text = ListView4.Items(i).SubItems(6).Text
        lblTPPeriod.Text = ListView4.Items(i).SubItems(7).Text
        ' Period slots sit in every other column from 8 through 18; the columns between them are
        ' not read here.
        lblP1.Text = ListView4.Items(i).SubItems(8).Text
        lblP2.Text = ListView4.Items(i).SubItems(10).Text
        lblP3.Text = ListView4.Items(i).SubItems(12).Text
        lblP4.Text = ListView4.Items(i).SubItems(14).Text
        lblP5.Text = ListView4.Items(i).SubItems(16).Text
        lblP6.Text = ListView4.Items(i).SubItems(18).Text

        ' Coloring has to follow the text copy because ColorDay decides the color from lbl.Text.
        ColorDay(lblP1)
        ColorDay(lblP2)
        ColorDay(lblP3)
        ColorDay(lblP4)
        ColorDay(lblP5)
        ColorDay(lblP6)

        ' All six slots receive the same column-20 id, so whichever slot is used identifies the
        ' same row.
        lblP1.AccessibleDescription = ListView4.Items(i).SubItems(20).Text
        lblP2.AccessibleDescription = ListView4.Items(i).SubItems(20).Text
        lblP3.AccessibleDescription = ListView4.Items(i).SubItems(20).Text
        lblP4.AccessibleDescription = ListView4.Items(i).SubItems(20).Text
        lblP5.AccessibleDescription = ListView4.Items(i).SubItems(20).Text
        lblP6.AccessibleDescription = ListView4.Items(i).SubItems(20).Text

        ' Int converts the text to a number and truncates it. For example, "3" shows P1–P3 and
        ' hides P4–P6. A value outside 1–6 leaves visibility unchanged, and non-numeric text
        ' throws.
        If Int(lblPeriod.Text) = 1 Then
            lblP1.Visible = True
            lblP2.Visible = False
            lblP3.Visible = False
            lblP4.Visible = False
            lblP5.Visible = False
            lblP6.Visible = False
        ElseIf Int(lblPeriod.Text) = 2 Then
            lblP1.Visible = True
            lblP2.Visible = True
            lblP3.Visible = False
            lblP4.Visible = False
            lblP5.Visible = False
            lblP6.Visible = False
        ElseIf Int(lblPeriod.Text) = 3 Then
            lblP1.Visible = True
            lblP2.Visible = True
            lblP3.Visible = True
            lblP4.Visible = False
            lblP5.Visible = False
            lblP6.Visible = False
        ElseIf Int(lblPeriod.Text) = 4 Then
            lblP1.Visible = True
            lblP2.Visible = True
            lblP3.Visible = True
            lblP4.Visible = True
            lblP5.Visible = False
            lblP6.Visible = False
        ElseIf Int(lblPeriod.Text) = 5 Then
            lblP1.Visible = True
            lblP2.Visible = True
            lblP3.Visible = True
            lblP4.Visible = True
            lblP5.Visible = True
            lblP6.Visible = False
        ElseIf Int(lblPeriod.Text) = 6 Then
            lblP1.Visible = True
            lblP2.Visible = True
            lblP3.Visible = True
            lblP4.Visible = True
            lblP5.Visible = True
            lblP6.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Performs the same column-to-label copying, coloring and visibility steps as AddToSet, line
    ''' for line.
    ''' </summary>
    Sub AddToSetTogather(ByVal i As Integer)
        lblGid.AccessibleDescription = ListView4.Items(i).SubItems(22).Text
        lblGid.Text = ListView4.Items(i).SubItems(1).Text
        lblTeacher.AccessibleDescription = ListView4.Items(i).SubItems(21).Text
        lblTeacher.Text = ListView4.Items(i).SubItems(2).Text
        lblSubjectId.Text = ListView4.Items(i).SubItems(3).Text
        lblSubjectName.Text = ListView4.Items(i).SubItems(4).Text
        lblCradit.Text = ListView4.Items(i).SubItems(5).Text
        lblPeriod.Text = ListView4.Items(i).SubItems(6).Text
        lblTPPeriod.Text = ListView4.Items(i).SubItems(7).Text
        lblP1.Text = ListView4.Items(i).SubItems(8).Text
        lblP2.Text = ListView4.Items(i).SubItems(10).Text
        lblP3.Text = ListView4.Items(i).SubItems(12).Text
        lblP4.Text = ListView4.Items(i).SubItems(14).Text
        lblP5.Text = ListView4.Items(i).SubItems(16).Text
        lblP6.Text = ListView4.Items(i).SubItems(18).Text

        ColorDay(lblP1)
        ColorDay(lblP2)
        ColorDay(lblP3)
        ColorDay(lblP4)
        ColorDay(lblP5)
        ColorDay(lblP6)

        lblP1.AccessibleDescription = ListView4.Items(i).SubItems(20).Text
        lblP2.AccessibleDescription = ListView4.Items(i).SubItems(20).Text
        lblP3.AccessibleDescription = ListView4.Items(i).SubItems(20).Text
        lblP4.AccessibleDescription = ListView4.Items(i).SubItems(20).Text
        lblP5.AccessibleDescription = ListView4.Items(i).SubItems(20).Text
        lblP6.AccessibleDescription = ListView4.Items(i).SubItems(20).Text

        If Int(lblPeriod.Text) = 1 Then
            lblP1.Visible = True
            lblP2.Visible = False
            lblP3.Visible = False
            lblP4.Visible = False
            lblP5.Visible = False
            lblP6.Visible = False
        ElseIf Int(lblPeriod.Text) = 2 Then
            lblP1.Visible = True
            lblP2.Visible = True
            lblP3.Visible = False
            lblP4.Visible = False
            lblP5.Visible = False
            lblP6.Visible = False
        ElseIf Int(lblPeriod.Text) = 3 Then
            lblP1.Visible = True
            lblP2.Visible = True
            lblP3.Visible = True
            lblP4.Visible = False
            lblP5.Visible = False
            lblP6.Visible = False
        ElseIf Int(lblPeriod.Text) = 4 Then
            lblP1.Visible = True
            lblP2.Visible = True
            lblP3.Visible = True
            lblP4.Visible = True
            lblP5.Visible = False
            lblP6.Visible = False
        ElseIf Int(lblPeriod.Text) = 5 Then
            lblP1.Visible = True
            lblP2.Visible = True
            lblP3.Visible = True
            lblP4.Visible = True
            lblP5.Visible = True
            lblP6.Visible = False
        ElseIf Int(lblPeriod.Text) = 6 Then
            lblP1.Visible = True
            lblP2.Visible = True
            lblP3.Visible = True
            lblP4.Visible = True
            lblP5.Visible = True
            lblP6.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Paints the label with the background of the day header matching a letter A–F in its text,
    ''' where InStr returns 0 when the letter is absent. The checks run in order and a later match
    ''' wins, so "A2C3" ends with lblWenday's color.
    ''' </summary>
    Sub ColorDay(ByVal lbl As Label)

        If InStr(lbl.Text, "A") <> 0 Then
            lbl.BackColor = lblMonday.BackColor
        End If
        If InStr(lbl.Text, "B") <> 0 Then
            lbl.BackColor = lblTuehday.BackColor
        End If
        If InStr(lbl.Text, "C") <> 0 Then
            lbl.BackColor = lblWenday.BackColor
        End If
        If InStr(lbl.Text, "D") <> 0 Then
            lbl.BackColor = lblthursday.BackColor
        End If
        If InStr(lbl.Text, "E") <> 0 Then
            lbl.BackColor = lblfiriday.BackColor
        End If
        If InStr(lbl.Text, "F") <> 0 Then
            lbl.BackColor = lblsaturday.BackColor
        End If
        ' Empty text always ends as WhiteSmoke, while non-empty text without any of A–F keeps its
        ' previous color.
        If lbl.Text = "" Then
            lbl.BackColor = Color.WhiteSmoke
        End If
    End Sub


    ''' <summary>
    ''' Room list click. Column 1 holds the room number, which goes into the status line,
    ''' config.RoomNo and lblRoom.
    ''' </summary>
    Private Sub ListView1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.Click
        Try
            Dim i As Integer = ListView1.SelectedItems.Item(0).Index
            lblStatus.Text = ListView1.Items(i).SubItems(1).Text
            config.RoomNo = ListView1.Items(i).SubItems(1).Text
            lblRoom.Text = config.RoomNo
            ' The grid is cleared before the room data loads, and the subject panel is cleared
            ' afterwards so an earlier ListView4 selection does not linger; LockAction receives
            ' True for the room view.
            SetClareTable()
            loadRoomTabelData(ListView1.Items(i).SubItems(1).Text)
            CCSubjectSetting()
            LockAction(True)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Repeats the single-click steps exactly, so a double-click just reloads the same room.
    ''' </summary>
    Private Sub ListView1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.DoubleClick
        Try
            Dim i As Integer = ListView1.SelectedItems.Item(0).Index
            lblStatus.Text = ListView1.Items(i).SubItems(1).Text
            config.RoomNo = ListView1.Items(i).SubItems(1).Text
            lblRoom.Text = config.RoomNo
            SetClareTable()
            loadRoomTabelData(ListView1.Items(i).SubItems(1).Text)
            CCSubjectSetting()
            LockAction(True)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Student list single click only refreshes the planner and records lookView and lookId for the
    ''' period-label handlers. The planner gets column 1 in mode 2, while lookId stores column 2,
    ''' which those handlers later pass in mode 3.
    ''' </summary>
    Private Sub ListView3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView3.Click
        Try
            Dim i As Integer = ListView3.SelectedItems.Item(0).Index
            lblStatus.Text = ListView3.Items(i).SubItems(2).Text
            lookView = "ผู้เรียน"
            lookId = ListView3.Items(i).SubItems(2).Text
            LoadPlaner(2, ListView3.Items(i).SubItems(1).Text)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Besides the single-click steps, rebuilds the grid with this student's timetable keyed by
    ''' column 1, clears the subject panel and calls LockAction with False.
    ''' </summary>
    Private Sub ListView3_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView3.DoubleClick
        Try
            Dim i As Integer = ListView3.SelectedItems.Item(0).Index
            lblStatus.Text = ListView3.Items(i).SubItems(2).Text
            lookView = "ผู้เรียน"
            lookId = ListView3.Items(i).SubItems(2).Text
            LoadPlaner(2, ListView3.Items(i).SubItems(1).Text)
            SetClareTable()
            loadStudentTabelData(ListView3.Items(i).SubItems(1).Text)
            CCSubjectSetting()
            LockAction(False)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Teacher list single click: lookId stores column 1, the same value passed to LoadPlaner in
    ''' mode 1, so the period-label refresh repeats exactly this call.
    ''' </summary>
    Private Sub ListView2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView2.Click
        Try
            Dim i As Integer = ListView2.SelectedItems.Item(0).Index
            lblStatus.Text = ListView2.Items(i).SubItems(2).Text
            lookView = "ผู้สอน"
            lookId = ListView2.Items(i).SubItems(1).Text
            LoadPlaner(1, ListView2.Items(i).SubItems(1).Text)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Besides the single-click steps, rebuilds the grid from this teacher's timetable, clears the
    ''' subject panel and calls LockAction with False, as the student double-click does.
    ''' </summary>
    Private Sub ListView2_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView2.DoubleClick
        Try
            Dim i As Integer = ListView2.SelectedItems.Item(0).Index
            lblStatus.Text = ListView2.Items(i).SubItems(2).Text
            lookView = "ผู้สอน"
            lookId = ListView2.Items(i).SubItems(1).Text
            LoadPlaner(1, ListView2.Items(i).SubItems(1).Text)
            SetClareTable()
            loadTeacherTabelData(ListView2.Items(i).SubItems(1).Text)
            CCSubjectSetting()
            LockAction(False)
        Catch ex As Exception
        End Try
    End Sub
End Class
