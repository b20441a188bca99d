<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MDIControlTable
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.MenuStrip = New System.Windows.Forms.MenuStrip()
        Me.ขอมลพนฐานToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnudepartment = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuGroup = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTeacher = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSubject = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuroom = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuOkTable = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuUserList = New System.Windows.Forms.ToolStripMenuItem()
        Me.ตารางToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPlaner = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSetTable = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCancelTable = New System.Windows.Forms.ToolStripMenuItem()
        Me.รายงานToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTSummary = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuaboutme = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusStrip = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolStrip = New System.Windows.Forms.ToolStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tsbFullname = New System.Windows.Forms.ToolStripStatusLabel()
        Me.MenuStrip.SuspendLayout()
        Me.StatusStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip
        '
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ขอมลพนฐานToolStripMenuItem, Me.ตารางToolStripMenuItem, Me.รายงานToolStripMenuItem, Me.mnuaboutme})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Size = New System.Drawing.Size(632, 24)
        Me.MenuStrip.TabIndex = 5
        Me.MenuStrip.Text = "MenuStrip"
        '
        'ขอมลพนฐานToolStripMenuItem
        '
        Me.ขอมลพนฐานToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnudepartment, Me.mnuGroup, Me.mnuTeacher, Me.mnuSubject, Me.mnuroom, Me.ToolStripMenuItem1, Me.mnuOkTable, Me.mnuUserList})
        Me.ขอมลพนฐานToolStripMenuItem.Name = "ขอมลพนฐานToolStripMenuItem"
        Me.ขอมลพนฐานToolStripMenuItem.Size = New System.Drawing.Size(79, 20)
        Me.ขอมลพนฐานToolStripMenuItem.Text = "ข้อมูลพื้นฐาน"
        '
        'mnudepartment
        '
        Me.mnudepartment.Name = "mnudepartment"
        Me.mnudepartment.Size = New System.Drawing.Size(141, 22)
        Me.mnudepartment.Text = "แผนกวิชา"
        '
        'mnuGroup
        '
        Me.mnuGroup.Name = "mnuGroup"
        Me.mnuGroup.Size = New System.Drawing.Size(141, 22)
        Me.mnuGroup.Text = "กลุ่มผู้เรียน"
        '
        'mnuTeacher
        '
        Me.mnuTeacher.Name = "mnuTeacher"
        Me.mnuTeacher.Size = New System.Drawing.Size(141, 22)
        Me.mnuTeacher.Text = "ครูผู้สอน"
        '
        'mnuSubject
        '
        Me.mnuSubject.Name = "mnuSubject"
        Me.mnuSubject.Size = New System.Drawing.Size(141, 22)
        Me.mnuSubject.Text = "วิชา"
        '
        'mnuroom
        '
        Me.mnuroom.Name = "mnuroom"
        Me.mnuroom.Size = New System.Drawing.Size(141, 22)
        Me.mnuroom.Text = "ห้องเรียน/พื้นที่"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(138, 6)
        '
        'mnuOkTable
        '
        Me.mnuOkTable.Name = "mnuOkTable"
        Me.mnuOkTable.Size = New System.Drawing.Size(141, 22)
        Me.mnuOkTable.Text = "ผู้อนุมัติตาราง"
        '
        'mnuUserList
        '
        Me.mnuUserList.Name = "mnuUserList"
        Me.mnuUserList.Size = New System.Drawing.Size(141, 22)
        Me.mnuUserList.Text = "ผู้ใช้งาน"
        '
        'ตารางToolStripMenuItem
        '
        Me.ตารางToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuPlaner, Me.mnuSetTable, Me.mnuCancelTable})
        Me.ตารางToolStripMenuItem.Name = "ตารางToolStripMenuItem"
        Me.ตารางToolStripMenuItem.Size = New System.Drawing.Size(46, 20)
        Me.ตารางToolStripMenuItem.Text = "ตาราง"
        '
        'mnuPlaner
        '
        Me.mnuPlaner.Name = "mnuPlaner"
        Me.mnuPlaner.Size = New System.Drawing.Size(166, 22)
        Me.mnuPlaner.Text = "แผนการสอน"
        '
        'mnuSetTable
        '
        Me.mnuSetTable.Name = "mnuSetTable"
        Me.mnuSetTable.Size = New System.Drawing.Size(166, 22)
        Me.mnuSetTable.Text = "จัดตาราง"
        '
        'mnuCancelTable
        '
        Me.mnuCancelTable.Name = "mnuCancelTable"
        Me.mnuCancelTable.Size = New System.Drawing.Size(166, 22)
        Me.mnuCancelTable.Text = "ยกเลิกตารางทั้งหมด"
        '
        'รายงานToolStripMenuItem
        '
        Me.รายงานToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTSummary})
        Me.รายงานToolStripMenuItem.Name = "รายงานToolStripMenuItem"
        Me.รายงานToolStripMenuItem.Size = New System.Drawing.Size(52, 20)
        Me.รายงานToolStripMenuItem.Text = "รายงาน"
        '
        'mnuTSummary
        '
        Me.mnuTSummary.Name = "mnuTSummary"
        Me.mnuTSummary.Size = New System.Drawing.Size(189, 22)
        Me.mnuTSummary.Text = "สรุปคาบสอนประจำบุคคล"
        '
        'mnuaboutme
        '
        Me.mnuaboutme.Name = "mnuaboutme"
        Me.mnuaboutme.Size = New System.Drawing.Size(55, 20)
        Me.mnuaboutme.Text = "เกี่ยวกับ"
        '
        'StatusStrip
        '
        Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel, Me.ToolStripStatusLabel1, Me.tsbFullname})
        Me.StatusStrip.Location = New System.Drawing.Point(0, 431)
        Me.StatusStrip.Name = "StatusStrip"
        Me.StatusStrip.Size = New System.Drawing.Size(632, 22)
        Me.StatusStrip.TabIndex = 7
        Me.StatusStrip.Text = "StatusStrip"
        '
        'ToolStripStatusLabel
        '
        Me.ToolStripStatusLabel.Name = "ToolStripStatusLabel"
        Me.ToolStripStatusLabel.Size = New System.Drawing.Size(38, 17)
        Me.ToolStripStatusLabel.Text = "Status"
        '
        'ToolStrip
        '
        Me.ToolStrip.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip.Name = "ToolStrip"
        Me.ToolStrip.Size = New System.Drawing.Size(632, 25)
        Me.ToolStrip.TabIndex = 6
        Me.ToolStrip.Text = "ToolStrip"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(50, 17)
        Me.ToolStripStatusLabel1.Text = "ผู้ใช้งาน :"
        '
        'tsbFullname
        '
        Me.tsbFullname.Name = "tsbFullname"
        Me.tsbFullname.Size = New System.Drawing.Size(47, 17)
        Me.tsbFullname.Text = ".........."
        '
        'MDIControlTable
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(632, 453)
        Me.Controls.Add(Me.ToolStrip)
        Me.Controls.Add(Me.MenuStrip)
        Me.Controls.Add(Me.StatusStrip)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip
        Me.Name = "MDIControlTable"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "โปรแกรมจัดตาราง"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.StatusStrip.ResumeLayout(False)
        Me.StatusStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents ToolStripStatusLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents MenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents ขอมลพนฐานToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnudepartment As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuGroup As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTeacher As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSubject As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuroom As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ตารางToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSetTable As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents รายงานToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTSummary As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCancelTable As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuOkTable As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuUserList As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPlaner As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents mnuaboutme As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tsbFullname As System.Windows.Forms.ToolStripStatusLabel
End Class
