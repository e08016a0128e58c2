Imports UltraMarks

''' <summary>Job 11: File > Export writes marked copies into a new folder.</summary>
Public Class ExportTests

    <Fact>
    Public Sub ExportWritesEveryCheckedExistingImageMarkedIntoANewFolder()
        Ui.Run(Sub()
                   Dim target = Ui.NewFolder()
                   ' With set003 as the target and set004 at "3", Form2 opens with that path and
                   ' RadioButtonB3 checked.
                   Dim f = Ui.StartForm1("<Data><WinLeft>0</WinLeft><WinTop>0</WinTop><WinWidth>900</WinWidth><WinHeight>750</WinHeight>" &
                                         "<set001>0</set001><set002></set002><set003>" & target & "</set003><set004>3</set004><set005>0</set005><set006>0</set006></Data>")
                   Dim folder = Ui.NewFolder()
                   ' gone.png is listed and then deleted, so it shows as a fourth row but has no
                   ' file to export.
                   Dim gone = Ui.MakeImage(folder, "gone.png", 200, 80)
                   ImageListTests.DropFiles(f, Ui.MakeImage(folder, "a.png", 200, 80), Ui.MakeImage(folder, "b.jpg", 240, 90), Ui.MakeImage(folder, "unchecked.png", 200, 80), gone)
                   File.Delete(gone)
                   ImageListTests.Pick(f, 0)

                   f.ExportToolStripMenuItem.PerformClick()
                   Dim x = Ui.Forms.Form2
                   Assert.False(f.Enabled)
                   Assert.Equal(target, x.PathBox2.Text)
                   Assert.True(x.RadioButtonB3.Checked)
                   Assert.Equal(4, x.ListView2.Items.Count)
                   ' Rows 0, 1 and 3 are a, b and the deleted file, while unchecked.png stays out.
                   ' NumBox1 therefore counts 2, because only checked rows whose files still exist
                   ' are counted.
                   For Each row In {0, 1, 3}
                       x.ListView2.Items(row).Checked = True
                   Next
                   Assert.True(Ui.WaitFor(Function() x.ExportButton3.Enabled))
                   Assert.Equal("2", x.NumBox1.Text)
                   x.ExportButton3.PerformClick()

                   ' The export makes exactly one new subfolder, named as FolderBox0 shows.
                   Dim made = Directory.GetDirectories(target).Single()
                   Assert.Equal(x.FolderBox0.Text, Path.GetFileName(made))
                   Dim written = Directory.GetFiles(made).Select(Function(p) Path.GetFileName(p)).OrderBy(Function(n) n).ToArray()
                   ' b.jpg comes out as b.png: the output format follows the PNG choice, not the
                   ' source type.
                   Assert.Equal({"a.png", "b.png"}, written)
                   For Each name In written
                       Using marked = Image.FromFile(Path.Combine(made, name))
                           Assert.Equal(Drawing.Imaging.ImageFormat.Png.Guid, marked.RawFormat.Guid)
                           Assert.True(Ui.Ink(marked) > 0)
                       End Using
                   Next
                   ' The count in the message matches the two files written.
                   Assert.Equal("UltraMarks has created a folder labeled '" & x.FolderBox0.Text & "' to watermark 2 images.", x.Label0.Text)

                   ' Closing Form2 re-enables Form1 and sets Form2Box1 back to "0".
                   x.CloseButton1.PerformClick()
                   Assert.True(f.Enabled)
                   Assert.Equal("0", f.Form2Box1.Text)
               End Sub)
    End Sub

End Class
