''' <summary>
''' Shows a picture box and, on load, resizes the whole form to match that picture box's size.
''' </summary>
Public Class frmPointer

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click

    End Sub

    Private Sub frmPointer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Size = Me.PictureBox1.Size
    End Sub
End Class
