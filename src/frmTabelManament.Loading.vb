' Fills the form's lists from the database when it loads: rooms, teachers, groups and the planner
' rows for the current term. Each list is filled the same way: build a SQL string, read the rows
' through a ClsCommand reader, number them from 1 and close the connection. Rooms, teachers and
' groups are limited to the department in SaveDepId unless their own show-all flag is set. After
' the rooms load, the first room becomes the current one and its timetable loads. A grid of 54
' cell controls, rows A to F by columns 1 to 9, is set, cleared or reloaded as a whole by FixRoom,
' SetClareTable and UpdateTable.
Option Explicit On
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Math
Imports System.IO

Partial Public Class frmTabelManament
    Inherits System.Windows.Forms.Form

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    '/*********************************************************************
    'SHOWTABLE COMMAND SECTION
    Private Sub frmTabelManament_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' onTerm must be filled before LoadPlaner runs, because the planner query filters on
        ' onTerm.Text.
        onTerm.Text = myterm
        MessageBox.Show(config.myterm)

        ' The loaders run in this order. LoadPlaner is called with mode 0 and an empty id, so no
        ' extra filter is added and every planner row of the term is listed.
        Call Loadroom()
        Call LoadTeacher()
        Call LoadDataGroup()
        Call loadSigneName()
        Call LoadPlaner(0, "")
        LockAction(False)
    End Sub

    ''' <summary>
    ''' Fills ListView1 with columns in this order: running number, roomId, roomName, DepName,
    ''' roomfor and roomRemark. This is not the SELECT order.
    ''' </summary>
    Sub Loadroom()
        Dim com As New ClsCommand
        Dim i As Integer
        Dim lvsort As ListViewItem
        Dim str() As String
        '--------

        Dim sql As String = "  SELECT tb_room.roomId, tb_room.roomName, tb_room.roomfor, tb_room.roomRemark, tb_department.DepName, tb_department.DepChief"
        sql = sql & " FROM tb_room LEFT JOIN tb_department ON tb_room.DepId = tb_department.DepId"
        ' The empty Then branch means no WHERE clause is added when showAllroom is true. Otherwise
        ' single quotes in SaveDepId are doubled (a'b becomes a''b), and rooms whose department
        ' does not match are dropped, including rooms with no department at all.
        If showAllroom = True Then
        Else
            sql = sql & " where tb_department.DepId ='" & Replace(SaveDepId, "'", "''") & "'"
        End If

        '--------
        sql = sql & "  order by roomId"
        ' ReadData leaves an open reader in com.dr, so closedb must follow on every path.
        com.ReadData(sql)
        ' i counts the rows read. When there are no rows it stays 0 and no room is made current.
        i = 0
        Me.ListView1.Items.Clear()
        If com.dr.HasRows Then
            ' An exception while reading ends the loop, and the items already added stay in the
            ' list.
            Try
                Do While com.dr.Read
                    i = i + 1
                    ' The Integer i goes into a String array, so the first row shows "1". Null
                    ' columns become empty strings through ToString.
                    str = New String() {i, com.dr("roomId").ToString, com.dr("roomName").ToString, com.dr("DepName").ToString, com.dr("roomfor").ToString, com.dr("roomRemark").ToString}
                    lvsort = New ListViewItem(str)
                    Me.ListView1.Items.Add(lvsort)
                Loop
            Catch ex As Exception
            End Try
        Else

        End If
        com.closedb()
        set2color(ListView1)
        ' Rows are ordered by roomId, so the lowest roomId becomes current. Its id goes to
        ' lblStatus and config.RoomNo and is used to load that room's timetable.
        If i <> 0 Then
            lblStatus.Text = ListView1.Items(0).SubItems(1).Text
            config.RoomNo = ListView1.Items(0).SubItems(1).Text
            Call loadRoomTabelData(ListView1.Items(0).SubItems(1).Text)
        End If

    End Sub

    ''' <summary>
    ''' Writes the same room id into lblRNo of all 54 cells. The letter gives the row and the digit
    ''' gives the column.
    ''' </summary>
    Sub FixRoom(ByVal roomId As String)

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
    ''' Calls ClareText on each of the 54 cells in the same A1 to F9 order as FixRoom.
    ''' </summary>
    Sub SetClareTable()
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
    ''' Asks each of the 54 cells to reload itself. LoadDataTable takes no arguments, so each reload
    ''' works from whatever state that cell already holds.
    ''' </summary>
    Sub UpdateTable()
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

    ''' <summary>
    ''' Fills ListView2 with the running number, Tid, full name, nickname, department name,
    ''' department chief, SPJob and EduName. Sorting by DepId and then Tid keeps each department's
    ''' teachers together. Unlike Loadroom, no row is made current afterwards.
    ''' </summary>
    Sub LoadTeacher()
        Dim com As New ClsCommand
        Dim i As Integer
        Dim lvsort As ListViewItem
        Dim str() As String
        '--------
        '-------------
        Dim sql As String =
            "   SELECT tb_teacher.Tid, tb_teacher.TFullname, tb_teacher.TNickname, tb_teacher.DepId, tb_department.DepName, tb_teacher.LoadIN, tb_teacher.LoadOut, tb_teacher.EduName, tb_teacher.SPJob, tb_department.DepChief"
        sql = sql & "   FROM tb_teacher LEFT JOIN tb_department ON tb_teacher.DepId = tb_department.DepId"
        ' This follows the same rule as the room filter, but is switched by showallTeacher.
        If showallTeacher = True Then
        Else
            sql = sql & " where tb_department.DepId ='" & Replace(SaveDepId, "'", "''") & "'"
        End If
        sql = sql & "  ORDER BY tb_teacher.DepId, tb_teacher.Tid"
        com.ReadData(sql)
        i = 0
        Me.ListView2.Items.Clear()
        If com.dr.HasRows Then
            Try
                Do While com.dr.Read
                    i = i + 1
                    str = New String() {i, com.dr("Tid").ToString, com.dr("TFullname").ToString, com.dr("TNickname").ToString, com.dr("DepName").ToString, com.dr("DepChief").ToString, com.dr("SPJob").ToString, com.dr("EduName").ToString}
                    lvsort = New ListViewItem(str)
                    Me.ListView2.Items.Add(lvsort)
                Loop
            Catch ex As Exception
            End Try
        Else

        End If
        com.closedb()
        set2color(ListView2)

    End Sub

    ''' <summary>
    ''' Fills ListView3 with groups. Both joins are LEFT JOINs, so a group with no teacher is still
    ''' listed, and its teacher column is empty because a null value turns into an empty string.
    ''' </summary>
    Sub LoadDataGroup()
        Dim com As New ClsCommand
        Dim i As Integer
        Dim lvsort As ListViewItem
        Dim str() As String


        Dim sql As String = "    SELECT tb_group.GId, tb_group.Gname, tb_group.Tid, tb_teacher.TFullname, tb_teacher.TNickname, tb_group.DepId, tb_department.DepName, tb_group.GVolume, tb_department.DepChief"
        sql = sql & " FROM (tb_group LEFT JOIN tb_teacher ON tb_group.Tid = tb_teacher.Tid) LEFT JOIN tb_department ON tb_group.DepId = tb_department.DepId"
        ' When showallGroup is false, only groups of the department in SaveDepId are kept.
        If showallGroup = True Then
        Else
            sql = sql & " where tb_department.DepId ='" & Replace(SaveDepId, "'", "''") & "'"
        End If
        sql = sql & " ORDER BY tb_group.GId "
        com.ReadData(sql)
        i = 0
        Me.ListView3.Items.Clear()
        If com.dr.HasRows Then
            Try
                Do While com.dr.Read
                    i = i + 1
                    str = New String() {i, com.dr("GId").ToString, com.dr("Gname").ToString, com.dr("DepName").ToString, com.dr("TFullname").ToString, com.dr("GVolume").ToString, com.dr("DepChief").ToString}
                    lvsort = New ListViewItem(str)
                    Me.ListView3.Items.Add(lvsort)
                Loop
            Catch ex As Exception
            End Try
        Else

        End If
        com.closedb()
        set2color(ListView3)
    End Sub

    Sub set2color(ByVal liv As ListView)

    End Sub

    ''' <summary>
    ''' DoDragDrop runs first and returns only when the drag ends. The form-move code below runs
    ''' after that.
    ''' </summary>
    Private Sub Label1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Me.Label1.DoDragDrop(Me.Label1, DragDropEffects.Copy)
        '-----------Drag Form---------------
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' Capture is released first so that the label does not keep the mouse, and the default
            ' window procedure can take over the move.
            Me.Label1.Capture = False
            Dim m As Message = Message.Create(Me.Label1.Handle, WM_NCLBUTTONDOWN, _
            New IntPtr(HTCAPTION), IntPtr.Zero)
            Me.DefWndProc(m)
        End If
        '------------------------------------

    End Sub

    '/*********************************************************************
    Sub LoadPlaner(ByVal t As Integer, ByVal id As String)
        ' Lists the planner rows of the current term in ListView4. Mode t picks an extra filter: 1
        ' matches tb_planner.Tid, 2 matches tb_planner.GId, and 3 matches tb_group.Gname, each
        ' against id. Any other value adds nothing. For example, LoadPlaner(1, "T01") appends and
        ' tb_planner.Tid = 'T01'.
        Dim com As New ClsCommand
        Dim i As Integer
        Dim lvsort As ListViewItem
        Dim str() As String
        Dim stP As Integer
        '--------
        '-------------
        Dim sql As String =
            "   SELECT tb_planner.AutoId, tb_planner.onTerm, tb_planner.SubId, tb_planner.GId, tb_planner.Tid, tb_planner.CreditValue,"
        sql = sql & "  tb_planner.PeriodPerWeek, tb_planner.TPeriod, tb_planner.PPeriod, tb_subject.SubjectsName, tb_subject.SubTitel, "
        sql = sql & " tb_group.Gname, tb_teacher.TFullname, tb_teacher.TNickname, tb_planner.P1, tb_planner.P2, tb_planner.P3, tb_planner.P4,"
        sql = sql & "  tb_planner.P5, tb_planner.P6, tb_planner.Status, tb_planner.R1, tb_planner.R2, tb_planner.R3, tb_planner.R4, tb_planner.R5, tb_planner.R6"
        sql = sql & " FROM ((tb_planner LEFT JOIN tb_group ON tb_planner.GId = tb_group.GId) LEFT JOIN tb_subject ON tb_planner.SubId = tb_subject.SubId)"
        sql = sql & "  LEFT JOIN tb_teacher ON tb_planner.Tid = tb_teacher.Tid "
        sql = sql & "  where tb_planner.onTerm = '" & Replace(Me.onTerm.Text, "'", "''") & "'"
        If t = 1 Then
            'show same teacher
            sql = sql & "  and tb_planner.Tid = '" & Replace(id, "'", "''") & "'"
        ElseIf t = 2 Then
            'show same groupClass
            sql = sql & "  and tb_planner.GId = '" & Replace(id, "'", "''") & "'"
        ElseIf t = 3 Then
            'show same groupClass
            sql = sql & "  and tb_group.Gname = '" & Replace(id, "'", "''") & "'"
        End If
        ' The mode is saved in the form-level lastcommand before the query runs.
        lastcommand = t
        com.ReadData(sql)
        i = 0
        Me.ListView4.Items.Clear()
        If com.dr.HasRows Then
            Try
                Do While com.dr.Read
                    i = i + 1
                    ' Subitem layout: 0 is the number, 1 Gname, 2 TFullname, 3 SubId, 4
                    ' SubjectsName, 5 CreditValue, 6 PeriodPerWeek, and 7 is TPeriod and PPeriod
                    ' joined by a colon (2 and 1 give "2:1"). Subitems 8 to 19 hold P1, R1 through
                    ' P6, R6 in pairs, then 20 AutoId, 21 Tid and 22 Gid.
                    str = New String() {i, com.dr("Gname").ToString, com.dr("TFullname").ToString, com.dr("SubId").ToString, com.dr("SubjectsName").ToString, com.dr("CreditValue").ToString, com.dr("PeriodPerWeek").ToString, ((com.dr("TPeriod").ToString & ":" & com.dr("PPeriod").ToString)), com.dr("P1").ToString, com.dr("R1").ToString, com.dr("P2").ToString, com.dr("R2").ToString, com.dr("P3").ToString, com.dr("R3").ToString, com.dr("P4").ToString, com.dr("R4").ToString, com.dr("P5").ToString, com.dr("R5").ToString, com.dr("P6").ToString, com.dr("R6").ToString, com.dr("AutoId").ToString, com.dr("Tid").ToString, com.dr("Gid").ToString}
                    lvsort = New ListViewItem(str)
                    Me.ListView4.Items.Add(lvsort)
                Loop
            Catch ex As Exception
            End Try
        Else

        End If
        com.closedb()
        set2color(ListView4)
        ' Finds the first row whose AutoId in subitem 20 equals lblId.Text and passes its index to
        ' AddToSet. If no row matches, nothing is selected.
        For stP = 0 To ListView4.Items.Count - 1
            If ListView4.Items(stP).SubItems(20).Text = lblId.Text Then
                Call AddToSet(stP)
                Exit For
            End If
        Next
        ' Columns are resized to their headers first, and then the AutoId column is set to width
        ' 0. Doing it the other way round would widen that column again. The hidden column still
        ' holds the id that the lookup above uses.
        ListView4.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
        ListView4.Columns(20).Width = 0
    End Sub
    '/*********************************************************************
    '/*********************************************************************
    Private Sub lblP1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblP1.MouseDown
        ' One press on lblP1 does several things in turn: it starts a drag, moves the form on a
        ' left press, reloads the planner for the current view, and offers to cancel the period on
        ' a right press.
        Me.lblP1.DoDragDrop(Me.lblP1, DragDropEffects.Copy)
        '-----------Drag Form---------------
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Me.lblP1.Capture = False
            ' A wParam of HTCAPTION makes the default window procedure treat this press as one
            ' on the title bar and moves the whole form.
            Dim m As Message = Message.Create(Me.lblP1.Handle, WM_NCLBUTTONDOWN, _
            New IntPtr(HTCAPTION), IntPtr.Zero)
            Me.DefWndProc(m)
        End If

        '------------------------------------
        If lookView = "ผู้เรียน" Then
            ' lookView is compared with two fixed labels. The first reloads by group name (mode 3)
            ' and the second by teacher (mode 1), both using lookId. Any other value leaves
            ' ListView4 as it is.
            Call LoadPlaner(3, lookId)
        ElseIf lookView = "ผู้สอน" Then
            Call LoadPlaner(1, lookId)
        End If

        ' A right press skips the form move but still reloads the planner before the confirmation
        ' appears.
        If e.Button = Windows.Forms.MouseButtons.Right Then

            ' If the user answers Yes, CancelPeriod receives the pressed control's name through a
            ' late-bound call on sender, for example "lblP1".
            If MessageBox.Show("คุณต้องการยกเลิกตารางคาบนี้ใช้หรือไม่", "ยกเลิก", MessageBoxButtons.YesNo) =
                Windows.Forms.DialogResult.Yes Then
                '------------------------------------
                CancelPeriod(sender.name)


            End If

        End If

    End Sub
End Class
