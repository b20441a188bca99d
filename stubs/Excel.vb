' Stand-in for Microsoft Excel and its interop (Microsoft.Office.Interop.Excel), a host program
' that can't be had here, with no COM. It holds only the members that the four exports call and
' does the work on the workbook file through ClosedXML.
Imports ClosedXML.Excel

Namespace Global.Microsoft.Office.Interop.Excel
    Public Class Application
        Public ReadOnly Workbooks As New Workbooks

        Public Sub Quit()
        End Sub
    End Class

    Public Class ApplicationClass
        Inherits Application
    End Class

    Public Class Workbooks
        ' The other fourteen arguments of Excel's Open (all Type.Missing here) change nothing.
        Public Function Open(ByVal Filename As String, ByVal ParamArray options() As Object) As Workbook
            Return New Workbook(New XLWorkbook(Filename.Replace("\", "/")))
        End Function
    End Class

    Public Class Workbook
        Friend ReadOnly Book As XLWorkbook
        Public ReadOnly Worksheets As Sheets

        Friend Sub New(ByVal book As XLWorkbook)
            Me.Book = book
            Worksheets = New Sheets(book)
        End Sub

        ' Without SaveChanges, Excel asks whether to save, and a hidden Excel has no one to answer:
        ' the changes are kept, in the file it was opened from, only when SaveChanges is True.
        Public Sub Close(Optional ByVal SaveChanges As Object = Nothing)
            If SaveChanges IsNot Nothing AndAlso CBool(SaveChanges) Then Book.Save()
            Book.Dispose()
        End Sub
    End Class

    Public Class Sheets
        Private ReadOnly book As XLWorkbook

        Friend Sub New(ByVal book As XLWorkbook)
            Me.book = book
        End Sub

        ' A sheet by its name, or by its 1-based position.
        Default Public ReadOnly Property Item(ByVal index As Object) As Worksheet
            Get
                If TypeOf index Is String Then Return New Worksheet(book.Worksheet(CStr(index)))
                Return New Worksheet(book.Worksheet(CInt(index)))
            End Get
        End Property
    End Class

    Public Class Worksheet
        Friend ReadOnly Sheet As IXLWorksheet
        Public ReadOnly Cells As Cells

        Friend Sub New(ByVal sheet As IXLWorksheet)
            Me.Sheet = sheet
            Cells = New Cells(sheet)
        End Sub

        Public Property Name() As String
            Get
                Return Sheet.Name
            End Get
            Set(ByVal value As String)
                Sheet.Name = value
            End Set
        End Property

        Public Sub [Select]()
            Sheet.Select()
        End Sub

        ' As Excel does, the copy is named "name (2)" and stands right after the sheet given.
        Public Sub Copy(ByVal After As Worksheet)
            Dim copyName As String = Sheet.Name & " (2)"
            Dim n As Integer = 2
            While Sheet.Workbook.Worksheets.Contains(copyName)
                n += 1
                copyName = Sheet.Name & " (" & n & ")"
            End While
            Sheet.CopyTo(copyName, After.Sheet.Position + 1)
        End Sub

        Public Function Range(ByVal Cell1 As Range, ByVal Cell2 As Range) As Range
            Return New Range(Sheet.Range(Cell1.Cells.FirstCell().Address, Cell2.Cells.LastCell().Address))
        End Function
    End Class

    Public Class Cells
        Private ReadOnly sheet As IXLWorksheet

        Friend Sub New(ByVal sheet As IXLWorksheet)
            Me.sheet = sheet
        End Sub

        ' Reading gives the cell as a Range; writing sets the cell's value.
        Default Public Property Item(ByVal row As Integer, ByVal column As Integer) As Object
            Get
                Return New Range(sheet.Range(row, column, row, column))
            End Get
            Set(ByVal value As Object)
                sheet.Cell(row, column).Value = XLCellValue.FromObject(value)
            End Set
        End Property
    End Class

    Public Class Range
        Friend ReadOnly Cells As IXLRange

        Friend Sub New(ByVal cells As IXLRange)
            Me.Cells = cells
        End Sub

        Public Sub Merge()
            Cells.Merge()
        End Sub
    End Class
End Namespace
