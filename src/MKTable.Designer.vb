<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MKTable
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MKTable))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.F9 = New ElleTra.TimeItem
        Me.F8 = New ElleTra.TimeItem
        Me.F7 = New ElleTra.TimeItem
        Me.F6 = New ElleTra.TimeItem
        Me.F5 = New ElleTra.TimeItem
        Me.F4 = New ElleTra.TimeItem
        Me.F3 = New ElleTra.TimeItem
        Me.F2 = New ElleTra.TimeItem
        Me.F1 = New ElleTra.TimeItem
        Me.E9 = New ElleTra.TimeItem
        Me.E8 = New ElleTra.TimeItem
        Me.E7 = New ElleTra.TimeItem
        Me.E6 = New ElleTra.TimeItem
        Me.E5 = New ElleTra.TimeItem
        Me.E4 = New ElleTra.TimeItem
        Me.E3 = New ElleTra.TimeItem
        Me.E2 = New ElleTra.TimeItem
        Me.E1 = New ElleTra.TimeItem
        Me.D9 = New ElleTra.TimeItem
        Me.D8 = New ElleTra.TimeItem
        Me.D7 = New ElleTra.TimeItem
        Me.D6 = New ElleTra.TimeItem
        Me.D5 = New ElleTra.TimeItem
        Me.D4 = New ElleTra.TimeItem
        Me.D3 = New ElleTra.TimeItem
        Me.D2 = New ElleTra.TimeItem
        Me.D1 = New ElleTra.TimeItem
        Me.C9 = New ElleTra.TimeItem
        Me.C8 = New ElleTra.TimeItem
        Me.C7 = New ElleTra.TimeItem
        Me.C6 = New ElleTra.TimeItem
        Me.C5 = New ElleTra.TimeItem
        Me.C4 = New ElleTra.TimeItem
        Me.C3 = New ElleTra.TimeItem
        Me.C2 = New ElleTra.TimeItem
        Me.C1 = New ElleTra.TimeItem
        Me.B9 = New ElleTra.TimeItem
        Me.B8 = New ElleTra.TimeItem
        Me.B7 = New ElleTra.TimeItem
        Me.B6 = New ElleTra.TimeItem
        Me.B5 = New ElleTra.TimeItem
        Me.B4 = New ElleTra.TimeItem
        Me.B3 = New ElleTra.TimeItem
        Me.B2 = New ElleTra.TimeItem
        Me.B1 = New ElleTra.TimeItem
        Me.A9 = New ElleTra.TimeItem
        Me.A8 = New ElleTra.TimeItem
        Me.A7 = New ElleTra.TimeItem
        Me.A6 = New ElleTra.TimeItem
        Me.A5 = New ElleTra.TimeItem
        Me.A4 = New ElleTra.TimeItem
        Me.A3 = New ElleTra.TimeItem
        Me.A2 = New ElleTra.TimeItem
        Me.A1 = New ElleTra.TimeItem
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.lblTPPeriod = New System.Windows.Forms.Label
        Me.lblPeriod = New System.Windows.Forms.Label
        Me.lblCradit = New System.Windows.Forms.Label
        Me.lblSubjectName = New System.Windows.Forms.Label
        Me.lblSubjectId = New System.Windows.Forms.Label
        Me.lblTeacher = New System.Windows.Forms.Label
        Me.lblGid = New System.Windows.Forms.Label
        Me.lblId = New System.Windows.Forms.Label
        Me.lblP6 = New System.Windows.Forms.Label
        Me.lblP5 = New System.Windows.Forms.Label
        Me.lblP4 = New System.Windows.Forms.Label
        Me.lblP3 = New System.Windows.Forms.Label
        Me.lblP2 = New System.Windows.Forms.Label
        Me.lblP1 = New System.Windows.Forms.Label
        Me.ListView4 = New System.Windows.Forms.ListView
        Me.ColumnHeader17 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader18 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader19 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader20 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader21 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader22 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader23 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader24 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader25 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader26 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader27 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader28 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader29 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader30 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader31 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader32 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader33 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader34 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader35 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader36 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader37 = New System.Windows.Forms.ColumnHeader
        Me.Label17 = New System.Windows.Forms.Label
        Me.onTerm = New System.Windows.Forms.ComboBox
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.ListView3 = New System.Windows.Forms.ListView
        Me.ColumnHeader11 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader12 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader13 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader14 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader15 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader16 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ListView2 = New System.Windows.Forms.ListView
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader10 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ListView1 = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label15)
        Me.Panel1.Controls.Add(Me.Label14)
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Controls.Add(Me.Label12)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.Label10)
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
        Me.Panel1.Location = New System.Drawing.Point(3, 31)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1108, 762)
        Me.Panel1.TabIndex = 59
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label15.Location = New System.Drawing.Point(3, 643)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(57, 109)
        Me.Label15.TabIndex = 119
        Me.Label15.Text = "วันเสาร์"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label14.Location = New System.Drawing.Point(3, 516)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(57, 109)
        Me.Label14.TabIndex = 118
        Me.Label14.Text = "วันศุกร์"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label13.Location = New System.Drawing.Point(3, 389)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(57, 109)
        Me.Label13.TabIndex = 117
        Me.Label13.Text = "วันพฤหัส"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label12.Location = New System.Drawing.Point(3, 263)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(57, 109)
        Me.Label12.TabIndex = 116
        Me.Label12.Text = "วันพุธ"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label11.Location = New System.Drawing.Point(3, 136)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(57, 109)
        Me.Label11.TabIndex = 115
        Me.Label11.Text = "วันอังคาร"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label10.Location = New System.Drawing.Point(3, 10)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(57, 108)
        Me.Label10.TabIndex = 114
        Me.Label10.Text = "วันจันทร์"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'F9
        '
        Me.F9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.F9.Location = New System.Drawing.Point(991, 635)
        Me.F9.Name = "F9"
        Me.F9.Size = New System.Drawing.Size(112, 123)
        Me.F9.TabIndex = 112
        '
        'F8
        '
        Me.F8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.F8.Location = New System.Drawing.Point(875, 635)
        Me.F8.Name = "F8"
        Me.F8.Size = New System.Drawing.Size(112, 123)
        Me.F8.TabIndex = 111
        '
        'F7
        '
        Me.F7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.F7.Location = New System.Drawing.Point(760, 635)
        Me.F7.Name = "F7"
        Me.F7.Size = New System.Drawing.Size(112, 123)
        Me.F7.TabIndex = 110
        '
        'F6
        '
        Me.F6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.F6.Location = New System.Drawing.Point(644, 635)
        Me.F6.Name = "F6"
        Me.F6.Size = New System.Drawing.Size(112, 123)
        Me.F6.TabIndex = 109
        '
        'F5
        '
        Me.F5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.F5.Location = New System.Drawing.Point(529, 635)
        Me.F5.Name = "F5"
        Me.F5.Size = New System.Drawing.Size(112, 123)
        Me.F5.TabIndex = 108
        '
        'F4
        '
        Me.F4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.F4.Location = New System.Drawing.Point(412, 635)
        Me.F4.Name = "F4"
        Me.F4.Size = New System.Drawing.Size(112, 123)
        Me.F4.TabIndex = 107
        '
        'F3
        '
        Me.F3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.F3.Location = New System.Drawing.Point(297, 635)
        Me.F3.Name = "F3"
        Me.F3.Size = New System.Drawing.Size(112, 123)
        Me.F3.TabIndex = 106
        '
        'F2
        '
        Me.F2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.F2.Location = New System.Drawing.Point(181, 635)
        Me.F2.Name = "F2"
        Me.F2.Size = New System.Drawing.Size(112, 123)
        Me.F2.TabIndex = 105
        '
        'F1
        '
        Me.F1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.F1.Location = New System.Drawing.Point(66, 635)
        Me.F1.Name = "F1"
        Me.F1.Size = New System.Drawing.Size(112, 123)
        Me.F1.TabIndex = 104
        '
        'E9
        '
        Me.E9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.E9.Location = New System.Drawing.Point(991, 509)
        Me.E9.Name = "E9"
        Me.E9.Size = New System.Drawing.Size(112, 123)
        Me.E9.TabIndex = 103
        '
        'E8
        '
        Me.E8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.E8.Location = New System.Drawing.Point(875, 509)
        Me.E8.Name = "E8"
        Me.E8.Size = New System.Drawing.Size(112, 123)
        Me.E8.TabIndex = 102
        '
        'E7
        '
        Me.E7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.E7.Location = New System.Drawing.Point(760, 509)
        Me.E7.Name = "E7"
        Me.E7.Size = New System.Drawing.Size(112, 123)
        Me.E7.TabIndex = 101
        '
        'E6
        '
        Me.E6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.E6.Location = New System.Drawing.Point(644, 509)
        Me.E6.Name = "E6"
        Me.E6.Size = New System.Drawing.Size(112, 123)
        Me.E6.TabIndex = 100
        '
        'E5
        '
        Me.E5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.E5.Location = New System.Drawing.Point(529, 509)
        Me.E5.Name = "E5"
        Me.E5.Size = New System.Drawing.Size(112, 123)
        Me.E5.TabIndex = 99
        '
        'E4
        '
        Me.E4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.E4.Location = New System.Drawing.Point(412, 509)
        Me.E4.Name = "E4"
        Me.E4.Size = New System.Drawing.Size(112, 123)
        Me.E4.TabIndex = 98
        '
        'E3
        '
        Me.E3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.E3.Location = New System.Drawing.Point(297, 509)
        Me.E3.Name = "E3"
        Me.E3.Size = New System.Drawing.Size(112, 123)
        Me.E3.TabIndex = 97
        '
        'E2
        '
        Me.E2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.E2.Location = New System.Drawing.Point(181, 509)
        Me.E2.Name = "E2"
        Me.E2.Size = New System.Drawing.Size(112, 123)
        Me.E2.TabIndex = 96
        '
        'E1
        '
        Me.E1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.E1.Location = New System.Drawing.Point(66, 509)
        Me.E1.Name = "E1"
        Me.E1.Size = New System.Drawing.Size(112, 123)
        Me.E1.TabIndex = 95
        '
        'D9
        '
        Me.D9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.D9.Location = New System.Drawing.Point(991, 382)
        Me.D9.Name = "D9"
        Me.D9.Size = New System.Drawing.Size(112, 123)
        Me.D9.TabIndex = 94
        '
        'D8
        '
        Me.D8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.D8.Location = New System.Drawing.Point(875, 382)
        Me.D8.Name = "D8"
        Me.D8.Size = New System.Drawing.Size(112, 123)
        Me.D8.TabIndex = 93
        '
        'D7
        '
        Me.D7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.D7.Location = New System.Drawing.Point(760, 382)
        Me.D7.Name = "D7"
        Me.D7.Size = New System.Drawing.Size(112, 123)
        Me.D7.TabIndex = 92
        '
        'D6
        '
        Me.D6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.D6.Location = New System.Drawing.Point(644, 382)
        Me.D6.Name = "D6"
        Me.D6.Size = New System.Drawing.Size(112, 123)
        Me.D6.TabIndex = 91
        '
        'D5
        '
        Me.D5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.D5.Location = New System.Drawing.Point(529, 382)
        Me.D5.Name = "D5"
        Me.D5.Size = New System.Drawing.Size(112, 123)
        Me.D5.TabIndex = 90
        '
        'D4
        '
        Me.D4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.D4.Location = New System.Drawing.Point(412, 382)
        Me.D4.Name = "D4"
        Me.D4.Size = New System.Drawing.Size(112, 123)
        Me.D4.TabIndex = 89
        '
        'D3
        '
        Me.D3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.D3.Location = New System.Drawing.Point(297, 382)
        Me.D3.Name = "D3"
        Me.D3.Size = New System.Drawing.Size(112, 123)
        Me.D3.TabIndex = 88
        '
        'D2
        '
        Me.D2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.D2.Location = New System.Drawing.Point(181, 382)
        Me.D2.Name = "D2"
        Me.D2.Size = New System.Drawing.Size(112, 123)
        Me.D2.TabIndex = 87
        '
        'D1
        '
        Me.D1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.D1.Location = New System.Drawing.Point(66, 385)
        Me.D1.Name = "D1"
        Me.D1.Size = New System.Drawing.Size(112, 123)
        Me.D1.TabIndex = 86
        '
        'C9
        '
        Me.C9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.C9.Location = New System.Drawing.Point(991, 256)
        Me.C9.Name = "C9"
        Me.C9.Size = New System.Drawing.Size(112, 123)
        Me.C9.TabIndex = 85
        '
        'C8
        '
        Me.C8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.C8.Location = New System.Drawing.Point(875, 256)
        Me.C8.Name = "C8"
        Me.C8.Size = New System.Drawing.Size(112, 123)
        Me.C8.TabIndex = 84
        '
        'C7
        '
        Me.C7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.C7.Location = New System.Drawing.Point(760, 256)
        Me.C7.Name = "C7"
        Me.C7.Size = New System.Drawing.Size(112, 123)
        Me.C7.TabIndex = 83
        '
        'C6
        '
        Me.C6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.C6.Location = New System.Drawing.Point(644, 256)
        Me.C6.Name = "C6"
        Me.C6.Size = New System.Drawing.Size(112, 123)
        Me.C6.TabIndex = 82
        '
        'C5
        '
        Me.C5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.C5.Location = New System.Drawing.Point(529, 256)
        Me.C5.Name = "C5"
        Me.C5.Size = New System.Drawing.Size(112, 123)
        Me.C5.TabIndex = 81
        '
        'C4
        '
        Me.C4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.C4.Location = New System.Drawing.Point(412, 256)
        Me.C4.Name = "C4"
        Me.C4.Size = New System.Drawing.Size(112, 123)
        Me.C4.TabIndex = 80
        '
        'C3
        '
        Me.C3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.C3.Location = New System.Drawing.Point(297, 256)
        Me.C3.Name = "C3"
        Me.C3.Size = New System.Drawing.Size(112, 123)
        Me.C3.TabIndex = 79
        '
        'C2
        '
        Me.C2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.C2.Location = New System.Drawing.Point(181, 256)
        Me.C2.Name = "C2"
        Me.C2.Size = New System.Drawing.Size(112, 123)
        Me.C2.TabIndex = 78
        '
        'C1
        '
        Me.C1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.C1.Location = New System.Drawing.Point(66, 256)
        Me.C1.Name = "C1"
        Me.C1.Size = New System.Drawing.Size(112, 123)
        Me.C1.TabIndex = 77
        '
        'B9
        '
        Me.B9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.B9.Location = New System.Drawing.Point(991, 129)
        Me.B9.Name = "B9"
        Me.B9.Size = New System.Drawing.Size(112, 123)
        Me.B9.TabIndex = 76
        '
        'B8
        '
        Me.B8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.B8.Location = New System.Drawing.Point(875, 129)
        Me.B8.Name = "B8"
        Me.B8.Size = New System.Drawing.Size(112, 123)
        Me.B8.TabIndex = 75
        '
        'B7
        '
        Me.B7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.B7.Location = New System.Drawing.Point(760, 129)
        Me.B7.Name = "B7"
        Me.B7.Size = New System.Drawing.Size(112, 123)
        Me.B7.TabIndex = 74
        '
        'B6
        '
        Me.B6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.B6.Location = New System.Drawing.Point(644, 129)
        Me.B6.Name = "B6"
        Me.B6.Size = New System.Drawing.Size(112, 123)
        Me.B6.TabIndex = 73
        '
        'B5
        '
        Me.B5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.B5.Location = New System.Drawing.Point(529, 129)
        Me.B5.Name = "B5"
        Me.B5.Size = New System.Drawing.Size(112, 123)
        Me.B5.TabIndex = 72
        '
        'B4
        '
        Me.B4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.B4.Location = New System.Drawing.Point(412, 129)
        Me.B4.Name = "B4"
        Me.B4.Size = New System.Drawing.Size(112, 123)
        Me.B4.TabIndex = 71
        '
        'B3
        '
        Me.B3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.B3.Location = New System.Drawing.Point(297, 129)
        Me.B3.Name = "B3"
        Me.B3.Size = New System.Drawing.Size(112, 123)
        Me.B3.TabIndex = 70
        '
        'B2
        '
        Me.B2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.B2.Location = New System.Drawing.Point(181, 129)
        Me.B2.Name = "B2"
        Me.B2.Size = New System.Drawing.Size(112, 123)
        Me.B2.TabIndex = 69
        '
        'B1
        '
        Me.B1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.B1.Location = New System.Drawing.Point(66, 129)
        Me.B1.Name = "B1"
        Me.B1.Size = New System.Drawing.Size(112, 123)
        Me.B1.TabIndex = 68
        '
        'A9
        '
        Me.A9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.A9.Location = New System.Drawing.Point(991, 3)
        Me.A9.Name = "A9"
        Me.A9.Size = New System.Drawing.Size(112, 123)
        Me.A9.TabIndex = 67
        '
        'A8
        '
        Me.A8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.A8.Location = New System.Drawing.Point(875, 3)
        Me.A8.Name = "A8"
        Me.A8.Size = New System.Drawing.Size(112, 123)
        Me.A8.TabIndex = 66
        '
        'A7
        '
        Me.A7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.A7.Location = New System.Drawing.Point(760, 3)
        Me.A7.Name = "A7"
        Me.A7.Size = New System.Drawing.Size(112, 123)
        Me.A7.TabIndex = 65
        '
        'A6
        '
        Me.A6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.A6.Location = New System.Drawing.Point(644, 3)
        Me.A6.Name = "A6"
        Me.A6.Size = New System.Drawing.Size(112, 123)
        Me.A6.TabIndex = 64
        '
        'A5
        '
        Me.A5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.A5.Location = New System.Drawing.Point(529, 3)
        Me.A5.Name = "A5"
        Me.A5.Size = New System.Drawing.Size(112, 123)
        Me.A5.TabIndex = 63
        '
        'A4
        '
        Me.A4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.A4.Location = New System.Drawing.Point(412, 3)
        Me.A4.Name = "A4"
        Me.A4.Size = New System.Drawing.Size(112, 123)
        Me.A4.TabIndex = 62
        '
        'A3
        '
        Me.A3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.A3.Location = New System.Drawing.Point(297, 3)
        Me.A3.Name = "A3"
        Me.A3.Size = New System.Drawing.Size(112, 123)
        Me.A3.TabIndex = 61
        '
        'A2
        '
        Me.A2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.A2.Location = New System.Drawing.Point(181, 3)
        Me.A2.Name = "A2"
        Me.A2.Size = New System.Drawing.Size(112, 123)
        Me.A2.TabIndex = 60
        '
        'A1
        '
        Me.A1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.A1.Location = New System.Drawing.Point(66, 3)
        Me.A1.Name = "A1"
        Me.A1.Size = New System.Drawing.Size(112, 123)
        Me.A1.TabIndex = 59
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label1.Location = New System.Drawing.Point(69, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(112, 28)
        Me.Label1.TabIndex = 113
        Me.Label1.Text = "คาบที่ 1"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label2.Location = New System.Drawing.Point(184, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(112, 28)
        Me.Label2.TabIndex = 114
        Me.Label2.Text = "คาบที่ 2"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label3.Location = New System.Drawing.Point(300, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(112, 28)
        Me.Label3.TabIndex = 115
        Me.Label3.Text = "คาบที่ 3"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label4.Location = New System.Drawing.Point(415, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(112, 28)
        Me.Label4.TabIndex = 116
        Me.Label4.Text = "คาบที่ 4"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label5.Location = New System.Drawing.Point(531, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(112, 28)
        Me.Label5.TabIndex = 117
        Me.Label5.Text = "คาบที่ 5"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label6.Location = New System.Drawing.Point(995, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(112, 28)
        Me.Label6.TabIndex = 121
        Me.Label6.Text = "คาบที่ 9"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label7.Location = New System.Drawing.Point(879, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(111, 28)
        Me.Label7.TabIndex = 120
        Me.Label7.Text = "คาบที่ 8"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label8.Location = New System.Drawing.Point(764, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(112, 28)
        Me.Label8.TabIndex = 119
        Me.Label8.Text = "คาบที่ 7"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label9.Location = New System.Drawing.Point(646, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(113, 28)
        Me.Label9.TabIndex = 118
        Me.Label9.Text = "คาบที่ 6"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label16.Location = New System.Drawing.Point(3, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(62, 28)
        Me.Label16.TabIndex = 122
        Me.Label16.Text = "999999"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "dot-green.gif")
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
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
        Me.Panel2.Location = New System.Drawing.Point(2, 811)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1262, 174)
        Me.Panel2.TabIndex = 158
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
        Me.ListView4.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader17, Me.ColumnHeader18, Me.ColumnHeader19, Me.ColumnHeader20, Me.ColumnHeader21, Me.ColumnHeader22, Me.ColumnHeader23, Me.ColumnHeader24, Me.ColumnHeader25, Me.ColumnHeader26, Me.ColumnHeader27, Me.ColumnHeader28, Me.ColumnHeader29, Me.ColumnHeader30, Me.ColumnHeader31, Me.ColumnHeader32, Me.ColumnHeader33, Me.ColumnHeader34, Me.ColumnHeader35, Me.ColumnHeader36, Me.ColumnHeader37})
        Me.ListView4.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.ListView4.FullRowSelect = True
        Me.ListView4.GridLines = True
        Me.ListView4.Location = New System.Drawing.Point(0, 39)
        Me.ListView4.Name = "ListView4"
        Me.ListView4.Size = New System.Drawing.Size(1259, 115)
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
        'Label17
        '
        Me.Label17.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label17.Location = New System.Drawing.Point(64, 11)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(113, 20)
        Me.Label17.TabIndex = 165
        Me.Label17.Text = "ปีการศึกษา/เทอม"
        '
        'onTerm
        '
        Me.onTerm.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.onTerm.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.onTerm.FormattingEnabled = True
        Me.onTerm.Items.AddRange(New Object() {"2/2556", "1/2557", "2/2557", "1/2558", "2/2558", "1/2559", "2/2559"})
        Me.onTerm.Location = New System.Drawing.Point(183, 3)
        Me.onTerm.Name = "onTerm"
        Me.onTerm.Size = New System.Drawing.Size(83, 28)
        Me.onTerm.TabIndex = 164
        Me.onTerm.Text = "2/2556"
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Location = New System.Drawing.Point(1, 1)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.SplitContainer1.Panel1.Controls.Add(Me.ListView3)
        Me.SplitContainer1.Panel1.Controls.Add(Me.ListView2)
        Me.SplitContainer1.Panel1.Controls.Add(Me.ListView1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label17)
        Me.SplitContainer1.Panel1.Controls.Add(Me.onTerm)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.AutoScroll = True
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label16)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Panel1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label2)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label6)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label3)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label7)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label4)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label8)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label5)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label9)
        Me.SplitContainer1.Size = New System.Drawing.Size(1273, 807)
        Me.SplitContainer1.SplitterDistance = 269
        Me.SplitContainer1.TabIndex = 159
        '
        'ListView3
        '
        Me.ListView3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListView3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListView3.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader11, Me.ColumnHeader12, Me.ColumnHeader13, Me.ColumnHeader14, Me.ColumnHeader15, Me.ColumnHeader16})
        Me.ListView3.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.ListView3.FullRowSelect = True
        Me.ListView3.GridLines = True
        Me.ListView3.Location = New System.Drawing.Point(1, 34)
        Me.ListView3.Name = "ListView3"
        Me.ListView3.Size = New System.Drawing.Size(268, 250)
        Me.ListView3.StateImageList = Me.ImageList1
        Me.ListView3.TabIndex = 164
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
        Me.ColumnHeader12.Width = 110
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
        'ListView2
        '
        Me.ListView2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListView2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListView2.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader8, Me.ColumnHeader9, Me.ColumnHeader10})
        Me.ListView2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.ListView2.FullRowSelect = True
        Me.ListView2.GridLines = True
        Me.ListView2.Location = New System.Drawing.Point(0, 287)
        Me.ListView2.Name = "ListView2"
        Me.ListView2.Size = New System.Drawing.Size(268, 245)
        Me.ListView2.StateImageList = Me.ImageList1
        Me.ListView2.TabIndex = 163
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
        Me.ColumnHeader7.Text = "รหัสครู/ผู้สอน"
        Me.ColumnHeader7.Width = 110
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
        'ListView1
        '
        Me.ListView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListView1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5})
        Me.ListView1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.ListView1.FullRowSelect = True
        Me.ListView1.GridLines = True
        Me.ListView1.Location = New System.Drawing.Point(0, 534)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(268, 271)
        Me.ListView1.StateImageList = Me.ImageList1
        Me.ListView1.TabIndex = 162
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
        Me.ColumnHeader2.Text = "รหัสห้อง/พื้นที่"
        Me.ColumnHeader2.Width = 110
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "ชื่อห้องพื้นที่"
        Me.ColumnHeader3.Width = 170
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "หมายเหตุ"
        Me.ColumnHeader4.Width = 150
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "สำหรับวิชา"
        Me.ColumnHeader5.Width = 150
        '
        'MKTable
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1275, 1002)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "MKTable"
        Me.ShowIcon = False
        Me.Text = "MKTable"
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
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
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ListView2 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ListView3 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader11 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader12 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader13 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader14 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader15 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader16 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ListView4 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader17 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader18 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader19 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader20 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader21 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader22 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader23 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader24 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents onTerm As System.Windows.Forms.ComboBox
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
    Friend WithEvents lblP6 As System.Windows.Forms.Label
    Friend WithEvents lblP5 As System.Windows.Forms.Label
    Friend WithEvents lblP4 As System.Windows.Forms.Label
    Friend WithEvents lblP3 As System.Windows.Forms.Label
    Friend WithEvents lblP2 As System.Windows.Forms.Label
    Friend WithEvents lblP1 As System.Windows.Forms.Label
    Friend WithEvents lblTPPeriod As System.Windows.Forms.Label
    Friend WithEvents lblPeriod As System.Windows.Forms.Label
    Friend WithEvents lblCradit As System.Windows.Forms.Label
    Friend WithEvents lblSubjectName As System.Windows.Forms.Label
    Friend WithEvents lblSubjectId As System.Windows.Forms.Label
    Friend WithEvents lblTeacher As System.Windows.Forms.Label
    Friend WithEvents lblGid As System.Windows.Forms.Label
    Friend WithEvents lblId As System.Windows.Forms.Label
    Friend WithEvents ColumnHeader37 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
End Class
