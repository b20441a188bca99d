Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Partial Public Class frmTabelManament
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the TimeItem controls in Panel1 with one teacher's plan rows for the term in
    ''' config.SetOnterm. A row can name up to six controls, one per column P1 to P6. For each
    ''' non-empty one, the control of that name gets SubId, SubjectsName, the group text and the R
    ''' column of the same number, then UseTimeteacherColor and ToEnabled = False. Controls that no
    ''' row names are not touched, so they keep whatever they showed before the call.
    ''' </summary>
    Public Sub loadTeacherTabelData(ByVal tid As String)
        Dim cms As New ClsCommand, sqlQuery As String

        ' The three LEFT JOINs keep a plan row even when its GId, SubId or Tid has no match in
        ' tb_group, tb_subject or tb_teacher. Those joined columns then come back null, and
        ' DBNull.ToString gives an empty string, so the row is still shown, just with blank names.
        sqlQuery = "  SELECT tb_planner.AutoId, tb_planner.onTerm, tb_planner.SubId, tb_planner.GId, tb_planner.Tid, tb_planner.CreditValue, "
        sqlQuery &= " tb_planner.PeriodPerWeek, tb_planner.TPeriod, tb_planner.PPeriod, tb_subject.SubjectsName, tb_subject.SubTitel,"
        sqlQuery &= "  tb_group.Gname, tb_teacher.TFullname, tb_teacher.TNickname, tb_planner.P1, tb_planner.P2, tb_planner.P3, tb_planner.P4,"
        sqlQuery &= "  tb_planner.P5, tb_planner.P6, tb_planner.Status, tb_planner.R1, tb_planner.R2, tb_planner.R3, tb_planner.R4, tb_planner.R5, tb_planner.R6,tb_planner.TTogether,tb_planner.STogether"
        sqlQuery &= " FROM ((tb_planner LEFT JOIN tb_group ON tb_planner.GId = tb_group.GId) LEFT JOIN tb_subject ON tb_planner.SubId = tb_subject.SubId) LEFT JOIN tb_teacher ON tb_planner.Tid = tb_teacher.Tid"
        ' Only rows of the term in config.SetOnterm are read, so rows of other terms never reach
        ' the panel.
        sqlQuery &= "  where  tb_planner.onTerm='" & config.SetOnterm & "'"
        ' Each single quote in tid is doubled so the value stays inside the quoted literal: an id
        ' such as O'K is sent as O''K, which the database compares as O'K.
        sqlQuery &= "  and  tb_planner.Tid='" & Replace(tid, "'", "''") & "'"
        cms.ReadData(sqlQuery)

        ' With no rows nothing is filled and only closedb runs, so the panel stays as it was.
        If cms.dr.HasRows Then
            ' The query has no ORDER BY, so rows come in the order the database gives; if two rows
            ' name the same control, the row read later overwrites the earlier one's text.
            While cms.dr.Read

                ' One Try covers all six columns of a row. If a P value matches no control name,
                ' Controls(name) gives Nothing and reading item.lblSNo throws; a control that is
                ' not a TimeItem makes DirectCast throw. Either way the rest of that row is
                ' dropped: with a bad P2, the P3 to P6 of that row stay unfilled, and the loop
                ' goes on with the next row.
                Try
                    ' An empty or null P column marks an unused slot; both give an empty string
                    ' here and are skipped.
                    If cms.dr("P1").ToString <> "" Then
                        ' The P text is used as a control Name in Panel1; the ControlCollection
                        ' lookup by key ignores case and returns the first match.
                        Dim item As TimeItem = DirectCast(Me.Panel1.Controls(cms.dr("P1").ToString), TimeItem)
                        item.lblSNo.Text = cms.dr("SubId").ToString
                        item.lblSName.Text = cms.dr("SubjectsName").ToString
                        ' A non-empty STogether is added after the group with a slash, so Gname A
                        ' and STogether B give A/B; when it is empty only Gname is shown, with no
                        ' trailing slash.
                        If cms.dr("STogether").ToString <> "" Then

                            item.lblCNo.Text = cms.dr("Gname").ToString & "/" & cms.dr("STogether").ToString
                        Else

                            item.lblCNo.Text = cms.dr("Gname").ToString
                        End If

                        ' R1 goes with P1, and each later block reads the R column of its own
                        ' number, so a P column and its R column must be kept in step.
                        item.lblRNo.Text = cms.dr("R1").ToString
                        ' This method calls UseTimeteacherColor on every filled item; both student
                        ' methods call UseTimeStudentColor instead.
                        item.UseTimeteacherColor()
                        ' Only items that receive data get ToEnabled = False; items named by no
                        ' row keep their current ToEnabled.
                        item.ToEnabled = False
                    End If
                    ' Same steps as the P1 block with P2 and R2. The six blocks differ only in
                    ' these two column names, so a change to one layout step has to be made in all
                    ' six.
                    If cms.dr("P2").ToString <> "" Then
                        Dim item As TimeItem = DirectCast(Me.Panel1.Controls(cms.dr("P2").ToString), TimeItem)
                        item.lblSNo.Text = cms.dr("SubId").ToString
                        item.lblSName.Text = cms.dr("SubjectsName").ToString
                        If cms.dr("STogether").ToString <> "" Then

                            item.lblCNo.Text = cms.dr("Gname").ToString & "/" & cms.dr("STogether").ToString
                        Else

                            item.lblCNo.Text = cms.dr("Gname").ToString
                        End If

                        item.lblRNo.Text = cms.dr("R2").ToString
                        item.UseTimeteacherColor()
                        item.ToEnabled = False
                    End If
                    If cms.dr("P3").ToString <> "" Then
                        Dim item As TimeItem = DirectCast(Me.Panel1.Controls(cms.dr("P3").ToString), TimeItem)
                        item.lblSNo.Text = cms.dr("SubId").ToString
                        item.lblSName.Text = cms.dr("SubjectsName").ToString
                        If cms.dr("STogether").ToString <> "" Then

                            item.lblCNo.Text = cms.dr("Gname").ToString & "/" & cms.dr("STogether").ToString
                        Else

                            item.lblCNo.Text = cms.dr("Gname").ToString
                        End If

                        item.lblRNo.Text = cms.dr("R3").ToString
                        item.UseTimeteacherColor()
                        item.ToEnabled = False
                    End If
                    ' The P4 block, like P3 before it, also appends STogether to Gname when it is
                    ' set, so every slot of a row shows the same group text.
                    If cms.dr("P4").ToString <> "" Then
                        Dim item As TimeItem = DirectCast(Me.Panel1.Controls(cms.dr("P4").ToString), TimeItem)
                        item.lblSNo.Text = cms.dr("SubId").ToString
                        item.lblSName.Text = cms.dr("SubjectsName").ToString
                        If cms.dr("STogether").ToString <> "" Then

                            item.lblCNo.Text = cms.dr("Gname").ToString & "/" & cms.dr("STogether").ToString
                        Else

                            item.lblCNo.Text = cms.dr("Gname").ToString
                        End If

                        item.lblRNo.Text = cms.dr("R4").ToString
                        item.UseTimeteacherColor()
                        item.ToEnabled = False
                    End If
                    If cms.dr("P5").ToString <> "" Then
                        Dim item As TimeItem = DirectCast(Me.Panel1.Controls(cms.dr("P5").ToString), TimeItem)
                        item.lblSNo.Text = cms.dr("SubId").ToString
                        item.lblSName.Text = cms.dr("SubjectsName").ToString
                        If cms.dr("STogether").ToString <> "" Then

                            item.lblCNo.Text = cms.dr("Gname").ToString & "/" & cms.dr("STogether").ToString
                        Else

                            item.lblCNo.Text = cms.dr("Gname").ToString
                        End If

                        item.lblRNo.Text = cms.dr("R5").ToString
                        item.UseTimeteacherColor()
                        item.ToEnabled = False
                    End If
                    ' P6 is the last slot this query selects, so a row can fill at most six
                    ' controls.
                    If cms.dr("P6").ToString <> "" Then
                        Dim item As TimeItem = DirectCast(Me.Panel1.Controls(cms.dr("P6").ToString), TimeItem)
                        item.lblSNo.Text = cms.dr("SubId").ToString
                        item.lblSName.Text = cms.dr("SubjectsName").ToString
                        If cms.dr("STogether").ToString <> "" Then

                            item.lblCNo.Text = cms.dr("Gname").ToString & "/" & cms.dr("STogether").ToString
                        Else

                            item.lblCNo.Text = cms.dr("Gname").ToString
                        End If

                        item.lblRNo.Text = cms.dr("R6").ToString
                        item.UseTimeteacherColor()
                        item.ToEnabled = False
                    End If
                Catch ex As Exception

                End Try


            End While
        Else

        End If
        ' closedb is reached after the loop whether rows were found or not, since every exception
        ' inside the loop is caught per row.
        cms.closedb()
    End Sub

    ''' <summary>
    ''' Same teacher filter and slot rules as loadTeacherTabelData, with another text layout. lblCNo
    ''' gets only Gname, and lblRNo gets the teacher's name, a slash and the R column of the slot.
    ''' Joint groups are not shown, since STogether and TTogether are not selected.
    ''' </summary>
    Public Sub loadTeacherTabelDataBlock(ByVal tid As String)
        Dim cms As New ClsCommand, sqlQuery As String

        sqlQuery = "  SELECT tb_planner.AutoId, tb_planner.onTerm, tb_planner.SubId, tb_planner.GId, tb_planner.Tid, tb_planner.CreditValue, "
        sqlQuery &= " tb_planner.PeriodPerWeek, tb_planner.TPeriod, tb_planner.PPeriod, tb_subject.SubjectsName, tb_subject.SubTitel,"
        sqlQuery &= "  tb_group.Gname, tb_teacher.TFullname, tb_teacher.TNickname, tb_planner.P1, tb_planner.P2, tb_planner.P3, tb_planner.P4,"
        ' The column list ends at R6, so neither STogether nor TTogether can be read from cms.dr
        ' in this method.
        sqlQuery &= "  tb_planner.P5, tb_planner.P6, tb_planner.Status, tb_planner.R1, tb_planner.R2, tb_planner.R3, tb_planner.R4, tb_planner.R5, tb_planner.R6"
        sqlQuery &= " FROM ((tb_planner LEFT JOIN tb_group ON tb_planner.GId = tb_group.GId) LEFT JOIN tb_subject ON tb_planner.SubId = tb_subject.SubId) LEFT JOIN tb_teacher ON tb_planner.Tid = tb_teacher.Tid"
        sqlQuery &= "  where  tb_planner.onTerm='" & config.SetOnterm & "'"
        ' tid is quote-doubled exactly as in loadTeacherTabelData, so both methods select the same
        ' rows for the same id.
        sqlQuery &= "  and  tb_planner.Tid='" & Replace(tid, "'", "''") & "'"
        cms.ReadData(sqlQuery)

        If cms.dr.HasRows Then
            While cms.dr.Read

                ' An exception ends only the current row, leaving its later slots unfilled, as in
                ' loadTeacherTabelData.
                Try
                    If cms.dr("P1").ToString <> "" Then
                        Dim item As TimeItem = DirectCast(Me.Panel1.Controls(cms.dr("P1").ToString), TimeItem)
                        item.lblSNo.Text = cms.dr("SubId").ToString
                        item.lblSName.Text = cms.dr("SubjectsName").ToString
                        ' lblCNo has no STogether suffix in this layout.
                        item.lblCNo.Text = cms.dr("Gname").ToString
                        ' config.ShowFullname picks TFullname or TNickname, and IIf evaluates both
                        ' ToString calls before choosing. The name and R1 are joined with a slash,
                        ' so nickname Ann and R1 301 give Ann/301, and a Tid with no tb_teacher
                        ' match gives /301.
                        item.lblRNo.Text = IIf(config.ShowFullname, cms.dr("TFullname").ToString, cms.dr("TNickname").ToString) & "/" & cms.dr("R1").ToString
                        item.UseTimeteacherColor()
                        item.ToEnabled = False
                    End If
                    If cms.dr("P2").ToString <> "" Then
                        Dim item As TimeItem = DirectCast(Me.Panel1.Controls(cms.dr("P2").ToString), TimeItem)
                        item.lblSNo.Text = cms.dr("SubId").ToString
                        item.lblSName.Text = cms.dr("SubjectsName").ToString
                        item.lblCNo.Text = cms.dr("Gname").ToString
                        ' P2 with R2, and so on to P6 with R6, each using the same name choice.
                        item.lblRNo.Text = IIf(config.ShowFullname, cms.dr("TFullname").ToString, cms.dr("TNickname").ToString) & "/" & cms.dr("R2").ToString
                        item.UseTimeteacherColor()
                        item.ToEnabled = False
                    End If
                    If cms.dr("P3").ToString <> "" Then
                        Dim item As TimeItem = DirectCast(Me.Panel1.Controls(cms.dr("P3").ToString), TimeItem)
                        item.lblSNo.Text = cms.dr("SubId").ToString
                        item.lblSName.Text = cms.dr("SubjectsName").ToString
                        item.lblCNo.Text = cms.dr("Gname").ToString
                        item.lblRNo.Text = IIf(config.ShowFullname, cms.dr("TFullname").ToString, cms.dr("TNickname").ToString) & "/" & cms.dr("R3").ToString
                        item.UseTimeteacherColor()
                        item.ToEnabled = False
                    End If
                    If cms.dr("P4").ToString <> "" Then
                        Dim item As TimeItem = DirectCast(Me.Panel1.Controls(cms.dr("P4").ToString), TimeItem)
                        item.lblSNo.Text = cms.dr("SubId").ToString
                        item.lblSName.Text = cms.dr("SubjectsName").ToString
                        item.lblCNo.Text = cms.dr("Gname").ToString
                        item.lblRNo.Text = IIf(config.ShowFullname, cms.dr("TFullname").ToString, cms.dr("TNickname").ToString) & "/" & cms.dr("R4").ToString
                        item.UseTimeteacherColor()
                        item.ToEnabled = False
                    End If
                    If cms.dr("P5").ToString <> "" Then
                        Dim item As TimeItem = DirectCast(Me.Panel1.Controls(cms.dr("P5").ToString), TimeItem)
                        item.lblSNo.Text = cms.dr("SubId").ToString
                        item.lblSName.Text = cms.dr("SubjectsName").ToString
                        item.lblCNo.Text = cms.dr("Gname").ToString
                        item.lblRNo.Text = IIf(config.ShowFullname, cms.dr("TFullname").ToString, cms.dr("TNickname").ToString) & "/" & cms.dr("R5").ToString
                        item.UseTimeteacherColor()
                        item.ToEnabled = False
                    End If
                    If cms.dr("P6").ToString <> "" Then
                        Dim item As TimeItem = DirectCast(Me.Panel1.Controls(cms.dr("P6").ToString), TimeItem)
                        item.lblSNo.Text = cms.dr("SubId").ToString
                        item.lblSName.Text = cms.dr("SubjectsName").ToString
                        item.lblCNo.Text = cms.dr("Gname").ToString
                        item.lblRNo.Text = IIf(config.ShowFullname, cms.dr("TFullname").ToString, cms.dr("TNickname").ToString) & "/" & cms.dr("R6").ToString
                        item.UseTimeteacherColor()
                        item.ToEnabled = False
                    End If
                Catch ex As Exception

                End Try


            End While
        Else

        End If
        ' The items filled here keep ToEnabled = False after closedb; nothing in this method sets
        ' it back.
        cms.closedb()
    End Sub


    ''' <summary>
    ''' Fills Panel1 for one group id instead of one teacher. Rows are filtered on the group column,
    ''' lblCNo shows the teacher's full name or nickname by config.ShowFullname, lblRNo shows only
    ''' the R column of the slot, and each filled item gets UseTimeStudentColor. The slot rules are
    ''' those of loadTeacherTabelData.
    ''' </summary>
    Public Sub loadStudentTabelData(ByVal Gid As String)
        Dim cms As New ClsCommand, sqlQuery As String

        sqlQuery = "  SELECT tb_planner.AutoId, tb_planner.onTerm, tb_planner.SubId, tb_planner.GId, tb_planner.Tid, tb_planner.CreditValue, "
        sqlQuery &= " tb_planner.PeriodPerWeek, tb_planner.TPeriod, tb_planner.PPeriod, tb_subject.SubjectsName, tb_subject.SubTitel,"
        sqlQuery &= "  tb_group.Gname, tb_teacher.TFullname, tb_teacher.TNickname, tb_planner.P1, tb_planner.P2, tb_planner.P3, tb_planner.P4,"
        sqlQuery &= "  tb_planner.P5, tb_planner.P6, tb_planner.Status, tb_planner.R1, tb_planner.R2, tb_planner.R3, tb_planner.R4, tb_planner.R5, tb_planner.R6,tb_planner.TTogether,tb_planner.STogether"
        sqlQuery &= " FROM ((tb_planner LEFT JOIN tb_group ON tb_planner.GId = tb_group.GId) LEFT JOIN tb_subject ON tb_planner.SubId = tb_subject.SubId) LEFT JOIN tb_teacher ON tb_planner.Tid = tb_teacher.Tid"
        sqlQuery &= "  where  tb_planner.onTerm='" & config.SetOnterm & "'"
        ' Gid has its single quotes doubled before it goes into the literal, as tid does in the
        ' teacher methods.
        sqlQuery &= "  and  tb_planner.Gid='" & Replace(Gid, "'", "''") & "'"
        cms.ReadData(sqlQuery)

        If cms.dr.HasRows Then
            While cms.dr.Read

                ' As in the teacher methods, a P value with no TimeItem of that name ends the row
                ' at that slot.
                Try
                    If cms.dr("P1").ToString <> "" Then
                        Dim item As TimeItem = DirectCast(Me.Panel1.Controls(cms.dr("P1").ToString), TimeItem)
                        item.lblSNo.Text = cms.dr("SubId").ToString
                        item.lblSName.Text = cms.dr("SubjectsName").ToString
                        ' No group name appears in this layout; the teacher's name takes lblCNo,
                        ' and for a plan row whose Tid has no tb_teacher match it is an empty
                        ' string.
                        item.lblCNo.Text = IIf(config.ShowFullname, cms.dr("TFullname").ToString, cms.dr("TNickname").ToString)
                        item.lblRNo.Text = cms.dr("R1").ToString
                        item.UseTimeStudentColor()
                        item.ToEnabled = False
                    End If
                    If cms.dr("P2").ToString <> "" Then
                        Dim item As TimeItem = DirectCast(Me.Panel1.Controls(cms.dr("P2").ToString), TimeItem)
                        item.lblSNo.Text = cms.dr("SubId").ToString
                        item.lblSName.Text = cms.dr("SubjectsName").ToString
                        item.lblCNo.Text = IIf(config.ShowFullname, cms.dr("TFullname").ToString, cms.dr("TNickname").ToString)
                        item.lblRNo.Text = cms.dr("R2").ToString
                        item.UseTimeStudentColor()
                        item.ToEnabled = False
                    End If
                    If cms.dr("P3").ToString <> "" Then
                        Dim item As TimeItem = DirectCast(Me.Panel1.Controls(cms.dr("P3").ToString), TimeItem)
                        item.lblSNo.Text = cms.dr("SubId").ToString
                        item.lblSName.Text = cms.dr("SubjectsName").ToString
                        item.lblCNo.Text = IIf(config.ShowFullname, cms.dr("TFullname").ToString, cms.dr("TNickname").ToString)
                        item.lblRNo.Text = cms.dr("R3").ToString
                        item.UseTimeStudentColor()
                        item.ToEnabled = False
                    End If
                    If cms.dr("P4").ToString <> "" Then
                        Dim item As TimeItem = DirectCast(Me.Panel1.Controls(cms.dr("P4").ToString), TimeItem)
                        item.lblSNo.Text = cms.dr("SubId").ToString
                        item.lblSName.Text = cms.dr("SubjectsName").ToString
                        item.lblCNo.Text = IIf(config.ShowFullname, cms.dr("TFullname").ToString, cms.dr("TNickname").ToString)
                        item.lblRNo.Text = cms.dr("R4").ToString
                        item.UseTimeStudentColor()
                        item.ToEnabled = False
                    End If
                    If cms.dr("P5").ToString <> "" Then
                        Dim item As TimeItem = DirectCast(Me.Panel1.Controls(cms.dr("P5").ToString), TimeItem)
                        item.lblSNo.Text = cms.dr("SubId").ToString
                        item.lblSName.Text = cms.dr("SubjectsName").ToString
                        item.lblCNo.Text = IIf(config.ShowFullname, cms.dr("TFullname").ToString, cms.dr("TNickname").ToString)
                        item.lblRNo.Text = cms.dr("R5").ToString
                        item.UseTimeStudentColor()
                        item.ToEnabled = False
                    End If
                    If cms.dr("P6").ToString <> "" Then
                        Dim item As TimeItem = DirectCast(Me.Panel1.Controls(cms.dr("P6").ToString), TimeItem)
                        item.lblSNo.Text = cms.dr("SubId").ToString
                        item.lblSName.Text = cms.dr("SubjectsName").ToString
                        item.lblCNo.Text = IIf(config.ShowFullname, cms.dr("TFullname").ToString, cms.dr("TNickname").ToString)
                        ' R6 alone goes to lblRNo for the last slot, as R1 to R5 do for theirs.
                        item.lblRNo.Text = cms.dr("R6").ToString
                        item.UseTimeStudentColor()
                        item.ToEnabled = False
                    End If
                Catch ex As Exception

                End Try


            End While
        Else

        End If
        ' closedb runs after the loop, as in the other three methods.
        cms.closedb()
    End Sub
    ''' <summary>
    ''' Group layout that puts the group name in front of the R column. lblCNo gets the teacher's
    ''' name and lblRNo gets Gname, a slash and the R column, so Gname A and R1 12 give A/12. Like
    ''' loadTeacherTabelDataBlock, it selects neither STogether nor TTogether.
    ''' </summary>
    Public Sub loadStudentTabelDataBlock(ByVal Gid As String)
        Dim cms As New ClsCommand, sqlQuery As String

        sqlQuery = "  SELECT tb_planner.AutoId, tb_planner.onTerm, tb_planner.SubId, tb_planner.GId, tb_planner.Tid, tb_planner.CreditValue, "
        sqlQuery &= " tb_planner.PeriodPerWeek, tb_planner.TPeriod, tb_planner.PPeriod, tb_subject.SubjectsName, tb_subject.SubTitel,"
        sqlQuery &= "  tb_group.Gname, tb_teacher.TFullname, tb_teacher.TNickname, tb_planner.P1, tb_planner.P2, tb_planner.P3, tb_planner.P4,"
        sqlQuery &= "  tb_planner.P5, tb_planner.P6, tb_planner.Status, tb_planner.R1, tb_planner.R2, tb_planner.R3, tb_planner.R4, tb_planner.R5, tb_planner.R6"
        sqlQuery &= " FROM ((tb_planner LEFT JOIN tb_group ON tb_planner.GId = tb_group.GId) LEFT JOIN tb_subject ON tb_planner.SubId = tb_subject.SubId) LEFT JOIN tb_teacher ON tb_planner.Tid = tb_teacher.Tid"
        sqlQuery &= "  where  tb_planner.onTerm='" & config.SetOnterm & "'"
        ' Same group filter and quote doubling as loadStudentTabelData, so both layouts show the
        ' same rows for the same Gid.
        sqlQuery &= "  and  tb_planner.Gid='" & Replace(Gid, "'", "''") & "'"
        cms.ReadData(sqlQuery)

        If cms.dr.HasRows Then
            While cms.dr.Read

                ' Any exception stops the current row at the failing slot; the next row is still
                ' read.
                Try
                    If cms.dr("P1").ToString <> "" Then
                        Dim item As TimeItem = DirectCast(Me.Panel1.Controls(cms.dr("P1").ToString), TimeItem)
                        item.lblSNo.Text = cms.dr("SubId").ToString
                        item.lblSName.Text = cms.dr("SubjectsName").ToString
                        item.lblCNo.Text = IIf(config.ShowFullname, cms.dr("TFullname").ToString, cms.dr("TNickname").ToString)
                        ' Gname comes from the LEFT JOIN, so a GId with no tb_group match gives
                        ' /12 for R1 12.
                        item.lblRNo.Text = cms.dr("Gname").ToString & "/" & cms.dr("R1").ToString
                        item.UseTimeStudentColor()
                        item.ToEnabled = False
                    End If
                    If cms.dr("P2").ToString <> "" Then
                        Dim item As TimeItem = DirectCast(Me.Panel1.Controls(cms.dr("P2").ToString), TimeItem)
                        item.lblSNo.Text = cms.dr("SubId").ToString
                        item.lblSName.Text = cms.dr("SubjectsName").ToString
                        item.lblCNo.Text = IIf(config.ShowFullname, cms.dr("TFullname").ToString, cms.dr("TNickname").ToString)
                        item.lblRNo.Text = cms.dr("Gname").ToString & "/" & cms.dr("R2").ToString
                        item.UseTimeStudentColor()
                        item.ToEnabled = False
                    End If
                    If cms.dr("P3").ToString <> "" Then
                        Dim item As TimeItem = DirectCast(Me.Panel1.Controls(cms.dr("P3").ToString), TimeItem)
                        item.lblSNo.Text = cms.dr("SubId").ToString
                        item.lblSName.Text = cms.dr("SubjectsName").ToString
                        item.lblCNo.Text = IIf(config.ShowFullname, cms.dr("TFullname").ToString, cms.dr("TNickname").ToString)
                        item.lblRNo.Text = cms.dr("Gname").ToString & "/" & cms.dr("R3").ToString
                        item.UseTimeStudentColor()
                        item.ToEnabled = False
                    End If
                    If cms.dr("P4").ToString <> "" Then
                        Dim item As TimeItem = DirectCast(Me.Panel1.Controls(cms.dr("P4").ToString), TimeItem)
                        item.lblSNo.Text = cms.dr("SubId").ToString
                        item.lblSName.Text = cms.dr("SubjectsName").ToString
                        item.lblCNo.Text = IIf(config.ShowFullname, cms.dr("TFullname").ToString, cms.dr("TNickname").ToString)
                        item.lblRNo.Text = cms.dr("Gname").ToString & "/" & cms.dr("R4").ToString
                        item.UseTimeStudentColor()
                        item.ToEnabled = False
                    End If
                    If cms.dr("P5").ToString <> "" Then
                        Dim item As TimeItem = DirectCast(Me.Panel1.Controls(cms.dr("P5").ToString), TimeItem)
                        item.lblSNo.Text = cms.dr("SubId").ToString
                        item.lblSName.Text = cms.dr("SubjectsName").ToString
                        item.lblCNo.Text = IIf(config.ShowFullname, cms.dr("TFullname").ToString, cms.dr("TNickname").ToString)
                        item.lblRNo.Text = cms.dr("Gname").ToString & "/" & cms.dr("R5").ToString
                        item.UseTimeStudentColor()
                        item.ToEnabled = False
                    End If
                    ' P6 is the last slot checked, with R6 as its text.
                    If cms.dr("P6").ToString <> "" Then
                        Dim item As TimeItem = DirectCast(Me.Panel1.Controls(cms.dr("P6").ToString), TimeItem)
                        item.lblSNo.Text = cms.dr("SubId").ToString
                        item.lblSName.Text = cms.dr("SubjectsName").ToString
                        item.lblCNo.Text = IIf(config.ShowFullname, cms.dr("TFullname").ToString, cms.dr("TNickname").ToString)
                        item.lblRNo.Text = cms.dr("Gname").ToString & "/" & cms.dr("R6").ToString
                        item.UseTimeStudentColor()
                        item.ToEnabled = False
                    End If

                Catch ex As Exception

                End Try


            End While
        Else

        End If
        ' closedb is reached after every row is read, as in the other three methods.
        cms.closedb()
    End Sub
End Class
