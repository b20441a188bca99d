''' <summary>
''' Lists teachers in ListView1 with a running number, Tid, full name, nickname and department, and
''' hands a pick back through its public fields. It shows every teacher, or only those of the
''' department in SaveDepId when OnlyDepIP is True. LoadData runs on Load, so OnlyDepIP must be set
''' before the form is shown. Double-clicking a row sets SelectValue to its Tid, SelectId to its row
''' index and SelectStatus to True, then closes the form.
''' </summary>
Public Class frmTeacherList
    Public SelectStatus As Boolean = False          'สำหรับการส่งค่าออกไป
    Public SelectValue As String = ""
    ''' <summary>
    ''' A ListView row index, not a Tid; it stays -1 until a row is picked.
    ''' </summary>
    Public SelectId As Integer = -1
    Public OnlyDepIP As Boolean = False
    Private Sub frmTeacherList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        LoadData()
    End Sub

    Public Sub LoadData()
        Dim dt As New ClsCommand
        Dim MySqlstr As String
        MySqlstr = "  SELECT tb_teacher.Tid, tb_teacher.TFullname, tb_teacher.TNickname, tb_department.DepName FROM tb_teacher LEFT JOIN tb_department ON tb_teacher.DepId = tb_department.DepId "
        If OnlyDepIP Then
            ' Only when this filter is added is the ? bound, to SaveDepId, in the ReadData call
            ' below.
            MySqlstr = MySqlstr & " where tb_teacher.DepId=?"
        End If
        MySqlstr = MySqlstr & "  order by tb_teacher.Tid"
        Dim counter As Integer = 0
        If OnlyDepIP Then
            dt.ReadData(MySqlstr, SaveDepId)
        Else
            dt.ReadData(MySqlstr)
        End If
        ListView1.Items.Clear()
        If dt.dr.HasRows Then
            Try
                Do While dt.dr.Read
                    counter += 1
                    ' Five slots, 0 to 4; counter gives 1, 2, 3 and so on in Tid order.
                    Dim myDataArray(4) As String
                    myDataArray(0) = counter
                    myDataArray(1) = dt.dr.Item("Tid").ToString
                    myDataArray(2) = dt.dr.Item("TFullname").ToString
                    myDataArray(3) = dt.dr.Item("TNickname").ToString
                    myDataArray(4) = dt.dr.Item("DepName").ToString
                    ListView1.Items.Add(New ListViewItem(myDataArray))
                Loop
            Catch ex As Exception
            End Try
        End If
        dt.closedb()
        set2color()
    End Sub
    ''' <summary>
    ''' Rows alternate white and PapayaWhip, starting with white at index 0.
    ''' </summary>
    Sub set2color()
        Dim substep As Boolean = False
        For i = 0 To ListView1.Items.Count - 1
            If substep Then
                ListView1.Items(i).BackColor = Color.PapayaWhip
            Else
                ListView1.Items(i).BackColor = Color.White
            End If
            substep = Not substep
        Next
    End Sub

    Private Sub ListView1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.DoubleClick
        Try
            ' With nothing selected, SelectedItems(0) throws and SelectStatus becomes False; the
            ' form closes in both cases.
            Dim ix As Integer = ListView1.SelectedItems(0).Index
            SelectId = ix
            SelectValue = ListView1.Items(ix).SubItems(1).Text
            SelectStatus = True
        Catch ex As Exception
            SelectStatus = False
        End Try

        Me.Close()
    End Sub
End Class
