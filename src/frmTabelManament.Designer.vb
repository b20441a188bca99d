Partial Class frmTabelManament
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTabelManament))
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.ListView3 = New System.Windows.Forms.ListView()
        Me.ColumnHeader11 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader12 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader13 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader14 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader15 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader16 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader43 = New System.Windows.Forms.ColumnHeader()
        Me.ContextMenuPrintS = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuSSelectone = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSCancelOne = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSCancelAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuSExport = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuStudentAdd = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuShowAllGroup = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.ListView2 = New System.Windows.Forms.ListView()
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader8 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader9 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader10 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader40 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader41 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader42 = New System.Windows.Forms.ColumnHeader()
        Me.ContextMenuPrintT = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuTSelectone = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTCancelOne = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTCancelAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuTExport = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuTeacherAdd = New System.Windows.Forms.ToolStripMenuItem()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader44 = New System.Windows.Forms.ColumnHeader()
        Me.ContextMenuPrintR = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuRSelectone = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRCancelOne = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRCancelAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuRExport = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuShowAllRoom = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuNotShowAllRoom = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuAreaAdd = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.onTerm = New System.Windows.Forms.ComboBox()
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblsaturday = New System.Windows.Forms.Label()
        Me.lblfiriday = New System.Windows.Forms.Label()
        Me.lblthursday = New System.Windows.Forms.Label()
        Me.lblWenday = New System.Windows.Forms.Label()
        Me.lblTuehday = New System.Windows.Forms.Label()
        Me.lblMonday = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lblRoom = New System.Windows.Forms.Label()
        Me.lblTPPeriod = New System.Windows.Forms.Label()
        Me.lblPeriod = New System.Windows.Forms.Label()
        Me.lblCradit = New System.Windows.Forms.Label()
        Me.lblSubjectName = New System.Windows.Forms.Label()
        Me.lblSubjectId = New System.Windows.Forms.Label()
        Me.lblTeacher = New System.Windows.Forms.Label()
        Me.lblGid = New System.Windows.Forms.Label()
        Me.lblId = New System.Windows.Forms.Label()
        Me.lblP6 = New System.Windows.Forms.Label()
        Me.lblP5 = New System.Windows.Forms.Label()
        Me.lblP4 = New System.Windows.Forms.Label()
        Me.lblP3 = New System.Windows.Forms.Label()
        Me.lblP2 = New System.Windows.Forms.Label()
        Me.lblP1 = New System.Windows.Forms.Label()
        Me.ListView4 = New System.Windows.Forms.ListView()
        Me.ColumnHeader17 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader18 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader19 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader20 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader21 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader22 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader23 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader24 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader25 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader26 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader27 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader28 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader29 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader30 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader31 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader32 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader33 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader34 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader35 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader36 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader37 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader38 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader39 = New System.Windows.Forms.ColumnHeader()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuShowAllSubject = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTogather = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuShowAllTeacher = New System.Windows.Forms.ToolStripMenuItem()
        Me.F9 = New ElleTra.TimeItem()
        Me.F8 = New ElleTra.TimeItem()
        Me.F7 = New ElleTra.TimeItem()
        Me.F6 = New ElleTra.TimeItem()
        Me.F5 = New ElleTra.TimeItem()
        Me.F4 = New ElleTra.TimeItem()
        Me.F3 = New ElleTra.TimeItem()
        Me.F2 = New ElleTra.TimeItem()
        Me.F1 = New ElleTra.TimeItem()
        Me.E9 = New ElleTra.TimeItem()
        Me.E8 = New ElleTra.TimeItem()
        Me.E7 = New ElleTra.TimeItem()
        Me.E6 = New ElleTra.TimeItem()
        Me.E5 = New ElleTra.TimeItem()
        Me.E4 = New ElleTra.TimeItem()
        Me.E3 = New ElleTra.TimeItem()
        Me.E2 = New ElleTra.TimeItem()
        Me.E1 = New ElleTra.TimeItem()
        Me.D9 = New ElleTra.TimeItem()
        Me.D8 = New ElleTra.TimeItem()
        Me.D7 = New ElleTra.TimeItem()
        Me.D6 = New ElleTra.TimeItem()
        Me.D5 = New ElleTra.TimeItem()
        Me.D4 = New ElleTra.TimeItem()
        Me.D3 = New ElleTra.TimeItem()
        Me.D2 = New ElleTra.TimeItem()
        Me.D1 = New ElleTra.TimeItem()
        Me.C9 = New ElleTra.TimeItem()
        Me.C8 = New ElleTra.TimeItem()
        Me.C7 = New ElleTra.TimeItem()
        Me.C6 = New ElleTra.TimeItem()
        Me.C5 = New ElleTra.TimeItem()
        Me.C4 = New ElleTra.TimeItem()
        Me.C3 = New ElleTra.TimeItem()
        Me.C2 = New ElleTra.TimeItem()
        Me.C1 = New ElleTra.TimeItem()
        Me.B9 = New ElleTra.TimeItem()
        Me.B8 = New ElleTra.TimeItem()
        Me.B7 = New ElleTra.TimeItem()
        Me.B6 = New ElleTra.TimeItem()
        Me.B5 = New ElleTra.TimeItem()
        Me.B4 = New ElleTra.TimeItem()
        Me.B3 = New ElleTra.TimeItem()
        Me.B2 = New ElleTra.TimeItem()
        Me.B1 = New ElleTra.TimeItem()
        Me.A9 = New ElleTra.TimeItem()
        Me.A8 = New ElleTra.TimeItem()
        Me.A7 = New ElleTra.TimeItem()
        Me.A6 = New ElleTra.TimeItem()
        Me.A5 = New ElleTra.TimeItem()
        Me.A4 = New ElleTra.TimeItem()
        Me.A3 = New ElleTra.TimeItem()
        Me.A2 = New ElleTra.TimeItem()
        Me.A1 = New ElleTra.TimeItem()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.ContextMenuPrintS.SuspendLayout()
        Me.ContextMenuPrintT.SuspendLayout()
        Me.ContextMenuPrintR.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.SplitContainer2)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.Panel2)
        Me.SplitContainer1.Size = New System.Drawing.Size(1192, 778)
        Me.SplitContainer1.SplitterDistance = 676
        Me.SplitContainer1.TabIndex = 0
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.AllowDrop = True
        Me.SplitContainer2.Panel1.AutoScroll = True
        Me.SplitContainer2.Panel1.Controls.Add(Me.ListView3)
        Me.SplitContainer2.Panel1.Controls.Add(Me.ListView2)
        Me.SplitContainer2.Panel1.Controls.Add(Me.ListView1)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Label17)
        Me.SplitContainer2.Panel1.Controls.Add(Me.onTerm)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.AutoScroll = True
        Me.SplitContainer2.Panel2.Controls.Add(Me.lblStatus)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label1)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Panel1)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label2)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label6)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label3)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label7)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label4)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label8)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label5)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label9)
        Me.SplitContainer2.Size = New System.Drawing.Size(1192, 676)
        Me.SplitContainer2.SplitterDistance = 215
        Me.SplitContainer2.TabIndex = 0
        '
        'ListView3
        '
        Me.ListView3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListView3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListView3.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader11, Me.ColumnHeader12, Me.ColumnHeader13, Me.ColumnHeader14, Me.ColumnHeader15, Me.ColumnHeader16, Me.ColumnHeader43})
        Me.ListView3.ContextMenuStrip = Me.ContextMenuPrintS
        Me.ListView3.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.ListView3.FullRowSelect = True
        Me.ListView3.GridLines = True
        Me.ListView3.Location = New System.Drawing.Point(4, 35)
        Me.ListView3.Name = "ListView3"
        Me.ListView3.Size = New System.Drawing.Size(216, 224)
        Me.ListView3.StateImageList = Me.ImageList1
        Me.ListView3.TabIndex = 169
        Me.ListView3.UseCompatibleStateImageBehavior = False
        Me.ListView3.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "ลำดับ"
        Me.ColumnHeader11.Width = 0
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "รหัสกลุ่ม"
        Me.ColumnHeader12.Width = 80
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.Text = "ชื่อกลุ่ม"
        Me.ColumnHeader13.Width = 120
        '
        'ColumnHeader14
        '
        Me.ColumnHeader14.Text = "แผนกวิชา"
        Me.ColumnHeader14.Width = 150
        '
        'ColumnHeader15
        '
        Me.ColumnHeader15.Text = "ครูที่ปรึกษา"
        Me.ColumnHeader15.Width = 150
        '
        'ColumnHeader16
        '
        Me.ColumnHeader16.Text = "จำนวน"
        Me.ColumnHeader16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ColumnHeader43
        '
        Me.ColumnHeader43.Text = "หัวหน้าแผนก"
        Me.ColumnHeader43.Width = 100
        '
        'ContextMenuPrintS
        '
        Me.ContextMenuPrintS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSSelectone, Me.mnuSCancelOne, Me.mnuSCancelAll, Me.ToolStripSeparator1, Me.mnuSExport, Me.ToolStripMenuItem2, Me.mnuStudentAdd, Me.mnuShowAllGroup})
        Me.ContextMenuPrintS.Name = "ContextMenuPrintT"
        Me.ContextMenuPrintS.Size = New System.Drawing.Size(186, 148)
        '
        'mnuSSelectone
        '
        Me.mnuSSelectone.Name = "mnuSSelectone"
        Me.mnuSSelectone.Size = New System.Drawing.Size(185, 22)
        Me.mnuSSelectone.Text = "เลือกส่งออก"
        '
        'mnuSCancelOne
        '
        Me.mnuSCancelOne.Name = "mnuSCancelOne"
        Me.mnuSCancelOne.Size = New System.Drawing.Size(185, 22)
        Me.mnuSCancelOne.Text = "ยกเลิกการเลือก"
        '
        'mnuSCancelAll
        '
        Me.mnuSCancelAll.Name = "mnuSCancelAll"
        Me.mnuSCancelAll.Size = New System.Drawing.Size(185, 22)
        Me.mnuSCancelAll.Text = "ยกเลิกทั้งหมด"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(182, 6)
        '
        'mnuSExport
        '
        Me.mnuSExport.Name = "mnuSExport"
        Me.mnuSExport.Size = New System.Drawing.Size(185, 22)
        Me.mnuSExport.Text = "ส่งออกข้อมูล"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(182, 6)
        '
        'mnuStudentAdd
        '
        Me.mnuStudentAdd.Name = "mnuStudentAdd"
        Me.mnuStudentAdd.Size = New System.Drawing.Size(185, 22)
        Me.mnuStudentAdd.Text = "เพิ่มข้อมูลนักเรียน"
        '
        'mnuShowAllGroup
        '
        Me.mnuShowAllGroup.Name = "mnuShowAllGroup"
        Me.mnuShowAllGroup.Size = New System.Drawing.Size(185, 22)
        Me.mnuShowAllGroup.Text = "แสดงรายชื่อกลุ่มทั้งหมด"
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "dot-green.gif")
        '
        'ListView2
        '
        Me.ListView2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListView2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListView2.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader8, Me.ColumnHeader9, Me.ColumnHeader10, Me.ColumnHeader40, Me.ColumnHeader41, Me.ColumnHeader42})
        Me.ListView2.ContextMenuStrip = Me.ContextMenuPrintT
        Me.ListView2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.ListView2.FullRowSelect = True
        Me.ListView2.GridLines = True
        Me.ListView2.Location = New System.Drawing.Point(4, 265)
        Me.ListView2.Name = "ListView2"
        Me.ListView2.Size = New System.Drawing.Size(216, 220)
        Me.ListView2.StateImageList = Me.ImageList1
        Me.ListView2.TabIndex = 167
        Me.ListView2.UseCompatibleStateImageBehavior = False
        Me.ListView2.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "ลำดับ"
        Me.ColumnHeader6.Width = 0
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "รหัสผู้สอน"
        Me.ColumnHeader7.Width = 80
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "ชื่อ-สกุล"
        Me.ColumnHeader8.Width = 200
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "ชื่อย่อ"
        Me.ColumnHeader9.Width = 150
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "แผนกวิชา"
        Me.ColumnHeader10.Width = 130
        '
        'ColumnHeader40
        '
        Me.ColumnHeader40.Text = "หัวหน้าแผนก"
        Me.ColumnHeader40.Width = 100
        '
        'ColumnHeader41
        '
        Me.ColumnHeader41.Text = "หน้าที่พิเศษ"
        Me.ColumnHeader41.Width = 100
        '
        'ColumnHeader42
        '
        Me.ColumnHeader42.Text = "การศึกษา"
        Me.ColumnHeader42.Width = 100
        '
        'ContextMenuPrintT
        '
        Me.ContextMenuPrintT.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTSelectone, Me.mnuTCancelOne, Me.mnuTCancelAll, Me.ToolStripMenuItem1, Me.mnuTExport, Me.ToolStripMenuItem3, Me.mnuTeacherAdd, Me.mnuShowAllTeacher})
        Me.ContextMenuPrintT.Name = "ContextMenuPrintT"
        Me.ContextMenuPrintT.Size = New System.Drawing.Size(158, 148)
        '
        'mnuTSelectone
        '
        Me.mnuTSelectone.Name = "mnuTSelectone"
        Me.mnuTSelectone.Size = New System.Drawing.Size(157, 22)
        Me.mnuTSelectone.Text = "เลือกส่งออก"
        '
        'mnuTCancelOne
        '
        Me.mnuTCancelOne.Name = "mnuTCancelOne"
        Me.mnuTCancelOne.Size = New System.Drawing.Size(157, 22)
        Me.mnuTCancelOne.Text = "ยกเลิกการเลือก"
        '
        'mnuTCancelAll
        '
        Me.mnuTCancelAll.Name = "mnuTCancelAll"
        Me.mnuTCancelAll.Size = New System.Drawing.Size(157, 22)
        Me.mnuTCancelAll.Text = "ยกเลิกทั้งหมด"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(154, 6)
        '
        'mnuTExport
        '
        Me.mnuTExport.Name = "mnuTExport"
        Me.mnuTExport.Size = New System.Drawing.Size(157, 22)
        Me.mnuTExport.Text = "ส่งออกข้อมูล"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(154, 6)
        '
        'mnuTeacherAdd
        '
        Me.mnuTeacherAdd.Name = "mnuTeacherAdd"
        Me.mnuTeacherAdd.Size = New System.Drawing.Size(157, 22)
        Me.mnuTeacherAdd.Text = "เพิ่มข้อมูลครู"
        '
        'ListView1
        '
        Me.ListView1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListView1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader44})
        Me.ListView1.ContextMenuStrip = Me.ContextMenuPrintR
        Me.ListView1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.ListView1.FullRowSelect = True
        Me.ListView1.GridLines = True
        Me.ListView1.Location = New System.Drawing.Point(3, 491)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(217, 306)
        Me.ListView1.StateImageList = Me.ImageList1
        Me.ListView1.TabIndex = 166
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "ลำดับ"
        Me.ColumnHeader1.Width = 0
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "ห้อง"
        Me.ColumnHeader2.Width = 80
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "ชื่อห้องพื้นที่"
        Me.ColumnHeader3.Width = 170
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "แผนก"
        Me.ColumnHeader4.Width = 150
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "สำหรับวิชา"
        Me.ColumnHeader5.Width = 150
        '
        'ColumnHeader44
        '
        Me.ColumnHeader44.Text = "หมายเหตุ"
        Me.ColumnHeader44.Width = 100
        '
        'ContextMenuPrintR
        '
        Me.ContextMenuPrintR.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuRSelectone, Me.mnuRCancelOne, Me.mnuRCancelAll, Me.ToolStripSeparator2, Me.mnuRExport, Me.mnuShowAllRoom, Me.mnuNotShowAllRoom, Me.ToolStripMenuItem4, Me.mnuAreaAdd})
        Me.ContextMenuPrintR.Name = "ContextMenuPrintT"
        Me.ContextMenuPrintR.Size = New System.Drawing.Size(187, 170)
        '
        'mnuRSelectone
        '
        Me.mnuRSelectone.Name = "mnuRSelectone"
        Me.mnuRSelectone.Size = New System.Drawing.Size(186, 22)
        Me.mnuRSelectone.Text = "เลือกส่งออก"
        '
        'mnuRCancelOne
        '
        Me.mnuRCancelOne.Name = "mnuRCancelOne"
        Me.mnuRCancelOne.Size = New System.Drawing.Size(186, 22)
        Me.mnuRCancelOne.Text = "ยกเลิกการเลือก"
        '
        'mnuRCancelAll
        '
        Me.mnuRCancelAll.Name = "mnuRCancelAll"
        Me.mnuRCancelAll.Size = New System.Drawing.Size(186, 22)
        Me.mnuRCancelAll.Text = "ยกเลิกทั้งหมด"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(183, 6)
        '
        'mnuRExport
        '
        Me.mnuRExport.Name = "mnuRExport"
        Me.mnuRExport.Size = New System.Drawing.Size(186, 22)
        Me.mnuRExport.Text = "ส่งออกข้อมูล"
        '
        'mnuShowAllRoom
        '
        Me.mnuShowAllRoom.Name = "mnuShowAllRoom"
        Me.mnuShowAllRoom.Size = New System.Drawing.Size(186, 22)
        Me.mnuShowAllRoom.Text = "แสดงห้องทั้งหมด"
        '
        'mnuNotShowAllRoom
        '
        Me.mnuNotShowAllRoom.Name = "mnuNotShowAllRoom"
        Me.mnuNotShowAllRoom.Size = New System.Drawing.Size(186, 22)
        Me.mnuNotShowAllRoom.Text = "แสดงห้องแผนกของผู้จัด"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(183, 6)
        '
        'mnuAreaAdd
        '
        Me.mnuAreaAdd.Name = "mnuAreaAdd"
        Me.mnuAreaAdd.Size = New System.Drawing.Size(186, 22)
        Me.mnuAreaAdd.Text = "เพิ่มข้อมูลพื้นที่"
        '
        'Label17
        '
        Me.Label17.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label17.Location = New System.Drawing.Point(-740, 10)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(113, 20)
        Me.Label17.TabIndex = 170
        Me.Label17.Text = "ปีการศึกษา/เทอม"
        '
        'onTerm
        '
        Me.onTerm.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.onTerm.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.onTerm.FormattingEnabled = True
        Me.onTerm.Items.AddRange(New Object() {"2/2556", "1/2557", "2/2557", "1/2558", "2/2558", "1/2559", "2/2559"})
        Me.onTerm.Location = New System.Drawing.Point(4, 4)
        Me.onTerm.Name = "onTerm"
        Me.onTerm.Size = New System.Drawing.Size(212, 28)
        Me.onTerm.TabIndex = 168
        Me.onTerm.Text = "2/2556"
        '
        'lblStatus
        '
        Me.lblStatus.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblStatus.Location = New System.Drawing.Point(3, 4)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(74, 28)
        Me.lblStatus.TabIndex = 133
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label1.Location = New System.Drawing.Point(83, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(60, 28)
        Me.Label1.TabIndex = 124
        Me.Label1.Text = "คาบที่ 1"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.lblsaturday)
        Me.Panel1.Controls.Add(Me.lblfiriday)
        Me.Panel1.Controls.Add(Me.lblthursday)
        Me.Panel1.Controls.Add(Me.lblWenday)
        Me.Panel1.Controls.Add(Me.lblTuehday)
        Me.Panel1.Controls.Add(Me.lblMonday)
        Me.Panel1.Controls.Add(Me.F9)
        Me.Panel1.Controls.Add(Me.F8)
        Me.Panel1.Controls.Add(Me.F7)
        Me.Panel1.Controls.Add(Me.F6)
        Me.Panel1.Controls.Add(Me.F5)
        Me.Panel1.Controls.Add(Me.F4)
        Me.Panel1.Controls.Add(Me.F3)
        Me.Panel1.Controls.Add(Me.F2)
        Me.Panel1.Controls.Add(Me.F1)
        Me.Panel1.Controls.Add(Me.E9)
        Me.Panel1.Controls.Add(Me.E8)
        Me.Panel1.Controls.Add(Me.E7)
        Me.Panel1.Controls.Add(Me.E6)
        Me.Panel1.Controls.Add(Me.E5)
        Me.Panel1.Controls.Add(Me.E4)
        Me.Panel1.Controls.Add(Me.E3)
        Me.Panel1.Controls.Add(Me.E2)
        Me.Panel1.Controls.Add(Me.E1)
        Me.Panel1.Controls.Add(Me.D9)
        Me.Panel1.Controls.Add(Me.D8)
        Me.Panel1.Controls.Add(Me.D7)
        Me.Panel1.Controls.Add(Me.D6)
        Me.Panel1.Controls.Add(Me.D5)
        Me.Panel1.Controls.Add(Me.D4)
        Me.Panel1.Controls.Add(Me.D3)
        Me.Panel1.Controls.Add(Me.D2)
        Me.Panel1.Controls.Add(Me.D1)
        Me.Panel1.Controls.Add(Me.C9)
        Me.Panel1.Controls.Add(Me.C8)
        Me.Panel1.Controls.Add(Me.C7)
        Me.Panel1.Controls.Add(Me.C6)
        Me.Panel1.Controls.Add(Me.C5)
        Me.Panel1.Controls.Add(Me.C4)
        Me.Panel1.Controls.Add(Me.C3)
        Me.Panel1.Controls.Add(Me.C2)
        Me.Panel1.Controls.Add(Me.C1)
        Me.Panel1.Controls.Add(Me.B9)
        Me.Panel1.Controls.Add(Me.B8)
        Me.Panel1.Controls.Add(Me.B7)
        Me.Panel1.Controls.Add(Me.B6)
        Me.Panel1.Controls.Add(Me.B5)
        Me.Panel1.Controls.Add(Me.B4)
        Me.Panel1.Controls.Add(Me.B3)
        Me.Panel1.Controls.Add(Me.B2)
        Me.Panel1.Controls.Add(Me.B1)
        Me.Panel1.Controls.Add(Me.A9)
        Me.Panel1.Controls.Add(Me.A8)
        Me.Panel1.Controls.Add(Me.A7)
        Me.Panel1.Controls.Add(Me.A6)
        Me.Panel1.Controls.Add(Me.A5)
        Me.Panel1.Controls.Add(Me.A4)
        Me.Panel1.Controls.Add(Me.A3)
        Me.Panel1.Controls.Add(Me.A2)
        Me.Panel1.Controls.Add(Me.A1)
        Me.Panel1.Location = New System.Drawing.Point(3, 35)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1064, 762)
        Me.Panel1.TabIndex = 123
        '
        'lblsaturday
        '
        Me.lblsaturday.BackColor = System.Drawing.Color.Fuchsia
        Me.lblsaturday.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblsaturday.Location = New System.Drawing.Point(3, 643)
        Me.lblsaturday.Name = "lblsaturday"
        Me.lblsaturday.Size = New System.Drawing.Size(20, 109)
        Me.lblsaturday.TabIndex = 119
        Me.lblsaturday.Text = "วันเสาร์"
        Me.lblsaturday.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblfiriday
        '
        Me.lblfiriday.BackColor = System.Drawing.Color.Cyan
        Me.lblfiriday.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblfiriday.Location = New System.Drawing.Point(3, 516)
        Me.lblfiriday.Name = "lblfiriday"
        Me.lblfiriday.Size = New System.Drawing.Size(20, 109)
        Me.lblfiriday.TabIndex = 118
        Me.lblfiriday.Text = "วันศุกร์"
        Me.lblfiriday.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblthursday
        '
        Me.lblthursday.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblthursday.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblthursday.Location = New System.Drawing.Point(3, 389)
        Me.lblthursday.Name = "lblthursday"
        Me.lblthursday.Size = New System.Drawing.Size(20, 109)
        Me.lblthursday.TabIndex = 117
        Me.lblthursday.Text = "วันพฤหัส"
        Me.lblthursday.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblWenday
        '
        Me.lblWenday.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblWenday.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblWenday.Location = New System.Drawing.Point(3, 263)
        Me.lblWenday.Name = "lblWenday"
        Me.lblWenday.Size = New System.Drawing.Size(20, 109)
        Me.lblWenday.TabIndex = 116
        Me.lblWenday.Text = "วันพุธ"
        Me.lblWenday.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTuehday
        '
        Me.lblTuehday.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblTuehday.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblTuehday.Location = New System.Drawing.Point(3, 136)
        Me.lblTuehday.Name = "lblTuehday"
        Me.lblTuehday.Size = New System.Drawing.Size(20, 109)
        Me.lblTuehday.TabIndex = 115
        Me.lblTuehday.Text = "วันอังคาร"
        Me.lblTuehday.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMonday
        '
        Me.lblMonday.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblMonday.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblMonday.Location = New System.Drawing.Point(3, 10)
        Me.lblMonday.Name = "lblMonday"
        Me.lblMonday.Size = New System.Drawing.Size(20, 108)
        Me.lblMonday.TabIndex = 114
        Me.lblMonday.Text = "วันจันทร์"
        Me.lblMonday.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label2.Location = New System.Drawing.Point(146, 4)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(112, 28)
        Me.Label2.TabIndex = 125
        Me.Label2.Text = "คาบที่ 2"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label6.Location = New System.Drawing.Point(952, 4)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(112, 28)
        Me.Label6.TabIndex = 132
        Me.Label6.Text = "คาบที่ 9"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label3.Location = New System.Drawing.Point(262, 4)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(112, 28)
        Me.Label3.TabIndex = 126
        Me.Label3.Text = "คาบที่ 3"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label7.Location = New System.Drawing.Point(838, 4)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(111, 28)
        Me.Label7.TabIndex = 131
        Me.Label7.Text = "คาบที่ 8"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label4.Location = New System.Drawing.Point(377, 4)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(112, 28)
        Me.Label4.TabIndex = 127
        Me.Label4.Text = "คาบที่ 4"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label8.Location = New System.Drawing.Point(723, 4)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(112, 28)
        Me.Label8.TabIndex = 130
        Me.Label8.Text = "คาบที่ 7"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label5.Location = New System.Drawing.Point(492, 4)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(112, 28)
        Me.Label5.TabIndex = 128
        Me.Label5.Text = "คาบที่ 5"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label9.Location = New System.Drawing.Point(607, 4)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(113, 28)
        Me.Label9.TabIndex = 129
        Me.Label9.Text = "คาบที่ 6"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel2.Controls.Add(Me.lblRoom)
        Me.Panel2.Controls.Add(Me.lblTPPeriod)
        Me.Panel2.Controls.Add(Me.lblPeriod)
        Me.Panel2.Controls.Add(Me.lblCradit)
        Me.Panel2.Controls.Add(Me.lblSubjectName)
        Me.Panel2.Controls.Add(Me.lblSubjectId)
        Me.Panel2.Controls.Add(Me.lblTeacher)
        Me.Panel2.Controls.Add(Me.lblGid)
        Me.Panel2.Controls.Add(Me.lblId)
        Me.Panel2.Controls.Add(Me.lblP6)
        Me.Panel2.Controls.Add(Me.lblP5)
        Me.Panel2.Controls.Add(Me.lblP4)
        Me.Panel2.Controls.Add(Me.lblP3)
        Me.Panel2.Controls.Add(Me.lblP2)
        Me.Panel2.Controls.Add(Me.lblP1)
        Me.Panel2.Controls.Add(Me.ListView4)
        Me.Panel2.Location = New System.Drawing.Point(3, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1188, 92)
        Me.Panel2.TabIndex = 159
        '
        'lblRoom
        '
        Me.lblRoom.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblRoom.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblRoom.Location = New System.Drawing.Point(1226, 8)
        Me.lblRoom.Name = "lblRoom"
        Me.lblRoom.Size = New System.Drawing.Size(51, 28)
        Me.lblRoom.TabIndex = 180
        Me.lblRoom.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTPPeriod
        '
        Me.lblTPPeriod.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblTPPeriod.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblTPPeriod.Location = New System.Drawing.Point(885, 8)
        Me.lblTPPeriod.Name = "lblTPPeriod"
        Me.lblTPPeriod.Size = New System.Drawing.Size(47, 28)
        Me.lblTPPeriod.TabIndex = 179
        Me.lblTPPeriod.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPeriod
        '
        Me.lblPeriod.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblPeriod.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblPeriod.Location = New System.Drawing.Point(816, 8)
        Me.lblPeriod.Name = "lblPeriod"
        Me.lblPeriod.Size = New System.Drawing.Size(63, 28)
        Me.lblPeriod.TabIndex = 178
        Me.lblPeriod.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCradit
        '
        Me.lblCradit.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblCradit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblCradit.Location = New System.Drawing.Point(740, 8)
        Me.lblCradit.Name = "lblCradit"
        Me.lblCradit.Size = New System.Drawing.Size(70, 28)
        Me.lblCradit.TabIndex = 177
        Me.lblCradit.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblSubjectName
        '
        Me.lblSubjectName.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblSubjectName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblSubjectName.Location = New System.Drawing.Point(498, 8)
        Me.lblSubjectName.Name = "lblSubjectName"
        Me.lblSubjectName.Size = New System.Drawing.Size(236, 28)
        Me.lblSubjectName.TabIndex = 176
        Me.lblSubjectName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblSubjectId
        '
        Me.lblSubjectId.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblSubjectId.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblSubjectId.Location = New System.Drawing.Point(379, 8)
        Me.lblSubjectId.Name = "lblSubjectId"
        Me.lblSubjectId.Size = New System.Drawing.Size(113, 28)
        Me.lblSubjectId.TabIndex = 175
        Me.lblSubjectId.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTeacher
        '
        Me.lblTeacher.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblTeacher.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblTeacher.Location = New System.Drawing.Point(175, 8)
        Me.lblTeacher.Name = "lblTeacher"
        Me.lblTeacher.Size = New System.Drawing.Size(198, 28)
        Me.lblTeacher.TabIndex = 174
        Me.lblTeacher.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblGid
        '
        Me.lblGid.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblGid.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblGid.Location = New System.Drawing.Point(52, 8)
        Me.lblGid.Name = "lblGid"
        Me.lblGid.Size = New System.Drawing.Size(117, 28)
        Me.lblGid.TabIndex = 173
        Me.lblGid.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblId
        '
        Me.lblId.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblId.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblId.Location = New System.Drawing.Point(4, 8)
        Me.lblId.Name = "lblId"
        Me.lblId.Size = New System.Drawing.Size(42, 28)
        Me.lblId.TabIndex = 172
        Me.lblId.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblP6
        '
        Me.lblP6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblP6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblP6.Location = New System.Drawing.Point(1178, 8)
        Me.lblP6.Name = "lblP6"
        Me.lblP6.Size = New System.Drawing.Size(42, 28)
        Me.lblP6.TabIndex = 171
        Me.lblP6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblP5
        '
        Me.lblP5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblP5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblP5.Location = New System.Drawing.Point(1130, 8)
        Me.lblP5.Name = "lblP5"
        Me.lblP5.Size = New System.Drawing.Size(42, 28)
        Me.lblP5.TabIndex = 170
        Me.lblP5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblP4
        '
        Me.lblP4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblP4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblP4.Location = New System.Drawing.Point(1082, 8)
        Me.lblP4.Name = "lblP4"
        Me.lblP4.Size = New System.Drawing.Size(42, 28)
        Me.lblP4.TabIndex = 169
        Me.lblP4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblP3
        '
        Me.lblP3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblP3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblP3.Location = New System.Drawing.Point(1034, 8)
        Me.lblP3.Name = "lblP3"
        Me.lblP3.Size = New System.Drawing.Size(42, 28)
        Me.lblP3.TabIndex = 168
        Me.lblP3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblP2
        '
        Me.lblP2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblP2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblP2.Location = New System.Drawing.Point(986, 8)
        Me.lblP2.Name = "lblP2"
        Me.lblP2.Size = New System.Drawing.Size(42, 28)
        Me.lblP2.TabIndex = 167
        Me.lblP2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblP1
        '
        Me.lblP1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblP1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblP1.Location = New System.Drawing.Point(938, 8)
        Me.lblP1.Name = "lblP1"
        Me.lblP1.Size = New System.Drawing.Size(42, 28)
        Me.lblP1.TabIndex = 166
        Me.lblP1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ListView4
        '
        Me.ListView4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListView4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListView4.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader17, Me.ColumnHeader18, Me.ColumnHeader19, Me.ColumnHeader20, Me.ColumnHeader21, Me.ColumnHeader22, Me.ColumnHeader23, Me.ColumnHeader24, Me.ColumnHeader25, Me.ColumnHeader26, Me.ColumnHeader27, Me.ColumnHeader28, Me.ColumnHeader29, Me.ColumnHeader30, Me.ColumnHeader31, Me.ColumnHeader32, Me.ColumnHeader33, Me.ColumnHeader34, Me.ColumnHeader35, Me.ColumnHeader36, Me.ColumnHeader37, Me.ColumnHeader38, Me.ColumnHeader39})
        Me.ListView4.ContextMenuStrip = Me.ContextMenuStrip1
        Me.ListView4.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.ListView4.FullRowSelect = True
        Me.ListView4.GridLines = True
        Me.ListView4.Location = New System.Drawing.Point(0, 39)
        Me.ListView4.Name = "ListView4"
        Me.ListView4.Size = New System.Drawing.Size(1185, 56)
        Me.ListView4.StateImageList = Me.ImageList1
        Me.ListView4.TabIndex = 163
        Me.ListView4.UseCompatibleStateImageBehavior = False
        Me.ListView4.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader17
        '
        Me.ColumnHeader17.Text = "ลำดับ"
        Me.ColumnHeader17.Width = 50
        '
        'ColumnHeader18
        '
        Me.ColumnHeader18.Text = "กลุ่มผู้เรียน"
        Me.ColumnHeader18.Width = 120
        '
        'ColumnHeader19
        '
        Me.ColumnHeader19.Text = "ชื่อผู้สอน"
        Me.ColumnHeader19.Width = 200
        '
        'ColumnHeader20
        '
        Me.ColumnHeader20.Text = "รหัสวิชา"
        Me.ColumnHeader20.Width = 120
        '
        'ColumnHeader21
        '
        Me.ColumnHeader21.Text = "ชื่อวิชา"
        Me.ColumnHeader21.Width = 250
        '
        'ColumnHeader22
        '
        Me.ColumnHeader22.Text = "หน่วยกิต"
        Me.ColumnHeader22.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader22.Width = 70
        '
        'ColumnHeader23
        '
        Me.ColumnHeader23.Text = "คาบ/สด"
        Me.ColumnHeader23.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader23.Width = 70
        '
        'ColumnHeader24
        '
        Me.ColumnHeader24.Text = "ท/ป"
        Me.ColumnHeader24.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ColumnHeader25
        '
        Me.ColumnHeader25.Text = "P1"
        Me.ColumnHeader25.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader26
        '
        Me.ColumnHeader26.Text = "R1"
        Me.ColumnHeader26.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader27
        '
        Me.ColumnHeader27.Text = "P2"
        Me.ColumnHeader27.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader28
        '
        Me.ColumnHeader28.Text = "R2"
        Me.ColumnHeader28.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader29
        '
        Me.ColumnHeader29.Text = "P3"
        Me.ColumnHeader29.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader30
        '
        Me.ColumnHeader30.Text = "R3"
        Me.ColumnHeader30.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader31
        '
        Me.ColumnHeader31.Text = "P4"
        '
        'ColumnHeader32
        '
        Me.ColumnHeader32.Text = "R4"
        Me.ColumnHeader32.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader33
        '
        Me.ColumnHeader33.Text = "P5"
        Me.ColumnHeader33.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader34
        '
        Me.ColumnHeader34.Text = "R5"
        Me.ColumnHeader34.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader35
        '
        Me.ColumnHeader35.Text = "P6"
        Me.ColumnHeader35.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader36
        '
        Me.ColumnHeader36.Text = "R6"
        Me.ColumnHeader36.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader37
        '
        Me.ColumnHeader37.Text = "id"
        '
        'ColumnHeader38
        '
        Me.ColumnHeader38.Text = "Tid"
        '
        'ColumnHeader39
        '
        Me.ColumnHeader39.Text = "Gid"
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuShowAllSubject, Me.mnuTogather})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(168, 48)
        Me.ContextMenuStrip1.Text = "แสดงรายการทั้งหมดของปีการศึกษานี้"
        '
        'mnuShowAllSubject
        '
        Me.mnuShowAllSubject.Name = "mnuShowAllSubject"
        Me.mnuShowAllSubject.Size = New System.Drawing.Size(167, 22)
        Me.mnuShowAllSubject.Text = "แสดงรายวิชาทั้งหมด"
        '
        'mnuTogather
        '
        Me.mnuTogather.Name = "mnuTogather"
        Me.mnuTogather.Size = New System.Drawing.Size(167, 22)
        Me.mnuTogather.Text = "จัดแผนการเรียนร่วม"
        '
        'mnuShowAllTeacher
        '
        Me.mnuShowAllTeacher.Name = "mnuShowAllTeacher"
        Me.mnuShowAllTeacher.Size = New System.Drawing.Size(157, 22)
        Me.mnuShowAllTeacher.Text = "แสดงครูต่างแผนก"
        '
        'F9
        '
        Me.F9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.F9.Location = New System.Drawing.Point(948, 635)
        Me.F9.Name = "F9"
        Me.F9.Size = New System.Drawing.Size(112, 123)
        Me.F9.TabIndex = 112
        '
        'F8
        '
        Me.F8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.F8.Location = New System.Drawing.Point(833, 635)
        Me.F8.Name = "F8"
        Me.F8.Size = New System.Drawing.Size(112, 123)
        Me.F8.TabIndex = 111
        '
        'F7
        '
        Me.F7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.F7.Location = New System.Drawing.Point(718, 635)
        Me.F7.Name = "F7"
        Me.F7.Size = New System.Drawing.Size(112, 123)
        Me.F7.TabIndex = 110
        '
        'F6
        '
        Me.F6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.F6.Location = New System.Drawing.Point(603, 635)
        Me.F6.Name = "F6"
        Me.F6.Size = New System.Drawing.Size(112, 123)
        Me.F6.TabIndex = 109
        '
        'F5
        '
        Me.F5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.F5.Location = New System.Drawing.Point(488, 635)
        Me.F5.Name = "F5"
        Me.F5.Size = New System.Drawing.Size(112, 123)
        Me.F5.TabIndex = 108
        '
        'F4
        '
        Me.F4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.F4.Location = New System.Drawing.Point(373, 635)
        Me.F4.Name = "F4"
        Me.F4.Size = New System.Drawing.Size(112, 123)
        Me.F4.TabIndex = 107
        '
        'F3
        '
        Me.F3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.F3.Location = New System.Drawing.Point(258, 635)
        Me.F3.Name = "F3"
        Me.F3.Size = New System.Drawing.Size(112, 123)
        Me.F3.TabIndex = 106
        '
        'F2
        '
        Me.F2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.F2.Location = New System.Drawing.Point(142, 635)
        Me.F2.Name = "F2"
        Me.F2.Size = New System.Drawing.Size(112, 123)
        Me.F2.TabIndex = 105
        '
        'F1
        '
        Me.F1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.F1.Location = New System.Drawing.Point(27, 635)
        Me.F1.Name = "F1"
        Me.F1.Size = New System.Drawing.Size(112, 123)
        Me.F1.TabIndex = 104
        '
        'E9
        '
        Me.E9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.E9.Location = New System.Drawing.Point(948, 509)
        Me.E9.Name = "E9"
        Me.E9.Size = New System.Drawing.Size(112, 123)
        Me.E9.TabIndex = 103
        '
        'E8
        '
        Me.E8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.E8.Location = New System.Drawing.Point(833, 509)
        Me.E8.Name = "E8"
        Me.E8.Size = New System.Drawing.Size(112, 123)
        Me.E8.TabIndex = 102
        '
        'E7
        '
        Me.E7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.E7.Location = New System.Drawing.Point(718, 509)
        Me.E7.Name = "E7"
        Me.E7.Size = New System.Drawing.Size(112, 123)
        Me.E7.TabIndex = 101
        '
        'E6
        '
        Me.E6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.E6.Location = New System.Drawing.Point(603, 509)
        Me.E6.Name = "E6"
        Me.E6.Size = New System.Drawing.Size(112, 123)
        Me.E6.TabIndex = 100
        '
        'E5
        '
        Me.E5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.E5.Location = New System.Drawing.Point(488, 509)
        Me.E5.Name = "E5"
        Me.E5.Size = New System.Drawing.Size(112, 123)
        Me.E5.TabIndex = 99
        '
        'E4
        '
        Me.E4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.E4.Location = New System.Drawing.Point(373, 509)
        Me.E4.Name = "E4"
        Me.E4.Size = New System.Drawing.Size(112, 123)
        Me.E4.TabIndex = 98
        '
        'E3
        '
        Me.E3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.E3.Location = New System.Drawing.Point(258, 509)
        Me.E3.Name = "E3"
        Me.E3.Size = New System.Drawing.Size(112, 123)
        Me.E3.TabIndex = 97
        '
        'E2
        '
        Me.E2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.E2.Location = New System.Drawing.Point(142, 509)
        Me.E2.Name = "E2"
        Me.E2.Size = New System.Drawing.Size(112, 123)
        Me.E2.TabIndex = 96
        '
        'E1
        '
        Me.E1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.E1.Location = New System.Drawing.Point(27, 509)
        Me.E1.Name = "E1"
        Me.E1.Size = New System.Drawing.Size(112, 123)
        Me.E1.TabIndex = 95
        '
        'D9
        '
        Me.D9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.D9.Location = New System.Drawing.Point(948, 382)
        Me.D9.Name = "D9"
        Me.D9.Size = New System.Drawing.Size(112, 123)
        Me.D9.TabIndex = 94
        '
        'D8
        '
        Me.D8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.D8.Location = New System.Drawing.Point(833, 382)
        Me.D8.Name = "D8"
        Me.D8.Size = New System.Drawing.Size(112, 123)
        Me.D8.TabIndex = 93
        '
        'D7
        '
        Me.D7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.D7.Location = New System.Drawing.Point(718, 382)
        Me.D7.Name = "D7"
        Me.D7.Size = New System.Drawing.Size(112, 123)
        Me.D7.TabIndex = 92
        '
        'D6
        '
        Me.D6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.D6.Location = New System.Drawing.Point(603, 382)
        Me.D6.Name = "D6"
        Me.D6.Size = New System.Drawing.Size(112, 123)
        Me.D6.TabIndex = 91
        '
        'D5
        '
        Me.D5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.D5.Location = New System.Drawing.Point(488, 382)
        Me.D5.Name = "D5"
        Me.D5.Size = New System.Drawing.Size(112, 123)
        Me.D5.TabIndex = 90
        '
        'D4
        '
        Me.D4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.D4.Location = New System.Drawing.Point(373, 382)
        Me.D4.Name = "D4"
        Me.D4.Size = New System.Drawing.Size(112, 123)
        Me.D4.TabIndex = 89
        '
        'D3
        '
        Me.D3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.D3.Location = New System.Drawing.Point(258, 382)
        Me.D3.Name = "D3"
        Me.D3.Size = New System.Drawing.Size(112, 123)
        Me.D3.TabIndex = 88
        '
        'D2
        '
        Me.D2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.D2.Location = New System.Drawing.Point(142, 382)
        Me.D2.Name = "D2"
        Me.D2.Size = New System.Drawing.Size(112, 123)
        Me.D2.TabIndex = 87
        '
        'D1
        '
        Me.D1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.D1.Location = New System.Drawing.Point(27, 382)
        Me.D1.Name = "D1"
        Me.D1.Size = New System.Drawing.Size(112, 123)
        Me.D1.TabIndex = 86
        '
        'C9
        '
        Me.C9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.C9.Location = New System.Drawing.Point(948, 256)
        Me.C9.Name = "C9"
        Me.C9.Size = New System.Drawing.Size(112, 123)
        Me.C9.TabIndex = 85
        '
        'C8
        '
        Me.C8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.C8.Location = New System.Drawing.Point(833, 256)
        Me.C8.Name = "C8"
        Me.C8.Size = New System.Drawing.Size(112, 123)
        Me.C8.TabIndex = 84
        '
        'C7
        '
        Me.C7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.C7.Location = New System.Drawing.Point(718, 256)
        Me.C7.Name = "C7"
        Me.C7.Size = New System.Drawing.Size(112, 123)
        Me.C7.TabIndex = 83
        '
        'C6
        '
        Me.C6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.C6.Location = New System.Drawing.Point(603, 256)
        Me.C6.Name = "C6"
        Me.C6.Size = New System.Drawing.Size(112, 123)
        Me.C6.TabIndex = 82
        '
        'C5
        '
        Me.C5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.C5.Location = New System.Drawing.Point(488, 256)
        Me.C5.Name = "C5"
        Me.C5.Size = New System.Drawing.Size(112, 123)
        Me.C5.TabIndex = 81
        '
        'C4
        '
        Me.C4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.C4.Location = New System.Drawing.Point(373, 256)
        Me.C4.Name = "C4"
        Me.C4.Size = New System.Drawing.Size(112, 123)
        Me.C4.TabIndex = 80
        '
        'C3
        '
        Me.C3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.C3.Location = New System.Drawing.Point(258, 256)
        Me.C3.Name = "C3"
        Me.C3.Size = New System.Drawing.Size(112, 123)
        Me.C3.TabIndex = 79
        '
        'C2
        '
        Me.C2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.C2.Location = New System.Drawing.Point(142, 256)
        Me.C2.Name = "C2"
        Me.C2.Size = New System.Drawing.Size(112, 123)
        Me.C2.TabIndex = 78
        '
        'C1
        '
        Me.C1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.C1.Location = New System.Drawing.Point(27, 256)
        Me.C1.Name = "C1"
        Me.C1.Size = New System.Drawing.Size(112, 123)
        Me.C1.TabIndex = 77
        '
        'B9
        '
        Me.B9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.B9.Location = New System.Drawing.Point(948, 129)
        Me.B9.Name = "B9"
        Me.B9.Size = New System.Drawing.Size(112, 123)
        Me.B9.TabIndex = 76
        '
        'B8
        '
        Me.B8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.B8.Location = New System.Drawing.Point(833, 129)
        Me.B8.Name = "B8"
        Me.B8.Size = New System.Drawing.Size(112, 123)
        Me.B8.TabIndex = 75
        '
        'B7
        '
        Me.B7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.B7.Location = New System.Drawing.Point(718, 129)
        Me.B7.Name = "B7"
        Me.B7.Size = New System.Drawing.Size(112, 123)
        Me.B7.TabIndex = 74
        '
        'B6
        '
        Me.B6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.B6.Location = New System.Drawing.Point(603, 129)
        Me.B6.Name = "B6"
        Me.B6.Size = New System.Drawing.Size(112, 123)
        Me.B6.TabIndex = 73
        '
        'B5
        '
        Me.B5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.B5.Location = New System.Drawing.Point(488, 129)
        Me.B5.Name = "B5"
        Me.B5.Size = New System.Drawing.Size(112, 123)
        Me.B5.TabIndex = 72
        '
        'B4
        '
        Me.B4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.B4.Location = New System.Drawing.Point(373, 129)
        Me.B4.Name = "B4"
        Me.B4.Size = New System.Drawing.Size(112, 123)
        Me.B4.TabIndex = 71
        '
        'B3
        '
        Me.B3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.B3.Location = New System.Drawing.Point(258, 129)
        Me.B3.Name = "B3"
        Me.B3.Size = New System.Drawing.Size(112, 123)
        Me.B3.TabIndex = 70
        '
        'B2
        '
        Me.B2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.B2.Location = New System.Drawing.Point(142, 129)
        Me.B2.Name = "B2"
        Me.B2.Size = New System.Drawing.Size(112, 123)
        Me.B2.TabIndex = 69
        '
        'B1
        '
        Me.B1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.B1.Location = New System.Drawing.Point(27, 129)
        Me.B1.Name = "B1"
        Me.B1.Size = New System.Drawing.Size(112, 123)
        Me.B1.TabIndex = 68
        '
        'A9
        '
        Me.A9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.A9.Location = New System.Drawing.Point(948, 3)
        Me.A9.Name = "A9"
        Me.A9.Size = New System.Drawing.Size(112, 123)
        Me.A9.TabIndex = 67
        '
        'A8
        '
        Me.A8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.A8.Location = New System.Drawing.Point(833, 3)
        Me.A8.Name = "A8"
        Me.A8.Size = New System.Drawing.Size(112, 123)
        Me.A8.TabIndex = 66
        '
        'A7
        '
        Me.A7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.A7.Location = New System.Drawing.Point(718, 3)
        Me.A7.Name = "A7"
        Me.A7.Size = New System.Drawing.Size(112, 123)
        Me.A7.TabIndex = 65
        '
        'A6
        '
        Me.A6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.A6.Location = New System.Drawing.Point(603, 3)
        Me.A6.Name = "A6"
        Me.A6.Size = New System.Drawing.Size(112, 123)
        Me.A6.TabIndex = 64
        '
        'A5
        '
        Me.A5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.A5.Location = New System.Drawing.Point(488, 3)
        Me.A5.Name = "A5"
        Me.A5.Size = New System.Drawing.Size(112, 123)
        Me.A5.TabIndex = 63
        '
        'A4
        '
        Me.A4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.A4.Location = New System.Drawing.Point(373, 3)
        Me.A4.Name = "A4"
        Me.A4.Size = New System.Drawing.Size(112, 123)
        Me.A4.TabIndex = 62
        '
        'A3
        '
        Me.A3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.A3.Location = New System.Drawing.Point(258, 3)
        Me.A3.Name = "A3"
        Me.A3.Size = New System.Drawing.Size(112, 123)
        Me.A3.TabIndex = 61
        '
        'A2
        '
        Me.A2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.A2.Location = New System.Drawing.Point(142, 3)
        Me.A2.Name = "A2"
        Me.A2.Size = New System.Drawing.Size(112, 123)
        Me.A2.TabIndex = 60
        '
        'A1
        '
        Me.A1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.A1.Location = New System.Drawing.Point(27, 3)
        Me.A1.Name = "A1"
        Me.A1.Size = New System.Drawing.Size(112, 123)
        Me.A1.TabIndex = 59
        '
        'frmTabelManament
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1192, 778)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "frmTabelManament"
        Me.Text = "จัดการตารางเรียนตารางสอน ครู/นักเรียน/พื้นที่"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.PerformLayout()
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.ResumeLayout(False)
        Me.ContextMenuPrintS.ResumeLayout(False)
        Me.ContextMenuPrintT.ResumeLayout(False)
        Me.ContextMenuPrintR.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lblTPPeriod As System.Windows.Forms.Label
    Friend WithEvents lblPeriod As System.Windows.Forms.Label
    Friend WithEvents lblCradit As System.Windows.Forms.Label
    Friend WithEvents lblSubjectName As System.Windows.Forms.Label
    Friend WithEvents lblSubjectId As System.Windows.Forms.Label
    Friend WithEvents lblTeacher As System.Windows.Forms.Label
    Friend WithEvents lblGid As System.Windows.Forms.Label
    Friend WithEvents lblId As System.Windows.Forms.Label
    Friend WithEvents lblP6 As System.Windows.Forms.Label
    Friend WithEvents lblP5 As System.Windows.Forms.Label
    Friend WithEvents lblP4 As System.Windows.Forms.Label
    Friend WithEvents lblP3 As System.Windows.Forms.Label
    Friend WithEvents lblP2 As System.Windows.Forms.Label
    Friend WithEvents lblP1 As System.Windows.Forms.Label
    Friend WithEvents ListView4 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader17 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader18 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader19 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader20 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader21 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader22 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader23 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader24 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader25 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader26 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader27 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader28 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader29 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader30 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader31 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader32 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader33 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader34 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader35 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader36 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader37 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblsaturday As System.Windows.Forms.Label
    Friend WithEvents lblfiriday As System.Windows.Forms.Label
    Friend WithEvents lblthursday As System.Windows.Forms.Label
    Friend WithEvents lblWenday As System.Windows.Forms.Label
    Friend WithEvents lblTuehday As System.Windows.Forms.Label
    Friend WithEvents lblMonday As System.Windows.Forms.Label
    Friend WithEvents F9 As ElleTra.TimeItem
    Friend WithEvents F8 As ElleTra.TimeItem
    Friend WithEvents F7 As ElleTra.TimeItem
    Friend WithEvents F6 As ElleTra.TimeItem
    Friend WithEvents F5 As ElleTra.TimeItem
    Friend WithEvents F4 As ElleTra.TimeItem
    Friend WithEvents F3 As ElleTra.TimeItem
    Friend WithEvents F2 As ElleTra.TimeItem
    Friend WithEvents F1 As ElleTra.TimeItem
    Friend WithEvents E9 As ElleTra.TimeItem
    Friend WithEvents E8 As ElleTra.TimeItem
    Friend WithEvents E7 As ElleTra.TimeItem
    Friend WithEvents E6 As ElleTra.TimeItem
    Friend WithEvents E5 As ElleTra.TimeItem
    Friend WithEvents E4 As ElleTra.TimeItem
    Friend WithEvents E3 As ElleTra.TimeItem
    Friend WithEvents E2 As ElleTra.TimeItem
    Friend WithEvents E1 As ElleTra.TimeItem
    Friend WithEvents D9 As ElleTra.TimeItem
    Friend WithEvents D8 As ElleTra.TimeItem
    Friend WithEvents D7 As ElleTra.TimeItem
    Friend WithEvents D6 As ElleTra.TimeItem
    Friend WithEvents D5 As ElleTra.TimeItem
    Friend WithEvents D4 As ElleTra.TimeItem
    Friend WithEvents D3 As ElleTra.TimeItem
    Friend WithEvents D2 As ElleTra.TimeItem
    Friend WithEvents D1 As ElleTra.TimeItem
    Friend WithEvents C9 As ElleTra.TimeItem
    Friend WithEvents C8 As ElleTra.TimeItem
    Friend WithEvents C7 As ElleTra.TimeItem
    Friend WithEvents C6 As ElleTra.TimeItem
    Friend WithEvents C5 As ElleTra.TimeItem
    Friend WithEvents C4 As ElleTra.TimeItem
    Friend WithEvents C3 As ElleTra.TimeItem
    Friend WithEvents C2 As ElleTra.TimeItem
    Friend WithEvents C1 As ElleTra.TimeItem
    Friend WithEvents B9 As ElleTra.TimeItem
    Friend WithEvents B8 As ElleTra.TimeItem
    Friend WithEvents B7 As ElleTra.TimeItem
    Friend WithEvents B6 As ElleTra.TimeItem
    Friend WithEvents B5 As ElleTra.TimeItem
    Friend WithEvents B4 As ElleTra.TimeItem
    Friend WithEvents B3 As ElleTra.TimeItem
    Friend WithEvents B2 As ElleTra.TimeItem
    Friend WithEvents B1 As ElleTra.TimeItem
    Friend WithEvents A9 As ElleTra.TimeItem
    Friend WithEvents A8 As ElleTra.TimeItem
    Friend WithEvents A7 As ElleTra.TimeItem
    Friend WithEvents A6 As ElleTra.TimeItem
    Friend WithEvents A5 As ElleTra.TimeItem
    Friend WithEvents A4 As ElleTra.TimeItem
    Friend WithEvents A3 As ElleTra.TimeItem
    Friend WithEvents A2 As ElleTra.TimeItem
    Friend WithEvents A1 As ElleTra.TimeItem
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents ListView3 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader11 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader12 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader13 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader14 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader15 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader16 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ListView2 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents onTerm As System.Windows.Forms.ComboBox
    Friend WithEvents lblRoom As System.Windows.Forms.Label
    Friend WithEvents ColumnHeader38 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader39 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuShowAllSubject As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTogather As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuPrintT As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuTSelectone As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTCancelOne As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTCancelAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuTExport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ColumnHeader40 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader41 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader42 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ContextMenuPrintS As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuSSelectone As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSCancelOne As System.Windows.Forms.ToolStripMenuItem
End Class
