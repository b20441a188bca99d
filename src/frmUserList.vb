''' <summary>
''' Lists every user with a department name in a ListView; a double-click stores the chosen user
''' name in public fields that the caller reads after this form closes.
''' </summary>
Public Class frmUserList
    Dim fdate As New formatData
    Public SelectStatus As Boolean = False
    Public SelectValue As String = ""
    ''' <summary>
    ''' Holds the ListView row index of the pick, not a database key; stays -1 until a row is
    ''' chosen.
    ''' </summary>
    Public SelectId As Integer = -1
    Private Sub frmUserList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadData()
    End Sub
    Public Sub LoadData()
        Dim db As New ClsCommand
        Dim strSQL As String
        strSQL = "    SELECT tb_userlist.User_name, tb_userlist.Pass_word, tb_userlist.Full_name, tb_userlist.DepId,tb_userlist.Isadmin, tb_department.DepName"
        ' The INNER JOIN leaves out users whose DepId matches no department row.
        strSQL &= " FROM tb_userlist INNER JOIN tb_department ON tb_userlist.DepId = tb_department.DepId"
        strSQL &= "  order by User_name"
        db.ReadData(strSQL)
        Dim n As Integer = 0
        ListView1.Items.Clear()
        Dim status As String = ""
        If db.dr.HasRows Then
            Try
                While db.dr.Read()
                    ' Gives each row a running number starting at 1, shown in the first column.
                    n += 1
                    If db.dr("Isadmin").ToString = "True" Then
                        status = "ผู้ดูแลระบบ"
                    Else
                        status = ""
                    End If
                    Dim itmX As New _
                ListViewItem(New String() {n, db.dr("User_name").ToString, db.dr("Full_name").ToString, db.dr("DepName").ToString, status})

                    '*** Add to your list of items
                    ListView1.Items.Add(itmX)
                End While
            Catch ex As Exception
            End Try
        Else
        End If
        ' Runs whether or not rows came back, so the reader is closed before colouring.
        db.closedb()
        Call set2color()
    End Sub
    Sub set2color()
        Dim n As Integer
        Dim scolor As Boolean = False
        ' Row 0 gets White, row 1 PapayaWhip, and so on alternating; this must run after the items
        ' are added.
        For n = 0 To ListView1.Items.Count - 1
            If scolor = True Then
                ListView1.Items(n).BackColor = Color.PapayaWhip
            Else
                ListView1.Items(n).BackColor = Color.White
            End If
            scolor = Not scolor
        Next
    End Sub


    Private Sub ListView1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.DoubleClick
        Try
            Dim n As Integer
            ' With no selection, SelectedItems(0) throws, so SelectStatus ends False and the form
            ' still closes.
            n = ListView1.SelectedItems(0).Index
            SelectId = n
            ' Subitem 1 is User_name, because subitem 0 holds the running number.
            SelectValue = ListView1.Items(n).SubItems(1).Text
            SelectStatus = True
        Catch ex As Exception
            SelectStatus = False
        End Try
        Me.Close()
    End Sub
End Class
