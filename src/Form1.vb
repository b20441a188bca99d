Imports System.Windows.Forms
''' <summary>
''' The three tag labels pass themselves as the drag data, so a drop on lblLabelTarget copies that
''' tag's Text and BackColor, for example "Apple" on its pink background.
''' </summary>
Public Class Form1
    'Handle the MouseDown event for the Label lblLabelSource1

    'Handle the drag over of another control onto
    'the Label lblLabelTarget

    'Handle the case when the drag leaves the lblLabelTarget control
    Private Sub lblLabelSource1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblLabelSource1.MouseDown
        'Start the drag-and-drop, by calling the 
        'DoDragDrop function. The DoDragDrop function having two parameters
        'The first parameter represents the data to be dragged. This data will be 
        'extracted in the DragDrop event of the lblLabelTarget    
        'The second parameter represents the type of the drag/drop operation.
        lblLabelSource1.DoDragDrop(lblLabelSource1, DragDropEffects.Copy)
    End Sub

    Private Sub lblLabelTarget_DragEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lblLabelTarget.DragEnter
        'Check whether the drag/drop contains data of type
        'label control. If it has then enable drop by
        'setting the allowed effect by the e.effect
        'to the desired value. If the data
        'is not of type label then do not allow 
        'drop by setting e.Effect to be none
        If (e.Data.GetDataPresent(GetType(Label))) Then
            ' The effect set here must be one the source allowed; every source calls DoDragDrop
            ' with Copy only, so any other value would refuse the drop.
            e.Effect = DragDropEffects.Copy
            'Change the border style of the label
            lblLabelTarget.BorderStyle = BorderStyle.FixedSingle
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    Private Sub lblLabelTarget_DragLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblLabelTarget.DragLeave
        'If the drag and drop doesnot take place 
        'then the drop is intercepted by the dragleave event
        lblLabelTarget.BorderStyle = BorderStyle.Fixed3D
    End Sub
    ''' <summary>
    ''' DragDrop only fires after DragEnter accepted Label data, which is why GetData can be cast to
    ''' Label here.
    ''' </summary>
    Private Sub lblLabelTarget_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lblLabelTarget.DragDrop
        'Handle the drop on the lblLabelTarget
        ' set the target label text to source label text
        'set the target label back color to source label back color
        'Change the border style of the label
        Dim mylbl As Label = CType(e.Data.GetData(GetType(Label)), Label)
        lblLabelTarget.Text = mylbl.Text
        lblLabelTarget.BackColor = mylbl.BackColor
        ' DragLeave is not raised when the drop completes, so the border set in DragEnter is
        ' restored here as well.
        lblLabelTarget.BorderStyle = BorderStyle.Fixed3D
    End Sub
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub Label3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label3.Click

    End Sub

    ''' <summary>
    ''' This matches lblLabelSource1: the label passes itself as the data, and DoDragDrop returns
    ''' only once the drop ends or is cancelled.
    ''' </summary>
    Private Sub Label3_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label3.MouseDown
        Label3.DoDragDrop(Label3, DragDropEffects.Copy)
    End Sub

    Private Sub Label4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label4.Click

    End Sub

    Private Sub Label4_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label4.MouseDown
        Label4.DoDragDrop(Label4, DragDropEffects.Copy)
    End Sub
End Class
