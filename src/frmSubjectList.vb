''' <summary>
''' Lets the user search tb_subject and pick one subject. LoadData filters by the option in cboIf
''' and the text in txtData, lists the matches in ListView1 and stripes the rows; it runs on form
''' load and when Enter is pressed in txtData. A double-click stores the pick in the public Select
''' fields and closes the form, so the caller reads them afterwards.
''' </summary>
Public Class frmSubjectList
    Dim fdate As New formatData

    Public SelectStatus As Boolean = False
    Public SelectValue As String = ""
    Public SelectId As Integer = -1
    Private Sub frmSubjectList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call LoadData()
    End Sub
    Public Sub LoadData()
        Dim Conn As New ClsCommand
        Dim SqlStr As String = ""
        Dim Li As ListViewItem
        Dim i As Integer = 0

        SqlStr = "    SELECT  SubId, SubjectsName, SubTitel,  CreditValue,  PeriodPerWeek,TPeriod,PPeriod FROM tb_subject"
        ' The always-true condition lets each optional filter be appended with a leading "and".
        SqlStr = SqlStr + " where subid is not null"

        If cboIf.Text = "ค้นหาจากรหัสวิชา" Then
            ' Doubled quotes keep an apostrophe inside the literal, and the surrounding % makes an
            ' empty search match every subject.
            SqlStr = SqlStr + " and    SubId like '%" + txtData.Text.Replace("'", "''") + "%'"

        ElseIf cboIf.Text = "ค้นหาจากชื่อวิชา" Then
            SqlStr = SqlStr + " and    SubjectsName like '%" + txtData.Text.Replace("'", "''") + "%'"
        Else

        End If
        SqlStr = SqlStr + "  order by SubId"

        Conn.ReadData(SqlStr)
        i = 0
        ListView1.Items.Clear()
        If Conn.dr.HasRows Then
            Try
                While Conn.dr.Read
                    i = i + 1
                    ' Column 0 is the 1-based counter i, so SubId is sub-item 1, which the
                    ' double-click handler reads.
                    Li = New ListViewItem(New String() {i, Conn.dr("SubId").ToString, Conn.dr("SubjectsName").ToString, Conn.dr("SubTitel").ToString, Conn.dr("CreditValue").ToString, Conn.dr("PeriodPerWeek").ToString, Conn.dr("TPeriod").ToString, Conn.dr("PPeriod").ToString})
                    ListView1.Items.Add(Li)
                End While
            Catch ex As Exception

            End Try
        Else

        End If
        Conn.closedb()
        Call set2color()
    End Sub
    Public Sub set2color()
        Dim i As Integer
        Dim A As Boolean = False
        ' Rows alternate starting with White: rows 0, 1 and 2 get White, PapayaWhip and White.
        For i = 0 To ListView1.Items.Count - 1
            If A Then
                ListView1.Items(i).BackColor = Color.PapayaWhip
            Else
                ListView1.Items(i).BackColor = Color.White
            End If
            A = Not A
        Next i
    End Sub

    Private Sub ListView1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.DoubleClick
        Try
            Dim idx As Integer = ListView1.SelectedItems(0).Index
            ' SelectId is the row position in the list, not the subject's SubId.
            SelectId = idx
            SelectValue = ListView1.Items(idx).SubItems(1).Text
            SelectStatus = True
        Catch ex As Exception
            ' With no row selected, SelectedItems(0) throws, so the form closes reporting no pick.
            SelectStatus = False
        End Try

        Me.Close()
    End Sub

    Private Sub txtData_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtData.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            Call LoadData()
        End If
    End Sub

    Private Sub txtData_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtData.TextChanged

    End Sub
End Class
