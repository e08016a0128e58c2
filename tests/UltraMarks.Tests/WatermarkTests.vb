Imports UltraMarks

''' <summary>Jobs 6, 7, 8 and 10: editing the watermark, dragging it, its shadow, the sizes.</summary>
Public Class WatermarkTests

    ''' <summary>Starts with one plain image listed and picked.</summary>
    Friend Shared Function StartWithImage(width As Integer, height As Integer) As Form1
        ' Starts fresh, opens one plain white image and picks row 0, so the preview shows that
        ' image with the watermark drawn over it.
        Dim f = Ui.StartForm1()
        ImageListTests.OpenFile(f, Ui.MakeImage(Ui.NewFolder(), "plain.png", width, height))
        ImageListTests.Pick(f, 0)
        Return f
    End Function

    ''' <summary>Answers the next colour dialog with this colour, typed into its boxes.</summary>
    Friend Shared Sub AnswerColour(c As Color)
        Ui.Answer(Sub(dialog)
                      ' The colour dialog's text boxes lying right of x = 400, sorted from top to
                      ' bottom, are taken as the red, green and blue boxes, in that order.
                      Dim rgb = Ui.AllControls(dialog).OfType(Of TextBox)().Where(Function(b) b.Left > 400).OrderBy(Function(b) b.Top).ToList()
                      For i = 0 To 2
                          ' A '0' key press is raised on each box before its text is set, as
                          ' though the value had been typed.
                          Ui.Raise(rgb(i), "KeyPress", New KeyPressEventArgs("0"c))
                          rgb(i).Text = {c.R, c.G, c.B}(i).ToString()
                      Next
                      Ui.Press(dialog, "OK")
                  End Sub)
    End Sub

    ''' <summary>Each edit redraws the preview, which then carries more or less ink.</summary>
    <Fact>
    Public Sub EditingTheWatermarkRedrawsThePreview()
        Ui.Run(Sub()
                   Dim f = StartWithImage(300, 120)
                   Dim ink = Ui.Ink(f.PictureBox1.Image)
                   ' Changed compares the preview's ink with the last reading and then makes the
                   ' new reading the baseline, so each step is judged against the step before it.
                   Dim Changed = Function(expectMore As Boolean)
                                     Dim now = Ui.Ink(f.PictureBox1.Image)
                                     Dim moved = If(expectMore, now > ink, now < ink)
                                     ink = now
                                     Return moved
                                 End Function

                   ' Both preview images are kept so the test can check that the edit disposed
                   ' them; below, And rather than AndAlso evaluates both checks.
                   Dim shown = f.PictureBox1.Image, mini = Ui.Forms.Form4.PictureBox4.Image
                   f.TextBoxR1.Text = "Hi"
                   Assert.True(Changed(False))
                   Assert.True(Ui.Released(shown) And Ui.Released(mini))
                   f.ComboBox3.Text = "20"
                   ' The size reaches TSizeBox1 only after queued events run, so the test waits up
                   ' to 3000 ms for it before measuring.
                   Assert.True(Ui.WaitFor(Function() f.TSizeBox1.Text = "20"))
                   Assert.True(Changed(False))
                   f.ComboBox3.Text = "36"
                   Assert.True(Ui.WaitFor(Function() f.TSizeBox1.Text = "36"))
                   ' 36 is judged against 20, the previous step, and not against the starting
                   ' size.
                   Assert.True(Changed(True))
                   f.CheckBoxB1.Checked = True
                   Assert.True(Changed(True))
                   f.ComboBox4.Text = "50%"
                   Assert.True(Ui.WaitFor(Function() f.OpaBox1.Text = "50"))
                   Assert.True(Changed(False))
                   ' The colour answer is armed before the button is pressed, because the colour
                   ' dialog is modal.
                   AnswerColour(Color.FromArgb(255, 255, 0))
                   f.ColorButton1a.PerformClick()
                   Assert.Equal(Color.FromArgb(255, 255, 0).ToArgb(), f.ColorButton1b.BackColor.ToArgb())
                   Assert.True(Changed(False))
                   f.CheckBox1.Checked = True
                   Assert.True(f.SetButton1.Enabled)
                   Assert.True(Changed(True))
                   f.CheckBox1.Checked = False
                   Assert.True(Changed(False))
                   f.ComboBox2.SelectedItem = "DejaVu Serif"
                   ' Only a difference is asserted, since another font may leave either more or
                   ' less ink.
                   Assert.NotEqual(ink, Ui.Ink(f.PictureBox1.Image))
               End Sub)
    End Sub

    <Fact>
    Public Sub ABadSizeOrOpacityIsIgnored()
        Ui.Run(Sub()
                   Dim f = StartWithImage(200, 80)
                   ' Letters, zero, an oversize value, an overflowing value and a fraction are
                   ' each expected to leave the size at 48, its earlier value. The 300 ms pause
                   ' lets any delayed handling run first.
                   For Each typed In {"abc", "0", "1000", "99999999999", "12.5"}
                       f.ComboBox3.Text = typed
                       Ui.Pause(300)
                       Assert.Equal("48", f.TSizeBox1.Text)
                   Next
                   For Each typed In {"150%", "half"}
                       f.ComboBox4.Text = typed
                       Ui.Pause(300)
                       Assert.Equal("100", f.OpaBox1.Text)
                   Next
                   Dim shown = f.PictureBox1.Image
                   ' A negative opacity must not even redraw the preview: the same image object
                   ' stays in place.
                   f.ComboBox4.Text = "-5%"
                   Ui.Pause(300)
                   Assert.Same(shown, f.PictureBox1.Image)
               End Sub)
    End Sub

    <Fact>
    Public Sub DraggingTheWatermarkMovesItByThePointersTravel()
        Ui.Run(Sub()
                   Dim f = StartWithImage(300, 200)
                   Dim shown = f.PictureBox1.Image
                   Dim start = f.PictureBoxL1.Location
                   ' The press is at (5, 5) and the move at (25, 15), a travel of 20 right and 10
                   ' down. The watermark and its X and Y boxes are expected to follow that travel.
                   Ui.Raise(f.PictureBoxL1, "MouseDown", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
                   Ui.Raise(f.PictureBoxL1, "MouseMove", New MouseEventArgs(MouseButtons.Left, 0, 25, 15, 0))
                   Assert.Equal((start.X + 20).ToString(), f.XBox1.Text)
                   Assert.Equal((start.Y + 10).ToString(), f.YBox1.Text)
                   Assert.Equal(New Point(start.X + 20, start.Y + 10), f.PictureBoxL1.Location)
                   Assert.NotSame(shown, f.PictureBox1.Image)
               End Sub)
    End Sub

    ''' <summary>The first column, from the left, that has a pixel darker than white.</summary>
    Private Shared Function LeftmostInk(image As Image) As Integer
        ' Columns are the outer loop, scanned from left to right, so the first dark pixel found
        ' lies in the leftmost marked column.
        Using b As New Bitmap(image)
            For x = 0 To b.Width - 1
                For y = 0 To b.Height - 1
                    Dim p = b.GetPixel(x, y)
                    ' CInt widens R before the sum, because Byte plus Byte stays Byte in Visual
                    ' Basic and three values near 255 would overflow it.
                    If CInt(p.R) + p.G + p.B < 765 Then Return x
                Next
            Next
        End Using
        ' A result of -1 means the image is white throughout.
        Return -1
    End Function

    <Fact>
    Public Sub TheShadowSettingsAreHandedToTheMainWindow()
        Ui.Run(Sub()
                   Dim f = StartWithImage(300, 120)
                   f.CheckBox1.Checked = True
                   Dim shown = Ui.Ink(f.PictureBox1.Image)
                   ' The shadow must be on for SetButton1 to open Form5. Form5Box1 reads "1" while
                   ' Form5 is open and "0" after saving.
                   f.SetButton1.PerformClick()
                   Dim s = Ui.Forms.Form5
                   Assert.Equal("1", f.Form5Box1.Text)
                   s.ComboBox4.Text = "70%"
                   Assert.True(Ui.WaitFor(Function() s.OpaBox1.Text = "70"))
                   ' Setting Value raises no Scroll event, so Scroll is raised by hand with the
                   ' same value. 6 is expected to read Right and -4 to read Up.
                   s.HScrollBar1.Value = 6
                   Ui.Raise(s.HScrollBar1, "Scroll", New ScrollEventArgs(ScrollEventType.ThumbPosition, 6))
                   s.HScrollBar2.Value = -4
                   Ui.Raise(s.HScrollBar2, "Scroll", New ScrollEventArgs(ScrollEventType.ThumbPosition, -4))
                   Assert.Equal("Right", s.Label0a.Text)
                   Assert.Equal("Up", s.Label0b.Text)
                   AnswerColour(Color.FromArgb(0, 0, 255))
                   s.ColorButton2a.PerformClick()
                   ' Saving hands the shadow settings back: opacity 70, offsets 6 and -4, and blue
                   ' are expected in the main window's boxes.
                   s.SaveButton1.PerformClick()
                   Ui.Pause(100)

                   Assert.Equal("70", f.OpaBox2.Text)
                   Assert.Equal(6, CInt(f.dXBox1.Text))
                   Assert.Equal(-4, CInt(f.dYBox1.Text))
                   Assert.Equal(Color.FromArgb(0, 0, 255).ToArgb(), f.sColorBox1.BackColor.ToArgb())
                   Assert.Equal("0", f.Form5Box1.Text)
                   Assert.NotEqual(shown, Ui.Ink(f.PictureBox1.Image))
               End Sub)
    End Sub

    ''' <summary>With the text itself clear, only the shadow marks the image.</summary>
    <Fact>
    Public Sub TheShadowLiesAtItsOffsetAndAnEmptyOffsetMeansTwo()
        Ui.Run(Sub()
                   Dim f = StartWithImage(300, 120)
                   ' At 0% the text itself draws nothing, so with the shadow at 100% the only ink
                   ' is the shadow, and LeftmostInk finds the shadow's edge.
                   f.ComboBox4.Text = "0%"
                   Assert.True(Ui.WaitFor(Function() f.OpaBox1.Text = "0"))
                   f.OpaBox2.Text = "100"
                   f.CheckBox1.Checked = True
                   Dim left = LeftmostInk(f.PictureBox1.Image)
                   f.dXBox1.Text = "10"
                   ' xChange is called after each edit, so the preview is redrawn with the new
                   ' offset before it is measured.
                   f.xChange()
                   Assert.Equal(left + 10, LeftmostInk(f.PictureBox1.Image))
                   f.dXBox1.Text = ""
                   f.xChange()
                   ' An empty offset acts as 2, which puts the edge two columns right of the
                   ' starting edge.
                   Assert.Equal(left + 2, LeftmostInk(f.PictureBox1.Image))
               End Sub)
    End Sub

    <Fact>
    Public Sub ThePercentagesScaleTheSelectedImagesSize()
        Ui.Run(Sub()
                   Dim f = Ui.StartForm1()
                   ' With no image picked, index 5 leaves the width box empty.
                   f.ComboBox1.SelectedIndex = 5
                   Assert.Equal("", f.WidthBox2.Text)

                   ' 205 by 101 gives halves. Index 5 fits 50%: 102.5 and 50.5 show as 102 and 50.
                   ' Index 1 fits 90%: 184.5 and 90.9 show as 184 and 91. Halves go to the even
                   ' neighbour, and index 0 gives the full 205.
                   f = StartWithImage(205, 101)
                   f.ComboBox1.SelectedIndex = 5
                   Assert.Equal("102", f.WidthBox2.Text)
                   Assert.Equal("50", f.HeightBox2.Text)
                   f.ComboBox1.SelectedIndex = 1
                   Assert.Equal("184", f.WidthBox2.Text)
                   Assert.Equal("91", f.HeightBox2.Text)
                   f.ComboBox1.SelectedIndex = 0
                   Assert.Equal("205", f.WidthBox2.Text)
               End Sub)
    End Sub

End Class
