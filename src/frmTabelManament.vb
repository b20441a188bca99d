' Windows Forms class for the table management form that declares its menu items, list column
' headers and context menu as event-bound fields, plus a few form-level constants and state
' values. Construction builds the controls through InitializeComponent. Dispose releases the
' component container before handing off to the base form.
Imports VB = Microsoft.VisualBasic
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmTabelManament
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handler methods attach to these items through Handles clauses, and Friend
    ''' makes them reachable from elsewhere in the assembly.
    ''' </summary>
    Friend WithEvents mnuSCancelAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuSExport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ColumnHeader43 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ContextMenuPrintR As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuRSelectone As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuRCancelOne As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuRCancelAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuRExport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ColumnHeader44 As System.Windows.Forms.ColumnHeader
    Friend WithEvents mnuShowAllRoom As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuNotShowAllRoom As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuStudentAdd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuTeacherAdd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuAreaAdd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuShowAllGroup As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuShowAllTeacher As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' These values match the Win32 non-client left-button-down message and the hit-test code for a
    ''' window's caption bar.
    ''' </summary>
    Public Const WM_NCLBUTTONDOWN As Int32 = &HA1
    Public Const HTCAPTION As Int32 = 2
    ''' <summary>
    ''' Public, so code outside the form can read or change it; it starts as True.
    ''' </summary>
    Public lockActionSatus As Boolean = True
    Dim lastcommand As String = ""
    ''' <summary>
    ''' The flags start False and the lookup strings start empty.
    ''' </summary>
    Dim showAllroom As Boolean = False
    Dim lookView As String = ""
    Dim lookId As String = ""
    Dim showallGroup As Boolean = False
    Dim showallTeacher As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' The components field stays Nothing when no designer component needs a container, and
            ' disposing is False on the finalizer path, where managed objects must not be touched.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Being in Finally, the base form is still disposed even if releasing the components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
