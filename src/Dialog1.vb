' Shows a preview of the image file picked in Form1.OpenFileDialog1, lets the user rotate it and
' choose a size mode, and on OK copies both the image and the size mode into Form1.PictureBox1.
' Cancel closes the dialog without changing Form1. Each rotation replaces the shown image with a
' new rotated bitmap and disposes the old one.
Option Strict On
Option Explicit On

Public Class Dialog1
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        ' Form1.PictureBox1 gets the same Image object that PictureBox2 holds, not a copy.
        Form1.PictureBox1.Image = Me.PictureBox2.Image
        Form1.PictureBox1.SizeMode = Me.PictureBox2.SizeMode
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub Dialog1_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

        ' Runs when the dialog loads, so Form1.OpenFileDialog1.FileName must already point to a
        ' readable image, or PictureBox.Load throws.
        PictureBox2.Load(Form1.OpenFileDialog1.FileName)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim bmRotate As Bitmap
        Dim bmShown As Image = PictureBox2.Image
        ' The copy is made from the shown image before that image is disposed, because the new
        ' bitmap reads its pixels from it.
        bmRotate = New Bitmap(PictureBox2.Image)
        ' Rotate270FlipNone turns the image 90 degrees counterclockwise, so four clicks bring it
        ' back to where it started.
        bmRotate.RotateFlip(System.Drawing.RotateFlipType.Rotate270FlipNone)
        PictureBox2.Image = bmRotate
        ' The old image is disposed only after PictureBox2 shows the new one, so the box never
        ' paints a disposed image.
        bmShown.Dispose()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim bmRotate As Bitmap
        Dim bmShown As Image = PictureBox2.Image
        bmRotate = New Bitmap(PictureBox2.Image)
        ' Two clicks of this 180-degree turn bring the image back to where it started.
        bmRotate.RotateFlip(System.Drawing.RotateFlipType.Rotate180FlipNone)
        PictureBox2.Image = bmRotate
        bmShown.Dispose()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' These size-mode buttons change only the preview until OK copies the mode to Form1.
        PictureBox2.SizeMode = PictureBoxSizeMode.Normal
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        PictureBox2.SizeMode = PictureBoxSizeMode.CenterImage
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        PictureBox2.SizeMode = PictureBoxSizeMode.Zoom
    End Sub
End Class
