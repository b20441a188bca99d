' Manages the planner rows of one term, each linking a subject, a learner group and a teacher with
' the subject's credit and period values. The group, teacher and subject lookups fill read-only
' name boxes from their id boxes. btAdd accepts a row only when all three names are filled.
' LoadData rebuilds ListView1 from the current term, the checked filter radio and SortBy. It keeps
' the planner id of each row in subitem 8, which the delete, change and selection code reads back,
' and it ends the list with a period total row. Each write runs its statement, then asks the user,
' then calls Commit or Rollback and reloads the list.
Imports System.Data.OleDb
Imports excel = Microsoft.Office.Interop.Excel

Public Class frmPlanner
    ''' <summary>
    ''' Index of the last selected list row, or -1 until a row has been selected. LoadData moves it
    ''' to the same planner row in the new list, or to -1 when that row is no longer listed.
    ''' </summary>
    Dim selectrow As Integer = -1
    ''' <summary>
    ''' The sort label chosen from the sort menu. LoadData orders by AutoId when it is empty and
    ''' adds no ORDER BY when it matches none of the three labels it tests.
    ''' </summary>
    Dim SortBy As String = ""
    ''' <summary>
    ''' Sets the term box from SetOnterm before the first LoadData, because every list query filters
    ''' on onTerm.Text.
    ''' </summary>
    Private Sub frmPlanner_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        onTerm.Text = SetOnterm
        LoadData()
    End Sub


    ''' <summary>
    ''' Looks up the group whose id is in GId and shows its name. A miss clears Gname, and btAdd
    ''' refuses to save while Gname is empty.
    ''' </summary>
    Sub LoadGroup()
        Dim db As ClsCommand
        db = New ClsCommand
        Dim strSql As String

        strSql = " SELECT  GId, Gname FROM tb_group"
        strSql = strSql & " where GId='" & SqlText(GId.Text) & "'"
        db.ReadData(strSql)
        If db.dr.HasRows Then
            Try
                db.dr.Read()
                Gname.Text = db.dr("Gname").ToString()
                ' Reloads the list only when the group filter radio is checked; LoadDataWithIf
                ' ignores an unchecked sender.
                LoadDataWithIf(RadioButton1, Nothing)
            Catch ex As Exception

            End Try
        Else
            Gname.Text = ""
        End If
        db.closedb()
    End Sub
    ''' <summary>
    ''' Matches the GId box text against group names, so typing a name into the id box swaps in that
    ''' group's id. GId_TextChanged calls it on every edit.
    ''' </summary>
    Sub LoadGroupByName()
        Dim db As ClsCommand
        db = New ClsCommand
        Dim strSql As String

        strSql = " SELECT  GId, Gname FROM tb_group"
        strSql = strSql & " where Gname='" & SqlText(GId.Text) & "'"
        db.ReadData(strSql)
        If db.dr.HasRows Then
            Try
                db.dr.Read()
                ' Assigning GId.Text raises GId_TextChanged, which runs this lookup again with the
                ' id; a miss there clears Gname, which is filled again below.
                GId.Text = db.dr("GId").ToString()
                Gname.Text = db.dr("Gname").ToString()
                LoadDataWithIf(RadioButton1, Nothing)
            Catch ex As Exception

            End Try
        Else
            Gname.Text = ""
        End If
        db.closedb()
    End Sub
    ''' <summary>
    ''' Same pattern as LoadGroup for teachers, keyed on the Tid box. A hit fills TFullname and
    ''' refreshes the list when the teacher filter radio is checked.
    ''' </summary>
    Sub LoadTeacher()
        Dim db As ClsCommand
        db = New ClsCommand
        Dim strSql As String

        strSql = "  SELECT  Tid,  TFullname, TNickname FROM tb_teacher"
        strSql = strSql & " where Tid='" & SqlText(Tid.Text) & "'"
        db.ReadData(strSql)
        If db.dr.HasRows Then
            Try
                db.dr.Read()
                TFullname.Text = db.dr("TFullname").ToString()
                LoadDataWithIf(RadioButton2, Nothing)

            Catch ex As Exception

            End Try
        Else
            TFullname.Text = ""
        End If
        db.closedb()
    End Sub
    ''' <summary>
    ''' Copies the subject's credit and period values into the form, and SaveData stores those
    ''' copies in the planner row. A miss blanks every one of those boxes and SubjectsName, so btAdd
    ''' cannot save.
    ''' </summary>
    Sub LoadSubject()
        Dim db As ClsCommand
        db = New ClsCommand
        Dim strSql As String

        strSql = "    SELECT  SubId, SubjectsName, SubTitel,  CreditValue,  PeriodPerWeek,TPeriod,PPeriod FROM tb_subject"
        strSql = strSql & " where SubId='" & SqlText(SubId.Text) & "'"
        strSql = strSql & "  order by SubId"
        db.ReadData(strSql)
        If db.dr.HasRows Then
            Try
                db.dr.Read()
                SubjectsName.Text = db.dr("SubjectsName").ToString()
                CreditValue.Text = db.dr("CreditValue").ToString()
                PeriodPerWeek.Text = db.dr("PeriodPerWeek").ToString()
                TPeriod.Text = db.dr("TPeriod").ToString()
                PPeriod.Text = db.dr("PPeriod").ToString()

                LoadDataWithIf(RadioButton3, Nothing)
            Catch ex As Exception

            End Try
        Else
            SubjectsName.Text = ""
            CreditValue.Text = ""
            PeriodPerWeek.Text = ""
            TPeriod.Text = ""
            PPeriod.Text = ""
        End If
        db.closedb()
    End Sub
    ''' <summary>
    ''' Enter looks the box up as a group id. Ordinary edits go through GId_TextChanged, which looks
    ''' it up as a group name.
    ''' </summary>
    Private Sub GId_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles GId.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            LoadGroup()
        End If
    End Sub

    ''' <summary>
    ''' Opens the group picker, limited by OnlyDepIP when CheckBox1 is ticked. It writes the pick
    ''' into GId only if SelectStatus is set, then looks it up.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim f As New frmGroupList
        If CheckBox1.Checked = True Then
            f.OnlyDepIP = True
        End If
        f.ShowDialog()
        If f.SelectStatus Then
            GId.Text = f.SelectValue
            LoadGroup()
        End If
        f.Dispose()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim f As New frmTeacherList
        If CheckBox1.Checked = True Then
            f.OnlyDepIP = True
        End If
        f.ShowDialog()
        If f.SelectStatus Then
            Tid.Text = f.SelectValue
            LoadTeacher()
        End If
        f.Dispose()
    End Sub

    Private Sub Tid_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Tid.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            LoadTeacher()
        End If
    End Sub
    Private Sub btselectsubject_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btselectsubject.Click
        Dim f As New frmSubjectList
        f.ShowDialog()
        If f.SelectStatus Then
            SubId.Text = f.SelectValue
            LoadSubject()
        End If
        f.Dispose()
    End Sub

    Private Sub SubId_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles SubId.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            LoadSubject()
        End If
    End Sub

    Private Sub btAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btAdd.Click
        ' Each name box is filled only by a successful lookup, so non-empty names mean the three
        ' ids were found. The ids themselves are not checked again here.
        If (Gname.Text <> "" And TFullname.Text <> "" And SubjectsName.Text <> "") Then
            SaveData()
        Else
            MessageBox.Show("รายการไม่ถูกต้อง", "ตรวจสอบก่อนลองอีกครั้ง", MessageBoxButtons.OK)
        End If
    End Sub
    ''' <summary>
    ''' Inserts one planner row from the form boxes, with every value quoted as text. The insert
    ''' runs before the confirmation prompt; Yes commits and reloads the list, while No or any
    ''' exception rolls back.
    ''' </summary>
    Sub SaveData()
        Dim db As ClsCommand
        db = New ClsCommand
        db.TRRun()
        Dim strSql As String
        strSql = ""
        strSql = " insert into tb_planner(onTerm, SubId, GId, Tid, CreditValue, PeriodPerWeek, TPeriod, PPeriod)"
        strSql = strSql & " values ('" & SqlText(onTerm.Text) & "','" & SqlText(SubId.Text) & "','" & SqlText(GId.Text) & "','" & SqlText(Tid.Text) & "','" & SqlText(CreditValue.Text) & "','" & SqlText(PeriodPerWeek.Text) & "','" & SqlText(TPeriod.Text) & "','" & SqlText(PPeriod.Text) & "')"
        Try
            db.ExcData(strSql)
            If MessageBox.Show("คุณต้องการบันทึกข้อมูลนี้ใช่หรือไม่", "ยืนยัน", MessageBoxButtons.YesNo) = DialogResult.Yes Then
                db.Commit()
                db.closedb()
                LoadData()
                MessageBox.Show("บันทึกข้อมูลเรียบร้อยแล้ว", "แจ้งให้ทราบ", MessageBoxButtons.OK)
            Else
                db.Rollback()
                db.closedb()
                MessageBox.Show("ถูกยกเลิกโดยผู้ใช้งาน", "แจ้งให้ทราบ", MessageBoxButtons.OK)
            End If
        Catch ex As Exception
            db.Rollback()
            db.closedb()
            MessageBox.Show("พบข้อผิดพลาดไม่สามารถดำเนินการได้ โปรดตรวจสอบข้อมูล ก่อนลองอีกครั้งหรือ แจ้งเจ้าหน้าที่", "แจ้งให้ทราบ", MessageBoxButtons.OK)
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds ListView1 for the current term. Radio 1, 2 or 3 narrows it to the group, teacher or
    ''' subject in the boxes, and with none checked the whole term is listed. The LEFT JOINs keep
    ''' planner rows whose group, subject or teacher is missing, showing empty names.
    ''' </summary>
    Sub LoadData()
        Dim db As ClsCommand
        db = New ClsCommand
        Dim strSql As String

        strSql = "   SELECT tb_planner.AutoId,tb_planner.onTerm, tb_planner.SubId, tb_planner.GId, tb_planner.Tid, tb_planner.CreditValue,"
        strSql += "  tb_planner.PeriodPerWeek, tb_planner.TPeriod, tb_planner.PPeriod, tb_subject.SubjectsName, "
        strSql += " tb_subject.SubTitel, tb_group.Gname, tb_teacher.TFullname, tb_teacher.TNickname"
        strSql += " FROM ((tb_planner LEFT JOIN tb_group ON tb_planner.GId = tb_group.GId) LEFT JOIN tb_subject "
        strSql += " ON tb_planner.SubId = tb_subject.SubId) LEFT JOIN tb_teacher ON tb_planner.Tid = tb_teacher.Tid"
        strSql += "  where tb_planner.onTerm = '" & SqlText(onTerm.Text) & "'"
        If RadioButton1.Checked = True Then
            strSql += "  and tb_planner.GId = '" & SqlText(GId.Text) & "'"
        ElseIf RadioButton2.Checked = True Then
            strSql += "  and tb_planner.Tid = '" & SqlText(Tid.Text) & "'"
        ElseIf RadioButton3.Checked = True Then
            strSql += "  and tb_planner.SubId = '" & SqlText(SubId.Text) & "'"
        End If
        ' Each branch compares against the same literal label that a sort menu handler assigns, so
        ' a label must match exactly to take effect.
        If SortBy = "" Then
            strSql += "  order by tb_planner.AutoId"
        ElseIf SortBy = "รหัสวิชา" Then
            strSql += "  order by tb_planner.SubId"
        ElseIf SortBy = "กลุ่มผู้เรียน" Then
            strSql += "  order by tb_group.Gname"
        ElseIf SortBy = "ผู้สอน" Then
            strSql += "  order by tb_teacher.TFullname"
        End If
        db.ReadData(strSql)
        Dim No As Integer = 0
        Dim selectedId As String = ""
        ' Saves the planner id of the selected row before the list is cleared, because row indexes
        ' change with the new filter and order.
        If selectrow >= 0 And selectrow < ListView1.Items.Count Then selectedId = ListView1.Items(selectrow).SubItems(8).Text
        ListView1.Items.Clear()
        ' Reset so a row that is no longer listed leaves nothing selected for the change menus.
        selectrow = -1
        Dim CountPeriode As Integer = 0
        If db.dr.HasRows Then
            Try
                While db.dr.Read()
                    No = No + 1
                    Dim ListConfig(8) As String

                    ListConfig(0) = No
                    ListConfig(1) = db.dr("Gname").ToString()
                    ListConfig(2) = db.dr("TFullname").ToString()
                    ListConfig(3) = db.dr("SubId").ToString()
                    ListConfig(4) = db.dr("SubjectsName").ToString()
                    ListConfig(5) = db.dr("CreditValue").ToString()
                    ListConfig(6) = db.dr("PeriodPerWeek").ToString()
                    ' Shows both period counts in one column, e.g. TPeriod 2 and PPeriod 3 give
                    ' "2:3".
                    ListConfig(7) = db.dr("TPeriod").ToString() + ":" + db.dr("PPeriod").ToString()
                    ListConfig(8) = db.dr("AutoId").ToString()

                    Dim lvi As New ListViewItem(ListConfig)
                    ListView1.Items.Add(lvi)
                    ' Follows the saved id to the row's new index. When a new order moves a row
                    ' from index 0 to index 4, selectrow becomes 4.
                    If ListConfig(8) = selectedId Then selectrow = lvi.Index
                    ' A blank or non-numeric value counts as 0.
                    CountPeriode += Int(Val(db.dr("PeriodPerWeek").ToString()))
                End While
            Catch ex As Exception

            End Try
        Else

        End If
        db.closedb()
        ' Coloured before the total row is added, so that row keeps the default background.
        set2color()

        ' The total lands in subitem 6 under the periods-per-week column, e.g. rows with "3", ""
        ' and "2" give 5. Its subitem 8 is empty, so it carries no planner id.
        Dim rowTitle As String() = {"", "", "", "", "รวมจำนวนคาบ/สัปดาห์", "", CountPeriode, "", ""}

        Dim lviTitle As New ListViewItem(rowTitle)
        ListView1.Items.Add(lviTitle)
    End Sub
    ''' <summary>
    ''' Alternates backgrounds starting with white: rows 0, 2, 4… are white and rows 1, 3, 5… are
    ''' PapayaWhip.
    ''' </summary>
    Sub set2color()
        Dim flagcolor As Boolean = False
        Dim ii As Integer
        For ii = 0 To ListView1.Items.Count - 1
            If flagcolor Then
                Me.ListView1.Items(ii).BackColor = Color.PapayaWhip
            Else
                Me.ListView1.Items(ii).BackColor = Color.White
            End If
            flagcolor = Not flagcolor
        Next
    End Sub
    Private Sub onTerm_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles onTerm.SelectedIndexChanged
        LoadData()
    End Sub

    ''' <summary>
    ''' Double-click deletes by the id in subitem 8. With no selected item, SelectedItems.Item(0)
    ''' throws and the empty Catch makes the double-click do nothing.
    ''' </summary>
    Private Sub ListView1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.DoubleClick
        Try
            Dim index As Integer = ListView1.SelectedItems.Item(0).Index
            DeleteData(ListView1.Items(index).SubItems(8).Text)
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Runs the delete first and keeps it only on Yes. LoadData runs only after a commit, so a
    ''' cancelled delete leaves the list unchanged.
    ''' </summary>
    Sub DeleteData(ByVal id As String)
        Dim db As ClsCommand
        db = New ClsCommand
        db.TRRun()
        Dim strSql As String
        strSql = " delete from tb_planner"
        strSql = strSql & " where AutoId=" & id
        Try
            db.ExcData(strSql)
            If MessageBox.Show("คุณต้องการลบข้อมูลนี้ใช่หรือไม่", "ยืนยัน", MessageBoxButtons.YesNo) = DialogResult.Yes Then
                db.Commit()
                db.closedb()
                MessageBox.Show("ลบข้อมูลเรียบร้อยแล้ว", "แจ้งให้ทราบ", MessageBoxButtons.OK)
                LoadData()
            Else
                db.Rollback()
                db.closedb()
                MessageBox.Show("ถูกยกเลิกโดยผู้ใช้งาน", "แจ้งให้ทราบ", MessageBoxButtons.OK)
            End If
        Catch ex As Exception
            db.Rollback()
            db.closedb()
            MessageBox.Show("พบข้อผิดพลาดไม่สามารถดำเนินการได้ โปรดตรวจสอบข้อมูล ก่อนลองอีกครั้งหรือ แจ้งเจ้าหน้าที่", "แจ้งให้ทราบ", MessageBoxButtons.OK)
        End Try
    End Sub

    ''' <summary>
    ''' CheckedChanged fires on both the radio being unchecked and the one being checked. Testing
    ''' R.Checked limits a switch to one reload. The lookup methods also call this directly with a
    ''' radio as sender.
    ''' </summary>
    Private Sub LoadDataWithIf(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged, RadioButton1.CheckedChanged, RadioButton3.CheckedChanged
        Dim R As RadioButton = CType(sender, RadioButton)
        If R.Checked Then
            LoadData()
        End If
    End Sub

    ''' <summary>
    ''' Each cleared id box raises its TextChanged handler, so the group and subject lookups run
    ''' again and Tid_TextChanged blanks TFullname.
    ''' </summary>
    Private Sub btClare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btClare.Click
        GId.Text = ""
        Gname.Text = ""
        Tid.Text = ""
        TFullname.Text = ""
        SubId.Text = ""
        SubjectsName.Text = ""
        CreditValue.Text = ""
        PeriodPerWeek.Text = ""
        TPeriod.Text = ""
        PPeriod.Text = ""

    End Sub

    ''' <summary>
    ''' Looks up the subject on every edit, so the boxes follow the id as it is typed.
    ''' </summary>
    Private Sub SubId_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SubId.TextChanged
        LoadSubject()
    End Sub

    Private Sub GId_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GId.TextChanged
        LoadGroupByName()
    End Sub

    ''' <summary>
    ''' Changes the teacher of the selected list row to the one picked in the teacher dialog.
    ''' </summary>
    Private Sub mnuChangeT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuChangeT.Click
        Dim teacherId As String = ""
        Dim f As New frmTeacherList
        If CheckBox1.Checked = True Then
            f.OnlyDepIP = True
        End If
        f.ShowDialog()
        If f.SelectStatus Then
            teacherId = f.SelectValue
            ' LoadTeacher looks up the id in the Tid box, not teacherId, so the form's teacher
            ' fields do not follow this pick.
            LoadTeacher()
        End If
        f.Dispose()
        Try
            ' Stops when nothing was picked or no row is selected. On the total row, subitem 8 is
            ' empty and cannot become the Integer AutoId, so the conversion throws and the empty
            ' Catch swallows it.
            If selectrow = -1 Or teacherId = "" Then
                Exit Sub
            End If
            changePlanT(teacherId, ListView1.Items(selectrow).SubItems(8).Text)
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Same prompt-then-commit pattern as SaveData, updating only Tid of the row with this AutoId.
    ''' </summary>
    Sub changePlanT(ByVal t As String, ByVal AutoId As Integer)
        Dim db As ClsCommand
        db = New ClsCommand
        db.TRRun()
        Dim strSql As String
        strSql = " update tb_planner set Tid='" & SqlText(t) & "'"
        strSql = strSql & " where AutoId= " & AutoId
        Try
            db.ExcData(strSql)
            If MessageBox.Show("คุณต้องการบันทึกข้อมูลนี้ใช่หรือไม่", "ยืนยัน", MessageBoxButtons.YesNo) = DialogResult.Yes Then
                db.Commit()
                db.closedb()
                LoadData()
                MessageBox.Show("บันทึกข้อมูลเรียบร้อยแล้ว", "แจ้งให้ทราบ", MessageBoxButtons.OK)
            Else
                db.Rollback()
                db.closedb()
                MessageBox.Show("ถูกยกเลิกโดยผู้ใช้งาน", "แจ้งให้ทราบ", MessageBoxButtons.OK)
            End If
        Catch ex As Exception
            db.Rollback()
            db.closedb()
            MessageBox.Show("พบข้อผิดพลาดไม่สามารถดำเนินการได้ โปรดตรวจสอบข้อมูล ก่อนลองอีกครั้งหรือ แจ้งเจ้าหน้าที่", "แจ้งให้ทราบ", MessageBoxButtons.OK)
        End Try
    End Sub
    ''' <summary>
    ''' Same as changePlanT but updates GId of the row.
    ''' </summary>
    Sub changePlanG(ByVal G As String, ByVal AutoId As Integer)
        Dim db As ClsCommand
        db = New ClsCommand
        db.TRRun()
        Dim strSql As String
        strSql = " update tb_planner set GId='" & SqlText(G) & "'"
        strSql = strSql & " where AutoId= " & AutoId
        Try
            db.ExcData(strSql)
            If MessageBox.Show("คุณต้องการบันทึกข้อมูลนี้ใช่หรือไม่", "ยืนยัน", MessageBoxButtons.YesNo) = DialogResult.Yes Then
                db.Commit()
                db.closedb()
                LoadData()
                MessageBox.Show("บันทึกข้อมูลเรียบร้อยแล้ว", "แจ้งให้ทราบ", MessageBoxButtons.OK)
            Else
                db.Rollback()
                db.closedb()
                MessageBox.Show("ถูกยกเลิกโดยผู้ใช้งาน", "แจ้งให้ทราบ", MessageBoxButtons.OK)
            End If
        Catch ex As Exception
            db.Rollback()
            db.closedb()
            MessageBox.Show("พบข้อผิดพลาดไม่สามารถดำเนินการได้ โปรดตรวจสอบข้อมูล ก่อนลองอีกครั้งหรือ แจ้งเจ้าหน้าที่", "แจ้งให้ทราบ", MessageBoxButtons.OK)
        End Try
    End Sub
    ''' <summary>
    ''' When the selection is cleared, SelectedItems.Item(0) throws and selectrow keeps the last
    ''' selected index. The change menus therefore act on the last row that was selected.
    ''' </summary>
    Private Sub ListView1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged
        Try
            selectrow = ListView1.SelectedItems.Item(0).Index
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Changes the group of the selected row. If no row has been selected, selectrow is -1,
    ''' Items(-1) throws, and the empty Catch leaves the data unchanged.
    ''' </summary>
    Private Sub mnuchangeS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuchangeS.Click
        Dim G As String = ""
        Dim f As New frmGroupList
        If CheckBox1.Checked = True Then
            f.OnlyDepIP = True
        End If
        f.ShowDialog()
        If f.SelectStatus Then
            G = f.SelectValue
            LoadGroup()
        End If
        f.Dispose()
        If G = "" Then Exit Sub
        Try
            changePlanG(G, ListView1.Items(selectrow).SubItems(8).Text)
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Writes the current list into a copy of the ORGPlaner.Tem template in the user's Documents
    ''' folder. Any earlier export there is overwritten.
    ''' </summary>
    Sub ExportDataPlaner()
        Dim PathTemplate As String = Application.StartupPath + "\ORGPlaner.Tem"
        Dim PathNewfile As String = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\ORGPlaner.xlsx"
        System.IO.File.Copy(PathTemplate, PathNewfile, True)
        Dim myExcel As New excel.Application
        Dim myBooks As excel.Workbook
        myBooks = myExcel.Workbooks.Open(PathNewfile)
        myBooks.Worksheets("Planer").Select()
        Dim mySheet As excel.Worksheet
        mySheet = myBooks.Worksheets("Planer")

        ' Writing starts at sheet row 2, with column 1 numbered from 1. The total row is also
        ' exported, with the next number and its total in column 7. The TPeriod:PPeriod column and
        ' the id are not written.
        For i = 0 To ListView1.Items.Count - 1
            mySheet.Cells(i + 2, 1) = i + 1
            mySheet.Cells(i + 2, 2) = ListView1.Items(i).SubItems(1).Text
            mySheet.Cells(i + 2, 3) = ListView1.Items(i).SubItems(2).Text
            mySheet.Cells(i + 2, 4) = ListView1.Items(i).SubItems(3).Text
            mySheet.Cells(i + 2, 5) = ListView1.Items(i).SubItems(4).Text
            mySheet.Cells(i + 2, 6) = ListView1.Items(i).SubItems(5).Text
            mySheet.Cells(i + 2, 7) = ListView1.Items(i).SubItems(6).Text


        Next

        ' Close(True) saves the workbook before Excel quits, and the COM references are then
        ' released one by one.
        myBooks.Close(True)
        myExcel.Quit()


        releaseObject(myExcel)
        releaseObject(myBooks)
        releaseObject(mySheet)

    End Sub
    ''' <summary>
    ''' Releases a COM object and forces a garbage collection, so Excel can exit once every
    ''' reference is gone.
    ''' </summary>
    Private Sub releaseObject(ByVal obj As Object)
        Try
            System.Runtime.InteropServices.Marshal.ReleaseComObject(obj)
            obj = Nothing
        Catch ex As Exception
            obj = Nothing
        Finally
            GC.Collect()
        End Try
    End Sub

    ''' <summary>
    ''' Doubles each single quote so typed text stays inside the quoted SQL literals built in this
    ''' class.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function

    Private Sub mnuExportData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExportData.Click
        ExportDataPlaner()
    End Sub

    ''' <summary>
    ''' Runs on every edit of Tid, so btAdd accepts the row only after an Enter or picker lookup.
    ''' </summary>
    Private Sub Tid_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tid.TextChanged
        ' The name is filled again only by a lookup of the new id.
        TFullname.Text = ""
    End Sub

    ''' <summary>
    ''' The three sort handlers each store a label that LoadData matches, then reload the list at
    ''' once.
    ''' </summary>
    Private Sub mnuSort3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSort3.Click
        SortBy = "รหัสวิชา"
        LoadData()
    End Sub

    Private Sub mnuSort1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSort1.Click
        SortBy = "กลุ่มผู้เรียน"
        LoadData()
    End Sub

    Private Sub mnuSort2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSort2.Click
        SortBy = "ผู้สอน"
        LoadData()
    End Sub
End Class
