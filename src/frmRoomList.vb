' Lists rooms with their department names in a ListView and hands the row the user double-clicks
' back to the caller. A caller can set OnlyDepIP before showing the form to limit rows to the
' department in config.SaveDepId. After the form closes, the caller reads SelectStatus,
' SelectValue and SelectId. On load, LoadData fills the list from a data reader and then set2color
' shades alternate rows.
Option Strict Off
Option Explicit On
Imports System.Data.SqlClient
Public Class frmRoomList
    Dim fdate As New formatData
    ''' <summary>
    ''' Stays False unless a double-click picked a row, so callers can tell a pick from a plain
    ''' close.
    ''' </summary>
    Public SelectStatus As Boolean = False
    Public SelectValue As String = ""
    Public SelectId As Integer = -1
    Public OnlyDepIP As Boolean = False

    Private Sub frmRoomList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        LoadData()

    End Sub
    Sub LoadData()
        Dim et As New ClsCommand
        Dim sql As String
        sql = "  SELECT tb_room.roomId, tb_room.roomName, tb_room.roomfor, tb_room.roomRemark, tb_department.DepName, tb_department.DepChief"
        sql += " FROM tb_room LEFT JOIN tb_department ON tb_room.DepId = tb_department.DepId"
        If OnlyDepIP = True Then
            ' Single quotes in the id are doubled so the value stays inside the SQL string
            ' literal.
            sql += " where tb_department.DepId='" & Replace(config.SaveDepId, "'", "''") & "'"
        End If
        sql += "  order by roomId"
        et.ReadData(sql)
        Dim i As Integer = 0
        ListView1.Items.Clear()
        If et.dr.HasRows Then
            Try
                Do While et.dr.Read()
                    ' i is a display sequence number starting at 1 for column 0, while roomId goes
                    ' into column 1, which the double-click handler reads.
                    i += 1
                    Dim s1() As String = {i, et.dr.Item("roomId").ToString, et.dr.Item("roomName").ToString, et.dr.Item("DepName").ToString, _
                                 et.dr.Item("roomfor").ToString, et.dr.Item("roomRemark").ToString}
                    Dim item As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(s1)
                    ListView1.Items.Add(item)
                Loop

            Catch ex As Exception

            End Try
        Else

        End If
        et.closedb()
        set2color()
    End Sub
    Sub set2color()
        Dim sc As Boolean = False
        ' Rows alternate starting with white, so rows 0, 1 and 2 become white, PapayaWhip and
        ' white.
        For i = 0 To ListView1.Items.Count - 1
            If sc = True Then

                ListView1.Items(i).BackColor = Color.PapayaWhip
            Else
                ListView1.Items(i).BackColor = Color.White
            End If
            sc = Not sc
        Next
    End Sub

    Private Sub ListView1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.DoubleClick
        Try
            Dim n As Integer = ListView1.SelectedItems(0).Index
            ' SelectId gets the row's position in the list, while SelectValue gets the roomId text
            ' from column 1.
            SelectId = n
            SelectValue = ListView1.Items(n).SubItems(1).Text
            SelectStatus = True
        Catch ex As Exception
            ' With nothing selected, SelectedItems(0) throws, and the form still closes with
            ' SelectStatus False.
            SelectStatus = False
        End Try

        Me.Close()
    End Sub
End Class
