''' <summary>
''' Lists the rows of tb_department in ListView1 and passes a double-clicked choice back to the
''' caller through the public Select fields. Loading the form calls LoadData, which fills numbered
''' rows and then set2color stripes them. The double-click handler sets the fields and closes the
''' form, so the caller reads them after it closes.
''' </summary>
Public Class frmDepartmentList
    Public SelectStatus As Boolean = False          'สำหรับการส่งค่าออกไป
    Public SelectValue As String = ""
    Public SelectId As Integer = -1
    Private Sub frmDepartmentList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        LoadData()
    End Sub

    Public Sub LoadData()
        Dim dt As New ClsCommand
        Dim MySqlstr As String
        MySqlstr = "  SELECT DepId, DepName, DepRemark, DepChief FROM tb_department "
        MySqlstr = MySqlstr & "  order by DepId"
        Dim counter As Integer = 0
        dt.ReadData(MySqlstr)
        ListView1.Items.Clear()
        If dt.dr.HasRows Then
            Try
                Do While dt.dr.Read
                    counter += 1
                    Dim myDataArray(4) As String
                    ' Row numbers start at 1. Column 1 holds DepId, which the double-click handler
                    ' reads by index.
                    myDataArray(0) = counter
                    myDataArray(1) = dt.dr.Item("DepId").ToString
                    myDataArray(2) = dt.dr.Item("DepName").ToString
                    myDataArray(3) = dt.dr.Item("DepChief").ToString
                    myDataArray(4) = dt.dr.Item("DepRemark").ToString
                    ListView1.Items.Add(New ListViewItem(myDataArray))
                Loop
            Catch ex As Exception
            End Try
        End If
        dt.closedb()
        set2color()
    End Sub
    Sub set2color()
        Dim substep As Boolean = False
        For i = 0 To ListView1.Items.Count - 1
            ' The first row is White and the second PapayaWhip, alternating from there.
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
            Dim ix As Integer = ListView1.SelectedItems(0).Index
            ' This is the row's list index (0 for the first row), not the DepId.
            SelectId = ix
            SelectValue = ListView1.Items(ix).SubItems(1).Text
            SelectStatus = True
        Catch ex As Exception
            ' With no row selected, SelectedItems(0) throws. The form still closes, with
            ' SelectStatus False.
            SelectStatus = False
        End Try

        Me.Close()
    End Sub
End Class
