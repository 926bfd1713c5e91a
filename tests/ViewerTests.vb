<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class ViewerTests
    Shared Sub New()
        ' An exception in a handler leaves the modal loop and fails the test instead of showing a dialog.
        Application.SetUnhandledExceptionMode(UnhandledExceptionMode.ThrowException)
    End Sub

    Public Sub New()
        ' Fresh default instances, as when the program starts.
        Global.Photofun_Picture_Viewer.My.MyProject.Forms.Dialog1 = Nothing
        Global.Photofun_Picture_Viewer.My.MyProject.Forms.Form1 = Nothing
        Main.Show()
        ' Mono's file dialog hangs listing a folder that holds named pipes, as the temp folder does
        ' under dotnet test.
        Main.OpenFileDialog1.InitialDirectory = Folder
    End Sub

    ' The main window as the program and Dialog1 reach it: My.Forms' default instance.
    Private Shared Function Main() As Form1
        Return Global.Photofun_Picture_Viewer.My.MyProject.Forms.Form1
    End Function

    Private Shared ReadOnly Folder As String =
        IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())).FullName

    ' A picture wider than high, white with its top left corner red. Its name doesn't end as a
    ' picture's, so Mono's file dialog makes no thumbnail of it: that thread deadlocks with the
    ' dialog closing on a file typed in right after it opens.
    Private Shared Function MakePicture(ByVal width As Integer, ByVal height As Integer) As String
        Dim path As String = IO.Path.Combine(Folder, IO.Path.GetRandomFileName() & ".pic")
        Using bm As New Bitmap(width, height)
            Using g As Graphics = Graphics.FromImage(bm)
                g.Clear(Color.White)
                g.FillRectangle(Brushes.Red, 0, 0, 4, 4)
            End Using
            bm.Save(path, Imaging.ImageFormat.Png)
        End Using
        Return path
    End Function

    ' Presses a button that shows a modal dialog, and answers the dialog once it is up. A failed
    ' answer closes the dialog, so that the next test starts on no stale modal.
    Private Shared Sub WhileModal(ByVal button As Button, ByVal answer As Action(Of Form))
        Dim handler As EventHandler = Nothing
        Dim failure As Exception = Nothing
        handler = Sub(s, e)
                      RemoveHandler Application.Idle, handler
                      Dim dialog As Form = Application.OpenForms(Application.OpenForms.Count - 1)
                      Try
                          answer(dialog)
                      Catch ex As Exception
                          failure = ex
                          dialog.Close()
                      End Try
                  End Sub
        AddHandler Application.Idle, handler
        button.PerformClick()
        If failure IsNot Nothing Then Throw failure
    End Sub

    ' Mono's file dialog is a form whose file name box has the focus.
    Private Shared Sub OpenPicture(ByVal path As String)
        WhileModal(Main.Button1, Sub(dialog)
                                     dialog.ActiveControl.Text = path
                                     dialog.AcceptButton.PerformClick()
                                 End Sub)
    End Sub

    Private Shared Sub InImageOptions(ByVal answer As Action(Of Dialog1))
        WhileModal(Main.Button2, Sub(dialog) answer(CType(dialog, Dialog1)))
    End Sub

    ' Opens a picture, turns it in Image Options with the button given and returns the preview.
    ' The preview it replaces is disposed.
    Private Shared Function TurnedPreview(ByVal rotate As Func(Of Dialog1, Button)) As Image
        OpenPicture(MakePicture(40, 20))
        Dim preview As Image = Nothing
        InImageOptions(Sub(dialog)
                           Dim replaced As Image = dialog.PictureBox2.Image
                           rotate(dialog).PerformClick()
                           Assert.Throws(Of ArgumentException)(Function() replaced.Width)
                           preview = dialog.PictureBox2.Image
                           dialog.Cancel_Button.PerformClick()
                       End Sub)
        Return preview
    End Function

    Private Shared Function IsRed(ByVal image As Image, ByVal x As Integer, ByVal y As Integer) As Boolean
        Return CType(image, Bitmap).GetPixel(x, y).ToArgb() = Color.Red.ToArgb()
    End Function

    <Fact>
    Public Sub ImageOptionsCanBeUsedOnlyOnceAPictureIsOpened()
        Assert.False(Main.Button2.Enabled)
        WhileModal(Main.Button1, Sub(dialog) dialog.CancelButton.PerformClick())
        Assert.Null(Main.PictureBox1.Image)
        Assert.False(Main.Button2.Enabled)
        OpenPicture(MakePicture(40, 20))
        Assert.Equal(New Size(40, 20), Main.PictureBox1.Image.Size)
        Assert.True(Main.Button2.Enabled)
    End Sub

    <Fact>
    Public Sub ImageOptionsStartsFromTheFileLastPicked()
        OpenPicture(MakePicture(40, 20))
        OpenPicture(MakePicture(30, 10))
        Dim sizes As New List(Of Size)
        InImageOptions(Sub(dialog)
                           sizes.Add(dialog.PictureBox2.Image.Size)
                           dialog.Button1.PerformClick()
                           dialog.Cancel_Button.PerformClick()
                       End Sub)
        InImageOptions(Sub(dialog)
                           sizes.Add(dialog.PictureBox2.Image.Size)
                           dialog.Cancel_Button.PerformClick()
                       End Sub)
        Assert.Equal({New Size(30, 10), New Size(30, 10)}, sizes)
    End Sub

    <Fact>
    Public Sub Rotate90TurnsAQuarterCounterClockwise()
        Dim preview As Image = TurnedPreview(Function(dialog) dialog.Button1)
        Assert.Equal(New Size(20, 40), preview.Size)
        Assert.True(IsRed(preview, 0, 39))
        Assert.False(IsRed(preview, 0, 0))
    End Sub

    <Fact>
    Public Sub Rotate180MovesTheCornerToTheOpposite()
        Dim preview As Image = TurnedPreview(Function(dialog) dialog.Button2)
        Assert.Equal(New Size(40, 20), preview.Size)
        Assert.True(IsRed(preview, 39, 19))
        Assert.False(IsRed(preview, 0, 0))
    End Sub

    <Fact>
    Public Sub SizeModeButtonsSetThePreviewsSizeMode()
        OpenPicture(MakePicture(40, 20))
        Dim modes As New List(Of PictureBoxSizeMode)
        InImageOptions(Sub(dialog)
                           For Each button As Button In {dialog.Button4, dialog.Button5, dialog.Button6, dialog.Button7}
                               button.PerformClick()
                               modes.Add(dialog.PictureBox2.SizeMode)
                           Next
                           dialog.Cancel_Button.PerformClick()
                       End Sub)
        Assert.Equal(New PictureBoxSizeMode() {PictureBoxSizeMode.Normal, PictureBoxSizeMode.StretchImage,
                      PictureBoxSizeMode.CenterImage, PictureBoxSizeMode.Zoom}, modes.ToArray())
    End Sub

    <Fact>
    Public Sub OkHandsImageAndSizeModeToTheMainWindow()
        OpenPicture(MakePicture(40, 20))
        Dim preview As Image = Nothing
        InImageOptions(Sub(dialog)
                           dialog.Button1.PerformClick()
                           dialog.Button7.PerformClick()
                           preview = dialog.PictureBox2.Image
                           dialog.OK_Button.PerformClick()
                       End Sub)
        Assert.Same(preview, Main.PictureBox1.Image)
        Assert.Equal(PictureBoxSizeMode.Zoom, Main.PictureBox1.SizeMode)
    End Sub

    <Fact>
    Public Sub CancelLeavesTheMainWindowAlone()
        OpenPicture(MakePicture(40, 20))
        Dim before As Image = Main.PictureBox1.Image
        InImageOptions(Sub(dialog)
                           dialog.Button1.PerformClick()
                           dialog.Button7.PerformClick()
                           dialog.Cancel_Button.PerformClick()
                       End Sub)
        Assert.Same(before, Main.PictureBox1.Image)
        Assert.Equal(PictureBoxSizeMode.Normal, Main.PictureBox1.SizeMode)
    End Sub
End Class
