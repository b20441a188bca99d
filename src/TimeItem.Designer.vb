<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TimeItem
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.lblRNo = New System.Windows.Forms.Label()
        Me.lblCNo = New System.Windows.Forms.Label()
        Me.lblSName = New System.Windows.Forms.Label()
        Me.lblSNo = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'lblRNo
        '
        Me.lblRNo.AllowDrop = True
        Me.lblRNo.BackColor = System.Drawing.Color.White
        Me.lblRNo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblRNo.ForeColor = System.Drawing.Color.Black
        Me.lblRNo.Location = New System.Drawing.Point(4, 90)
        Me.lblRNo.Name = "lblRNo"
        Me.lblRNo.Size = New System.Drawing.Size(103, 28)
        Me.lblRNo.TabIndex = 7
        Me.lblRNo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCNo
        '
        Me.lblCNo.AllowDrop = True
        Me.lblCNo.BackColor = System.Drawing.Color.White
        Me.lblCNo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCNo.ForeColor = System.Drawing.Color.Black
        Me.lblCNo.Location = New System.Drawing.Point(4, 62)
        Me.lblCNo.Name = "lblCNo"
        Me.lblCNo.Size = New System.Drawing.Size(103, 28)
        Me.lblCNo.TabIndex = 6
        Me.lblCNo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblSName
        '
        Me.lblSName.AllowDrop = True
        Me.lblSName.BackColor = System.Drawing.Color.White
        Me.lblSName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSName.ForeColor = System.Drawing.Color.Black
        Me.lblSName.Location = New System.Drawing.Point(4, 34)
        Me.lblSName.Name = "lblSName"
        Me.lblSName.Size = New System.Drawing.Size(103, 28)
        Me.lblSName.TabIndex = 5
        Me.lblSName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblSNo
        '
        Me.lblSNo.AllowDrop = True
        Me.lblSNo.BackColor = System.Drawing.Color.White
        Me.lblSNo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSNo.ForeColor = System.Drawing.Color.Black
        Me.lblSNo.Location = New System.Drawing.Point(4, 6)
        Me.lblSNo.Name = "lblSNo"
        Me.lblSNo.Size = New System.Drawing.Size(103, 28)
        Me.lblSNo.TabIndex = 4
        Me.lblSNo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TimeItem
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Controls.Add(Me.lblRNo)
        Me.Controls.Add(Me.lblCNo)
        Me.Controls.Add(Me.lblSName)
        Me.Controls.Add(Me.lblSNo)
        Me.Name = "TimeItem"
        Me.Size = New System.Drawing.Size(112, 123)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblRNo As System.Windows.Forms.Label
    Friend WithEvents lblCNo As System.Windows.Forms.Label
    Friend WithEvents lblSName As System.Windows.Forms.Label
    Friend WithEvents lblSNo As System.Windows.Forms.Label

End Class
