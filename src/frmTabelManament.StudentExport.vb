' Builds an Excel workbook of class timetables from what the form currently shows. A template file
' is copied to the user's Documents folder and opened through Excel interop. One worksheet is made
' for each pink-highlighted row of ListView3. For each such row the form's loader routines run
' first. Then the TimeItem controls in Panel1, named by a day letter A–F plus a period number, and
' the subject rows of ListView4 are written into the new sheet. Adjacent periods with the same
' subject code are merged before any values are written.
Imports Microsoft.Office
Imports Microsoft.Office.Interop
Imports System.IO
Partial Public Class frmTabelManament
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Takes no arguments. Its inputs are ListView3's highlighted rows, the Panel1 grid, ListView4
    ''' and the config values, and its output is the workbook saved at TargetFile.
    ''' </summary>
    Sub DupTableStudent()
        Dim SourceFile As String = Application.StartupPath & "\ORGStudent.Tem"
        Dim TargetFile As String = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\ORGStudent.xlsx"
        ' Passing True overwrites any existing ORGStudent.xlsx, so each run starts from the
        ' template rather than adding sheets to the last export.
        System.IO.File.Copy(SourceFile, TargetFile, True)
        ' Starts a new Excel instance, which only the Quit call in the Finally block ends.
        Dim objApp As Excel.Application = New Excel.ApplicationClass
        Dim book As Excel.Workbook = objApp.Workbooks.Open(TargetFile)
        Dim sheet As Excel.Worksheet
        Dim acValue1, acValue2 As String
        Dim depName As String
        Dim iRow As Integer
        ' The workbook is saved only when every sheet was filled; Excel is quit either way.
        Try
            For a = 0 To ListView3.Items.Count - 1
                ' Pink back colour marks the rows chosen for export. Rows of any other colour get
                ' no sheet.
                If ListView3.Items(a).BackColor = Color.Pink Then
                    lblStatus.Text = ListView3.Items(a).SubItems(2).Text
                    ' SubItems(1) is the key passed to LoadPlaner and loadStudentTabelData. This
                    ' call sequence runs before Panel1 and ListView4 are read below, so the sheet
                    ' reflects whatever these calls leave in those controls.
                    LoadPlaner(2, ListView3.Items(a).SubItems(1).Text)
                    SetClareTable()
                    loadStudentTabelData(ListView3.Items(a).SubItems(1).Text)
                    CCSubjectSetting()
                    LockAction(False)
                    book.Worksheets("ตารางนักเรียน").Select()
                    ' Copying with After inserts the duplicate directly behind the template sheet.
                    ' When the template is the first sheet, the copy becomes Worksheets(2), which
                    ' the next line renames, and the template stays unchanged for the next row.
                    book.Worksheets("ตารางนักเรียน").Copy(After:=book.Worksheets("ตารางนักเรียน"))
                    ' Excel rejects a sheet name that is already in use or invalid. Two pink rows
                    ' with the same SubItems(2) text therefore raise an error, and the Catch then
                    ' closes the workbook without saving.
                    book.Worksheets(2).Name = ListView3.Items(a).SubItems(2).Text
                    sheet = book.Worksheets(ListView3.Items(a).SubItems(2).Text)
                    depName = ListView3.Items(a).SubItems(3).Text

                    ' Each day takes four sheet rows, one per TimeItem label. The day blocks for
                    ' letters A to F therefore start at rows 6, 10, 14, 18, 22 and 26.
                    iRow = 6
                    For s = 7 To 14
                        ' Column s pairs period s-6 with the next period s-5. The loop compares
                        ' periods 1–8 with periods 2–9, so column 7 is period 1.
                        acValue1 = "A" & s - 6 & ""
                        acValue2 = "A" & s - 5 & ""
                        ' Each lookup casts the control found by name to TimeItem. Controls A1 to
                        ' F9 must therefore all exist in Panel1 as TimeItems.
                        Dim t1 As TimeItem = Me.Panel1.Controls(acValue1)
                        Dim t2 As TimeItem = Me.Panel1.Controls(acValue2)
                        ' Merges only when both periods carry the same non-empty subject code.
                        ' Example: if A3 and A4 show the same code, s is 9, so columns 9 and 10
                        ' are merged in each of rows 6 to 9.
                        If (t1.lblSNo.Text = t2.lblSNo.Text And t1.lblSNo.Text <> "") Then
                            ' All four rows of the day block are merged across the pair, so the
                            ' subject reads as one block spanning both periods.
                            sheet.Range(sheet.Cells(iRow, s), sheet.Cells(iRow, s + 1)).Merge()
                            sheet.Range(sheet.Cells(iRow + 1, s), sheet.Cells(iRow + 1, s + 1)).Merge()
                            sheet.Range(sheet.Cells(iRow + 2, s), sheet.Cells(iRow + 2, s + 1)).Merge()
                            sheet.Range(sheet.Cells(iRow + 3, s), sheet.Cells(iRow + 3, s + 1)).Merge()

                        End If

                    Next
                    'Day 2
                    iRow = 10

                    For s = 7 To 14
                        acValue1 = "B" & s - 6 & ""
                        acValue2 = "B" & s - 5 & ""
                        Dim t1 As TimeItem = Me.Panel1.Controls(acValue1)
                        Dim t2 As TimeItem = Me.Panel1.Controls(acValue2)
                        If (t1.lblSNo.Text = t2.lblSNo.Text And t1.lblSNo.Text <> "") Then
                            sheet.Range(sheet.Cells(iRow, s), sheet.Cells(iRow, s + 1)).Merge()
                            sheet.Range(sheet.Cells(iRow + 1, s), sheet.Cells(iRow + 1, s + 1)).Merge()
                            sheet.Range(sheet.Cells(iRow + 2, s), sheet.Cells(iRow + 2, s + 1)).Merge()
                            sheet.Range(sheet.Cells(iRow + 3, s), sheet.Cells(iRow + 3, s + 1)).Merge()


                        End If

                    Next
                    'Day 3
                    iRow = 14

                    For s = 7 To 14
                        acValue1 = "C" & s - 6 & ""
                        acValue2 = "C" & s - 5 & ""
                        Dim t1 As TimeItem = Me.Panel1.Controls(acValue1)
                        Dim t2 As TimeItem = Me.Panel1.Controls(acValue2)
                        If (t1.lblSNo.Text = t2.lblSNo.Text And t1.lblSNo.Text <> "") Then
                            sheet.Range(sheet.Cells(iRow, s), sheet.Cells(iRow, s + 1)).Merge()
                            sheet.Range(sheet.Cells(iRow + 1, s), sheet.Cells(iRow + 1, s + 1)).Merge()
                            sheet.Range(sheet.Cells(iRow + 2, s), sheet.Cells(iRow + 2, s + 1)).Merge()
                            sheet.Range(sheet.Cells(iRow + 3, s), sheet.Cells(iRow + 3, s + 1)).Merge()


                        End If

                    Next
                    'Day 4
                    iRow = 18

                    For s = 7 To 14
                        acValue1 = "D" & s - 6 & ""
                        acValue2 = "D" & s - 5 & ""
                        Dim t1 As TimeItem = Me.Panel1.Controls(acValue1)
                        Dim t2 As TimeItem = Me.Panel1.Controls(acValue2)
                        If (t1.lblSNo.Text = t2.lblSNo.Text And t1.lblSNo.Text <> "") Then
                            sheet.Range(sheet.Cells(iRow, s), sheet.Cells(iRow, s + 1)).Merge()
                            sheet.Range(sheet.Cells(iRow + 1, s), sheet.Cells(iRow + 1, s + 1)).Merge()
                            sheet.Range(sheet.Cells(iRow + 2, s), sheet.Cells(iRow + 2, s + 1)).Merge()
                            sheet.Range(sheet.Cells(iRow + 3, s), sheet.Cells(iRow + 3, s + 1)).Merge()


                        End If

                    Next
                    'Day 5
                    iRow = 22

                    For s = 7 To 14
                        acValue1 = "E" & s - 6 & ""
                        acValue2 = "E" & s - 5 & ""
                        Dim t1 As TimeItem = Me.Panel1.Controls(acValue1)
                        Dim t2 As TimeItem = Me.Panel1.Controls(acValue2)
                        If (t1.lblSNo.Text = t2.lblSNo.Text And t1.lblSNo.Text <> "") Then
                            sheet.Range(sheet.Cells(iRow, s), sheet.Cells(iRow, s + 1)).Merge()
                            sheet.Range(sheet.Cells(iRow + 1, s), sheet.Cells(iRow + 1, s + 1)).Merge()
                            sheet.Range(sheet.Cells(iRow + 2, s), sheet.Cells(iRow + 2, s + 1)).Merge()
                            sheet.Range(sheet.Cells(iRow + 3, s), sheet.Cells(iRow + 3, s + 1)).Merge()


                        End If

                    Next
                    'Day 6
                    iRow = 26

                    For s = 7 To 14
                        acValue1 = "F" & s - 6 & ""
                        acValue2 = "F" & s - 5 & ""
                        Dim t1 As TimeItem = Me.Panel1.Controls(acValue1)
                        Dim t2 As TimeItem = Me.Panel1.Controls(acValue2)
                        If (t1.lblSNo.Text = t2.lblSNo.Text And t1.lblSNo.Text <> "") Then
                            sheet.Range(sheet.Cells(iRow, s), sheet.Cells(iRow, s + 1)).Merge()
                            sheet.Range(sheet.Cells(iRow + 1, s), sheet.Cells(iRow + 1, s + 1)).Merge()
                            sheet.Range(sheet.Cells(iRow + 2, s), sheet.Cells(iRow + 2, s + 1)).Merge()
                            sheet.Range(sheet.Cells(iRow + 3, s), sheet.Cells(iRow + 3, s + 1)).Merge()


                        End If
                    Next
                    Dim nametextno As TimeItem


                    iRow = 6
                    ' The value pass covers periods 1 to 9 at columns 7 to 15. This is one column
                    ' further than the merge pass, which pairs each column with its right
                    ' neighbour. It runs after all merging for the sheet is done.
                    For y As Integer = 7 To 15 'loop แต่ละคาบ
                        acValue1 = "A" & y - 6
                        nametextno = Me.Panel1.Controls(acValue1)
                        ' Empty periods are not written, so those template cells keep their
                        ' original content.
                        If (nametextno.lblSNo.Text <> "") Then

                            ' The four labels go one per row of the day block: lblSNo, lblSName,
                            ' lblCNo and lblRNo fill rows iRow to iRow+3 in column y.
                            sheet.Cells(iRow, y) = nametextno.lblSNo.Text
                            sheet.Cells(iRow + 1, y) = nametextno.lblSName.Text
                            sheet.Cells(iRow + 2, y) = nametextno.lblCNo.Text
                            sheet.Cells(iRow + 3, y) = nametextno.lblRNo.Text

                        End If

                    Next


                    iRow = 10
                    For y As Integer = 7 To 15 'loop แต่ละคาบ
                        acValue1 = "B" & y - 6
                        nametextno = Me.Panel1.Controls(acValue1)
                        If (nametextno.lblSNo.Text <> "") Then

                            sheet.Cells(iRow, y) = nametextno.lblSNo.Text
                            sheet.Cells(iRow + 1, y) = nametextno.lblSName.Text
                            sheet.Cells(iRow + 2, y) = nametextno.lblCNo.Text
                            sheet.Cells(iRow + 3, y) = nametextno.lblRNo.Text

                        End If

                    Next

                    iRow = 14
                    For y As Integer = 7 To 15 'loop แต่ละคาบ
                        acValue1 = "C" & y - 6
                        nametextno = Me.Panel1.Controls(acValue1)
                        If (nametextno.lblSNo.Text <> "") Then

                            sheet.Cells(iRow, y) = nametextno.lblSNo.Text
                            sheet.Cells(iRow + 1, y) = nametextno.lblSName.Text
                            sheet.Cells(iRow + 2, y) = nametextno.lblCNo.Text
                            sheet.Cells(iRow + 3, y) = nametextno.lblRNo.Text

                        End If

                    Next
                    iRow = 18
                    For y As Integer = 7 To 15 'loop แต่ละคาบ
                        acValue1 = "D" & y - 6
                        nametextno = Me.Panel1.Controls(acValue1)
                        If (nametextno.lblSNo.Text <> "") Then

                            sheet.Cells(iRow, y) = nametextno.lblSNo.Text
                            sheet.Cells(iRow + 1, y) = nametextno.lblSName.Text
                            sheet.Cells(iRow + 2, y) = nametextno.lblCNo.Text
                            sheet.Cells(iRow + 3, y) = nametextno.lblRNo.Text

                        End If

                    Next


                    iRow = 22
                    For y As Integer = 7 To 15 'loop แต่ละคาบ
                        acValue1 = "E" & y - 6
                        nametextno = Me.Panel1.Controls(acValue1)
                        If (nametextno.lblSNo.Text <> "") Then


                            sheet.Cells(iRow, y) = nametextno.lblSNo.Text
                            sheet.Cells(iRow + 1, y) = nametextno.lblSName.Text
                            sheet.Cells(iRow + 2, y) = nametextno.lblCNo.Text
                            sheet.Cells(iRow + 3, y) = nametextno.lblRNo.Text


                        End If

                    Next
                    iRow = 26
                    For y As Integer = 7 To 15 'loop แต่ละคาบ
                        acValue1 = "F" & y - 6
                        nametextno = Me.Panel1.Controls(acValue1)
                        If (nametextno.lblSNo.Text <> "") Then


                            sheet.Cells(iRow, y) = nametextno.lblSNo.Text
                            sheet.Cells(iRow + 1, y) = nametextno.lblSName.Text
                            sheet.Cells(iRow + 2, y) = nametextno.lblCNo.Text
                            sheet.Cells(iRow + 3, y) = nametextno.lblRNo.Text


                        End If

                    Next
                    ' Header cells are fixed positions in the template layout. They are column 2
                    ' of rows 3, 4, 5, 7 and 8.
                    sheet.Cells(3, 2) = "ตารางชั้นเรียน"
                    ' config.SetOnterm is joined directly to the caption text with no separator,
                    ' and the department name on the next line is joined the same way.
                    sheet.Cells(4, 2) = "ภาคเรียนที่" & config.SetOnterm

                    sheet.Cells(5, 2) = "แผนกวิชา" & depName
                    sheet.Cells(7, 2) = ListView3.Items(a).SubItems(2).Text
                    sheet.Cells(8, 2) = ListView3.Items(a).SubItems(4).Text
                    ' Row 33 holds names in parentheses: SubItems(6) of the class row in column 1,
                    ' and config.Sman1 to Sman3 in columns 3, 9 and 13.
                    sheet.Cells(33, 1) = "(" & ListView3.Items(a).SubItems(6).Text & ")"


                    sheet.Cells(33, 3) = "(" & config.Sman1 & ")"
                    sheet.Cells(33, 9) = "(" & config.Sman2 & ")"
                    sheet.Cells(33, 13) = "(" & config.Sman3 & ")"
                    sheet.Cells(34, 1) = "หัวหน้าแผนกวิชา" & ListView3.Items(a).SubItems(3).Text

                    ' subjectRow, tc and pc are reset for every sheet, so totals never carry over
                    ' from one class to the next.
                    Dim pc, subjectRow, tc As Integer
                    subjectRow = 12
                    pc = 0
                    tc = 0

                    ' Subject rows start at row 12 in columns 1 to 3, clear of the timetable grid
                    ' in columns 7 to 15. Rows 12 to 28 fit 17 subjects. An 18th subject lands on
                    ' row 29, whose column 3 the total then overwrites.
                    For n As Integer = 0 To ListView4.Items.Count - 1
                        sheet.Cells(subjectRow, 1) = ListView4.Items(n).SubItems(3).Text
                        sheet.Cells(subjectRow, 2) = ListView4.Items(n).SubItems(4).Text
                        ' Column 3 shows SubItems(5) and SubItems(6) joined by a slash. These are
                        ' the same two values summed into tc and pc below.
                        sheet.Cells(subjectRow, 3) = ListView4.Items(n).SubItems(5).Text & "/" & ListView4.Items(n).SubItems(6).Text
                        subjectRow = subjectRow + 1
                        ' Int turns the subitem text into a whole number. Text that is not numeric
                        ' throws, which ends the export through the Catch. Example: subjects 2/3
                        ' and 1/2 give tc 3 and pc 5.
                        tc = tc + Int(ListView4.Items(n).SubItems(5).Text)
                        pc = pc + Int(ListView4.Items(n).SubItems(6).Text)

                    Next
                    ' The totals are written as tc/pc, so the example above shows 3/5 in row 29,
                    ' column 3.
                    sheet.Cells(29, 3) = tc & "/" & pc

                End If
            Next
            ' Closing with True saves the workbook to TargetFile in Documents, after every pink
            ' row has been processed.
            book.Close(True)
        Catch
            ' On any failure the workbook closes without saving. Throw then passes the original
            ' exception to the caller once Finally has run.
            book.Close(False)
            Throw
        Finally
            ' Quit ends the Excel instance. releaseObject is then called on the application, the
            ' workbook and the last sheet referenced.
            objApp.Quit()
            releaseObject(objApp)
            releaseObject(book)
            releaseObject(sheet)
        End Try

    End Sub
End Class
