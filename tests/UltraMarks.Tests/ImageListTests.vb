Imports UltraMarks

''' <summary>Jobs 3, 4, 5 and 12: listing images, picking one, deleting them.</summary>
Public Class ImageListTests

    ''' <summary>
    ''' File > Open, answering its dialog with the file's full path; a message box that follows is
    ''' answered OK, and the list returned holds its message.
    ''' </summary>
    Friend Shared Function OpenFile(f As Form1, file As String) As List(Of String)
        ' Inside the dialog reply this is replaced by the second Answer's list, so it ends up
        ' holding the text of a message box raised by the open, or stays empty when none appears.
        Dim messages As New List(Of String)
        Ui.Answer(Sub(dialog)
                      ' The last combo box with the editable DropDown style is taken as the
                      ' dialog's file-name box; Last throws if the dialog holds none, and the test
                      ' fails.
                      Ui.AllControls(dialog).OfType(Of ComboBox)().Last(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = file
                      ' This second watch is set before Open is pressed, because a message box
                      ' raised by that press is modal and must already be awaited.
                      messages = Ui.Answer(Sub(box) Ui.Press(box, "OK"))
                      Ui.Press(dialog, "Open")
                  End Sub)
        ' The watch set above ticks while the open dialog is shown modally, and it answers that
        ' dialog.
        f.OpenToolStripMenuItem1.PerformClick()
        Ui.Pause(200)
        ' Disposes any watch still waiting, such as the message-box watch when no message came, so
        ' it cannot answer a later window in the same test.
        Ui.StopAnswers()
        Return messages
    End Function

    ''' <summary>Image > Open Drop Box, then a drop of the given files on its box.</summary>
    Friend Shared Sub DropFiles(f As Form1, ParamArray files As String())
        f.ImagesOpenDropBoxToolStripMenuItem.PerformClick()
        ' OnDragDrop is called directly on Form3's PictureBox1 with a FileDrop data object holding
        ' the given paths, so no real drag is needed.
        Ui.Raise(Ui.Forms.Form3.PictureBox1, "DragDrop", New DragEventArgs(New DataObject(DataFormats.FileDrop, files), 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy))
        Ui.Pause(100)
    End Sub

    ''' <summary>A click on the thumbnail of the given row.</summary>
    Friend Shared Sub Pick(f As Form1, row As Integer)
        ' The point (5, 5) lies inside the thumbnail; MouseClick is raised through OnMouseClick,
        ' as the window system would raise it.
        Ui.Raise(f.PictureBoxArray(row), "MouseClick", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
        Ui.Pause(150)
    End Sub

    ''' <summary>
    ''' Column 3 of each row holds the bare file name and column 0 the full path, as the first test
    ''' shows, so tests compare rows by name in list order.
    ''' </summary>
    Private Shared Function Names(f As Form1) As IEnumerable(Of String)
        Return f.ListView1.Items.Cast(Of ListViewItem)().Select(Function(i) i.SubItems(3).Text)
    End Function

    <Fact>
    Public Sub FileOpenListsTheImageAndShowsItsThumbnail()
        Ui.Run(Sub()
                   Dim f = Ui.StartForm1()
                   Dim file = Ui.MakeImage(Ui.NewFolder(), "one.png", 160, 120)
                   OpenFile(f, file)
                   Assert.Equal(1, f.ListView1.Items.Count)
                   Assert.Equal(file, f.ListView1.Items(0).SubItems(0).Text)
                   Assert.Equal("one.png", f.ListView1.Items(0).SubItems(3).Text)
                   ' The expected widths fit scaling each thumbnail to a height of 80: 160×80/120
                   ' = 106.7, shown as 107, and the 80 by 40 image in the drop test gives 160.
                   Assert.Equal("107", f.ListView1.Items(0).SubItems(4).Text)
                   Assert.Equal(1, f.PictureBoxArray.Length)
                   Assert.Equal(107, f.PictureBoxArray(0).Width)
                   Assert.True(f.Label0c.Visible)

                   ' The first thumbnail is kept so that, once a second file rebuilds the strip
                   ' with two boxes, the test can check that the old image was disposed.
                   Dim thumbnail = f.PictureBoxArray(0).Image
                   OpenFile(f, Ui.MakeImage(Ui.NewFolder(), "two.png", 80, 40))
                   Assert.Equal(2, f.Panel2.Controls.Count)
                   Assert.True(Ui.Released(thumbnail))
               End Sub)
    End Sub

    <Fact>
    Public Sub ASecondFileOfTheSameNameIsRefusedWithAMessage()
        Ui.Run(Sub()
                   Dim f = Ui.StartForm1()
                   OpenFile(f, Ui.MakeImage(Ui.NewFolder(), "same.png", 40, 30))
                   ' The second image has the same name but lies in another folder and has another
                   ' size, so the refusal rests on the name alone.
                   Dim messages = OpenFile(f, Ui.MakeImage(Ui.NewFolder(), "same.png", 50, 40))
                   Assert.Equal({"There already exists a file sharing the same name."}, messages)
                   Assert.Equal(1, f.ListView1.Items.Count)
               End Sub)
    End Sub

    <Fact>
    Public Sub TheDropBoxListsDroppedImagesAndSkipsOthers()
        Ui.Run(Sub()
                   Dim f = Ui.StartForm1()
                   Dim folder = Ui.NewFolder()
                   OpenFile(f, Ui.MakeImage(Ui.NewFolder(), "listed.png", 40, 30))
                   Dim note = Path.Combine(folder, "note.txt")
                   File.WriteAllText(note, "not an image")
                   ' MakeImage always writes PNG data, so b.bmp is an image under a .bmp name. Of
                   ' the four drops, the text file and the second listed.png are expected to be
                   ' left out, which leaves 2 added.
                   DropFiles(f, Ui.MakeImage(folder, "a.png", 40, 30), note, Ui.MakeImage(folder, "listed.png", 40, 30), Ui.MakeImage(folder, "b.bmp", 80, 40))
                   Assert.Equal("UltraMarks has listed 2 images.", f.Label0b.Text)
                   ' The earlier listed file stays first, and the dropped files follow in drop
                   ' order.
                   Assert.Equal({"listed.png", "a.png", "b.bmp"}, Names(f))
                   Assert.Equal(3, f.PictureBoxArray.Length)
                   Assert.Equal(160, f.PictureBoxArray(2).Width)
                   Assert.True(f.Enabled)
                   Assert.Equal("0", f.Form3Box1.Text)
                   Assert.NotEqual("", f.Form3LBox1.Text)

                   ' A drop with no image at all changes the label to its empty-result text.
                   DropFiles(f, note)
                   Assert.Equal("No image has been listed.", f.Label0b.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub ClickingAThumbnailShowsItsImageAndThePreview()
        Ui.Run(Sub()
                   Dim f = Ui.StartForm1()
                   Dim file = Ui.MakeImage(Ui.NewFolder(), "pick.png", 160, 120)
                   OpenFile(f, file)
                   ' Picking puts the source's own size, 160 by 120, in the boxes, and the preview
                   ' is expected at that full size rather than at thumbnail size.
                   Pick(f, 0)
                   Assert.Equal(file, f.PathBox1.Text)
                   Assert.Equal("160", f.WidthBox1.Text)
                   Assert.Equal("120", f.HeightBox1.Text)
                   Assert.Equal("0", f.IndexBox1.Text)
                   Assert.False(f.Label0c.Visible)
                   Assert.Equal(New Size(160, 120), f.PictureBox1.Image.Size)
                   ' The source is plain white, so any ink in the preview was drawn over it.
                   Assert.True(Ui.Ink(f.PictureBox1.Image) > 0)
               End Sub)
    End Sub

    <Fact>
    Public Sub DeletingRemovesTheSelectedRowAndRebuildsTheStrip()
        Ui.Run(Sub()
                   ' Starts from a saved settings text, with set006 at "1" where a fresh start
                   ' gives "0".
                   Dim f = Ui.StartForm1("<Data><WinLeft>0</WinLeft><WinTop>0</WinTop><WinWidth>900</WinWidth><WinHeight>750</WinHeight>" &
                                         "<set001>0</set001><set002></set002><set003></set003><set004>2</set004><set005>0</set005><set006>1</set006></Data>")
                   Dim folder = Ui.NewFolder()
                   DropFiles(f, Ui.MakeImage(folder, "a.png", 40, 30), Ui.MakeImage(folder, "b.png", 80, 30), Ui.MakeImage(folder, "c.png", 120, 30))
                   ' Row 1 is b.png. After it is deleted, the old row 2, c.png, moves up to row 1,
                   ' which the second pick confirms.
                   Pick(f, 1)
                   f.ImagesDeleteImageToolStripMenuItem.PerformClick()
                   Assert.Equal({"a.png", "c.png"}, Names(f))
                   Assert.Equal(2, f.Panel2.Controls.Count)
                   Assert.Null(f.PictureBox1.Image)
                   Assert.False(f.iSelect)
                   Pick(f, 1)
                   Assert.Equal(Path.Combine(folder, "c.png"), f.PathBox1.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub DeleteAllAsksFirstAndClearsTheListAndPreview()
        Ui.Run(Sub()
                   Dim f = Ui.StartForm1()
                   Dim folder = Ui.NewFolder()
                   DropFiles(f, Ui.MakeImage(folder, "a.png", 40, 30), Ui.MakeImage(folder, "b.png", 80, 30))
                   Pick(f, 0)
                   ' The watch must be set before the click, because the confirmation box is
                   ' modal. Answering No leaves both rows in place.
                   Dim asked = Ui.Answer(Sub(box) Ui.Press(box, "No"))
                   f.ImagesDeleteAllToolStripMenuItem.PerformClick()
                   Assert.Equal({"Are you sure you want to delete all images?"}, asked)
                   Assert.Equal(2, f.ListView1.Items.Count)

                   Ui.Answer(Sub(box) Ui.Press(box, "Yes"))
                   f.ImagesDeleteAllToolStripMenuItem.PerformClick()
                   Assert.Equal(0, f.ListView1.Items.Count)
                   Assert.Equal(0, f.Panel2.Controls.Count)
                   Assert.Null(f.PictureBox1.Image)
               End Sub)
    End Sub

End Class
