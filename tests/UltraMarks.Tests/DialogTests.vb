Imports UltraMarks

''' <summary>Jobs 9, 15 and 16: the mini window, Preferences and About.</summary>
Public Class DialogTests

    <Fact>
    Public Sub TheMiniWindowShowsTheMarkedImageAtItsSizeAndKeepsItsPlace()
        Ui.Run(Sub()
                   Dim f = WatermarkTests.StartWithImage(400, 100)
                   f.ImagesOpenMiniToolStripMenuItem.PerformClick()
                   Dim mini = Ui.Forms.Form4
                   Assert.True(mini.Visible)
                   Assert.Equal("1", f.Form4Box1.Text)
                   ' The image is as wide as the window less 16 px and keeps the 400:100 source
                   ' ratio. A 300 px window, for example, gives 284 × 71.
                   Assert.Equal(mini.Width - 16, mini.PictureBox4.Image.Width)
                   Assert.Equal(Math.Round((mini.Width - 16) / 4), mini.PictureBox4.Image.Height)
                   Assert.True(Ui.Ink(mini.PictureBox4.Image) > 0)
                   ' WaitFor lets the menu state catch up with Form4Box1 at some point after the
                   ' click rather than at once.
                   Assert.True(Ui.WaitFor(Function() Not f.ImagesOpenMiniToolStripMenuItem.Enabled))

                   ' The bounds are set before Close, so FormClosed records them. Reopening must
                   ' give exactly this rectangle, with an image 500 − 16 = 484 px wide.
                   mini.SetBounds(f.Left + 40, f.Top + 30, 500, 300)
                   mini.Close()
                   Assert.True(Ui.WaitFor(Function() f.ImagesOpenMiniToolStripMenuItem.Enabled))
                   Assert.Equal("0", f.Form4Box1.Text)
                   f.ImagesOpenMiniToolStripMenuItem.PerformClick()
                   mini = Ui.Forms.Form4
                   Assert.Equal(New Rectangle(f.Left + 40, f.Top + 30, 500, 300), mini.Bounds)
                   Assert.Equal(500 - 16, mini.PictureBox4.Image.Width)
               End Sub)
    End Sub

    <Fact>
    Public Sub PreferencesAreSavedAndTakenAtOnce()
        Ui.Run(Sub()
                   Dim f = Ui.StartForm1()
                   Dim exportFolder = Ui.NewFolder()
                   f.PreferencesToolStripMenuItem.PerformClick()
                   Dim p = Ui.Forms.Preferences1
                   ' The dialog disables Form1 while it is open and marks FormPBox1 "1".
                   Assert.False(f.Enabled)
                   Assert.Equal("1", f.FormPBox1.Text)
                   ' A fresh start has set006 off and set004 at "2".
                   Assert.False(p.CheckBox3.Checked)
                   Assert.True(p.RadioButtonB2.Checked)
                   p.CheckBox1.Checked = True
                   p.ExportBox1.Text = exportFolder
                   p.RadioButtonB4.Checked = True
                   p.CheckBox3.Checked = True
                   ' Moving the dialog here is checked on reopen, where it must come back at this
                   ' Left.
                   p.Left = f.Left + 60
                   p.SaveButton1.PerformClick()

                   ' Saved reads the file on disk. The B02_Read asserts that follow show
                   ' ReadSettings ran after the save.
                   Assert.Equal("1", StartTests.Saved("set006"))
                   Assert.Equal("4", StartTests.Saved("set004"))
                   Assert.Equal(exportFolder, StartTests.Saved("set003"))
                   Assert.Equal("1", B02_Read.set001)
                   Assert.Equal("1", B02_Read.set006)
                   Assert.Equal(exportFolder, B02_Read.set003)
                   Assert.True(f.Enabled)
                   Assert.Equal("0", f.FormPBox1.Text)

                   f.PreferencesToolStripMenuItem.PerformClick()
                   p = Ui.Forms.Preferences1
                   Assert.Equal(f.Left + 60, p.Left)
                   Assert.True(p.CheckBox3.Checked)
                   Assert.True(p.RadioButtonB4.Checked)
                   ' Cancel writes nothing, but FormClosed still re-enables Form1.
                   p.CancelButton1.PerformClick()
                   Assert.True(f.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub AboutShowsTheTitleAndVersion()
        Ui.Run(Sub()
                   Dim f = Ui.StartForm1()
                   Dim texts As New List(Of String)
                   ' The handler is registered before the click. It captures every label's text
                   ' and then presses OK, so the asserts after PerformClick read the captured
                   ' list.
                   Ui.Answer(Sub(about)
                                 texts.AddRange(Ui.AllControls(about).OfType(Of Label)().Select(Function(l) l.Text))
                                 Ui.Press(about, "OK")
                             End Sub)
                   f.AboutMyAppToolStripMenuItem.PerformClick()
                   Assert.Contains("UltraMarks", texts)
                   ' Startup1 puts "Version " in front of AppVersion.
                   Assert.Contains("Version 1.0.0b", texts)
                   Assert.Contains(f.AppCopyright, texts)
                   Assert.Contains(f.AppDescription, texts)
               End Sub)
    End Sub

End Class
