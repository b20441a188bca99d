''' <summary>
''' Shows groups joined with their teacher and department in a ListView and lets the user pick one
''' by double-clicking. LoadData builds the query and fills one row per record with a running
''' number, then set2color stripes the rows. When OnlyDepIP is set, the list keeps only the
''' department held in SaveDepId. The caller sets OnlyDepIP before showing the form, because Load
''' calls LoadData. After the form closes, the caller reads SelectStatus, SelectValue and SelectId
''' to get the pick.
''' </summary>
Public Class frmGroupList
    Dim fdate As New formatData
    Public SelectStatus As Boolean = False          'สำหรับการส่งค่าออกไป
    Public SelectValue As String = ""
    Public SelectId As Integer = -1
    ''' <summary>
    ''' When True, LoadData keeps only groups whose department equals SaveDepId.
    ''' </summary>
    Public OnlyDepIP As Boolean = False
    Private Sub frmGroupList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        LoadData()
    End Sub

    Public Sub LoadData()
        Dim dt As New ClsCommand
        Dim MySqlstr As String
        MySqlstr = "  SELECT tb_group.GId, tb_group.Gname, tb_group.Tid, tb_teacher.TFullname, tb_teacher.TNickname, tb_group.DepId, tb_department.DepName, tb_group.GVolume"
        MySqlstr = MySqlstr & " FROM (tb_group INNER JOIN tb_teacher ON tb_group.Tid = tb_teacher.Tid) INNER JOIN tb_department ON tb_group.DepId = tb_department.DepId "
        If OnlyDepIP Then
            MySqlstr = MySqlstr & " where tb_department.DepId='" & SaveDepId & "'"
        End If
        MySqlstr = MySqlstr & "  order by tb_group.GId"
        Dim counter As Integer
        dt.ReadData(MySqlstr)
        counter = 0
        ListView1.Items.Clear()
        If dt.dr.HasRows Then
            Try
                Do While dt.dr.Read
                    counter += 1
                    ' Six columns in this order: running number, group id, group name, department,
                    ' teacher full name, volume; the first row gets number 1.
                    Dim myDataArray(5) As String

                    myDataArray(0) = counter
                    myDataArray(1) = dt.dr.Item("GId").ToString
                    myDataArray(2) = dt.dr.Item("Gname").ToString
                    myDataArray(3) = dt.dr.Item("DepName").ToString
                    myDataArray(4) = dt.dr.Item("TFullname").ToString
                    myDataArray(5) = dt.dr.Item("GVolume").ToString
                    Dim itmx As New ListViewItem(myDataArray)
                    ListView1.Items.Add(itmx)
                Loop
            Catch ex As Exception
            End Try
        Else

        End If
        dt.closedb()
        set2color()
    End Sub
    Sub set2color()
        Dim substep As Boolean = False
        ' Rows alternate starting with white: index 0 white, index 1 PapayaWhip, index 2 white
        ' again.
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
            ' With nothing selected, SelectedItems(0) throws, so the catch leaves SelectStatus
            ' False; the form closes in both cases.
            Dim ix As Integer = ListView1.SelectedItems(0).Index
            SelectId = ix
            ' Column 1 holds the GId text.
            SelectValue = ListView1.Items(ix).SubItems(1).Text
            SelectStatus = True
        Catch ex As Exception
            SelectStatus = False
        End Try

        Me.Close()
    End Sub
End Class
