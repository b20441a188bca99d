' Builds an Excel workbook of room timetables from the rooms marked pink in ListView1, starting
' from a template file that ships beside the executable. For each marked room, the form first
' reloads its own timetable controls and its ListView4 subject list, and the Excel code then reads
' those controls back. That output is written into a new copy of the template sheet. Panel1 and
' ListView4 are the state shared between the form's loading methods and the export, so every room
' must be loaded before its sheet is written.
Imports Microsoft.Office.Interop

Partial Class frmTabelManament
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Works on one room at a time and reuses the form's display as the data source. It copies the
    ''' template sheet, merges grid cells where neighbouring periods hold the same subject number,
    ''' and writes period details, header lines, signature names and the subject list with its
    ''' totals.
    ''' </summary>
    Sub DupTableRoom()

        ' The template is opened as a workbook through its .xlsx copy, so its content must be a
        ' valid Excel workbook whatever its extension.
        Dim SourceFile As String = Application.StartupPath & "\ORGRoom.Tem"
        Dim TargetFile As String = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\ORGRoom.xlsx"

        ' Overwrite is True, so each run starts again from the template and earlier output is
        ' lost. The copy throws while ORGRoom.xlsx is held open by another process.
        System.IO.File.Copy(SourceFile, TargetFile, True)

        ' Starts a separate Excel instance owned by this method, which the Finally block quits.
        Dim objApp As New Excel.Application
        Dim objBook As Excel.Workbook
        Dim objSheet As Excel.Worksheet

        objBook = objApp.Workbooks.Open(TargetFile)
        Dim i As Integer = 0
        ' The workbook is saved only when every sheet was filled; Excel is quit either way.
        Try
            For i = 0 To ListView1.Items.Count - 1
                ' Only rows marked pink are exported; all other rows are skipped without touching
                ' the workbook.
                If ListView1.Items(i).BackColor = Color.Pink Then
                    lblStatus.Text = ListView1.Items(i).SubItems(1).Text
                    config.RoomNo = ListView1.Items(i).SubItems(1).Text
                    lblRoom.Text = config.RoomNo
                    ' These four calls reload Panel1 and ListView4 for this room before any cell
                    ' is written. Reordering them after the sheet code would export the previous
                    ' room's timetable.
                    SetClareTable()
                    loadRoomTabelData(ListView1.Items(i).SubItems(1).Text)
                    CCSubjectSetting()
                    LockAction(True)

                    objBook.Worksheets("ตารางพื้นที่").Select()
                    ' Copy with After places the duplicate directly behind the template sheet. The
                    ' rename on the next line relies on the template being the first sheet, so
                    ' that the copy is at index 2.
                    objBook.Worksheets("ตารางพื้นที่").Copy(After:=objBook.Worksheets("ตารางพื้นที่"))
                    ' Excel rejects a sheet name already used in the workbook, so two pink rows
                    ' with the same room number make this line throw. That failure leads to the
                    ' Catch path.
                    objBook.Worksheets(2).Name = ListView1.Items(i).SubItems(1).Text

                    ' The sheet is looked up again by its new name rather than by index.
                    objSheet = objBook.Worksheets(ListView1.Items(i).SubItems(1).Text)


                    Dim depName As String = ListView1.Items(i).SubItems(3).Text

                    ' The grid is six bands of four rows, one band per letter A to F, starting at
                    ' rows 6, 10, 14, 18, 22 and 26. Columns 7 to 15 hold slots 1 to 9, where the
                    ' slot number is iCol - 6.
                    Dim iRow As Integer = 6
                    Dim iCol As Integer = 7
                    Dim sSymbol1 As String = ""
                    Dim sSymbol2 As String = ""

                    Dim tm1 As TimeItem
                    Dim tm2 As TimeItem

                    ' Compares slot n with slot n+1 for n = 1 to 8, so the last pair checked is
                    ' slot 8 against slot 9. For example, if A3 and A4 show the same subject
                    ' number, iCol is 9 and columns 9 and 10 are merged in each of rows 6 to 9.
                    ' Empty slots never merge.
                    For iCol = 7 To 14
                        sSymbol1 = "A" & iCol - 6
                        sSymbol2 = "A" & iCol - 5

                        ' Panel1 must hold a TimeItem control named by each letter A to F followed
                        ' by each digit 1 to 9. A missing name leaves tm1 or tm2 as Nothing, and
                        ' reading lblSNo then throws.
                        tm1 = Panel1.Controls(sSymbol1)
                        tm2 = Panel1.Controls(sSymbol2)

                        If tm1.lblSNo.Text = tm2.lblSNo.Text And tm1.lblSNo.Text <> "" Then
                            objSheet.Range(objSheet.Cells(iRow, iCol), objSheet.Cells(iRow, iCol + 1)).Merge()
                            objSheet.Range(objSheet.Cells(iRow + 1, iCol), objSheet.Cells(iRow + 1, iCol + 1)).Merge()
                            objSheet.Range(objSheet.Cells(iRow + 2, iCol), objSheet.Cells(iRow + 2, iCol + 1)).Merge()
                            objSheet.Range(objSheet.Cells(iRow + 3, iCol), objSheet.Cells(iRow + 3, iCol + 1)).Merge()
                        End If
                    Next

                    ' This band and the four after it repeat the A band logic with the band letter
                    ' and starting row changed.
                    iRow = 10
                    For iCol = 7 To 14
                        sSymbol1 = "B" & iCol - 6
                        sSymbol2 = "B" & iCol - 5

                        tm1 = Panel1.Controls(sSymbol1)
                        tm2 = Panel1.Controls(sSymbol2)

                        If tm1.lblSNo.Text = tm2.lblSNo.Text And tm1.lblSNo.Text <> "" Then
                            objSheet.Range(objSheet.Cells(iRow, iCol), objSheet.Cells(iRow, iCol + 1)).Merge()
                            objSheet.Range(objSheet.Cells(iRow + 1, iCol), objSheet.Cells(iRow + 1, iCol + 1)).Merge()
                            objSheet.Range(objSheet.Cells(iRow + 2, iCol), objSheet.Cells(iRow + 2, iCol + 1)).Merge()
                            objSheet.Range(objSheet.Cells(iRow + 3, iCol), objSheet.Cells(iRow + 3, iCol + 1)).Merge()
                        End If
                    Next

                    iRow = 14
                    For iCol = 7 To 14
                        sSymbol1 = "C" & iCol - 6
                        sSymbol2 = "C" & iCol - 5

                        tm1 = Panel1.Controls(sSymbol1)
                        tm2 = Panel1.Controls(sSymbol2)

                        If tm1.lblSNo.Text = tm2.lblSNo.Text And tm1.lblSNo.Text <> "" Then
                            objSheet.Range(objSheet.Cells(iRow, iCol), objSheet.Cells(iRow, iCol + 1)).Merge()
                            objSheet.Range(objSheet.Cells(iRow + 1, iCol), objSheet.Cells(iRow + 1, iCol + 1)).Merge()
                            objSheet.Range(objSheet.Cells(iRow + 2, iCol), objSheet.Cells(iRow + 2, iCol + 1)).Merge()
                            objSheet.Range(objSheet.Cells(iRow + 3, iCol), objSheet.Cells(iRow + 3, iCol + 1)).Merge()
                        End If
                    Next

                    iRow = 18
                    For iCol = 7 To 14
                        sSymbol1 = "D" & iCol - 6
                        sSymbol2 = "D" & iCol - 5

                        tm1 = Panel1.Controls(sSymbol1)
                        tm2 = Panel1.Controls(sSymbol2)

                        If tm1.lblSNo.Text = tm2.lblSNo.Text And tm1.lblSNo.Text <> "" Then
                            objSheet.Range(objSheet.Cells(iRow, iCol), objSheet.Cells(iRow, iCol + 1)).Merge()
                            objSheet.Range(objSheet.Cells(iRow + 1, iCol), objSheet.Cells(iRow + 1, iCol + 1)).Merge()
                            objSheet.Range(objSheet.Cells(iRow + 2, iCol), objSheet.Cells(iRow + 2, iCol + 1)).Merge()
                            objSheet.Range(objSheet.Cells(iRow + 3, iCol), objSheet.Cells(iRow + 3, iCol + 1)).Merge()
                        End If
                    Next

                    iRow = 22
                    For iCol = 7 To 14
                        sSymbol1 = "E" & iCol - 6
                        sSymbol2 = "E" & iCol - 5

                        tm1 = Panel1.Controls(sSymbol1)
                        tm2 = Panel1.Controls(sSymbol2)

                        If tm1.lblSNo.Text = tm2.lblSNo.Text And tm1.lblSNo.Text <> "" Then
                            objSheet.Range(objSheet.Cells(iRow, iCol), objSheet.Cells(iRow, iCol + 1)).Merge()
                            objSheet.Range(objSheet.Cells(iRow + 1, iCol), objSheet.Cells(iRow + 1, iCol + 1)).Merge()
                            objSheet.Range(objSheet.Cells(iRow + 2, iCol), objSheet.Cells(iRow + 2, iCol + 1)).Merge()
                            objSheet.Range(objSheet.Cells(iRow + 3, iCol), objSheet.Cells(iRow + 3, iCol + 1)).Merge()
                        End If
                    Next

                    iRow = 26
                    For iCol = 7 To 14
                        sSymbol1 = "F" & iCol - 6
                        sSymbol2 = "F" & iCol - 5

                        tm1 = Panel1.Controls(sSymbol1)
                        tm2 = Panel1.Controls(sSymbol2)

                        If tm1.lblSNo.Text = tm2.lblSNo.Text And tm1.lblSNo.Text <> "" Then
                            objSheet.Range(objSheet.Cells(iRow, iCol), objSheet.Cells(iRow, iCol + 1)).Merge()
                            objSheet.Range(objSheet.Cells(iRow + 1, iCol), objSheet.Cells(iRow + 1, iCol + 1)).Merge()
                            objSheet.Range(objSheet.Cells(iRow + 2, iCol), objSheet.Cells(iRow + 2, iCol + 1)).Merge()
                            objSheet.Range(objSheet.Cells(iRow + 3, iCol), objSheet.Cells(iRow + 3, iCol + 1)).Merge()
                        End If
                    Next

                    ' Values are written only after all merging is done, so the cells are still
                    ' empty when merged and Excel has nothing to discard. Each slot fills four
                    ' rows: subject number, subject name, then lblCNo and lblRNo. A slot with an
                    ' empty subject number keeps the template's content.
                    iRow = 6
                    For iCol = 7 To 15
                        sSymbol1 = "A" & iCol - 6
                        tm1 = Panel1.Controls(sSymbol1)
                        If tm1.lblSNo.Text <> "" Then
                            objSheet.Cells(iRow, iCol) = tm1.lblSNo.Text

                            objSheet.Cells(iRow + 1, iCol) = tm1.lblSName.Text

                            objSheet.Cells(iRow + 2, iCol) = tm1.lblCNo.Text
                            objSheet.Cells(iRow + 3, iCol) = tm1.lblRNo.Text
                        End If
                    Next
                    ' The remaining five bands repeat this pattern, moving down four rows each
                    ' time.
                    iRow = 10
                    For iCol = 7 To 15
                        sSymbol1 = "B" & iCol - 6
                        tm1 = Panel1.Controls(sSymbol1)
                        If tm1.lblSNo.Text <> "" Then
                            objSheet.Cells(iRow, iCol) = tm1.lblSNo.Text

                            objSheet.Cells(iRow + 1, iCol) = tm1.lblSName.Text

                            objSheet.Cells(iRow + 2, iCol) = tm1.lblCNo.Text
                            objSheet.Cells(iRow + 3, iCol) = tm1.lblRNo.Text
                        End If
                    Next
                    iRow = 14
                    For iCol = 7 To 15
                        sSymbol1 = "C" & iCol - 6
                        tm1 = Panel1.Controls(sSymbol1)
                        If tm1.lblSNo.Text <> "" Then
                            objSheet.Cells(iRow, iCol) = tm1.lblSNo.Text

                            objSheet.Cells(iRow + 1, iCol) = tm1.lblSName.Text

                            objSheet.Cells(iRow + 2, iCol) = tm1.lblCNo.Text
                            objSheet.Cells(iRow + 3, iCol) = tm1.lblRNo.Text
                        End If
                    Next
                    iRow = 18
                    For iCol = 7 To 15
                        sSymbol1 = "D" & iCol - 6
                        tm1 = Panel1.Controls(sSymbol1)
                        If tm1.lblSNo.Text <> "" Then
                            objSheet.Cells(iRow, iCol) = tm1.lblSNo.Text

                            objSheet.Cells(iRow + 1, iCol) = tm1.lblSName.Text

                            objSheet.Cells(iRow + 2, iCol) = tm1.lblCNo.Text
                            objSheet.Cells(iRow + 3, iCol) = tm1.lblRNo.Text
                        End If
                    Next
                    iRow = 22
                    For iCol = 7 To 15
                        sSymbol1 = "E" & iCol - 6
                        tm1 = Panel1.Controls(sSymbol1)
                        If tm1.lblSNo.Text <> "" Then
                            objSheet.Cells(iRow, iCol) = tm1.lblSNo.Text

                            objSheet.Cells(iRow + 1, iCol) = tm1.lblSName.Text

                            objSheet.Cells(iRow + 2, iCol) = tm1.lblCNo.Text
                            objSheet.Cells(iRow + 3, iCol) = tm1.lblRNo.Text
                        End If
                    Next
                    iRow = 26
                    For iCol = 7 To 15
                        sSymbol1 = "F" & iCol - 6
                        tm1 = Panel1.Controls(sSymbol1)
                        If tm1.lblSNo.Text <> "" Then
                            objSheet.Cells(iRow, iCol) = tm1.lblSNo.Text

                            objSheet.Cells(iRow + 1, iCol) = tm1.lblSName.Text

                            objSheet.Cells(iRow + 2, iCol) = tm1.lblCNo.Text
                            objSheet.Cells(iRow + 3, iCol) = tm1.lblRNo.Text
                        End If
                    Next


                    ' Header lines go in column B: rows 3 to 5 hold a title, the term from
                    ' config.SetOnterm and the department. Rows 7 and 8 hold subitems 1 and 2 of
                    ' the room's ListView1 row.
                    objSheet.Cells(3, 2) = "ตารางพื้นที่"
                    objSheet.Cells(4, 2) = "ภาคเรียนที่" & config.SetOnterm
                    objSheet.Cells(5, 2) = "แผนกวิชา" & depName
                    objSheet.Cells(7, 2) = ListView1.Items(i).SubItems(1).Text
                    objSheet.Cells(8, 2) = ListView1.Items(i).SubItems(2).Text


                    ' Row 33 holds four names in parentheses, in columns 1, 3, 9 and 13. The first
                    ' comes from the room row's subitem 3 and the others from config.Sman1 to
                    ' Sman3.
                    objSheet.Cells(33, 1) = "(" & ListView1.Items(i).SubItems(3).Text & ")"
                    objSheet.Cells(33, 3) = "(" & config.Sman1 & ")"
                    objSheet.Cells(33, 9) = "(" & config.Sman2 & ")"
                    objSheet.Cells(33, 13) = "(" & config.Sman3 & ")"

                    objSheet.Cells(34, 1) = "หัวหน้าแผนกวิชา" & ListView1.Items(i).SubItems(3).Text

                    ' The subject list runs down columns 1 to 3 from row 12, one row per ListView4
                    ' item. Column 3 shows subitems 5 and 6 joined with a slash.
                    Dim subjectRow As Integer = 12

                    Dim iSumCC As Integer = 0
                    Dim iSumS As Integer = 0

                    Dim icc As Integer = 0

                    For icc = 0 To ListView4.Items.Count - 1
                        objSheet.Cells(subjectRow, 1) = ListView4.Items(icc).SubItems(3).Text
                        objSheet.Cells(subjectRow, 2) = ListView4.Items(icc).SubItems(4).Text
                        objSheet.Cells(subjectRow, 3) = ListView4.Items(icc).SubItems(5).Text & "/" & ListView4.Items(icc).SubItems(6).Text


                        subjectRow = subjectRow + 1

                        ' Int converts the subitem text to a number and drops any fraction, so
                        ' non-numeric text throws here. For example, items showing 2/3 and 3/4
                        ' give iSumS 5 and iSumCC 7, written as "5/7" in row 29, column 3.
                        iSumS = iSumS + Int(ListView4.Items(icc).SubItems(5).Text)
                        iSumCC = iSumCC + Int(ListView4.Items(icc).SubItems(6).Text)
                    Next
                    objSheet.Cells(29, 3) = iSumS & "/" & iSumCC

                End If

            Next

            ' Passing True saves the changes to the copied file in My Documents before closing.
            objBook.Close(True)
        Catch
            ' Closes without saving so a partly written workbook is not stored. Throw then passes
            ' the original exception on to the caller.
            objBook.Close(False)
            Throw
        Finally
            objApp.Quit()

            ' objSheet refers to the last sheet the loop selected, or to nothing if no row was
            ' pink.
            releaseObject(objApp)
            releaseObject(objBook)
            releaseObject(objSheet)
        End Try

    End Sub

End Class
