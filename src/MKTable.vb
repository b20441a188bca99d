''' <summary>
''' Loads rooms, teachers, groups and the current term's planner rows into ListView1 to ListView4,
''' and drives the 54 members A1 to F9 for one chosen room. Each loader builds a SQL string, reads
''' its rows through ClsCommand, numbers them from 1, calls closedb and stripes the list with
''' set2color. Double-clicking a room clears those members, assigns the room id and reloads them.
''' Double-clicking a planner row copies it to the detail labels through AddToSet and stores its
''' AutoId in lblId, which LoadPlaner uses to pick the row again after each reload. The lblP labels
''' start a drag-copy, then move the form.
''' </summary>
Public Class MKTable

#Region "GlobalValiable"

#End Region
#Region " ---VeriableFormMove---"
    ''' <summary>
    ''' WM_NCLBUTTONDOWN with HTCAPTION is the Windows message for a left press on a window's
    ''' caption. The MouseDown handlers below pass it to the form's default window procedure, so
    ''' dragging a label moves the whole form the way dragging its title bar would.
    ''' </summary>
    Public Const WM_NCLBUTTONDOWN As Integer = &HA1
    Public Const HTCAPTION As Integer = &H2
#End Region

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Order matters here: onTerm must be filled from config.SetOnterm before LoadPlaner runs,
    ''' because that query filters on onTerm.Text. Loadroom also assigns the first room's id to
    ''' every member A1 to F9 before anything else touches them.
    ''' </summary>
    Private Sub MKTable_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        onTerm.Text = config.SetOnterm
        Loadroom()
        LoadTeacher()
        LoadDataGroup()
        LoadPlaner()
    End Sub
    ' ROOM
    Public Sub Loadroom()
        ' Lists every room, ordered by roomId, into ListView1 as five columns: a 1-based row
        ' number, roomId, roomName, roomRemark and roomfor. The counter i both numbers the rows
        ' and tells the code after the loop whether any row was read.
        Dim dbc As New ClsCommand
        Dim sql As String
        Dim i As Integer
        sql = "   SELECT  roomId, roomName, roomRemark, roomfor FROM tb_room"
        sql = sql + "  order by roomId"

        dbc.ReadData(sql)
        i = 0
        Me.ListView1.Items.Clear()
        If dbc.dr.HasRows = True Then
            Try
                ' Any exception while reading ends the loop silently. Rows added before it stay in
                ' the list, and i still counts them.
                Do While dbc.dr.Read
                    i = i + 1
                    ' VB array bounds are upper indexes, so itm(4) holds five strings, one for
                    ' each ListView column; assigning i stores its text form.
                    Dim itm(4) As String
                    itm(0) = i
                    itm(1) = dbc.dr("roomId").ToString
                    itm(2) = dbc.dr("roomName").ToString
                    itm(3) = dbc.dr("roomRemark").ToString
                    itm(4) = dbc.dr("roomfor").ToString
                    Dim lvi As New ListViewItem(itm)
                    Me.ListView1.Items.Add(lvi)
                Loop
            Catch ex As Exception
            End Try
        Else
        End If
        ' closedb is called before striping. The striping also runs when no rows came back, and
        ' then it has nothing to color.
        dbc.closedb()
        set2color(ListView1)
        ' With at least one room, the first listed room becomes the room for every member A1 to
        ' F9; subitem 1 holds its roomId. With no rooms, FixRoom is not called and lblRNo keeps
        ' its previous text.
        If Not i = 0 Then FixRoom(ListView1.Items(0).SubItems(1).Text)


    End Sub

    ''' <summary>
    ''' Writes the same room id into lblRNo on all 54 members, A1 to A9 through F1 to F9. It does
    ''' not reload them, so a caller that needs fresh data follows it with UpdateTable, as
    ''' ListView1_DoubleClick does.
    ''' </summary>
    Public Sub FixRoom(ByVal roomId As String)
        A1.lblRNo.Text = roomId
        A2.lblRNo.Text = roomId
        A3.lblRNo.Text = roomId
        A4.lblRNo.Text = roomId
        A5.lblRNo.Text = roomId
        A6.lblRNo.Text = roomId
        A7.lblRNo.Text = roomId
        A8.lblRNo.Text = roomId
        A9.lblRNo.Text = roomId
        B1.lblRNo.Text = roomId
        B2.lblRNo.Text = roomId
        B3.lblRNo.Text = roomId
        B4.lblRNo.Text = roomId
        B5.lblRNo.Text = roomId
        B6.lblRNo.Text = roomId
        B7.lblRNo.Text = roomId
        B8.lblRNo.Text = roomId
        B9.lblRNo.Text = roomId
        C1.lblRNo.Text = roomId
        C2.lblRNo.Text = roomId
        C3.lblRNo.Text = roomId
        C4.lblRNo.Text = roomId
        C5.lblRNo.Text = roomId
        C6.lblRNo.Text = roomId
        C7.lblRNo.Text = roomId
        C8.lblRNo.Text = roomId
        C9.lblRNo.Text = roomId
        D1.lblRNo.Text = roomId
        D2.lblRNo.Text = roomId
        D3.lblRNo.Text = roomId
        D4.lblRNo.Text = roomId
        D5.lblRNo.Text = roomId
        D6.lblRNo.Text = roomId
        D7.lblRNo.Text = roomId
        D8.lblRNo.Text = roomId
        D9.lblRNo.Text = roomId
        E1.lblRNo.Text = roomId
        E2.lblRNo.Text = roomId
        E3.lblRNo.Text = roomId
        E4.lblRNo.Text = roomId
        E5.lblRNo.Text = roomId
        E6.lblRNo.Text = roomId
        E7.lblRNo.Text = roomId
        E8.lblRNo.Text = roomId
        E9.lblRNo.Text = roomId
        F1.lblRNo.Text = roomId
        F2.lblRNo.Text = roomId
        F3.lblRNo.Text = roomId
        F4.lblRNo.Text = roomId
        F5.lblRNo.Text = roomId
        F6.lblRNo.Text = roomId
        F7.lblRNo.Text = roomId
        F8.lblRNo.Text = roomId
        F9.lblRNo.Text = roomId
    End Sub

    ''' <summary>
    ''' Calls ClareText on each of the 54 members, row by row from A to F. ListView1_DoubleClick
    ''' runs it before it switches rooms.
    ''' </summary>
    Public Sub SetClareTable()
        A1.ClareText()
        A2.ClareText()
        A3.ClareText()
        A4.ClareText()
        A5.ClareText()
        A6.ClareText()
        A7.ClareText()
        A8.ClareText()
        A9.ClareText()
        B1.ClareText()
        B2.ClareText()
        B3.ClareText()
        B4.ClareText()
        B5.ClareText()
        B6.ClareText()
        B7.ClareText()
        B8.ClareText()
        B9.ClareText()
        C1.ClareText()
        C2.ClareText()
        C3.ClareText()
        C4.ClareText()
        C5.ClareText()
        C6.ClareText()
        C7.ClareText()
        C8.ClareText()
        C9.ClareText()
        D1.ClareText()
        D2.ClareText()
        D3.ClareText()
        D4.ClareText()
        D5.ClareText()
        D6.ClareText()
        D7.ClareText()
        D8.ClareText()
        D9.ClareText()
        E1.ClareText()
        E2.ClareText()
        E3.ClareText()
        E4.ClareText()
        E5.ClareText()
        E6.ClareText()
        E7.ClareText()
        E8.ClareText()
        E9.ClareText()
        F1.ClareText()
        F2.ClareText()
        F3.ClareText()
        F4.ClareText()
        F5.ClareText()
        F6.ClareText()
        F7.ClareText()
        F8.ClareText()
        F9.ClareText()
    End Sub

    ''' <summary>
    ''' Calls LoadDataTable on each of the 54 members. It runs after FixRoom, so each call happens
    ''' with lblRNo already holding the chosen room id.
    ''' </summary>
    Public Sub UpdateTable()
        A1.LoadDataTable()
        A2.LoadDataTable()
        A3.LoadDataTable()
        A4.LoadDataTable()
        A5.LoadDataTable()
        A6.LoadDataTable()
        A7.LoadDataTable()
        A8.LoadDataTable()
        A9.LoadDataTable()
        B1.LoadDataTable()
        B2.LoadDataTable()
        B3.LoadDataTable()
        B4.LoadDataTable()
        B5.LoadDataTable()
        B6.LoadDataTable()
        B7.LoadDataTable()
        B8.LoadDataTable()
        B9.LoadDataTable()
        C1.LoadDataTable()
        C2.LoadDataTable()
        C3.LoadDataTable()
        C4.LoadDataTable()
        C5.LoadDataTable()
        C6.LoadDataTable()
        C7.LoadDataTable()
        C8.LoadDataTable()
        C9.LoadDataTable()
        D1.LoadDataTable()
        D2.LoadDataTable()
        D3.LoadDataTable()
        D4.LoadDataTable()
        D5.LoadDataTable()
        D6.LoadDataTable()
        D7.LoadDataTable()
        D8.LoadDataTable()
        D9.LoadDataTable()
        E1.LoadDataTable()
        E2.LoadDataTable()
        E3.LoadDataTable()
        E4.LoadDataTable()
        E5.LoadDataTable()
        E6.LoadDataTable()
        E7.LoadDataTable()
        E8.LoadDataTable()
        E9.LoadDataTable()
        F1.LoadDataTable()
        F2.LoadDataTable()
        F3.LoadDataTable()
        F4.LoadDataTable()
        F5.LoadDataTable()
        F6.LoadDataTable()
        F7.LoadDataTable()
        F8.LoadDataTable()
        F9.LoadDataTable()
    End Sub

    ' Teacher
    Public Sub LoadTeacher()
        ' Fills ListView2 with every teacher, ordered by department and then by teacher id. The
        ' LEFT JOIN keeps teachers whose DepId matches no department and gives them an empty
        ' DepName column. LoadIN and LoadOut are read by the query but not placed in the list.
        Dim dbc As New ClsCommand
        Dim sql As String
        Dim i As Integer
        sql = "    SELECT tb_teacher.Tid, tb_teacher.TFullname, tb_teacher.TNickname, tb_teacher.DepId,"
        sql = sql + "   tb_department.DepName, tb_teacher.LoadIN, tb_teacher.LoadOut"
        sql = sql + " FROM tb_teacher LEFT JOIN tb_department ON tb_teacher.DepId = tb_department.DepId"
        sql = sql + "  order by tb_teacher.DepId,tb_teacher.Tid"
        dbc.ReadData(sql)
        i = 0
        Me.ListView2.Items.Clear()
        If dbc.dr.HasRows = True Then
            Try
                Do While dbc.dr.Read
                    i = i + 1
                    Dim itm(4) As String
                    itm(0) = i
                    itm(1) = dbc.dr("Tid").ToString
                    itm(2) = dbc.dr("TFullname").ToString
                    itm(3) = dbc.dr("TNickname").ToString
                    itm(4) = dbc.dr("DepName").ToString
                    Dim lvi As New ListViewItem(itm)
                    Me.ListView2.Items.Add(lvi)
                Loop
            Catch ex As Exception
            End Try
        Else

        End If
        dbc.closedb()
        set2color(ListView2)
    End Sub

    'GROUP
    Public Sub LoadDataGroup()
        ' Fills ListView3 with each group, its department name, its teacher's full name and
        ' GVolume. Both joins are INNER, so a group whose Tid or DepId has no matching teacher or
        ' department row is left out of the list entirely.
        Dim dbc As New ClsCommand
        Dim sql As String
        Dim i As Integer
        sql = "  SELECT tb_group.GId, tb_group.Gname, tb_group.Tid, tb_teacher.TFullname, tb_teacher.TNickname, tb_group.DepId, tb_department.DepName, tb_group.GVolume"
        sql += " FROM (tb_group INNER JOIN tb_teacher ON tb_group.Tid = tb_teacher.Tid) INNER JOIN tb_department ON tb_group.DepId = tb_department.DepId "
        sql = sql + "  order by tb_group.GId"
        dbc.ReadData(sql)
        i = 0
        Me.ListView3.Items.Clear()
        If dbc.dr.HasRows = True Then
            Try
                Do While dbc.dr.Read
                    i = i + 1
                    Dim itm(5) As String
                    itm(0) = i
                    itm(1) = dbc.dr("GId").ToString
                    itm(2) = dbc.dr("Gname").ToString
                    itm(3) = dbc.dr("DepName").ToString
                    itm(4) = dbc.dr("TFullname").ToString
                    itm(5) = dbc.dr("GVolume").ToString
                    Dim lvi As New ListViewItem(itm)
                    Me.ListView3.Items.Add(lvi)
                Loop
            Catch ex As Exception
            End Try
        Else

        End If
        dbc.closedb()
        set2color(ListView3)
    End Sub

    ''' <summary>
    ''' Stripes the rows of any ListView: index 0 is White, index 1 PapayaWhip, index 2 White, and
    ''' so on, because the flag flips after each row. It must run after the list is filled, since
    ''' rows added afterwards are not colored by it.
    ''' </summary>
    Public Sub set2color(ByVal liv As ListView)
        Dim i As Integer
        Dim color As Boolean = False
        For i = 0 To liv.Items.Count - 1
            If (color = True) Then
                liv.Items.Item(i).BackColor = Drawing.Color.PapayaWhip
            Else
                liv.Items.Item(i).BackColor = Drawing.Color.White
            End If
            color = Not color

        Next i
    End Sub

    ''' <summary>
    ''' Runs the same drag-then-move sequence as Label16_MouseDown below, applied to Label1.
    ''' </summary>
    Private Sub Label1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Label1.DoDragDrop(Label1, DragDropEffects.Copy)
        If (e.Button = MouseButtons.Left) Then
            Label1.Capture = False
            Dim m As Message
            m = Message.Create(Label1.Handle, WM_NCLBUTTONDOWN, New IntPtr(HTCAPTION), IntPtr.Zero)
            Me.DefWndProc(m)
        End If

    End Sub

    ''' <summary>
    ''' DoDragDrop blocks until the drag-copy ends. Only then, and only for the left button, is
    ''' mouse capture released and a caption press sent to the form's default window procedure,
    ''' which starts moving the form. Releasing capture first lets the window procedure take over
    ''' the mouse.
    ''' </summary>
    Private Sub Label16_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label16.MouseDown
        Label16.DoDragDrop(Label16, DragDropEffects.Copy)
        If (e.Button = MouseButtons.Left) Then
            Label16.Capture = False
            Dim m As Message
            m = Message.Create(Label16.Handle, WM_NCLBUTTONDOWN, New IntPtr(HTCAPTION), IntPtr.Zero)
            Me.DefWndProc(m)
        End If
    End Sub

    ' PLANNER
    Public Sub LoadPlaner()
        ' Fills ListView4 with the planner rows of the current term. LEFT JOINs add the group
        ' name, subject and teacher, so a planner row still appears when its group, subject or
        ' teacher is missing. Afterwards it picks the row whose AutoId equals lblId.Text again.
        Dim dbc As New ClsCommand
        Dim sql As String
        Dim i As Integer
        Dim k As Integer
        sql = "   SELECT tb_planner.AutoId, tb_planner.onTerm, tb_planner.SubId, tb_planner.GId, tb_planner.Tid, tb_planner.CreditValue,"
        sql += "  tb_planner.PeriodPerWeek, tb_planner.TPeriod, tb_planner.PPeriod, tb_subject.SubjectsName, tb_subject.SubTitel, "
        sql += " tb_group.Gname, tb_teacher.TFullname, tb_teacher.TNickname, tb_planner.P1, tb_planner.P2, tb_planner.P3, tb_planner.P4,"
        sql += "  tb_planner.P5, tb_planner.P6, tb_planner.Status, tb_planner.R1, tb_planner.R2, tb_planner.R3, tb_planner.R4, tb_planner.R5, tb_planner.R6"
        sql += " FROM ((tb_planner LEFT JOIN tb_group ON tb_planner.GId = tb_group.GId) LEFT JOIN tb_subject ON tb_planner.SubId = tb_subject.SubId)"
        sql += "  LEFT JOIN tb_teacher ON tb_planner.Tid = tb_teacher.Tid "
        ' Doubling each apostrophe keeps the term inside its SQL string literal. For example, a
        ' term typed as 1'2 becomes '1''2' in the query.
        sql = sql + "  where tb_planner.onTerm = '" & onTerm.Text.Replace("'", "''") & "'"
        dbc.ReadData(sql)
        i = 0
        Me.ListView4.Items.Clear()
        If dbc.dr.HasRows = True Then
            Try
                Do While dbc.dr.Read
                    i = i + 1
                    ' The row has twenty-one columns: 0 row number, 1 group, 2 teacher, 3 and 4
                    ' subject id and name, 5 credit, 6 periods per week, 7 TPeriod and PPeriod
                    ' joined as e.g. "2:1", 8 to 19 the pairs P1,R1 through P6,R6, and 20 AutoId.
                    ' AddToSet and the selection loop below depend on these positions.
                    Dim itm(20) As String
                    itm(0) = i
                    itm(1) = dbc.dr("Gname").ToString
                    itm(2) = dbc.dr("TFullname").ToString
                    itm(3) = dbc.dr("SubId").ToString
                    itm(4) = dbc.dr("SubjectsName").ToString
                    itm(5) = dbc.dr("CreditValue").ToString
                    itm(6) = dbc.dr("PeriodPerWeek").ToString
                    itm(7) = dbc.dr("TPeriod").ToString & ":" & dbc.dr("PPeriod").ToString
                    itm(8) = dbc.dr("P1").ToString
                    itm(9) = dbc.dr("R1").ToString
                    itm(10) = dbc.dr("P2").ToString
                    itm(11) = dbc.dr("R2").ToString
                    itm(12) = dbc.dr("P3").ToString
                    itm(13) = dbc.dr("R3").ToString
                    itm(14) = dbc.dr("P4").ToString
                    itm(15) = dbc.dr("R4").ToString
                    itm(16) = dbc.dr("P5").ToString
                    itm(17) = dbc.dr("R5").ToString
                    itm(18) = dbc.dr("P6").ToString
                    itm(19) = dbc.dr("R6").ToString
                    itm(20) = dbc.dr("AutoId").ToString
                    Dim lvi As New ListViewItem(itm)
                    Me.ListView4.Items.Add(lvi)
                Loop
            Catch ex As Exception
            End Try
        Else

        End If
        dbc.closedb()
        set2color(ListView4)

        ' Only the first row whose AutoId matches lblId is passed to AddToSet, and then the Sub
        ' returns. If no row matches, the detail labels keep their old text.
        For k = 0 To ListView4.Items.Count - 1
            If ListView4.Items(k).SubItems(20).Text = lblId.Text Then
                Me.AddToSet(k)
                Exit Sub
            End If
        Next k

    End Sub

    ''' <summary>
    ''' After the drag and the window move finish, LoadPlaner rebuilds ListView4 from the database.
    ''' Through the lblId match it also refreshes the detail labels for the same planner row. lblP2
    ''' to lblP6 repeat this pattern.
    ''' </summary>
    Private Sub lblP1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblP1.MouseDown
        lblP1.DoDragDrop(lblP1, DragDropEffects.Copy)
        If (e.Button = MouseButtons.Left) Then
            lblP1.Capture = False
            Dim m As Message
            m = Message.Create(lblP1.Handle, WM_NCLBUTTONDOWN, New IntPtr(HTCAPTION), IntPtr.Zero)
            Me.DefWndProc(m)
        End If
        LoadPlaner()
    End Sub

    Private Sub lblP2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblP2.MouseDown
        lblP2.DoDragDrop(lblP2, DragDropEffects.Copy)
        If (e.Button = MouseButtons.Left) Then
            lblP2.Capture = False
            Dim m As Message
            m = Message.Create(lblP2.Handle, WM_NCLBUTTONDOWN, New IntPtr(HTCAPTION), IntPtr.Zero)
            Me.DefWndProc(m)
        End If
        LoadPlaner()
    End Sub

    Private Sub lblP3_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblP3.MouseDown
        lblP3.DoDragDrop(lblP3, DragDropEffects.Copy)
        If (e.Button = MouseButtons.Left) Then
            lblP3.Capture = False
            Dim m As Message
            m = Message.Create(lblP3.Handle, WM_NCLBUTTONDOWN, New IntPtr(HTCAPTION), IntPtr.Zero)
            Me.DefWndProc(m)
        End If
        LoadPlaner()
    End Sub

    Private Sub lblP4_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblP4.MouseDown
        lblP4.DoDragDrop(lblP4, DragDropEffects.Copy)
        If (e.Button = MouseButtons.Left) Then
            lblP4.Capture = False
            Dim m As Message
            m = Message.Create(lblP4.Handle, WM_NCLBUTTONDOWN, New IntPtr(HTCAPTION), IntPtr.Zero)
            Me.DefWndProc(m)
        End If
        LoadPlaner()
    End Sub

    Private Sub lblP5_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblP5.MouseDown
        lblP5.DoDragDrop(lblP5, DragDropEffects.Copy)
        If (e.Button = MouseButtons.Left) Then
            lblP5.Capture = False
            Dim m As Message
            m = Message.Create(lblP5.Handle, WM_NCLBUTTONDOWN, New IntPtr(HTCAPTION), IntPtr.Zero)
            Me.DefWndProc(m)
        End If

        LoadPlaner()
    End Sub

    Private Sub lblP6_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblP6.MouseDown
        lblP6.DoDragDrop(lblP6, DragDropEffects.Copy)
        If (e.Button = MouseButtons.Left) Then
            lblP6.Capture = False
            Dim m As Message
            m = Message.Create(lblP6.Handle, WM_NCLBUTTONDOWN, New IntPtr(HTCAPTION), IntPtr.Zero)
            Me.DefWndProc(m)
        End If

        LoadPlaner()
    End Sub

    ''' <summary>
    ''' SelectedItems(0) throws when nothing is selected, and the Catch ignores that, just as it
    ''' ignores a failure inside AddToSet. lblId is set before AddToSet so that later LoadPlaner
    ''' calls find this row again.
    ''' </summary>
    Private Sub ListView4_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView4.DoubleClick
        Try
            Dim it As Integer
            it = ListView4.SelectedItems(0).Index
            lblId.Text = ListView4.Items(it).SubItems(20).Text
            AddToSet(it)
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Copies row i of ListView4 into the detail labels, so i must be a valid index. Only the even
    ''' columns 8 to 18 (P1 to P6) go to lblP1 to lblP6; the R columns are not shown here. Each lblP
    ''' label carries the row's AutoId in AccessibleDescription.
    ''' </summary>
    Public Sub AddToSet(ByVal i As Integer)

        lblGid.Text = ListView4.Items(i).SubItems(1).Text
        lblTeacher.Text = ListView4.Items(i).SubItems(2).Text
        lblSubjectId.Text = ListView4.Items(i).SubItems(3).Text
        lblSubjectName.Text = ListView4.Items(i).SubItems(4).Text
        lblCradit.Text = ListView4.Items(i).SubItems(5).Text
        lblPeriod.Text = ListView4.Items(i).SubItems(6).Text
        lblTPPeriod.Text = ListView4.Items(i).SubItems(7).Text
        lblP1.Text = ListView4.Items(i).SubItems(8).Text
        lblP2.Text = ListView4.Items(i).SubItems(10).Text
        lblP3.Text = ListView4.Items(i).SubItems(12).Text
        lblP4.Text = ListView4.Items(i).SubItems(14).Text
        lblP5.Text = ListView4.Items(i).SubItems(16).Text
        lblP6.Text = ListView4.Items(i).SubItems(18).Text
        lblP1.AccessibleDescription = ListView4.Items(i).SubItems(20).Text
        lblP2.AccessibleDescription = ListView4.Items(i).SubItems(20).Text
        lblP3.AccessibleDescription = ListView4.Items(i).SubItems(20).Text
        lblP4.AccessibleDescription = ListView4.Items(i).SubItems(20).Text
        lblP5.AccessibleDescription = ListView4.Items(i).SubItems(20).Text
        lblP6.AccessibleDescription = ListView4.Items(i).SubItems(20).Text

        ' The periods-per-week value decides how many lblP labels show. For example,
        ' Int(CObj("3")) is 3, so lblP1 to lblP3 become visible and lblP4 to lblP6 are hidden. A
        ' number outside 1 to 6 leaves visibility as it was, and non-numeric text raises an
        ' exception.
        If Int(CObj(lblPeriod.Text)) = 1 Then
            lblP1.Visible = True
            lblP2.Visible = False
            lblP3.Visible = False
            lblP4.Visible = False
            lblP5.Visible = False
            lblP6.Visible = False
        ElseIf Int(CObj(lblPeriod.Text)) = 2 Then
            lblP1.Visible = True
            lblP2.Visible = True
            lblP3.Visible = False
            lblP4.Visible = False
            lblP5.Visible = False
            lblP6.Visible = False
        ElseIf Int(CObj(lblPeriod.Text)) = 3 Then
            lblP1.Visible = True
            lblP2.Visible = True
            lblP3.Visible = True
            lblP4.Visible = False
            lblP5.Visible = False
            lblP6.Visible = False
        ElseIf Int(CObj(lblPeriod.Text)) = 4 Then
            lblP1.Visible = True
            lblP2.Visible = True
            lblP3.Visible = True
            lblP4.Visible = True
            lblP5.Visible = False
            lblP6.Visible = False
        ElseIf Int(CObj(lblPeriod.Text)) = 5 Then
            lblP1.Visible = True
            lblP2.Visible = True
            lblP3.Visible = True
            lblP4.Visible = True
            lblP5.Visible = True
            lblP6.Visible = False
        ElseIf Int(CObj(lblPeriod.Text)) = 6 Then
            lblP1.Visible = True
            lblP2.Visible = True
            lblP3.Visible = True
            lblP4.Visible = True
            lblP5.Visible = True
            lblP6.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' Switching rooms takes three steps in order: ClareText on every member, then the new roomId
    ''' into each lblRNo, then LoadDataTable on each. An empty selection throws at SelectedItems(0)
    ''' and is ignored, which leaves the members untouched.
    ''' </summary>
    Private Sub ListView1_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles ListView1.DoubleClick
        Try
            Dim it As Integer
            it = ListView1.SelectedItems(0).Index
            SetClareTable()
            FixRoom(ListView1.Items(it).SubItems(1).Text)
            UpdateTable()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub lblP5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblP5.Click

    End Sub
End Class
