<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPlanner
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPlanner))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.onTerm = New System.Windows.Forms.ComboBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.btClare = New System.Windows.Forms.Button
        Me.RadioButton3 = New System.Windows.Forms.RadioButton
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.PPeriod = New System.Windows.Forms.TextBox
        Me.TPeriod = New System.Windows.Forms.TextBox
        Me.PeriodPerWeek = New System.Windows.Forms.TextBox
        Me.CreditValue = New System.Windows.Forms.TextBox
        Me.SubjectsName = New System.Windows.Forms.TextBox
        Me.TFullname = New System.Windows.Forms.TextBox
        Me.Gname = New System.Windows.Forms.TextBox
        Me.SubId = New System.Windows.Forms.TextBox
        Me.btselectsubject = New System.Windows.Forms.Button
        Me.Tid = New System.Windows.Forms.TextBox
        Me.Button2 = New System.Windows.Forms.Button
        Me.GId = New System.Windows.Forms.TextBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.btAdd = New System.Windows.Forms.Button
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.ListView1 = New System.Windows.Forms.ListView
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader8 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader9 = New System.Windows.Forms.ColumnHeader
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuChangeT = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuchangeS = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuExportData = New System.Windows.Forms.ToolStripMenuItem
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator
        Me.การเรยงขอมมลToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSort1 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSort2 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSort3 = New System.Windows.Forms.ToolStripMenuItem
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel1.Controls.Add(Me.CheckBox1)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.onTerm)
        Me.Panel1.Location = New System.Drawing.Point(0, 1)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1023, 39)
        Me.Panel1.TabIndex = 0
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(12, 13)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(144, 17)
        Me.CheckBox1.TabIndex = 3
        Me.CheckBox1.Text = "แสดงเฉพาะแผนกตนเอง"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label1.Location = New System.Drawing.Point(725, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(113, 20)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "ปีการศึกษา/เทอม"
        '
        'onTerm
        '
        Me.onTerm.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.onTerm.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.onTerm.FormattingEnabled = True
        Me.onTerm.Items.AddRange(New Object() {"2/2556", "1/2557", "2/2557", "1/2558", "2/2558", "1/2559", "2/2559"})
        Me.onTerm.Location = New System.Drawing.Point(844, 5)
        Me.onTerm.Name = "onTerm"
        Me.onTerm.Size = New System.Drawing.Size(149, 28)
        Me.onTerm.TabIndex = 1
        Me.onTerm.Text = "2/2556"
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.Color.LemonChiffon
        Me.Panel2.Controls.Add(Me.btClare)
        Me.Panel2.Controls.Add(Me.RadioButton3)
        Me.Panel2.Controls.Add(Me.RadioButton2)
        Me.Panel2.Controls.Add(Me.RadioButton1)
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Controls.Add(Me.PPeriod)
        Me.Panel2.Controls.Add(Me.TPeriod)
        Me.Panel2.Controls.Add(Me.PeriodPerWeek)
        Me.Panel2.Controls.Add(Me.CreditValue)
        Me.Panel2.Controls.Add(Me.SubjectsName)
        Me.Panel2.Controls.Add(Me.TFullname)
        Me.Panel2.Controls.Add(Me.Gname)
        Me.Panel2.Controls.Add(Me.SubId)
        Me.Panel2.Controls.Add(Me.btselectsubject)
        Me.Panel2.Controls.Add(Me.Tid)
        Me.Panel2.Controls.Add(Me.Button2)
        Me.Panel2.Controls.Add(Me.GId)
        Me.Panel2.Controls.Add(Me.Button1)
        Me.Panel2.Controls.Add(Me.btAdd)
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Location = New System.Drawing.Point(1, 41)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1022, 93)
        Me.Panel2.TabIndex = 1
        '
        'btClare
        '
        Me.btClare.Location = New System.Drawing.Point(952, 63)
        Me.btClare.Name = "btClare"
        Me.btClare.Size = New System.Drawing.Size(55, 27)
        Me.btClare.TabIndex = 29
        Me.btClare.Text = "ยกเลิก"
        Me.btClare.UseVisualStyleBackColor = True
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Location = New System.Drawing.Point(533, 11)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(52, 17)
        Me.RadioButton3.TabIndex = 28
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.Text = "ค้นหา"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(279, 11)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(52, 17)
        Me.RadioButton2.TabIndex = 27
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "ค้นหา"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Location = New System.Drawing.Point(27, 11)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(52, 17)
        Me.RadioButton1.TabIndex = 26
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "ค้นหา"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label8.Location = New System.Drawing.Point(959, 7)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(45, 20)
        Me.Label8.TabIndex = 25
        Me.Label8.Text = "ปฏิบัติ"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label7.Location = New System.Drawing.Point(899, 6)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(46, 20)
        Me.Label7.TabIndex = 24
        Me.Label7.Text = "ทฤษฎี"
        '
        'PPeriod
        '
        Me.PPeriod.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.PPeriod.Location = New System.Drawing.Point(958, 29)
        Me.PPeriod.Name = "PPeriod"
        Me.PPeriod.Size = New System.Drawing.Size(49, 26)
        Me.PPeriod.TabIndex = 23
        '
        'TPeriod
        '
        Me.TPeriod.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TPeriod.Location = New System.Drawing.Point(900, 29)
        Me.TPeriod.Name = "TPeriod"
        Me.TPeriod.Size = New System.Drawing.Size(49, 26)
        Me.TPeriod.TabIndex = 22
        '
        'PeriodPerWeek
        '
        Me.PeriodPerWeek.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.PeriodPerWeek.Location = New System.Drawing.Point(843, 29)
        Me.PeriodPerWeek.Name = "PeriodPerWeek"
        Me.PeriodPerWeek.Size = New System.Drawing.Size(49, 26)
        Me.PeriodPerWeek.TabIndex = 21
        '
        'CreditValue
        '
        Me.CreditValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.CreditValue.Location = New System.Drawing.Point(787, 29)
        Me.CreditValue.Name = "CreditValue"
        Me.CreditValue.Size = New System.Drawing.Size(49, 26)
        Me.CreditValue.TabIndex = 20
        '
        'SubjectsName
        '
        Me.SubjectsName.BackColor = System.Drawing.Color.White
        Me.SubjectsName.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.SubjectsName.Location = New System.Drawing.Point(533, 62)
        Me.SubjectsName.Name = "SubjectsName"
        Me.SubjectsName.ReadOnly = True
        Me.SubjectsName.Size = New System.Drawing.Size(230, 26)
        Me.SubjectsName.TabIndex = 19
        '
        'TFullname
        '
        Me.TFullname.BackColor = System.Drawing.Color.White
        Me.TFullname.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TFullname.Location = New System.Drawing.Point(279, 63)
        Me.TFullname.Name = "TFullname"
        Me.TFullname.ReadOnly = True
        Me.TFullname.Size = New System.Drawing.Size(230, 26)
        Me.TFullname.TabIndex = 18
        '
        'Gname
        '
        Me.Gname.BackColor = System.Drawing.Color.White
        Me.Gname.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Gname.Location = New System.Drawing.Point(24, 63)
        Me.Gname.Name = "Gname"
        Me.Gname.ReadOnly = True
        Me.Gname.Size = New System.Drawing.Size(231, 26)
        Me.Gname.TabIndex = 17
        '
        'SubId
        '
        Me.SubId.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.SubId.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.SubId.Location = New System.Drawing.Point(533, 30)
        Me.SubId.Name = "SubId"
        Me.SubId.Size = New System.Drawing.Size(188, 26)
        Me.SubId.TabIndex = 15
        '
        'btselectsubject
        '
        Me.btselectsubject.Location = New System.Drawing.Point(727, 26)
        Me.btselectsubject.Name = "btselectsubject"
        Me.btselectsubject.Size = New System.Drawing.Size(36, 30)
        Me.btselectsubject.TabIndex = 16
        Me.btselectsubject.Text = "..."
        Me.btselectsubject.UseVisualStyleBackColor = True
        '
        'Tid
        '
        Me.Tid.BackColor = System.Drawing.Color.White
        Me.Tid.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Tid.Location = New System.Drawing.Point(279, 31)
        Me.Tid.Name = "Tid"
        Me.Tid.ReadOnly = True
        Me.Tid.Size = New System.Drawing.Size(188, 26)
        Me.Tid.TabIndex = 13
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(473, 27)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(36, 30)
        Me.Button2.TabIndex = 14
        Me.Button2.Text = "..."
        Me.Button2.UseVisualStyleBackColor = True
        '
        'GId
        '
        Me.GId.BackColor = System.Drawing.Color.White
        Me.GId.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.GId.Location = New System.Drawing.Point(25, 31)
        Me.GId.Name = "GId"
        Me.GId.Size = New System.Drawing.Size(188, 26)
        Me.GId.TabIndex = 11
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(219, 27)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(36, 30)
        Me.Button1.TabIndex = 12
        Me.Button1.Text = "..."
        Me.Button1.UseVisualStyleBackColor = True
        '
        'btAdd
        '
        Me.btAdd.Location = New System.Drawing.Point(787, 62)
        Me.btAdd.Name = "btAdd"
        Me.btAdd.Size = New System.Drawing.Size(162, 28)
        Me.btAdd.TabIndex = 10
        Me.btAdd.Text = "เพิ่ม"
        Me.btAdd.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label6.Location = New System.Drawing.Point(838, 7)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(55, 20)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "คาบ/สป"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label4.Location = New System.Drawing.Point(690, 7)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(32, 20)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "วิชา"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label3.Location = New System.Drawing.Point(407, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(59, 20)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "ผู้สอนครู"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label5.Location = New System.Drawing.Point(801, 7)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(22, 20)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "น."
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label2.Location = New System.Drawing.Point(133, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(79, 20)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "ผู้เรียน/กลุ่ม"
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "ลำดับ"
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "ชื่อวิชา"
        Me.ColumnHeader5.Width = 250
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "รหัสวิชา"
        Me.ColumnHeader4.Width = 120
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "ชื่อผู้สอน"
        Me.ColumnHeader3.Width = 200
        '
        'ListView1
        '
        Me.ListView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListView1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader8, Me.ColumnHeader9})
        Me.ListView1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.ListView1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.ListView1.FullRowSelect = True
        Me.ListView1.GridLines = True
        Me.ListView1.Location = New System.Drawing.Point(1, 138)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(1022, 429)
        Me.ListView1.StateImageList = Me.ImageList1
        Me.ListView1.TabIndex = 162
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "กลุ่มผู้เรียน"
        Me.ColumnHeader2.Width = 120
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "หน่วยกิต"
        Me.ColumnHeader6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader6.Width = 70
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "คาบ/สป."
        Me.ColumnHeader7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader7.Width = 70
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "ท/ป"
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "Id"
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuChangeT, Me.mnuchangeS, Me.ToolStripMenuItem1, Me.mnuExportData, Me.ToolStripMenuItem2, Me.การเรยงขอมมลToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(163, 126)
        '
        'mnuChangeT
        '
        Me.mnuChangeT.Name = "mnuChangeT"
        Me.mnuChangeT.Size = New System.Drawing.Size(162, 22)
        Me.mnuChangeT.Text = "เปลี่ยนครูผู้สอน"
        '
        'mnuchangeS
        '
        Me.mnuchangeS.Name = "mnuchangeS"
        Me.mnuchangeS.Size = New System.Drawing.Size(162, 22)
        Me.mnuchangeS.Text = "เปลี่ยนกลุ่มนักเรียน"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(159, 6)
        '
        'mnuExportData
        '
        Me.mnuExportData.Name = "mnuExportData"
        Me.mnuExportData.Size = New System.Drawing.Size(162, 22)
        Me.mnuExportData.Text = "ส่งออกข้อมูล"
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "dot-green.gif")
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(159, 6)
        '
        'การเรยงขอมมลToolStripMenuItem
        '
        Me.การเรยงขอมมลToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSort1, Me.mnuSort2, Me.mnuSort3})
        Me.การเรยงขอมมลToolStripMenuItem.Name = "การเรยงขอมมลToolStripMenuItem"
        Me.การเรยงขอมมลToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.การเรยงขอมมลToolStripMenuItem.Text = "การเรียงข้อมมูล"
        '
        'mnuSort1
        '
        Me.mnuSort1.Name = "mnuSort1"
        Me.mnuSort1.Size = New System.Drawing.Size(152, 22)
        Me.mnuSort1.Text = "กลุ่มผู้เรียน"
        '
        'mnuSort2
        '
        Me.mnuSort2.Name = "mnuSort2"
        Me.mnuSort2.Size = New System.Drawing.Size(152, 22)
        Me.mnuSort2.Text = "ผู้สอน"
        '
        'mnuSort3
        '
        Me.mnuSort3.Name = "mnuSort3"
        Me.mnuSort3.Size = New System.Drawing.Size(152, 22)
        Me.mnuSort3.Text = "รหัสวิชา"
        '
        'frmPlanner
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1024, 566)
        Me.Controls.Add(Me.ListView1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPlanner"
        Me.Text = "จัดการแผนการสอนรวม"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents onTerm As System.Windows.Forms.ComboBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents btAdd As System.Windows.Forms.Button
    Friend WithEvents SubId As System.Windows.Forms.TextBox
    Friend WithEvents btselectsubject As System.Windows.Forms.Button
    Friend WithEvents Tid As System.Windows.Forms.TextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents GId As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents SubjectsName As System.Windows.Forms.TextBox
    Friend WithEvents TFullname As System.Windows.Forms.TextBox
    Friend WithEvents Gname As System.Windows.Forms.TextBox
    Friend WithEvents PPeriod As System.Windows.Forms.TextBox
    Friend WithEvents TPeriod As System.Windows.Forms.TextBox
    Friend WithEvents PeriodPerWeek As System.Windows.Forms.TextBox
    Friend WithEvents CreditValue As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents btClare As System.Windows.Forms.Button
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuChangeT As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuchangeS As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuExportData As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents การเรยงขอมมลToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSort1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSort2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSort3 As System.Windows.Forms.ToolStripMenuItem
End Class
