' Shows and edits the weekly timetable grid of TimeItem panels for one room. loadRoomTabelData
' reads the current term's planner rows that use the room in any of six period/room column pairs,
' then fills and locks the matching panels in Panel1. DisableTimeItem first reopens every panel
' through EnableTimeItem, then locks and reloads the panels named in ListView4's period columns.
' LockAction stores lockActionSatus, which lblId_TextChanged reads to decide whether the six
' period labels may be re-enabled when a row is selected. CancelPeriod blanks one period/room pair
' of the row in lblId inside a transaction, then clears the grid with SetClareTable, repaints the
' room and reloads the planner list picked by lastcommand.
Partial Public Class frmTabelManament
    Inherits System.Windows.Forms.Form

    Public Sub loadRoomTabelData(ByVal roomId As String)
        Dim lcmd As New ClsCommand
        ' Single quotes are doubled so the room id stays one SQL string literal, e.g. A'1 becomes
        ' A''1.
        Dim safeRoomId As String = Replace(roomId, "'", "''")
        Dim strsql As String = "  SELECT tb_planner.AutoId, tb_planner.onTerm, tb_planner.SubId, tb_planner.GId, tb_planner.Tid, tb_planner.CreditValue, "
        strsql = strsql & " tb_planner.PeriodPerWeek, tb_planner.TPeriod, tb_planner.PPeriod, tb_subject.SubjectsName, tb_subject.SubTitel,"
        strsql = strsql & "  tb_group.Gname, tb_teacher.TFullname, tb_teacher.TNickname, tb_planner.P1, tb_planner.P2, tb_planner.P3, tb_planner.P4,"
        strsql = strsql & "  tb_planner.P5, tb_planner.P6, tb_planner.Status, tb_planner.R1, tb_planner.R2, tb_planner.R3, tb_planner.R4, tb_planner.R5, tb_planner.R6,tb_planner.TTogether,tb_planner.STogether"
        strsql = strsql & " FROM ((tb_planner LEFT JOIN tb_group ON tb_planner.GId = tb_group.GId) LEFT JOIN tb_subject ON tb_planner.SubId = tb_subject.SubId) LEFT JOIN tb_teacher ON tb_planner.Tid = tb_teacher.Tid"
        ' The term comes from config.SetOnterm and is escaped the same way, so only rows of the
        ' current term can match.
        strsql = strsql & "  where  tb_planner.onTerm='" & Replace(config.SetOnterm, "'", "''") & "'"
        ' A row matches if the room sits in any of its six room columns R1 to R6, so one row can
        ' fill up to six grid cells.
        strsql = strsql & "  and (( tb_planner.r1='" & safeRoomId & "')"
        strsql = strsql & "  or ( tb_planner.r2='" & safeRoomId & "')"
        strsql = strsql & "  or ( tb_planner.r3='" & safeRoomId & "')"
        strsql = strsql & "  or ( tb_planner.r4='" & safeRoomId & "')"
        strsql = strsql & "  or (tb_planner.r5='" & safeRoomId & "')"
        strsql = strsql & "  or ( tb_planner.r6='" & safeRoomId & "'))"

        lcmd.ReadData(strsql)
        ' With no rows the loop is skipped and the grid is left as it was, but closedb still runs.
        If lcmd.dr.HasRows Then
            Do While lcmd.dr.Read
                Try
                    ' Each Pn/Rn pair is one scheduled period: Pn names a panel in Panel1 and Rn
                    ' is its room. Because the query matched on any one of the six rooms, each
                    ' pair is checked again here against lblRoom.Text rather than the roomId
                    ' argument, so the two must agree. Example: a row with R1 = X and R2 = Y,
                    ' shown for room X, paints only the P1 panel.
                    If Not lcmd.dr.Item("P1").ToString = "" And lcmd.dr.Item("R1").ToString = Me.lblRoom.Text Then
                        ' The string indexer of Panel1.Controls looks the child up by its Name,
                        ' and the result is used as a TimeItem.
                        Dim pCtr As TimeItem = Me.Panel1.Controls(lcmd.dr.Item("P1").ToString) 'Panel
                        pCtr.lblSNo.Text = lcmd.dr.Item("SubId").ToString 'รหัสวิชา
                        pCtr.lblSName.Text = lcmd.dr.Item("SubjectsName").ToString 'ชื่อวิชา
                        ' When STogether is set the class label reads Gname/STogether, e.g. group
                        ' M1 joined with M2 shows M1/M2.
                        If Not lcmd.dr.Item("STogether").ToString = "" Then
                            pCtr.lblCNo.Text = lcmd.dr.Item("Gname").ToString & "/" & lcmd.dr.Item("STogether").ToString 'ห้อง
                        Else
                            pCtr.lblCNo.Text = lcmd.dr.Item("Gname").ToString 'ห้อง
                        End If
                        ' config.ShowFullname picks the teacher's full name over the nickname for
                        ' this label.
                        pCtr.lblRNo.Text = IIf(config.ShowFullname = True, lcmd.dr.Item("TFullname").ToString, lcmd.dr.Item("TNickname").ToString) 'ชื่อ
                        ' The room colour marks the cell as taken in this room, and ToEnabled =
                        ' False keeps it from being picked again.
                        pCtr.UseTimeRoomColor()
                        pCtr.ToEnabled = False
                    End If
                    ' The P2 to P6 blocks repeat the P1 logic with their own column pair, so a
                    ' change to one block must be made in all six.
                    If Not lcmd.dr.Item("P2").ToString = "" And lcmd.dr.Item("R2").ToString = Me.lblRoom.Text Then
                        Dim pCtr As TimeItem = Me.Panel1.Controls(lcmd.dr.Item("P2").ToString) 'Panel
                        pCtr.lblSNo.Text = lcmd.dr.Item("SubId").ToString 'รหัสวิชา
                        pCtr.lblSName.Text = lcmd.dr.Item("SubjectsName").ToString 'ชื่อวิชา
                        If Not lcmd.dr.Item("STogether").ToString = "" Then
                            pCtr.lblCNo.Text = lcmd.dr.Item("Gname").ToString & "/" & lcmd.dr.Item("STogether").ToString 'ห้อง
                        Else
                            pCtr.lblCNo.Text = lcmd.dr.Item("Gname").ToString 'ห้อง
                        End If
                        pCtr.lblRNo.Text = IIf(config.ShowFullname = True, lcmd.dr.Item("TFullname").ToString, lcmd.dr.Item("TNickname").ToString) 'ชื่อ
                        pCtr.UseTimeRoomColor()
                        pCtr.ToEnabled = False
                    End If
                    If Not lcmd.dr.Item("P3").ToString = "" And lcmd.dr.Item("R3").ToString = Me.lblRoom.Text Then
                        Dim pCtr As TimeItem = Me.Panel1.Controls(lcmd.dr.Item("P3").ToString) 'Panel
                        pCtr.lblSNo.Text = lcmd.dr.Item("SubId").ToString 'รหัสวิชา
                        pCtr.lblSName.Text = lcmd.dr.Item("SubjectsName").ToString 'ชื่อวิชา
                        If Not lcmd.dr.Item("STogether").ToString = "" Then
                            pCtr.lblCNo.Text = lcmd.dr.Item("Gname").ToString & "/" & lcmd.dr.Item("STogether").ToString 'ห้อง
                        Else
                            pCtr.lblCNo.Text = lcmd.dr.Item("Gname").ToString 'ห้อง
                        End If
                        pCtr.lblRNo.Text = IIf(config.ShowFullname = True, lcmd.dr.Item("TFullname").ToString, lcmd.dr.Item("TNickname").ToString) 'ชื่อ
                        pCtr.UseTimeRoomColor()
                        pCtr.ToEnabled = False
                    End If
                    If Not lcmd.dr.Item("P4").ToString = "" And lcmd.dr.Item("R4").ToString = Me.lblRoom.Text Then
                        Dim pCtr As TimeItem = Me.Panel1.Controls(lcmd.dr.Item("P4").ToString) 'Panel
                        pCtr.lblSNo.Text = lcmd.dr.Item("SubId").ToString 'รหัสวิชา
                        pCtr.lblSName.Text = lcmd.dr.Item("SubjectsName").ToString 'ชื่อวิชา
                        If Not lcmd.dr.Item("STogether").ToString = "" Then
                            pCtr.lblCNo.Text = lcmd.dr.Item("Gname").ToString & "/" & lcmd.dr.Item("STogether").ToString 'ห้อง
                        Else
                            pCtr.lblCNo.Text = lcmd.dr.Item("Gname").ToString 'ห้อง
                        End If
                        pCtr.lblRNo.Text = IIf(config.ShowFullname = True, lcmd.dr.Item("TFullname").ToString, lcmd.dr.Item("TNickname").ToString) 'ชื่อ
                        pCtr.UseTimeRoomColor()
                        pCtr.ToEnabled = False
                    End If
                    If Not lcmd.dr.Item("P5").ToString = "" And lcmd.dr.Item("R5").ToString = Me.lblRoom.Text Then
                        Dim pCtr As TimeItem = Me.Panel1.Controls(lcmd.dr.Item("P5").ToString) 'Panel
                        pCtr.lblSNo.Text = lcmd.dr.Item("SubId").ToString 'รหัสวิชา
                        pCtr.lblSName.Text = lcmd.dr.Item("SubjectsName").ToString 'ชื่อวิชา
                        If Not lcmd.dr.Item("STogether").ToString = "" Then
                            pCtr.lblCNo.Text = lcmd.dr.Item("Gname").ToString & "/" & lcmd.dr.Item("STogether").ToString 'ห้อง
                        Else
                            pCtr.lblCNo.Text = lcmd.dr.Item("Gname").ToString 'ห้อง
                        End If
                        pCtr.lblRNo.Text = IIf(config.ShowFullname = True, lcmd.dr.Item("TFullname").ToString, lcmd.dr.Item("TNickname").ToString) 'ชื่อ
                        pCtr.UseTimeRoomColor()
                        pCtr.ToEnabled = False
                    End If
                    If Not lcmd.dr.Item("P6").ToString = "" And lcmd.dr.Item("R6").ToString = Me.lblRoom.Text Then
                        Dim pCtr As TimeItem = Me.Panel1.Controls(lcmd.dr.Item("P6").ToString) 'Panel
                        pCtr.lblSNo.Text = lcmd.dr.Item("SubId").ToString 'รหัสวิชา
                        pCtr.lblSName.Text = lcmd.dr.Item("SubjectsName").ToString 'ชื่อวิชา
                        If Not lcmd.dr.Item("STogether").ToString = "" Then
                            pCtr.lblCNo.Text = lcmd.dr.Item("Gname").ToString & "/" & lcmd.dr.Item("STogether").ToString 'ห้อง
                        Else
                            pCtr.lblCNo.Text = lcmd.dr.Item("Gname").ToString 'ห้อง
                        End If
                        pCtr.lblRNo.Text = IIf(config.ShowFullname = True, lcmd.dr.Item("TFullname").ToString, lcmd.dr.Item("TNickname").ToString) 'ชื่อ
                        pCtr.UseTimeRoomColor()
                        pCtr.ToEnabled = False
                    End If
                Catch ex As Exception
                End Try

            Loop
        End If
        ' The reader loop is finished here, so the command object's connection is closed only
        ' after every row has been painted.
        lcmd.closedb()
    End Sub

    ''' <summary>
    ''' Turns ToEnabled on for all 54 named grid cells, six letter rows A to F by columns 1 to 9.
    ''' DisableTimeItem calls it so that it starts from a fully open grid.
    ''' </summary>
    Public Sub EnableTimeItem()
        With Me
            .A1.ToEnabled = True
            .A2.ToEnabled = True
            .A3.ToEnabled = True
            .A4.ToEnabled = True
            .A5.ToEnabled = True
            .A6.ToEnabled = True
            .A7.ToEnabled = True
            .A8.ToEnabled = True
            .A9.ToEnabled = True
            .B1.ToEnabled = True
            .B2.ToEnabled = True
            .B3.ToEnabled = True
            .B4.ToEnabled = True
            .B5.ToEnabled = True
            .B6.ToEnabled = True
            .B7.ToEnabled = True
            .B8.ToEnabled = True
            .B9.ToEnabled = True
            .C1.ToEnabled = True
            .C2.ToEnabled = True
            .C3.ToEnabled = True
            .C4.ToEnabled = True
            .C5.ToEnabled = True
            .C6.ToEnabled = True
            .C7.ToEnabled = True
            .C8.ToEnabled = True
            .C9.ToEnabled = True
            .D1.ToEnabled = True
            .D2.ToEnabled = True
            .D3.ToEnabled = True
            .D4.ToEnabled = True
            .D5.ToEnabled = True
            .D6.ToEnabled = True
            .D7.ToEnabled = True
            .D8.ToEnabled = True
            .D9.ToEnabled = True
            .E1.ToEnabled = True
            .E2.ToEnabled = True
            .E3.ToEnabled = True
            .E4.ToEnabled = True
            .E5.ToEnabled = True
            .E6.ToEnabled = True
            .E7.ToEnabled = True
            .E8.ToEnabled = True
            .E9.ToEnabled = True
            .F1.ToEnabled = True
            .F2.ToEnabled = True
            .F3.ToEnabled = True
            .F4.ToEnabled = True
            .F5.ToEnabled = True
            .F6.ToEnabled = True
            .F7.ToEnabled = True
            .F8.ToEnabled = True
            .F9.ToEnabled = True
        End With
    End Sub

    ''' <summary>
    ''' Reopens the whole grid, then locks only the cells used by the items listed in ListView4.
    ''' Cells not named there stay enabled.
    ''' </summary>
    Public Sub DisableTimeItem()
        EnableTimeItem()

        Dim lCtr As TimeItem
        ' Subitems 8, 10, 12, 14, 16 and 18 of each item are used as panel names in Panel1. An
        ' empty subitem means that period is unused and is skipped.
        For i As Integer = 0 To ListView4.Items.Count - 1
            If Not ListView4.Items(i).SubItems(8).Text = "" Then
                lCtr = Me.Panel1.Controls(ListView4.Items(i).SubItems(8).Text)
                lCtr.ToEnabled = False
                ' The cell loads its own data for the group in lblGid. It is switched to the plain
                ' time colour only when its lblRNo differs from lblRoom.Text.
                lCtr.LoadDataTableAt(Me.lblGid.Text)
                If lCtr.lblRNo.Text <> Me.lblRoom.Text Then
                    lCtr.UseTimeColor()
                End If
            End If
            ' The next five checks repeat the subitem 8 logic for the other period columns.
            If Not ListView4.Items(i).SubItems(10).Text = "" Then
                lCtr = Me.Panel1.Controls(ListView4.Items(i).SubItems(10).Text)
                lCtr.ToEnabled = False
                lCtr.LoadDataTableAt(Me.lblGid.Text)
                If lCtr.lblRNo.Text <> Me.lblRoom.Text Then
                    lCtr.UseTimeColor()
                End If
            End If
            If Not ListView4.Items(i).SubItems(12).Text = "" Then
                lCtr = Me.Panel1.Controls(ListView4.Items(i).SubItems(12).Text)
                lCtr.ToEnabled = False
                lCtr.LoadDataTableAt(Me.lblGid.Text)
                If lCtr.lblRNo.Text <> Me.lblRoom.Text Then
                    lCtr.UseTimeColor()
                End If
            End If
            If Not ListView4.Items(i).SubItems(14).Text = "" Then
                lCtr = Me.Panel1.Controls(ListView4.Items(i).SubItems(14).Text)
                lCtr.ToEnabled = False
                lCtr.LoadDataTableAt(Me.lblGid.Text)
                If lCtr.lblRNo.Text <> Me.lblRoom.Text Then
                    lCtr.UseTimeColor()
                End If
            End If
            If Not ListView4.Items(i).SubItems(16).Text = "" Then
                lCtr = Me.Panel1.Controls(ListView4.Items(i).SubItems(16).Text)
                lCtr.ToEnabled = False
                lCtr.LoadDataTableAt(Me.lblGid.Text)
                If lCtr.lblRNo.Text <> Me.lblRoom.Text Then
                    lCtr.UseTimeColor()
                End If
            End If
            If Not ListView4.Items(i).SubItems(18).Text = "" Then
                lCtr = Me.Panel1.Controls(ListView4.Items(i).SubItems(18).Text)
                lCtr.ToEnabled = False
                lCtr.LoadDataTableAt(Me.lblGid.Text)
                If lCtr.lblRNo.Text <> Me.lblRoom.Text Then
                    lCtr.UseTimeColor()
                End If
            End If
        Next
    End Sub

    Private Sub lblId_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblId.TextChanged
        ' With no row selected the six period labels are always disabled. With a row, they are
        ' enabled only if LockAction last set lockActionSatus to True; otherwise they keep their
        ' current state.
        If Me.lblId.Text = "" Then
            Me.lblP1.Enabled = False
            Me.lblP2.Enabled = False
            Me.lblP3.Enabled = False
            Me.lblP4.Enabled = False
            Me.lblP5.Enabled = False
            Me.lblP6.Enabled = False
        Else
            If Me.lockActionSatus = True Then
                Me.lblP1.Enabled = True
                Me.lblP2.Enabled = True
                Me.lblP3.Enabled = True
                Me.lblP4.Enabled = True
                Me.lblP5.Enabled = True
                Me.lblP6.Enabled = True
            End If
        End If
    End Sub

    Private Sub mnuShowAllSubject_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuShowAllSubject.Click
        ' Reloads the planner list with command 0 and an empty key, unlike the 1 to 3 modes that
        ' CancelPeriod replays from lastcommand.
        LoadPlaner(0, "")
    End Sub

    ''' <summary>
    ''' The flag and the six period labels always change together. Passing False also clears
    ''' lblRoom.Text, so later room comparisons in loadRoomTabelData and DisableTimeItem then match
    ''' only empty room values.
    ''' </summary>
    Public Sub LockAction(ByVal l As Boolean)
        lockActionSatus = l
        Me.lblP1.Enabled = l
        Me.lblP2.Enabled = l
        Me.lblP3.Enabled = l
        Me.lblP4.Enabled = l
        Me.lblP5.Enabled = l
        Me.lblP6.Enabled = l
        If l = False Then
            Me.lblRoom.Text = ""
        End If
    End Sub


    ''' <summary>
    ''' SenderName must be one of lblP1 to lblP6: it chooses which Pn/Rn pair of the selected row is
    ''' blanked. For any other value no SET part is built and only the WHERE clause is appended.
    ''' </summary>
    Public Sub CancelPeriod(ByVal SenderName As String)
        Dim lcmd As New ClsCommand
        ' TRRun is called before any statement, and the later Commit and Rollback calls pair with
        ' it.
        lcmd.TRRun()
        Dim strSql As String = ""
        If SenderName = "lblP1" Then
            strSql = " update tb_planner set p1=''"
            strSql = strSql & " , r1=''"
            ' The label is cleared at once, before the update runs, so it stays blank even if the
            ' update is later rolled back.
            Me.lblP1.Text = ""
        ElseIf SenderName = "lblP2" Then
            strSql = " update tb_planner set p2=''"
            strSql = strSql & " , r2=''"
            Me.lblP2.Text = ""
        ElseIf SenderName = "lblP3" Then
            strSql = " update tb_planner set p3=''"
            strSql = strSql & " , r3=''"
            Me.lblP3.Text = ""
        ElseIf SenderName = "lblP4" Then
            strSql = " update tb_planner set p4=''"
            strSql = strSql & " , r4=''"
            Me.lblP4.Text = ""
        ElseIf SenderName = "lblP5" Then
            strSql = " update tb_planner set p5=''"
            strSql = strSql & " , r5=''"
            Me.lblP5.Text = ""
        ElseIf SenderName = "lblP6" Then
            strSql = " update tb_planner set p6=''"
            strSql = strSql & " , r6=''"
            Me.lblP6.Text = ""
        End If
        ' AutoId is compared without quotes, so lblId.Text must hold the row's numeric id.
        strSql = strSql & " where  AutoId =" & Me.lblId.Text
        Try
            lcmd.ExcData(strSql)
            ' The change is committed and the connection closed before the grid is rebuilt, so the
            ' reloads that follow read the updated row.
            lcmd.Commit()
            lcmd.closedb()
            ' The refresh order is: clear the grid, repaint this room's cells, then reload the
            ' list. lastcommand 1 keys on lblTeacher.AccessibleDescription, 2 on
            ' lblGid.AccessibleDescription and 3 on lblGid.Text; any other value leaves the list
            ' as it is.
            SetClareTable()
            loadRoomTabelData(Me.lblRoom.Text)
            If lastcommand = 1 Then
                LoadPlaner(lastcommand, Me.lblTeacher.AccessibleDescription)
            ElseIf lastcommand = 2 Then
                LoadPlaner(lastcommand, Me.lblGid.AccessibleDescription)
            ElseIf lastcommand = 3 Then
                LoadPlaner(lastcommand, Me.lblGid.Text)
            End If
        Catch ex As Exception
            ' Any exception in the update or the refresh lands here. Rollback and closedb are
            ' called, then a Thai message asks the user to check the data and retry or tell staff.
            lcmd.Rollback()
            lcmd.closedb()
            MessageBox.Show("พบข้อผิดพลาดไม่สามารถดำเนินการได้ โปรดตรวจสอบข้อมูล ก่อนลองอีกครั้งหรือ แจ้งเจ้าหน้าที่", "แจ้งให้ทราบ", MessageBoxButtons.OK)
        End Try
    End Sub

End Class
