<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSubject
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSubject))
        Me.SubTitel = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.btCancel = New System.Windows.Forms.Button
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.PPeriod = New System.Windows.Forms.TextBox
        Me.TPeriod = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.PeriodPerWeek = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.btOk = New System.Windows.Forms.Button
        Me.btDelete = New System.Windows.Forms.Button
        Me.CreditValue = New System.Windows.Forms.TextBox
        Me.SubjectsName = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.SubId = New System.Windows.Forms.TextBox
        Me.btSelect = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'SubTitel
        '
        Me.SubTitel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.SubTitel.Location = New System.Drawing.Point(110, 105)
        Me.SubTitel.Name = "SubTitel"
        Me.SubTitel.Size = New System.Drawing.Size(120, 26)
        Me.SubTitel.TabIndex = 7
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label4.Location = New System.Drawing.Point(32, 143)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(68, 20)
        Me.Label4.TabIndex = 22
        Me.Label4.Text = "หน่วยกิต :"
        '
        'btCancel
        '
        Me.btCancel.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.btCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btCancel.Image = CType(resources.GetObject("btCancel.Image"), System.Drawing.Image)
        Me.btCancel.Location = New System.Drawing.Point(413, 190)
        Me.btCancel.Name = "btCancel"
        Me.btCancel.Size = New System.Drawing.Size(44, 44)
        Me.btCancel.TabIndex = 14
        Me.btCancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btCancel.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.BackgroundImage = CType(resources.GetObject("Panel1.BackgroundImage"), System.Drawing.Image)
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel1.Controls.Add(Me.CheckBox1)
        Me.Panel1.Controls.Add(Me.PPeriod)
        Me.Panel1.Controls.Add(Me.TPeriod)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.PeriodPerWeek)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.SubTitel)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.btCancel)
        Me.Panel1.Controls.Add(Me.btOk)
        Me.Panel1.Controls.Add(Me.btDelete)
        Me.Panel1.Controls.Add(Me.CreditValue)
        Me.Panel1.Controls.Add(Me.SubjectsName)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.SubId)
        Me.Panel1.Controls.Add(Me.btSelect)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Location = New System.Drawing.Point(0, 1)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(468, 254)
        Me.Panel1.TabIndex = 8
        '
        'PPeriod
        '
        Me.PPeriod.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.PPeriod.Location = New System.Drawing.Point(195, 173)
        Me.PPeriod.Name = "PPeriod"
        Me.PPeriod.Size = New System.Drawing.Size(35, 26)
        Me.PPeriod.TabIndex = 10
        '
        'TPeriod
        '
        Me.TPeriod.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TPeriod.Location = New System.Drawing.Point(158, 173)
        Me.TPeriod.Name = "TPeriod"
        Me.TPeriod.Size = New System.Drawing.Size(35, 26)
        Me.TPeriod.TabIndex = 9
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label6.Location = New System.Drawing.Point(32, 176)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(86, 20)
        Me.Label6.TabIndex = 27
        Me.Label6.Text = "ทฤษฎี/ปฏิบัติ"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label3.Location = New System.Drawing.Point(32, 108)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(46, 20)
        Me.Label3.TabIndex = 25
        Me.Label3.Text = "ชื่อย่อ:"
        '
        'PeriodPerWeek
        '
        Me.PeriodPerWeek.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.PeriodPerWeek.Location = New System.Drawing.Point(158, 212)
        Me.PeriodPerWeek.Name = "PeriodPerWeek"
        Me.PeriodPerWeek.Size = New System.Drawing.Size(72, 26)
        Me.PeriodPerWeek.TabIndex = 11
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label5.Location = New System.Drawing.Point(32, 218)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(120, 20)
        Me.Label5.TabIndex = 24
        Me.Label5.Text = "จำนวนคาบ/สัปดาห์"
        '
        'btOk
        '
        Me.btOk.BackColor = System.Drawing.SystemColors.MenuBar
        Me.btOk.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btOk.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btOk.Image = CType(resources.GetObject("btOk.Image"), System.Drawing.Image)
        Me.btOk.Location = New System.Drawing.Point(316, 190)
        Me.btOk.Name = "btOk"
        Me.btOk.Size = New System.Drawing.Size(44, 44)
        Me.btOk.TabIndex = 12
        Me.btOk.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btOk.UseVisualStyleBackColor = False
        '
        'btDelete
        '
        Me.btDelete.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.btDelete.Enabled = False
        Me.btDelete.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btDelete.Image = CType(resources.GetObject("btDelete.Image"), System.Drawing.Image)
        Me.btDelete.Location = New System.Drawing.Point(366, 190)
        Me.btDelete.Name = "btDelete"
        Me.btDelete.Size = New System.Drawing.Size(44, 44)
        Me.btDelete.TabIndex = 13
        Me.btDelete.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btDelete.UseVisualStyleBackColor = False
        '
        'CreditValue
        '
        Me.CreditValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.CreditValue.Location = New System.Drawing.Point(158, 137)
        Me.CreditValue.Name = "CreditValue"
        Me.CreditValue.Size = New System.Drawing.Size(72, 26)
        Me.CreditValue.TabIndex = 8
        '
        'SubjectsName
        '
        Me.SubjectsName.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.SubjectsName.Location = New System.Drawing.Point(110, 73)
        Me.SubjectsName.Name = "SubjectsName"
        Me.SubjectsName.Size = New System.Drawing.Size(347, 26)
        Me.SubjectsName.TabIndex = 6
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label2.Location = New System.Drawing.Point(30, 79)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(57, 20)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "ชื่อวิชา :"
        '
        'SubId
        '
        Me.SubId.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.SubId.Location = New System.Drawing.Point(110, 12)
        Me.SubId.Name = "SubId"
        Me.SubId.Size = New System.Drawing.Size(188, 26)
        Me.SubId.TabIndex = 3
        '
        'btSelect
        '
        Me.btSelect.Location = New System.Drawing.Point(304, 8)
        Me.btSelect.Name = "btSelect"
        Me.btSelect.Size = New System.Drawing.Size(36, 30)
        Me.btSelect.TabIndex = 5
        Me.btSelect.Text = "..."
        Me.btSelect.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label1.Location = New System.Drawing.Point(30, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 20)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "รหัสวิชา :"
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox1.Location = New System.Drawing.Point(110, 44)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(170, 17)
        Me.CheckBox1.TabIndex = 28
        Me.CheckBox1.Text = "เพิ่มวิชา ทฤษฎี ปฏิบัติ อัตโนมัติ"
        Me.CheckBox1.UseVisualStyleBackColor = False
        '
        'frmSubject
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(470, 257)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSubject"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "กำหนดรายวิชา"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SubTitel As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btCancel As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btOk As System.Windows.Forms.Button
    Friend WithEvents btDelete As System.Windows.Forms.Button
    Friend WithEvents CreditValue As System.Windows.Forms.TextBox
    Friend WithEvents SubjectsName As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents SubId As System.Windows.Forms.TextBox
    Friend WithEvents btSelect As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents PeriodPerWeek As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents PPeriod As System.Windows.Forms.TextBox
    Friend WithEvents TPeriod As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
End Class
