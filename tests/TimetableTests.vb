Imports ClosedXML.Excel

Public Class TimetableTests
    Const Term As String = "1/2557"

    ''' <summary>Two teachers, two groups, two subjects, a room, and three plan rows of the term.</summary>
    Private Function OpenTimetable() As frmTabelManament
        ' The seed gives G1 two plan rows, S1 of T01 with 2 periods a week and S2 of T01 with 1,
        ' and gives G2 one row, S2 of T02. Every room, teacher and group is in department 01,
        ' which the show-all test later contrasts with department 99.
        NewDatabase("INSERT INTO tb_teacher(Tid, TFullname, TNickname, DepId) VALUES ('T01', 'ครูสมศรี', 'ศรี', '01'), ('T02', 'ครูสมชาย', 'ชาย', '01')",
                    "INSERT INTO tb_group(GId, Gname, Tid, DepId) VALUES ('G1', 'ชคธ1-1', 'T01', '01'), ('G2', 'ชคธ1-2', 'T02', '01')",
                    "INSERT INTO tb_subject(SubId, SubjectsName, PeriodPerWeek) VALUES ('S1', 'คอมพิวเตอร์', '2'), ('S2', 'บัญชี', '1')",
                    "INSERT INTO tb_room(roomId, roomName, DepId) VALUES ('R101', 'ห้องคอม', '01'), ('R102', 'ห้องบัญชี', '01')",
                    "INSERT INTO tb_planner(onTerm, SubId, GId, Tid, CreditValue, PeriodPerWeek) VALUES ('" & Term & "', 'S1', 'G1', 'T01', '2', '2'), ('" & Term & "', 'S2', 'G1', 'T01', '1', '1'), ('" & Term & "', 'S2', 'G2', 'T02', '1', '1')")
        ' The department and all three term fields are set before the form is constructed and
        ' shown.
        config.SaveDepId = "01"
        config.myterm = Term
        config.SetOnterm = Term
        Dim f As New frmTabelManament
        ' The reply is queued before Show, so any box the form raises while it opens finds it
        ' waiting.
        Answer("OK")
        f.Show()
        Return f
    End Function

    ''' <summary>Drops a period label on a cell of the grid, as the mouse does at the end of a drag.</summary>
    Private Sub Drop(ByVal period As Label, ByVal cell As TimeItem)
        ' The period label itself is the drag payload, wrapped in a DataObject, with no key state,
        ' point 0,0, and Copy as both the allowed and the current effect.
        Dim e As New DragEventArgs(New DataObject(period), 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy)
        ' The event is raised on the cell's lblSNo label, so the drop handler attached to that
        ' label is the code under test.
        Raise(cell.lblSNo, "OnDragDrop", e)
    End Sub

    ''' <summary>
    ''' This returns the index of the first ListView4 row whose column 3 holds the subject id and
    ''' whose column 21 holds the teacher id, or -1 when none matches. Because it uses And, both
    ''' columns are read on every row.
    ''' </summary>
    Private Function RowOf(ByVal f As frmTabelManament, ByVal subject As String, ByVal teacher As String) As Integer
        For i As Integer = 0 To f.ListView4.Items.Count - 1
            If f.ListView4.Items(i).SubItems(3).Text = subject And f.ListView4.Items(i).SubItems(21).Text = teacher Then Return i
        Next
        Return -1
    End Function

    <Fact>
    Public Sub DroppedPeriodIsStoredAndShownInRoomTeacherAndGroupGrids()
        Dim f = OpenTimetable()
        Choose(f.ListView1, 0, False)
        Assert.Equal("R101", f.lblRoom.Text)
        Choose(f.ListView4, RowOf(f, "S1", "T01"), True)
        ' S1 was seeded with PeriodPerWeek 2, so the labels for periods 1 and 2 are shown and the
        ' label for period 3 is hidden.
        Assert.True(f.lblP2.Visible)
        Assert.False(f.lblP3.Visible)
        Drop(f.lblP1, f.A1)
        ' Dropping period 1 stores the cell name in P1 and the room chosen in ListView1 in R1, so
        ' the joined result reads "A1|R101".
        Assert.Equal("A1|R101", Scalar("SELECT P1 || '|' || R1 FROM tb_planner WHERE SubId='S1'"))
        Assert.Equal("S1", f.A1.lblSNo.Text)

        ' Choosing a teacher and then a group redraws the same A1 cell. The teacher view shows
        ' subject, group and room; the group view shows subject and the teacher's full name.
        Choose(f.ListView2, 0, True)
        Assert.Equal("S1|ชคธ1-1|R101", f.A1.lblSNo.Text & "|" & f.A1.lblCNo.Text & "|" & f.A1.lblRNo.Text)
        Choose(f.ListView3, 0, True)
        Assert.Equal("S1", f.A1.lblSNo.Text)
        Assert.Equal("ครูสมศรี", f.A1.lblCNo.Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub TeacherWhoTeachesInThatPeriodIsRefused()
        Dim f = OpenTimetable()
        Choose(f.ListView1, 0, False)
        Choose(f.ListView4, RowOf(f, "S1", "T01"), True)
        Drop(f.lblP1, f.A1)
        ' A second reply is queued here for the box the refused drop raises.
        Answer("OK")
        Drop(f.lblP2, f.A1)
        Assert.Contains(Shown, Function(s) s.Contains("ไม่สามารถจัดตารางคาบนี้ได้ เนื่องจากผู้สอนท่านนี้ มีตารางสอนคาบนี้แล้ว"))
        ' The refusal leaves P2 and R2 unset, so only the earlier A1 in P1 appears in the joined
        ' result.
        Assert.Equal("A1||", Scalar("SELECT P1 || '|' || P2 || '|' || R2 FROM tb_planner WHERE SubId='S1'"))

        ' Another teacher may take the same period in another room.
        Choose(f.ListView1, 1, False)
        ' Room row 1 is R102. T02's S2 row is placed at A1 there and accepted, because the earlier
        ' clash check concerns the teacher already holding that period.
        Choose(f.ListView4, RowOf(f, "S2", "T02"), True)
        Drop(f.lblP1, f.A1)
        Assert.Equal("A1|R102", Scalar("SELECT P1 || '|' || R1 FROM tb_planner WHERE SubId='S2' AND Tid='T02'"))
        f.Close()
    End Sub

    <Fact>
    Public Sub CancelledPeriodIsClearedFromThePlanAndTheGrid()
        Dim f = OpenTimetable()
        Choose(f.ListView1, 0, False)
        Choose(f.ListView4, RowOf(f, "S1", "T01"), True)
        ' Only period 2 is placed, on C3, so the later cancel is checked against a period other
        ' than the first.
        Drop(f.lblP2, f.C3)
        Choose(f.ListView1, 0, True)
        Assert.Equal("S1", f.C3.lblSNo.Text)
        Choose(f.ListView4, RowOf(f, "S1", "T01"), True)
        ' Cancelling by label name empties P2 and R2 in the plan and blanks the C3 cell, with no
        ' reopen of the form needed.
        f.CancelPeriod("lblP2")
        Assert.Equal("|", Scalar("SELECT P2 || '|' || R2 FROM tb_planner WHERE SubId='S1'"))
        Assert.Equal("", f.C3.lblSNo.Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub ShowAllTogglesListOtherDepartmentsToo()
        Dim f = OpenTimetable()
        ' Department-99 rows are added in one transaction after the form is already open. The
        ' counts below therefore change only through what each menu reloads.
        Dim db As New ClsCommand
        db.TRRun()
        db.ExcData("INSERT INTO tb_room(roomId, DepId) VALUES ('R900', '99')")
        db.ExcData("INSERT INTO tb_teacher(Tid, DepId) VALUES ('T900', '99')")
        db.ExcData("INSERT INTO tb_group(GId, DepId) VALUES ('G900', '99')")
        db.ExcData("INSERT INTO tb_planner(onTerm, SubId, GId, Tid, PeriodPerWeek) VALUES ('" & Term & "', 'S1', 'G900', 'T900', '1')")
        db.Commit()
        db.closedb()
        ' The room list grows from 2 to 3 with show-all and returns to 2 through a separate hide
        ' item. For groups, the same mnuShowAllGroup item is clicked twice and goes 3 and then
        ' back to 2.
        f.mnuShowAllRoom.PerformClick()
        Assert.Equal(3, f.ListView1.Items.Count)
        f.mnuNotShowAllRoom.PerformClick()
        Assert.Equal(2, f.ListView1.Items.Count)
        f.mnuShowAllGroup.PerformClick()
        Assert.Equal(3, f.ListView3.Items.Count)
        f.mnuShowAllGroup.PerformClick()
        Assert.Equal(2, f.ListView3.Items.Count)
        f.mnuShowAllTeacher.PerformClick()
        Assert.Equal(3, f.ListView2.Items.Count)
        ' With all teachers listed, teacher row 0 has 2 plan rows. Showing all subjects then lists
        ' all 4 rows of the term, including the row for G900.
        Choose(f.ListView2, 0, False)
        Assert.Equal(2, f.ListView4.Items.Count)
        f.mnuShowAllSubject.PerformClick()
        Assert.Equal(4, f.ListView4.Items.Count)
        f.Close()
    End Sub

    <Fact>
    Public Sub AddMenusOpenTheMatchingDataForms()
        Dim f = OpenTimetable()
        Dim opened As New List(Of String)
        ' Each add menu gets its own "#-1" reply before its click. The text of the last shown
        ' entry before its first '|' is collected and later trimmed for comparison.
        For Each item As ToolStripMenuItem In New ToolStripMenuItem() {f.mnuStudentAdd, f.mnuTeacherAdd, f.mnuAreaAdd}
            Answer("#-1")
            item.PerformClick()
            opened.Add(Shown.Last().Split("|"c)(0))
        Next
        Assert.Equal(New String() {"กลุ่มห้องผู้เรียน", "ครูผู้สอน", "ห้องเรียน/พื้นที่"}, opened.Select(Function(s) s.Trim()).ToArray())
        f.Close()
    End Sub

    ''' <summary>The timetable with S1 of T01 placed in R101 at A1 and A2, and S2 of T02 at B1.</summary>
    Private Function OpenPlacedTimetable() As frmTabelManament
        Dim f = OpenTimetable()
        Choose(f.ListView1, 0, False)
        Choose(f.ListView4, RowOf(f, "S1", "T01"), True)
        Drop(f.lblP1, f.A1)
        Drop(f.lblP2, f.A2)
        Choose(f.ListView4, RowOf(f, "S2", "T02"), True)
        Drop(f.lblP1, f.B1)
        ' PrepareExport runs once everything is placed and before any export menu is clicked.
        PrepareExport()
        Return f
    End Function

    ''' <summary>
    ''' Marking selects the row without the extra choice the other tests pass, then clicks the given
    ''' mark menu.
    ''' </summary>
    Private Sub Mark(ByVal list As ListView, ByVal row As Integer, ByVal menu As ToolStripMenuItem)
        Choose(list, row, False)
        menu.PerformClick()
    End Sub

    <Fact>
    Public Sub TeacherExportGivesASheetPerMarkedTeacher()
        Dim f = OpenPlacedTimetable()
        Mark(f.ListView2, 0, f.mnuTSelectone)
        Mark(f.ListView2, 1, f.mnuTSelectone)
        f.mnuTExport.PerformClick()
        Using book As New XLWorkbook(OutputFile("ORGTeacher.xlsx"))
            Assert.Equal("ตารางครู|ครูสมชาย|ครูสมศรี", String.Join("|", book.Worksheets.Select(Function(w) w.Name)))
            Dim sheet = book.Worksheet("ครูสมศรี")
            ' Each teacher sheet puts period A1 in column 7, with the subject in row 6, the group
            ' in row 8 and the room in row 9. A2 is column 8, merged with A1 for the two-period
            ' S1, and B1 appears four rows lower, at row 10.
            Assert.Equal("S1|ชคธ1-1|R101", sheet.Cell(6, 7).GetFormattedString() & "|" & sheet.Cell(8, 7).GetFormattedString() & "|" & sheet.Cell(9, 7).GetFormattedString())
            Assert.True(sheet.Cell(6, 7).IsMerged() And sheet.Cell(6, 8).IsMerged())
            ' The summary row lists the subject id, its name and "2/2", placed periods over
            ' periods per week. Cell (18,3) reads 3, which equals T01's 2 + 1 weekly periods.
            Assert.Equal("S1|คอมพิวเตอร์|2/2", sheet.Cell(12, 1).GetFormattedString() & "|" & sheet.Cell(12, 2).GetFormattedString() & "|" & sheet.Cell(12, 3).GetFormattedString())
            Assert.Equal("3", sheet.Cell(18, 3).GetFormattedString())
            Assert.Equal("S2", book.Worksheet("ครูสมชาย").Cell(10, 7).GetFormattedString())
        End Using
        f.Close()
    End Sub

    <Fact>
    Public Sub GroupExportGivesTheMarkedGroupsTimetable()
        Dim f = OpenPlacedTimetable()
        Mark(f.ListView3, 0, f.mnuSSelectone)
        f.mnuSExport.PerformClick()
        Using book As New XLWorkbook(OutputFile("ORGStudent.xlsx"))
            ' The group export gives a heading sheet followed by one sheet per marked group, named
            ' after the group.
            Assert.Equal("ตารางนักเรียน|ชคธ1-1", String.Join("|", book.Worksheets.Select(Function(w) w.Name)))
            Dim sheet = book.Worksheet("ชคธ1-1")
            Assert.Equal("S1", sheet.Cell(6, 7).GetFormattedString())
            Assert.True(sheet.Cell(6, 8).IsMerged())
            Assert.Equal("ตารางชั้นเรียน", sheet.Cell(3, 2).GetFormattedString())
        End Using
        f.Close()
    End Sub

    <Fact>
    Public Sub RoomExportGivesTheMarkedRoomsTimetable()
        Dim f = OpenPlacedTimetable()
        Mark(f.ListView1, 0, f.mnuRSelectone)
        f.mnuRExport.PerformClick()
        Using book As New XLWorkbook(OutputFile("ORGRoom.xlsx"))
            Assert.Equal("ตารางพื้นที่|R101", String.Join("|", book.Worksheets.Select(Function(w) w.Name)))
            Dim sheet = book.Worksheet("R101")
            ' R101 holds both S1 at A1 and T02's S2 at B1, because R101 stayed chosen when S2 was
            ' dropped.
            Assert.Equal("S1|S2", sheet.Cell(6, 7).GetFormattedString() & "|" & sheet.Cell(10, 7).GetFormattedString())
            Assert.Equal("ตารางพื้นที่", sheet.Cell(3, 2).GetFormattedString())
        End Using
        f.Close()
    End Sub

    <Fact>
    Public Sub JointGroupIsSavedAndShownAfterTheGroupName()
        Dim f = OpenPlacedTimetable()
        Choose(f.ListView4, RowOf(f, "S1", "T01"), False)
        Dim shownValues As String = ""
        ' The action reads the joint-group dialog, records its subject, teacher and STogether
        ' text, then sets STogether to 2. "Yes", "OK" and "#-1" are queued for the boxes that
        ' follow its OK click.
        Answer(New Action(Of Form)(Sub(g)
                                       Dim joint As frmToGather = g
                                       shownValues = joint.lblSubjectId.Text & "|" & joint.lblTeacher.Text & "|" & joint.STogether.Text
                                       joint.STogether.Text = "2"
                                       ' Clicked after this answer returns, so that the answers can reach the boxes it opens.
                                       joint.BeginInvoke(New Action(AddressOf joint.OK_Button.PerformClick))
                                   End Sub), "Yes", "OK", "#-1")
        f.mnuTogather.PerformClick()
        ' The STogether box opens empty for a row with no joint group yet.
        Assert.Equal("S1|ครูสมศรี|", shownValues)
        ' Only STogether is saved, as 2, and TTogether stays empty. Both the teacher and room
        ' grids then show the group name followed by "/2".
        Assert.Equal("2|", Scalar("SELECT STogether || '|' || TTogether FROM tb_planner WHERE SubId='S1'"))
        Choose(f.ListView2, 0, True)
        Assert.Equal("ชคธ1-1/2", f.A1.lblCNo.Text)
        Choose(f.ListView1, 0, True)
        Assert.Equal("ชคธ1-1/2", f.A1.lblCNo.Text)

        Choose(f.ListView4, RowOf(f, "S1", "T01"), False)
        ' Cancelling the dialog must leave the stored values exactly as the previous save left
        ' them.
        Answer("Cancel")
        f.mnuTogather.PerformClick()
        Assert.Equal("2|", Scalar("SELECT STogether || '|' || TTogether FROM tb_planner WHERE SubId='S1'"))
        f.Close()
    End Sub

    <Fact>
    Public Sub TheDropTargetOfTheTagFormIsNotCoveredByItsGroupBox()
        Dim f As New Form1
        f.Show()
        ' The point (300,300) inside Panel1 must hit lblLabelTarget itself rather than the group
        ' box drawn over the same area.
        Assert.Same(f.lblLabelTarget, f.Panel1.GetChildAtPoint(New Point(300, 300)))
        f.Close()
    End Sub
End Class
