Imports ClosedXML.Excel

Public Class PlannerTests
    Const Term As String = "1/2557"

    ''' <summary>
    ''' Seeds two teachers of department 01 and one of 02, two groups whose names sort the opposite
    ''' way to their codes, and two subjects. The term and department are set in config before the
    ''' planner form is made.
    ''' </summary>
    Private Function OpenPlanner() As frmPlanner
        NewDatabase("INSERT INTO tb_teacher(Tid, TFullname, DepId) VALUES ('T01', 'ครูก', '01'), ('T02', 'ครูข', '01'), ('T09', 'ครูนอกแผนก', '02')",
                    "INSERT INTO tb_group(GId, Gname, Tid, DepId) VALUES ('G1', 'กลุ่มข', 'T01', '01'), ('G2', 'กลุ่มก', 'T02', '01')",
                    "INSERT INTO tb_subject(SubId, SubjectsName, CreditValue, PeriodPerWeek, TPeriod, PPeriod) VALUES ('S1', 'วิชาหนึ่ง', '3', '4', '2', '2'), ('S0', 'วิชาศูนย์', '1', '2', '1', '1')")
        config.SetOnterm = Term
        config.SaveDepId = "01"
        Dim f As New frmPlanner
        f.Show()
        Return f
    End Function

    ''' <summary>Fills group, teacher and subject the way the user does, then presses the add button.</summary>
    Private Sub AddPlan(ByVal f As frmPlanner, ByVal group As String, ByVal teacher As String, ByVal subject As String)
        f.GId.Text = group
        PressEnter(f.GId)
        f.Tid.Text = teacher
        PressEnter(f.Tid)
        f.SubId.Text = subject
        ' Adding asks for confirmation and then reports the result, hence Yes and then OK.
        Answer("Yes", "OK")
        f.btAdd.PerformClick()
    End Sub

    ''' <summary>
    ''' Joins one ListView column over all rows, the total row included, so a list holding one plan
    ''' reads like "S0,".
    ''' </summary>
    Private Function Column(ByVal f As frmPlanner, ByVal index As Integer) As String
        Return String.Join(",", f.ListView1.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(index).Text))
    End Function

    <Fact>
    Public Sub PlanRowsAreAddedListedWithTheirTotalAndDeleted()
        Dim f = OpenPlanner()
        AddPlan(f, "G1", "T01", "S1")
        AddPlan(f, "G2", "T02", "S0")
        Assert.Equal("2", Scalar("SELECT count(*) FROM tb_planner WHERE onTerm='" & Term & "'"))
        ' The plan row takes PeriodPerWeek, TPeriod and PPeriod from the subject, here 4, 2 and 2.
        Assert.Equal("S1|G1|T01|4|2|2", Scalar("SELECT SubId || '|' || GId || '|' || Tid || '|' || PeriodPerWeek || '|' || TPeriod || '|' || PPeriod FROM tb_planner WHERE SubId='S1'"))
        ' Column 6 holds periods per week: 4 and 2, then the total row's 6.
        Assert.Equal("4,2,6", Column(f, 6))
        Assert.Equal("รวมจำนวนคาบ/สัปดาห์", f.ListView1.Items(2).SubItems(4).Text)

        Answer("Yes", "OK")
        ' Double-clicking row 0 asks to delete it; after Yes and OK only S0 is left and the total
        ' falls to 2.
        Choose(f.ListView1, 0, True)
        Assert.Equal("S0", Scalar("SELECT group_concat(SubId) FROM tb_planner"))
        Assert.Equal("2,2", Column(f, 6))
        f.Close()
    End Sub

    <Fact>
    Public Sub PlanIsFilteredByGroupTeacherOrSubjectAndSorted()
        Dim f = OpenPlanner()
        AddPlan(f, "G1", "T01", "S1")
        AddPlan(f, "G2", "T02", "S0")
        f.GId.Text = "G2"
        ' Each radio button filters by the box beside it: group, teacher or subject in turn.
        f.RadioButton1.Checked = True
        Assert.Equal("S0,", Column(f, 3))
        f.Tid.Text = "T01"
        f.RadioButton2.Checked = True
        Assert.Equal("S1,", Column(f, 3))
        f.SubId.Text = "S0"
        f.RadioButton3.Checked = True
        Assert.Equal("S0,", Column(f, 3))

        ' With no filter checked, the sort menus order both plans by subject code, by group name
        ' and by teacher name; the seeded group names put G2 first when sorted by name.
        f.RadioButton3.Checked = False
        f.mnuSort3.PerformClick()
        Assert.Equal("S0,S1,", Column(f, 3))
        f.mnuSort1.PerformClick()
        Assert.Equal("กลุ่มก,กลุ่มข,", Column(f, 1))
        f.mnuSort2.PerformClick()
        Assert.Equal("ครูก,ครูข,", Column(f, 2))
        f.Close()
    End Sub

    <Fact>
    Public Sub RowTeacherAndGroupAreChangedFromTheirLists()
        Dim f = OpenPlanner()
        AddPlan(f, "G1", "T01", "S1")
        f.ListView1.Items(0).Selected = True
        f.CheckBox1.Checked = True
        ' In both pickers row 1 is the second entry, T02 and G2, and each change is confirmed with
        ' Yes and OK.
        Answer("#1", "Yes", "OK")
        f.mnuChangeT.PerformClick()
        Assert.Equal("T02", Scalar("SELECT Tid FROM tb_planner"))
        f.ListView1.Items(0).Selected = True
        Answer("#1", "Yes", "OK")
        f.mnuchangeS.PerformClick()
        Assert.Equal("G2", Scalar("SELECT GId FROM tb_planner"))
        f.Close()
    End Sub

    <Fact>
    Public Sub ReassignActsOnTheSelectedRowAfterASortAndNotWhenThePickerIsClosed()
        Dim f = OpenPlanner()
        AddPlan(f, "G1", "T01", "S1")
        AddPlan(f, "G2", "T02", "S0")
        ' Row 0, S1, is selected before sorting; after the sort by subject the change still goes
        ' to S1, and picker row 2 is T09 from the other department.
        Choose(f.ListView1, 0, False)
        f.mnuSort3.PerformClick()
        Answer("#2", "Yes", "OK")
        f.mnuChangeT.PerformClick()
        Assert.Equal("S0=T02,S1=T09", Scalar("SELECT group_concat(SubId || '=' || Tid) FROM (SELECT * FROM tb_planner ORDER BY SubId)"))

        ' Closing the picker leaves the row's teacher and group as they are.
        Choose(f.ListView1, 0, False)
        ' "#-1" closes the picker, so the Yes and OK queued after it are never used, and
        ' Answers.Clear drops them before the group change.
        Answer("#-1", "Yes", "OK")
        f.mnuChangeT.PerformClick()
        Answers.Clear()
        Answer("#-1", "Yes", "OK")
        f.mnuchangeS.PerformClick()
        Assert.Equal("S0=G2/T02", Scalar("SELECT SubId || '=' || GId || '/' || Tid FROM tb_planner WHERE SubId='S0'"))
        f.Close()
    End Sub

    <Fact>
    Public Sub AnIdEditedAfterItsLookupIsRefusedAndABlankPeriodCountsAsNone()
        Dim f = OpenPlanner()
        f.GId.Text = "G1"
        PressEnter(f.GId)
        f.Tid.Text = "T01"
        PressEnter(f.Tid)
        f.SubId.Text = "S1"
        ' After the lookups, one id is changed without pressing Enter; the add must be refused
        ' with a message and write no row, and the group is looked up again before the next round.
        For Each edit As Action In New Action() {Sub() f.GId.Text = "GX", Sub() f.Tid.Text = "TX"}
            edit()
            Answer("OK")
            f.btAdd.PerformClick()
            Assert.Equal("0", Scalar("SELECT count(*) FROM tb_planner"))
            Assert.Contains("รายการไม่ถูกต้อง", Shown.Last())
            f.GId.Text = "G1"
            PressEnter(f.GId)
        Next

        ' Rows written straight to the table test the listing: S1 with a blank period shows an
        ' empty cell and adds nothing, so the total is 2.
        Scalar("INSERT INTO tb_planner(onTerm, SubId, PeriodPerWeek) VALUES ('" & Term & "', 'S1', ''), ('" & Term & "', 'S0', '2')")
        f.LoadData()
        Assert.Equal("S1,S0,", Column(f, 3))
        Assert.Equal(",2,2", Column(f, 6))
        f.Close()
    End Sub

    <Fact>
    Public Sub TeacherListShowsOnlyTheUsersDepartmentWhenAsked()
        ' Only T01 is in department 01, so the list limited by OnlyDepIP has one row, with its
        ' department name in column 4.
        NewDatabase("INSERT INTO tb_teacher(Tid, TFullname, DepId) VALUES ('T01', 'ครูก', '01'), ('T09', 'ครูนอกแผนก', '02')")
        config.SaveDepId = "01"
        Dim all As New frmTeacherList
        all.Show()
        Assert.Equal(2, all.ListView1.Items.Count)
        all.Close()
        Dim own As New frmTeacherList With {.OnlyDepIP = True}
        own.Show()
        Assert.Equal("T01|ครูก|คอมพิวเตอร์ธุรกิจ", own.ListView1.Items(0).SubItems(1).Text & "|" & own.ListView1.Items(0).SubItems(2).Text & "|" & own.ListView1.Items(0).SubItems(4).Text)
        Assert.Equal(1, own.ListView1.Items.Count)
        own.Close()
    End Sub

    <Fact>
    Public Sub ExportWritesTheListedRowsToTheWorkbook()
        Dim f = OpenPlanner()
        AddPlan(f, "G1", "T01", "S1")
        ' PrepareExport puts the templates where the form reads them and deletes earlier output,
        ' so the workbook opened below comes from this click.
        PrepareExport()
        f.mnuExportData.PerformClick()
        Using book As New XLWorkbook(OutputFile("ORGPlaner.xlsx"))
            Dim sheet = book.Worksheet("Planer")
            ' Sheet row 2 holds the one plan: its number, group, teacher, subject code and name,
            ' credits and periods; row 3 is the total row, numbered 2.
            Assert.Equal("1|กลุ่มข|ครูก|S1|วิชาหนึ่ง|3|4", String.Join("|", Enumerable.Range(1, 7).Select(Function(c) sheet.Cell(2, c).GetFormattedString())))
            Assert.Equal("2|รวมจำนวนคาบ/สัปดาห์|4", sheet.Cell(3, 1).GetFormattedString() & "|" & sheet.Cell(3, 5).GetFormattedString() & "|" & sheet.Cell(3, 7).GetFormattedString())
        End Using
        f.Close()
    End Sub
End Class
