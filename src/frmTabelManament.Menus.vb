' Context-menu and toolbar handlers for the table-management form. They mark rows pink or reset
' them to white in three list views, and hand export to DupTable, DupTableStudent and
' DupTableRoom. Other handlers open modal child forms, flip the shared showAllroom, showallGroup
' and showallTeacher flags before reloading the matching list, and copy signer names and the
' current term into config. Most handlers wrap their work in an empty Catch, so a failure such as
' no selected row leaves the form unchanged.
Imports Microsoft.Office.Interop

Partial Public Class frmTabelManament
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Releases one COM reference through Marshal.ReleaseComObject and swallows any exception from
    ''' it. The Finally block forces a garbage collection whether or not the release succeeded.
    ''' </summary>
    Private Sub releaseObject(ByVal obj As Object)            'Release object function
        Try
            System.Runtime.InteropServices.Marshal.ReleaseComObject(obj)
            obj = Nothing
        Catch ex As Exception
            obj = Nothing

        Finally
            GC.Collect()
        End Try
    End Sub

    Private Sub lblStatus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblStatus.Click

    End Sub


    ''' <summary>
    ''' Opens the grouping dialog for the first selected row of ListView4. If no row is selected,
    ''' SelectedItems(0) throws and the empty Catch ends the handler before any dialog is created.
    ''' </summary>
    Private Sub mnuTogather_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTogather.Click

        Try


            Dim index As Integer

            index = ListView4.SelectedItems(0).Index

            Dim frmS As New frmToGather  'ฟอร์มสำหรับจับกลุ่ม

            ' The values of subitems 22 and 21 travel in AccessibleDescription beside the visible
            ' texts of subitems 3 and 2. A row with fewer than 23 subitems throws here and nothing
            ' opens.
            frmS.lblSubjectId.AccessibleDescription = ListView4.Items.Item(index).SubItems(22).Text
            frmS.lblTeacher.AccessibleDescription = ListView4.Items.Item(index).SubItems(21).Text
            frmS.lblSubjectId.Text = ListView4.Items.Item(index).SubItems(3).Text
            frmS.lblTeacher.Text = ListView4.Items.Item(index).SubItems(2).Text
            frmS.ShowDialog()
            ' A form shown with ShowDialog is not disposed when it closes, so it is disposed
            ' explicitly.
            frmS.Dispose()


        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Marks only the first selected row of ListView2 pink, even when several rows are selected.
    ''' With no selection the exception is swallowed.
    ''' </summary>
    Private Sub mnuTSelectone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTSelectone.Click
        Try

            Dim index As Integer
            index = ListView2.SelectedItems(0).Index
            ListView2.Items(index).BackColor = Color.Pink

        Catch ex As Exception

        End Try
    End Sub

    Private Sub mnuTCancelOne_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTCancelOne.Click
        Try

            Dim index As Integer
            index = ListView2.SelectedItems(0).Index
            ListView2.Items(index).BackColor = Color.White
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Resets every row of ListView2 to white. On an empty list the loop runs zero times.
    ''' </summary>
    Private Sub mnuTCancelAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTCancelAll.Click
        Try

            Dim index As Integer
            For index = 0 To ListView2.Items.Count - 1
                ListView2.Items(index).BackColor = Color.White
            Next
        Catch ex As Exception

        End Try

    End Sub


    Private Sub mnuTExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTExport.Click
        DupTable()

    End Sub


    ''' <summary>
    ''' Same pink marking as the ListView2 handler, applied to ListView3.
    ''' </summary>
    Private Sub mnusSelectone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSSelectone.Click
        Try

            Dim index As Integer
            index = ListView3.SelectedItems(0).Index
            ListView3.Items(index).BackColor = Color.Pink

        Catch ex As Exception

        End Try
    End Sub

    Private Sub mnusCancelOne_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSCancelOne.Click
        Try

            Dim index As Integer
            index = ListView3.SelectedItems(0).Index
            ListView3.Items(index).BackColor = Color.White
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Clears every pink mark in ListView3 by setting each row back to white.
    ''' </summary>
    Private Sub mnusCancelAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSCancelAll.Click
        Try

            Dim index As Integer
            For index = 0 To ListView3.Items.Count - 1
                ListView3.Items(index).BackColor = Color.White
            Next
        Catch ex As Exception

        End Try

    End Sub


    Private Sub mnusExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSExport.Click
        DupTableStudent()
    End Sub

    ''' <summary>
    ''' Same pink marking applied to ListView1.
    ''' </summary>
    Private Sub mnuRSelectone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRSelectone.Click
        Try

            Dim index As Integer
            index = ListView1.SelectedItems(0).Index
            ListView1.Items(index).BackColor = Color.Pink

        Catch ex As Exception

        End Try
    End Sub

    Private Sub mnuRCancelOne_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRCancelOne.Click
        Try


            Dim index As Integer
            index = ListView1.SelectedItems(0).Index
            ListView1.Items(index).BackColor = Color.White
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Resets all rows of ListView1 to white.
    ''' </summary>
    Private Sub mnuRCancelAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRCancelAll.Click
        Try

            Dim index As Integer
            For index = 0 To ListView1.Items.Count - 1
                ListView1.Items(index).BackColor = Color.White
            Next
        Catch ex As Exception

        End Try

    End Sub


    Private Sub mnuRExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRExport.Click
        DupTableRoom()
    End Sub


#Region "Order"

    ''' <summary>
    ''' Loads signer names from the single tb_config row whose id is '1'. Only the first row read is
    ''' used. If that row is missing, config.Sman1 to Sman3 keep their earlier values.
    ''' </summary>
    Public Sub loadSigneName()

        Dim cmd As New ClsCommand
        Dim sql As String
        sql = " SELECT  id,  DepChiefName, PlanderName,  subDirName, DirName FROM tb_config"
        sql = sql & "  where  id='1'"

        cmd.ReadData(sql)




        If cmd.dr.HasRows Then

            cmd.dr.Read()
            Try
                ' Sman1, Sman2 and Sman3 take PlanderName, subDirName and DirName in that order. A
                ' failure reading a column is swallowed, so the Sman fields assigned before it
                ' keep their new values.
                config.Sman1 = cmd.dr.Item("PlanderName").ToString()
                config.Sman2 = cmd.dr.Item("subDirName").ToString()
                config.Sman3 = cmd.dr.Item("DirName").ToString()

            Catch ex As Exception

            End Try
        Else

        End If

        ' Closes the connection after both the found and the not-found branches.
        cmd.closedb()
    End Sub

#End Region


    ''' <summary>
    ''' Both room handlers set showAllroom first and then call Loadroom, so each reload runs with
    ''' the newly chosen flag.
    ''' </summary>
    Private Sub mnuShowAllRoom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuShowAllRoom.Click
        showAllroom = True
        Loadroom()
    End Sub

    Private Sub mnuNotShowAllRoom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNotShowAllRoom.Click
        showAllroom = False
        Loadroom()
    End Sub

    ''' <summary>
    ''' Both this handler and onTerm_TextChanged copy onTerm.Text into config.SetOnterm, so a picked
    ''' entry and a typed entry both reach config.
    ''' </summary>
    Private Sub onTerm_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles onTerm.SelectedIndexChanged
        config.SetOnterm = onTerm.Text
    End Sub

    Private Sub mnuStudentAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuStudentAdd.Click
        Dim frm As New frmGroupControl
        frm.ShowDialog()
        frm.Dispose()
    End Sub


    Private Sub mnuTeacherAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTeacherAdd.Click
        Dim frm As New frmTeacherControl
        frm.ShowDialog()
        frm.Dispose()
    End Sub


    ''' <summary>
    ''' Reloads rooms after the room dialog closes and is disposed, so the list is rebuilt once the
    ''' dialog is gone.
    ''' </summary>
    Private Sub mnuAreaAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAreaAdd.Click
        Dim frms As New frmRoomControl
        frms.ShowDialog()
        frms.Dispose()
        Loadroom()
    End Sub

    Private Sub onTerm_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles onTerm.TextChanged
        config.SetOnterm = onTerm.Text
    End Sub

    ''' <summary>
    ''' Flips showallGroup and changes the menu caption to match the new state before LoadDataGroup
    ''' rebuilds the group list.
    ''' </summary>
    Private Sub mnuShowAllGroup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuShowAllGroup.Click
        If showallGroup Then
            showallGroup = False
            mnuShowAllGroup.Text = "แสดงรายชื่อกลุ่มทั้งหมด"
        Else
            showallGroup = True
            mnuShowAllGroup.Text = "แสดงเฉพาะแผนกผู้ใช้งาน"
        End If
        LoadDataGroup()
    End Sub


    Private Sub lblP1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblP1.Click

    End Sub

    ''' <summary>
    ''' Flips showallTeacher and changes the caption in the same way. Both branches end by calling
    ''' LoadTeacher with the flag already updated.
    ''' </summary>
    Private Sub mnuShowAllTeacher_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuShowAllTeacher.Click
        If showallTeacher Then
            mnuShowAllTeacher.Text = "แสดงครูต่างแผนก"
            showallTeacher = False
            LoadTeacher()
        Else
            mnuShowAllTeacher.Text = "แสดงเฉพาะครูในแผนก"
            showallTeacher = True
            LoadTeacher()
        End If

    End Sub

End Class
