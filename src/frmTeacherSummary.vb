''' <summary>
''' Shows, for the chosen term and an optional department, each teacher's total weekly periods in
''' ListView1, striped in alternating colours, with a grand-total row at the end. LoadData runs when
''' the form loads and whenever the term changes. A department can be picked from a dialog or typed
''' in and confirmed with Enter. Either way, HaveDep looks up the department name and then reloads.
''' Double-clicking a teacher row opens that teacher's planner and reloads the list when the planner
''' closes.
''' </summary>
Public Class frmTeacherSummary
    Public Sub LoadData()
        Dim cls As New ClsCommand
        Dim sql As String = ""
        sql = "     SELECT tb_teacher.Tid, tb_teacher.TFullname, tb_teacher.TNickname, tb_teacher.DepId, tb_department.DepName, Sum(tb_planner.PeriodPerWeek) AS SumOfPeriodPerWeek, tb_planner.onTerm"
        sql &= "  FROM (tb_teacher INNER JOIN tb_planner ON tb_teacher.Tid = tb_planner.Tid) INNER JOIN tb_department ON tb_teacher.DepId = tb_department.DepId"
        ' Single quotes are doubled so the typed value stays inside the SQL string literal.
        sql &= "  where tb_planner.onTerm = '" & onTerm.Text.Replace("'", "''") & "'"
        ' An empty DepId means every department is included.
        If DepId.Text <> "" Then
            sql &= "  and tb_teacher.DepId= '" & DepId.Text.Replace("'", "''") & "'"
        End If
        sql &= "  GROUP BY tb_teacher.Tid, tb_teacher.TFullname, tb_teacher.TNickname, tb_teacher.DepId, tb_department.DepName, tb_planner.onTerm "
        sql &= "  order by tb_teacher.DepId,tb_teacher.Tid"
        cls.ReadData(sql)
        Dim no As Integer = 0
        ListView1.Items.Clear()
        Dim sum As Integer = 0
        If cls.dr.HasRows Then
            Try
                Do While cls.dr.Read
                    no += 1
                    ' Tid goes in the fifth column (index 4), which ListView1_DoubleClick reads
                    ' back to open the planner.
                    Dim item As New ListViewItem(New String() {no, cls.dr("DepName").ToString, cls.dr("TFullname").ToString, cls.dr("SumOfPeriodPerWeek").ToString, cls.dr("Tid").ToString})
                    ListView1.Items.Add(item)
                    ' A non-numeric total throws, and the empty Catch ends the loop, so only the
                    ' rows read before it stay listed.
                    sum += Int(cls.dr("SumOfPeriodPerWeek").ToString)
                Loop
            Catch ex As Exception

            End Try
        End If
        cls.closedb()

        ' Striping runs before the total row is added, so the total row is not coloured by
        ' set2color.
        set2color()
        Dim item2 As New ListViewItem(New String() {"", "", "รวมจำนวนคาบ", sum})
        ListView1.Items.Add(item2)

    End Sub


    Public Sub set2color()
        Dim num As Integer = ListView1.Items.Count - 1
        Dim linecount As Boolean = False
        ' Colours alternate from index 0: with four rows, rows 0 and 2 are White and rows 1 and 3
        ' are PapayaWhip.
        For i As Integer = 0 To num
            If linecount = True Then
                ListView1.Items(i).BackColor = Color.PapayaWhip
            Else
                ListView1.Items(i).BackColor = Color.White
            End If
            linecount = Not (linecount)
        Next

    End Sub

    Private Sub frmTeacherSummary_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        onTerm.Text = config.SetOnterm
        Call LoadData()
    End Sub

    Private Sub onTerm_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles onTerm.SelectedIndexChanged
        Call LoadData()
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Dim f As New frmDepartmentList
        f.ShowDialog()
        If f.SelectStatus = True Then
            DepId.Text = f.SelectValue
            Call HaveDep()
        End If
        f.Dispose()

    End Sub

    Public Sub HaveDep()
        Dim cls As New ClsCommand
        Dim sql As String = ""
        sql = "  SELECT  DepId, DepName, DepRemark,DepChief FROM tb_department "
        sql &= "  where  DepId='" & DepId.Text.Replace("'", "''") & "'"

        cls.ReadData(sql)
        ' The reader is closed before LoadData opens its own. If reading DepName fails, the Catch
        ' closes it without reloading.
        If cls.dr.HasRows Then
            cls.dr.Read()
            Try
                DepName.Text = cls.dr("DepName").ToString
                cls.closedb()
                Call LoadData()

            Catch ex As Exception
                cls.closedb()
            End Try
        Else
            ' An unmatched DepId clears the name but is still used as the filter, so LoadData
            ' lists no teachers.
            DepName.Text = ""
            cls.closedb()
            Call LoadData()

        End If

    End Sub

    Private Sub DepId_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles DepId.KeyPress
        ' Only Enter triggers the department lookup; other keys just edit the text.
        If Asc(e.KeyChar) = Keys.Enter Then
            Call HaveDep()
        End If

    End Sub

    Private Sub ListView1_DoubleClick(sender As Object, e As System.EventArgs) Handles ListView1.DoubleClick
        Try
            ' With no selection, or on the total row, the code throws, and the empty Catch ignores
            ' the double-click.
            Dim row As Integer = ListView1.SelectedItems.Item(0).Index
            Dim f As New frmPlanner
            f.RadioButton2.Checked = True
            f.Tid.Text = ListView1.Items(row).SubItems(4).Text
            f.LoadTeacher()

            f.ShowDialog()
            f.Dispose()
            ' Reloads after the planner dialog closes, so the totals match the current planner
            ' data.
            LoadData()
        Catch ex As Exception

        End Try


    End Sub
End Class
