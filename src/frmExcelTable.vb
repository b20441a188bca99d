''' <summary>
''' Opened by MDIControlTable.mnuPrintTable_Click, which no menu item calls; the timetable exports
''' run from frmTabelManament's list menus.
''' </summary>
Public Class frmExcelTable
    Inherits System.Windows.Forms.Form
End Class
