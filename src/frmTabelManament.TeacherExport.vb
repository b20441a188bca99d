' Exports the timetable of every pink-highlighted teacher in ListView2 to an Excel workbook built
' from a template file. DupTable copies the template into My Documents and opens it through Excel
' interop. For each marked teacher it calls the form's loading routines, so that Panel1's TimeItem
' grid and ListView4 hold that teacher's data. It then clones the template sheet and merges cells
' for back-to-back periods of the same subject and class. Next it writes each slot and the header,
' signature and subject-list cells. Panel1 and ListView4 are reused for every teacher, so the load
' calls must run before each sheet is filled.
Imports System.IO
Imports Microsoft.Office.Interop
Imports System.Globalization.CultureInfo
Imports System.Drawing.SystemColors


Partial Public Class frmTabelManament
    Inherits System.Windows.Forms.Form

    Sub DupTable()
        Dim SourceFile As String
        Dim TargetFile As String
        ' The template sits beside the executable. Copying with overwrite True replaces any
        ' earlier export, so the workbook opened below starts with only the template's sheets.
        SourceFile = Application.StartupPath & "\ORGTeacher.Tem"
        TargetFile = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\ORGTeacher.xlsx"
        System.IO.File.Copy(SourceFile, TargetFile, True)

        ' A new Excel instance is started here. The Finally block quits it and releases the COM
        ' references, so repeated exports do not leave Excel processes running.
        Dim ObjApp As New Excel.Application
        Dim ObjReport As Excel.Workbook
        Dim WKS As Excel.Worksheet

        ObjReport = ObjApp.Workbooks.Open(TargetFile,
                        Type.Missing, Type.Missing, Type.Missing,
                        Type.Missing, Type.Missing, Type.Missing,
                        Type.Missing, Type.Missing, Type.Missing,
                        Type.Missing, Type.Missing, Type.Missing, Type.Missing)

        ' The workbook is saved only when every sheet was filled; Excel is quit either way.
        Try
            For i = 0 To ListView2.Items.Count - 1
                ' Pink back colour is the only selection test, and items of any other colour are
                ' skipped. If no item is pink, the workbook is saved with just the template sheet.
                If ListView2.Items(i).BackColor = Color.Pink Then
                    ' SubItems(2) serves as the status text, the sheet name and header cell B7.
                    lblStatus.Text = ListView2.Items(i).SubItems(2).Text
                    ' These calls run in this order for every teacher. Together with the code in
                    ' SubItems(1), they set up Panel1's slots and ListView4, and the merge and
                    ' fill loops below read whatever state they leave.
                    LoadPlaner(1, ListView2.Items(i).SubItems(1).Text)
                    SetClareTable()
                    loadTeacherTabelData(ListView2.Items(i).SubItems(1).Text)

                    CCSubjectSetting()
                    LockAction(False)

                    ObjReport.Worksheets("ตารางครู").Select()
                    ' Each copy is inserted directly after the template, so later teachers push
                    ' earlier sheets to the right and the finished sheets end up in reverse list
                    ' order. Worksheets(2) is the new copy only while the template is the
                    ' workbook's first sheet.
                    ObjReport.Worksheets("ตารางครู").Copy(After:=ObjReport.Worksheets("ตารางครู"))
                    ' Excel rejects a sheet name that repeats an existing one or breaks its naming
                    ' rules. Two teachers with the same SubItems(2) text therefore raise an error,
                    ' which the Catch turns into a close without saving.
                    ObjReport.Worksheets(2).Name = ListView2.Items(i).SubItems(2).Text
                    WKS = ObjReport.Worksheets(ListView2.Items(i).SubItems(2).Text)

                    Dim SS As TimeItem
                    Dim TT As TimeItem

                    Dim MDep As String
                    Dim KeyS As String, KeyE As String
                    Dim MPlace As Integer

                    MDep = ListView2.Items(i).SubItems(4).Text

                    ' Days A to F each own a four-row block, starting at rows 6, 10, 14, 18, 22
                    ' and 26. Column X holds period X-6, so column 7 (G) is period 1.
                    MPlace = 6
                    For X = 7 To 14
                        KeyS = "A" & CStr(X - 6)
                        KeyE = "A" & CStr(X - 5)
                        ' Panel1.Controls returns Nothing for an unknown key. Controls A1 to A9
                        ' through F1 to F9 must therefore all exist, or reading lblSNo throws.
                        SS = CType(Panel1.Controls(KeyS), TimeItem)
                        TT = CType(Panel1.Controls(KeyE), TimeItem)

                        ' Adjacent periods merge when their subject and class labels both match
                        ' and are non-empty. Example: X = 7 compares A1 with A2; if both match,
                        ' G6:H6, G7:H7, G8:H8 and G9:H9 are merged.
                        If SS.lblSNo.Text = TT.lblSNo.Text And SS.lblSNo.Text <> "" And SS.lblCNo.Text = TT.lblCNo.Text And SS.lblCNo.Text <> "" Then
                            ' The four merged rows are the ones the fill loops later give the
                            ' lblSNo, lblSName, lblCNo and lblRNo values.
                            WKS.Range(WKS.Cells(MPlace, X), WKS.Cells(MPlace, X + 1)).Merge()
                            WKS.Range(WKS.Cells(MPlace + 1, X), WKS.Cells(MPlace + 1, X + 1)).Merge()
                            WKS.Range(WKS.Cells(MPlace + 2, X), WKS.Cells(MPlace + 2, X + 1)).Merge()
                            WKS.Range(WKS.Cells(MPlace + 3, X), WKS.Cells(MPlace + 3, X + 1)).Merge()
                        End If
                    Next

                    MPlace = 10
                    For X = 7 To 14
                        KeyS = "B" & CStr(X - 6)
                        KeyE = "B" & CStr(X - 5)
                        SS = CType(Panel1.Controls(KeyS), TimeItem)
                        TT = CType(Panel1.Controls(KeyE), TimeItem)

                        If SS.lblSNo.Text = TT.lblSNo.Text And SS.lblSNo.Text <> "" And SS.lblCNo.Text = TT.lblCNo.Text And SS.lblCNo.Text <> "" Then
                            WKS.Range(WKS.Cells(MPlace, X), WKS.Cells(MPlace, X + 1)).Merge()
                            WKS.Range(WKS.Cells(MPlace + 1, X), WKS.Cells(MPlace + 1, X + 1)).Merge()
                            WKS.Range(WKS.Cells(MPlace + 2, X), WKS.Cells(MPlace + 2, X + 1)).Merge()
                            WKS.Range(WKS.Cells(MPlace + 3, X), WKS.Cells(MPlace + 3, X + 1)).Merge()
                        End If
                    Next

                    MPlace = 14
                    For X = 7 To 14
                        KeyS = "C" & CStr(X - 6)
                        KeyE = "C" & CStr(X - 5)
                        SS = CType(Panel1.Controls(KeyS), TimeItem)
                        TT = CType(Panel1.Controls(KeyE), TimeItem)

                        If SS.lblSNo.Text = TT.lblSNo.Text And SS.lblSNo.Text <> "" And SS.lblCNo.Text = TT.lblCNo.Text And SS.lblCNo.Text <> "" Then
                            WKS.Range(WKS.Cells(MPlace, X), WKS.Cells(MPlace, X + 1)).Merge()
                            WKS.Range(WKS.Cells(MPlace + 1, X), WKS.Cells(MPlace + 1, X + 1)).Merge()
                            WKS.Range(WKS.Cells(MPlace + 2, X), WKS.Cells(MPlace + 2, X + 1)).Merge()
                            WKS.Range(WKS.Cells(MPlace + 3, X), WKS.Cells(MPlace + 3, X + 1)).Merge()
                        End If
                    Next

                    MPlace = 18
                    For X = 7 To 14
                        KeyS = "D" & CStr(X - 6)
                        KeyE = "D" & CStr(X - 5)
                        SS = CType(Panel1.Controls(KeyS), TimeItem)
                        TT = CType(Panel1.Controls(KeyE), TimeItem)

                        If SS.lblSNo.Text = TT.lblSNo.Text And SS.lblSNo.Text <> "" And SS.lblCNo.Text = TT.lblCNo.Text And SS.lblCNo.Text <> "" Then
                            WKS.Range(WKS.Cells(MPlace, X), WKS.Cells(MPlace, X + 1)).Merge()
                            WKS.Range(WKS.Cells(MPlace + 1, X), WKS.Cells(MPlace + 1, X + 1)).Merge()
                            WKS.Range(WKS.Cells(MPlace + 2, X), WKS.Cells(MPlace + 2, X + 1)).Merge()
                            WKS.Range(WKS.Cells(MPlace + 3, X), WKS.Cells(MPlace + 3, X + 1)).Merge()
                        End If
                    Next

                    MPlace = 22
                    For X = 7 To 14
                        KeyS = "E" & CStr(X - 6)
                        KeyE = "E" & CStr(X - 5)
                        SS = CType(Panel1.Controls(KeyS), TimeItem)
                        TT = CType(Panel1.Controls(KeyE), TimeItem)

                        If SS.lblSNo.Text = TT.lblSNo.Text And SS.lblSNo.Text <> "" And SS.lblCNo.Text = TT.lblCNo.Text And SS.lblCNo.Text <> "" Then
                            WKS.Range(WKS.Cells(MPlace, X), WKS.Cells(MPlace, X + 1)).Merge()
                            WKS.Range(WKS.Cells(MPlace + 1, X), WKS.Cells(MPlace + 1, X + 1)).Merge()
                            WKS.Range(WKS.Cells(MPlace + 2, X), WKS.Cells(MPlace + 2, X + 1)).Merge()
                            WKS.Range(WKS.Cells(MPlace + 3, X), WKS.Cells(MPlace + 3, X + 1)).Merge()
                        End If
                    Next


                    MPlace = 26
                    For X = 7 To 14
                        KeyS = "F" & CStr(X - 6)
                        KeyE = "F" & CStr(X - 5)
                        SS = CType(Panel1.Controls(KeyS), TimeItem)
                        TT = CType(Panel1.Controls(KeyE), TimeItem)

                        If SS.lblSNo.Text = TT.lblSNo.Text And SS.lblSNo.Text <> "" And SS.lblCNo.Text = TT.lblCNo.Text And SS.lblCNo.Text <> "" Then
                            WKS.Range(WKS.Cells(MPlace, X), WKS.Cells(MPlace, X + 1)).Merge()
                            WKS.Range(WKS.Cells(MPlace + 1, X), WKS.Cells(MPlace + 1, X + 1)).Merge()
                            WKS.Range(WKS.Cells(MPlace + 2, X), WKS.Cells(MPlace + 2, X + 1)).Merge()
                            WKS.Range(WKS.Cells(MPlace + 3, X), WKS.Cells(MPlace + 3, X + 1)).Merge()
                        End If
                    Next

                    ' Filling covers nine periods (columns 7 to 15, keys 1 to 9) and runs only
                    ' after all merges are done. A slot with an empty lblSNo is left as the
                    ' template has it.
                    MPlace = 6
                    For X = 7 To 15
                        KeyS = "A" & CStr(X - 6)
                        SS = CType(Panel1.Controls(KeyS), TimeItem)
                        If SS.lblSNo.Text <> "" Then
                            ' Offsets 0 to 3 from the day's block row receive lblSNo, lblSName,
                            ' lblCNo and lblRNo. Example: slot C4 goes to column J, rows 14 to 17.
                            WKS.Cells(MPlace, X) = SS.lblSNo.Text
                            WKS.Cells(MPlace + 1, X) = SS.lblSName.Text
                            WKS.Cells(MPlace + 2, X) = SS.lblCNo.Text
                            WKS.Cells(MPlace + 3, X) = SS.lblRNo.Text
                        End If
                    Next

                    MPlace = 10
                    For X = 7 To 15
                        KeyS = "B" & CStr(X - 6)
                        SS = CType(Panel1.Controls(KeyS), TimeItem)
                        If SS.lblSNo.Text <> "" Then
                            WKS.Cells(MPlace, X) = SS.lblSNo.Text
                            WKS.Cells(MPlace + 1, X) = SS.lblSName.Text
                            WKS.Cells(MPlace + 2, X) = SS.lblCNo.Text
                            WKS.Cells(MPlace + 3, X) = SS.lblRNo.Text
                        End If

                    Next

                    MPlace = 14
                    For X = 7 To 15
                        KeyS = "C" & CStr(X - 6)
                        SS = CType(Panel1.Controls(KeyS), TimeItem)
                        If SS.lblSNo.Text <> "" Then
                            WKS.Cells(MPlace, X) = SS.lblSNo.Text
                            WKS.Cells(MPlace + 1, X) = SS.lblSName.Text
                            WKS.Cells(MPlace + 2, X) = SS.lblCNo.Text
                            WKS.Cells(MPlace + 3, X) = SS.lblRNo.Text
                        End If
                    Next

                    MPlace = 18
                    For X = 7 To 15
                        KeyS = "D" & CStr(X - 6)
                        SS = CType(Panel1.Controls(KeyS), TimeItem)
                        If SS.lblSNo.Text <> "" Then
                            WKS.Cells(MPlace, X) = SS.lblSNo.Text
                            WKS.Cells(MPlace + 1, X) = SS.lblSName.Text
                            WKS.Cells(MPlace + 2, X) = SS.lblCNo.Text
                            WKS.Cells(MPlace + 3, X) = SS.lblRNo.Text
                        End If
                    Next


                    MPlace = 22
                    For X = 7 To 15
                        KeyS = "E" & CStr(X - 6)
                        SS = CType(Panel1.Controls(KeyS), TimeItem)
                        If SS.lblSNo.Text <> "" Then
                            WKS.Cells(MPlace, X) = SS.lblSNo.Text
                            WKS.Cells(MPlace + 1, X) = SS.lblSName.Text
                            WKS.Cells(MPlace + 2, X) = SS.lblCNo.Text
                            WKS.Cells(MPlace + 3, X) = SS.lblRNo.Text
                        End If
                    Next

                    MPlace = 26
                    For X = 7 To 15
                        KeyS = "F" & CStr(X - 6)
                        SS = CType(Panel1.Controls(KeyS), TimeItem)
                        If SS.lblSNo.Text <> "" Then
                            WKS.Cells(MPlace, X) = SS.lblSNo.Text
                            WKS.Cells(MPlace + 1, X) = SS.lblSName.Text
                            WKS.Cells(MPlace + 2, X) = SS.lblCNo.Text
                            WKS.Cells(MPlace + 3, X) = SS.lblRNo.Text
                        End If
                    Next

                    ' Header text goes to column B. Rows 3 to 5 hold a fixed title, fixed text
                    ' followed by SetOnterm, and fixed text followed by MDep (SubItems(4)). Rows 7
                    ' to 9 hold the teacher's SubItems 2, 7 and 6.
                    WKS.Cells(3, 2) = "ตารางสอนรายบุคคล"
                    WKS.Cells(4, 2) = "ภาคเรียนที่" & SetOnterm
                    WKS.Cells(5, 2) = "แผนกวิชา" & MDep


                    WKS.Cells(7, 2) = ListView2.Items(i).SubItems(2).Text
                    WKS.Cells(8, 2) = ListView2.Items(i).SubItems(7).Text
                    WKS.Cells(9, 2) = ListView2.Items(i).SubItems(6).Text

                    WKS.Cells(33, 1) = "(" & ListView2.Items(i).SubItems(5).Text & ")"
                    WKS.Cells(33, 3) = "(" & Sman1 & ")"
                    WKS.Cells(33, 9) = "(" & Sman2 & ")"
                    WKS.Cells(33, 13) = "(" & Sman3 & ")"
                    Dim CHRCount As Integer
                    Dim DHRCount As Integer

                    ' ListView4 rows are split by the first character of the code in SubItems(3).
                    ' Codes starting with 3 are listed from row 21 with their total in C28; all
                    ' others are listed from row 12 with their total in C18. The second list fills
                    ' rows 12 to 17 before reaching its total row, and the first fills rows 21 to
                    ' 27.
                    CHRCount = 21
                    DHRCount = 12

                    Dim RCount As Integer

                    Dim CountHR As Integer
                    Dim CountHRDF As Integer

                    CountHR = 0
                    CountHRDF = 0

                    For RCount = 0 To ListView4.Items.Count - 1
                        ' Mid on an empty code returns an empty string, which sends that row to
                        ' the list starting at row 12.
                        If Mid(ListView4.Items(RCount).SubItems(3).Text, 1, 1) = "3" Then
                            WKS.Cells(CHRCount, 1) = ListView4.Items(RCount).SubItems(3).Text
                            WKS.Cells(CHRCount, 2) = ListView4.Items(RCount).SubItems(4).Text
                            ' Column C shows SubItems(5) and SubItems(6) joined by a slash, so 2
                            ' and 3 give 2/3. Only SubItems(5) counts toward the total.
                            WKS.Cells(CHRCount, 3) = ListView4.Items(RCount).SubItems(5).Text & "/" & ListView4.Items(RCount).SubItems(6).Text
                            CHRCount = CHRCount + 1
                            ' Int converts the text to a number and drops the fraction, so 2.5
                            ' adds 2. Non-numeric text raises an error, which aborts the whole
                            ' export through the Catch.
                            CountHR = CountHR + Int(ListView4.Items(RCount).SubItems(5).Text)
                        Else
                            WKS.Cells(DHRCount, 1) = ListView4.Items(RCount).SubItems(3).Text
                            WKS.Cells(DHRCount, 2) = ListView4.Items(RCount).SubItems(4).Text
                            WKS.Cells(DHRCount, 3) = ListView4.Items(RCount).SubItems(5).Text & "/" & ListView4.Items(RCount).SubItems(6).Text
                            DHRCount = DHRCount + 1
                            CountHRDF = CountHRDF + Int(ListView4.Items(RCount).SubItems(5).Text)
                        End If
                    Next
                    ' The totals are written after the loop. Any list row that reaches row 18 or
                    ' 28 has its column C replaced by the total.
                    WKS.Cells(18, 3) = CountHRDF
                    WKS.Cells(28, 3) = CountHR


                End If
            Next
            ' Close(True) saves to TargetFile in My Documents.
            ObjReport.Close(True)
        Catch
            ' The workbook is closed unsaved before Throw passes the original exception on, so the
            ' caller still sees the failure.
            ObjReport.Close(False)
            Throw
        Finally
            ObjApp.Quit()
            releaseObject(ObjApp)
            releaseObject(ObjReport)
            ' WKS is the last sheet that was filled, and it is Nothing when no item was pink.
            releaseObject(WKS)
        End Try
    End Sub

End Class
