' Drives a live watermark preview for the image selected in ListView1. Nearly every text, font,
' style, opacity and position control ends up calling xChange. xChange reloads the image file and
' rebuilds the brushes and font from the form's boxes. It then stamps the text through Watermark
' and shows the result full size in PictureBox1 and again, through Rescale, in Form4's
' PictureBox4. Two timers copy validated combo-box text into TSizeBox1 and OpaBox1, whose
' TextChanged handlers trigger the redraw, and dragging PictureBoxL1 writes the text origin into
' XBox1 and YBox1.
Imports System.Drawing.Imaging
Imports System.IO
Imports System.Drawing.Design
Imports System.Drawing.Drawing2D
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills WidthBox2/HeightBox2 with the width and height scaled by the ComboBox1 choice: index 0
    ''' keeps 100%, and index n gives (10 - n) tenths. For example, 1920 at index 3 is 1920 * 0.7 =
    ''' 1344. The Double product is implicitly converted back to Integer with round-half-to-even, so
    ''' 1001 at index 5 (500.5) becomes 500.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        Dim PH, PW As Integer

        ' An empty IndexBox1 means no image row is selected, so there is nothing to scale yet.
        If IndexBox1.Text = "" Then Exit Sub

        If ComboBox1.SelectedIndex = 0 Then
            ' CInt throws on non-numeric text, and this handler has no Try to absorb it.
            PW = CInt(WidthBox1.Text)
            PH = CInt(HeightBox1.Text)

        ElseIf ComboBox1.SelectedIndex = 1 Then
            PW = CInt(WidthBox1.Text) * (9 / 10)
            PH = CInt(HeightBox1.Text) * (9 / 10)

        ElseIf ComboBox1.SelectedIndex = 2 Then
            PW = CInt(WidthBox1.Text) * (8 / 10)
            PH = CInt(HeightBox1.Text) * (8 / 10)

        ElseIf ComboBox1.SelectedIndex = 3 Then
            PW = CInt(WidthBox1.Text) * (7 / 10)
            PH = CInt(HeightBox1.Text) * (7 / 10)

        ElseIf ComboBox1.SelectedIndex = 4 Then
            PW = CInt(WidthBox1.Text) * (6 / 10)
            PH = CInt(HeightBox1.Text) * (6 / 10)

        ElseIf ComboBox1.SelectedIndex = 5 Then
            PW = CInt(WidthBox1.Text) * (5 / 10)
            PH = CInt(HeightBox1.Text) * (5 / 10)

        ElseIf ComboBox1.SelectedIndex = 6 Then
            PW = CInt(WidthBox1.Text) * (4 / 10)
            PH = CInt(HeightBox1.Text) * (4 / 10)

        ElseIf ComboBox1.SelectedIndex = 7 Then
            PW = CInt(WidthBox1.Text) * (3 / 10)
            PH = CInt(HeightBox1.Text) * (3 / 10)

        ElseIf ComboBox1.SelectedIndex = 8 Then
            PW = CInt(WidthBox1.Text) * (2 / 10)
            PH = CInt(HeightBox1.Text) * (2 / 10)

        ElseIf ComboBox1.SelectedIndex = 9 Then
            PW = CInt(WidthBox1.Text) * (1 / 10)
            PH = CInt(HeightBox1.Text) * (1 / 10)

        End If

        ' If SelectedIndex is outside 0 to 9, for example -1 with nothing selected, no branch runs
        ' and both boxes receive 0.
        WidthBox2.Text = PW
        HeightBox2.Text = PH
    End Sub

    ''' <summary>
    ''' The dialog opens on the current Color1. Only OK updates both swatches and Color1 and
    ''' redraws, so Cancel leaves the text color untouched.
    ''' </summary>
    Private Sub ColorButton1a_Click(sender As System.Object, e As System.EventArgs) Handles ColorButton1a.Click

        Dim CD As New ColorDialog
        CD.Color = Color1
        If CD.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ColorButton1b.BackColor = CD.Color
            ColorButton1a.BackColor = CD.Color
            Color1 = CD.Color
            xChange()
        End If
    End Sub

    Private Sub TSizeTimer1_Tick(sender As System.Object, e As System.EventArgs) Handles TSizeTimer1.Tick
        ' Spaces are stripped so that input like "2 4" reads as 24.
        Dim cText = Replace(ComboBox3.Text, " ", "")

        Try
            ' Only whole sizes from 1 to 999 reach TSizeBox1, and anything else leaves the last
            ' valid size in place. Writing the box raises TSizeBox1.TextChanged, which redraws the
            ' preview.
            If IsInteger(cText) = True AndAlso (CInt(cText) >= 1 And CInt(cText) <= 999) Then
                TSizeBox1.Text = cText
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub OpaTimer1_Tick(sender As System.Object, e As System.EventArgs) Handles OpaTimer1.Tick

        ' Percent signs and spaces are stripped, so "75 %" becomes "75".
        Dim cText = Replace(Replace(ComboBox4.Text, "%", ""), " ", "")
        Try
            ' Values above 100 are not copied, and any exception from the conversion is swallowed,
            ' so bad text simply leaves OpaBox1 as it was until a later tick.
            If IsInteger(cText) = True AndAlso CInt(cText) <= 100 Then
                OpaBox1.Text = cText
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Returns a new bitmap with wText drawn at (H, V), optionally over a shadow copy in wBrush2
    ''' offset by (distX, distY). Source itself is not drawn on, and the caller owns and must
    ''' dispose the returned image.
    ''' </summary>
    Private Function Watermark( _
    ByVal Source As System.Drawing.Image, _
    ByVal wText As String, _
    ByVal wFont As Font, _
    ByVal wBrush1 As Brush, _
    ByVal H As Integer, _
    ByVal V As Integer, _
    ByVal fSize As Integer, _
    ByVal WithShadow As Boolean, _
    ByVal wBrush2 As Brush, _
    ByVal distX As Integer, _
    ByVal distY As Integer, _
    Optional ByVal Quality As _
    InterpolationMode = _
    InterpolationMode.HighQualityBicubic _
    ) As Image
        If IsNothing(Source) Then
            Throw New NullReferenceException( _
            "Error: Source not defined...")
        End If
        ' Drawing happens on this copy, which is why xChange can reuse Img1 for several calls.
        Dim Output As Bitmap = New Bitmap(Source)
        Dim G As Graphics = Graphics.FromImage(Output)
        If WithShadow = True Then
            ' The shadow is painted first so the main text covers it. With H = 40, V = 30 and the
            ' default offsets of 2, the shadow lands at (42, 32) and the text at (40, 30).
            G.DrawString(wText, wFont, wBrush2, H + distX, V + distY)
        End If
        G.DrawString(wText, wFont, wBrush1, H, V)
        G.InterpolationMode = Quality
        ' Only the Graphics is released here; Output stays alive for the caller.
        G.Dispose()
        Return Output
    End Function

    ''' <summary>
    ''' Rebuilds both previews from the current control values. It needs at least one list item and
    ''' a row index in IndexBox1, and it returns silently otherwise. Every step after the file check
    ''' runs inside a Try, so a bad number in any box, an unreadable image or an invalid font name
    ''' leaves the previous previews on screen with no message.
    ''' </summary>
    Public Sub xChange()
        If ListView1.Items.Count = 0 Then
            Exit Sub
        End If

        If IndexBox1.Text = "" Then
            Exit Sub
        End If

        Label0c.Visible = False

        ' A blank shadow-offset box falls back to 2 pixels on that axis.
        Dim tX As Integer
        If dXBox1.Text = "" Then
            tX = 2
        Else
            tX = CInt(dXBox1.Text)
        End If

        Dim tY As Integer
        If dYBox1.Text = "" Then
            tY = 2
        Else
            tY = CInt(dYBox1.Text)
        End If

        ' IndexBox1 holds the row number as text, and that row's first column is read as the
        ' image's file path.
        Dim iString = ListView1.Items(CInt(IndexBox1.Text)).SubItems(0).Text

        If Not System.IO.File.Exists(iString) Then
            MsgBox("The selected image cannot be found.")
            Exit Sub
        End If


        Try

            ' Each brush is disposed before being replaced because a new one is created on every
            ' redraw.
            If Brush1 IsNot Nothing Then Brush1.Dispose()
            ' Opacity percent maps to alpha as 2.55 * percent, converted to Integer with
            ' round-half-to-even. For example, 50 gives 127.5, which becomes 128, and 100 gives
            ' 255.
            Brush1 = New SolidBrush(Color.FromArgb((255 / 100) * CInt(OpaBox1.Text), Color1))
            If Brush2 IsNot Nothing Then Brush2.Dispose()
            ' The shadow brush takes its own opacity from OpaBox2 and its color from the
            ' sColorBox1 swatch, not from Color1.
            Brush2 = New SolidBrush(Color.FromArgb((255 / 100) * CInt(OpaBox2.Text), sColorBox1.BackColor))


            ' The file is loaded, copied into Img1 and the loaded bitmap disposed right away. A
            ' Bitmap built from a path keeps that file open, while the copy does not.
            Dim imgG As New Bitmap(iString)


            If Img1 IsNot Nothing Then Img1.Dispose()
            Img1 = New Bitmap(imgG)
            imgG.Dispose()


            If Font1 IsNot Nothing Then Font1.Dispose()
            ' Index 0 of ComboBox2 uses the fixed Microsoft Sans Serif face. Any other selection
            ' uses the combo's text as the family name, and TSizeBox1 supplies the point size in
            ' both cases.
            If ComboBox2.SelectedIndex = 0 Then
                ' The 16 branches cover every combination of the four style boxes. The FontStyle
                ' values are separate bits, combined with Or.
                If CheckBoxB1.Checked = True And CheckBoxI1.Checked = True And CheckBoxU1.Checked = True And CheckBoxS1.Checked = True Then
                    Font1 = New Font("Microsoft Sans Serif", CInt(TSizeBox1.Text), FontStyle.Bold Or FontStyle.Italic Or FontStyle.Underline Or FontStyle.Strikeout)

                ElseIf CheckBoxB1.Checked = True And CheckBoxI1.Checked = True And CheckBoxU1.Checked = True And CheckBoxS1.Checked = False Then
                    Font1 = New Font("Microsoft Sans Serif", CInt(TSizeBox1.Text), FontStyle.Bold Or FontStyle.Italic Or FontStyle.Underline)

                ElseIf CheckBoxB1.Checked = True And CheckBoxI1.Checked = True And CheckBoxU1.Checked = False And CheckBoxS1.Checked = True Then
                    Font1 = New Font("Microsoft Sans Serif", CInt(TSizeBox1.Text), FontStyle.Bold Or FontStyle.Italic Or FontStyle.Strikeout)

                ElseIf CheckBoxB1.Checked = True And CheckBoxI1.Checked = True And CheckBoxU1.Checked = False And CheckBoxS1.Checked = False Then
                    Font1 = New Font("Microsoft Sans Serif", CInt(TSizeBox1.Text), FontStyle.Bold Or FontStyle.Italic)

                ElseIf CheckBoxB1.Checked = True And CheckBoxI1.Checked = False And CheckBoxU1.Checked = True And CheckBoxS1.Checked = True Then
                    Font1 = New Font("Microsoft Sans Serif", CInt(TSizeBox1.Text), FontStyle.Bold Or FontStyle.Underline Or FontStyle.Strikeout)

                ElseIf CheckBoxB1.Checked = True And CheckBoxI1.Checked = False And CheckBoxU1.Checked = True And CheckBoxS1.Checked = False Then
                    Font1 = New Font("Microsoft Sans Serif", CInt(TSizeBox1.Text), FontStyle.Bold Or FontStyle.Underline)

                ElseIf CheckBoxB1.Checked = True And CheckBoxI1.Checked = False And CheckBoxU1.Checked = False And CheckBoxS1.Checked = True Then
                    Font1 = New Font("Microsoft Sans Serif", CInt(TSizeBox1.Text), FontStyle.Bold Or FontStyle.Strikeout)

                ElseIf CheckBoxB1.Checked = True And CheckBoxI1.Checked = False And CheckBoxU1.Checked = False And CheckBoxS1.Checked = False Then
                    Font1 = New Font("Microsoft Sans Serif", CInt(TSizeBox1.Text), FontStyle.Bold)

                ElseIf CheckBoxB1.Checked = False And CheckBoxI1.Checked = True And CheckBoxU1.Checked = True And CheckBoxS1.Checked = True Then
                    Font1 = New Font("Microsoft Sans Serif", CInt(TSizeBox1.Text), FontStyle.Italic Or FontStyle.Underline Or FontStyle.Strikeout)

                ElseIf CheckBoxB1.Checked = False And CheckBoxI1.Checked = True And CheckBoxU1.Checked = True And CheckBoxS1.Checked = False Then
                    Font1 = New Font("Microsoft Sans Serif", CInt(TSizeBox1.Text), FontStyle.Italic Or FontStyle.Underline)

                ElseIf CheckBoxB1.Checked = False And CheckBoxI1.Checked = True And CheckBoxU1.Checked = False And CheckBoxS1.Checked = True Then
                    Font1 = New Font("Microsoft Sans Serif", CInt(TSizeBox1.Text), FontStyle.Italic Or FontStyle.Strikeout)

                ElseIf CheckBoxB1.Checked = False And CheckBoxI1.Checked = True And CheckBoxU1.Checked = False And CheckBoxS1.Checked = False Then
                    Font1 = New Font("Microsoft Sans Serif", CInt(TSizeBox1.Text), FontStyle.Italic)

                ElseIf CheckBoxB1.Checked = False And CheckBoxI1.Checked = False And CheckBoxU1.Checked = True And CheckBoxS1.Checked = True Then
                    Font1 = New Font("Microsoft Sans Serif", CInt(TSizeBox1.Text), FontStyle.Underline Or FontStyle.Strikeout)

                ElseIf CheckBoxB1.Checked = False And CheckBoxI1.Checked = False And CheckBoxU1.Checked = True And CheckBoxS1.Checked = False Then
                    Font1 = New Font("Microsoft Sans Serif", CInt(TSizeBox1.Text), FontStyle.Underline)

                ElseIf CheckBoxB1.Checked = False And CheckBoxI1.Checked = False And CheckBoxU1.Checked = False And CheckBoxS1.Checked = True Then
                    Font1 = New Font("Microsoft Sans Serif", CInt(TSizeBox1.Text), FontStyle.Strikeout)

                ElseIf CheckBoxB1.Checked = False And CheckBoxI1.Checked = False And CheckBoxU1.Checked = False And CheckBoxS1.Checked = False Then
                    Font1 = New Font("Microsoft Sans Serif", CInt(TSizeBox1.Text), FontStyle.Regular)
                Else
                    Font1 = New Font("Microsoft Sans Serif", CInt(TSizeBox1.Text), FontStyle.Regular)
                End If
            Else
                ' ComboBox2.Text is passed straight to Font as a family name.
                If CheckBoxB1.Checked = True And CheckBoxI1.Checked = True And CheckBoxU1.Checked = True And CheckBoxS1.Checked = True Then
                    Font1 = New Font(ComboBox2.Text, CInt(TSizeBox1.Text), FontStyle.Bold Or FontStyle.Italic Or FontStyle.Underline Or FontStyle.Strikeout)

                ElseIf CheckBoxB1.Checked = True And CheckBoxI1.Checked = True And CheckBoxU1.Checked = True And CheckBoxS1.Checked = False Then
                    Font1 = New Font(ComboBox2.Text, CInt(TSizeBox1.Text), FontStyle.Bold Or FontStyle.Italic Or FontStyle.Underline)

                ElseIf CheckBoxB1.Checked = True And CheckBoxI1.Checked = True And CheckBoxU1.Checked = False And CheckBoxS1.Checked = True Then
                    Font1 = New Font(ComboBox2.Text, CInt(TSizeBox1.Text), FontStyle.Bold Or FontStyle.Italic Or FontStyle.Strikeout)

                ElseIf CheckBoxB1.Checked = True And CheckBoxI1.Checked = True And CheckBoxU1.Checked = False And CheckBoxS1.Checked = False Then
                    Font1 = New Font(ComboBox2.Text, CInt(TSizeBox1.Text), FontStyle.Bold Or FontStyle.Italic)

                ElseIf CheckBoxB1.Checked = True And CheckBoxI1.Checked = False And CheckBoxU1.Checked = True And CheckBoxS1.Checked = True Then
                    Font1 = New Font(ComboBox2.Text, CInt(TSizeBox1.Text), FontStyle.Bold Or FontStyle.Underline Or FontStyle.Strikeout)

                ElseIf CheckBoxB1.Checked = True And CheckBoxI1.Checked = False And CheckBoxU1.Checked = True And CheckBoxS1.Checked = False Then
                    Font1 = New Font(ComboBox2.Text, CInt(TSizeBox1.Text), FontStyle.Bold Or FontStyle.Underline)

                ElseIf CheckBoxB1.Checked = True And CheckBoxI1.Checked = False And CheckBoxU1.Checked = False And CheckBoxS1.Checked = True Then
                    Font1 = New Font(ComboBox2.Text, CInt(TSizeBox1.Text), FontStyle.Bold Or FontStyle.Strikeout)

                ElseIf CheckBoxB1.Checked = True And CheckBoxI1.Checked = False And CheckBoxU1.Checked = False And CheckBoxS1.Checked = False Then
                    Font1 = New Font(ComboBox2.Text, CInt(TSizeBox1.Text), FontStyle.Bold)

                ElseIf CheckBoxB1.Checked = False And CheckBoxI1.Checked = True And CheckBoxU1.Checked = True And CheckBoxS1.Checked = True Then
                    Font1 = New Font(ComboBox2.Text, CInt(TSizeBox1.Text), FontStyle.Italic Or FontStyle.Underline Or FontStyle.Strikeout)

                ElseIf CheckBoxB1.Checked = False And CheckBoxI1.Checked = True And CheckBoxU1.Checked = True And CheckBoxS1.Checked = False Then
                    Font1 = New Font(ComboBox2.Text, CInt(TSizeBox1.Text), FontStyle.Italic Or FontStyle.Underline)

                ElseIf CheckBoxB1.Checked = False And CheckBoxI1.Checked = True And CheckBoxU1.Checked = False And CheckBoxS1.Checked = True Then
                    Font1 = New Font(ComboBox2.Text, CInt(TSizeBox1.Text), FontStyle.Italic Or FontStyle.Strikeout)

                ElseIf CheckBoxB1.Checked = False And CheckBoxI1.Checked = True And CheckBoxU1.Checked = False And CheckBoxS1.Checked = False Then
                    Font1 = New Font(ComboBox2.Text, CInt(TSizeBox1.Text), FontStyle.Italic)

                ElseIf CheckBoxB1.Checked = False And CheckBoxI1.Checked = False And CheckBoxU1.Checked = True And CheckBoxS1.Checked = True Then
                    Font1 = New Font(ComboBox2.Text, CInt(TSizeBox1.Text), FontStyle.Underline Or FontStyle.Strikeout)

                ElseIf CheckBoxB1.Checked = False And CheckBoxI1.Checked = False And CheckBoxU1.Checked = True And CheckBoxS1.Checked = False Then
                    Font1 = New Font(ComboBox2.Text, CInt(TSizeBox1.Text), FontStyle.Underline)

                ElseIf CheckBoxB1.Checked = False And CheckBoxI1.Checked = False And CheckBoxU1.Checked = False And CheckBoxS1.Checked = True Then
                    Font1 = New Font(ComboBox2.Text, CInt(TSizeBox1.Text), FontStyle.Strikeout)

                ElseIf CheckBoxB1.Checked = False And CheckBoxI1.Checked = False And CheckBoxU1.Checked = False And CheckBoxS1.Checked = False Then
                    Font1 = New Font(ComboBox2.Text, CInt(TSizeBox1.Text), FontStyle.Regular)
                Else
                    Font1 = New Font(ComboBox2.Text, CInt(TSizeBox1.Text), FontStyle.Regular)
                End If
            End If


            ' PictureBox1 takes the image's pixel size so the full-size preview is shown unscaled.
            PictureBox1.Width = Img1.Width
            PictureBox1.Height = Img1.Height

            ' The images shown until now are released once their replacements are drawn.
            Dim Shown As Image = PictureBox1.Image
            ' Form4's image is captured too, since it is also replaced below.
            Dim Mini As Image = Form4.PictureBox4.Image
            If CheckBox1.Checked = True Then

                ' XBox1/YBox1 give the text origin in image pixels. The two branches differ only
                ' in the WithShadow flag taken from CheckBox1.
                PictureBox1.Image = Watermark(Img1, TextBoxR1.Text, Font1, Brush1, CInt(XBox1.Text), CInt(YBox1.Text), CInt(TSizeBox1.Text), True, Brush2, tX, tY, InterpolationMode.HighQualityBicubic)
            Else

                PictureBox1.Image = Watermark(Img1, TextBoxR1.Text, Font1, Brush1, CInt(XBox1.Text), CInt(YBox1.Text), CInt(TSizeBox1.Text), False, Brush2, tX, tY, InterpolationMode.HighQualityBicubic)
            End If

            If CheckBox1.Checked = True Then
                ' A second full-size watermark is rendered for Form4 and shrunk to Form4's size
                ' less 16 and 30 pixels. Using disposes the full-size copy once Rescale has
                ' returned.
                Using Full As Image = Watermark(Img1, TextBoxR1.Text, Font1, Brush1, CInt(XBox1.Text), CInt(YBox1.Text), CInt(TSizeBox1.Text), True, Brush2, tX, tY, InterpolationMode.HighQualityBicubic)
                    Form4.PictureBox4.Image = Rescale(Full, Form4.Width - 16, Form4.Height - 30, InterpolationMode.HighQualityBicubic)
                End Using
            Else
                Using Full As Image = Watermark(Img1, TextBoxR1.Text, Font1, Brush1, CInt(XBox1.Text), CInt(YBox1.Text), CInt(TSizeBox1.Text), False, Brush2, tX, tY, InterpolationMode.HighQualityBicubic)
                    Form4.PictureBox4.Image = Rescale(Full, Form4.Width - 16, Form4.Height - 30, InterpolationMode.HighQualityBicubic)
                End Using
            End If
            ' Disposal comes after the new images are assigned, so neither box is ever left
            ' pointing at a disposed image.
            If Shown IsNot Nothing Then Shown.Dispose()
            If Mini IsNot Nothing Then Mini.Dispose()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub ComboBox2_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged
        xChange()
    End Sub

    Private Sub ComboBox3_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBox3.SelectedIndexChanged
        xChange()
    End Sub

    ''' <summary>
    ''' TextUpdate fires while typing, but xChange reads TSizeBox1, not ComboBox3. The typed size
    ''' therefore takes effect only once TSizeTimer1 copies it over, which triggers another redraw.
    ''' </summary>
    Private Sub ComboBox3_TextUpdate(sender As System.Object, e As System.EventArgs) Handles ComboBox3.TextUpdate
        xChange()
    End Sub

    Private Sub TSizeBox1_TextChanged(sender As System.Object, e As System.EventArgs) Handles TSizeBox1.TextChanged
        xChange()
    End Sub

    Private Sub ComboBox4_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBox4.SelectedIndexChanged
        xChange()
    End Sub

    ''' <summary>
    ''' As with ComboBox3, the typed opacity reaches the brush only after OpaTimer1 copies it into
    ''' OpaBox1.
    ''' </summary>
    Private Sub ComboBox4_TextUpdate(sender As System.Object, e As System.EventArgs) Handles ComboBox4.TextUpdate
        xChange()
    End Sub

    Private Sub OpaBox1_TextChanged(sender As System.Object, e As System.EventArgs) Handles OpaBox1.TextChanged
        xChange()
    End Sub

    Private Sub TextBoxR1_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBoxR1.TextChanged
        xChange()
    End Sub

    Private Sub CheckBoxB1_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBoxB1.CheckedChanged
        xChange()
    End Sub

    Private Sub CheckBoxI1_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBoxI1.CheckedChanged
        xChange()
    End Sub

    Private Sub CheckBoxU1_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBoxU1.CheckedChanged
        xChange()
    End Sub

    Private Sub CheckBoxS1_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBoxS1.CheckedChanged
        xChange()
    End Sub

    ''' <summary>
    ''' The hand cursor is offered only when an image is selected, which matches when MouseMove
    ''' allows dragging.
    ''' </summary>
    Private Sub PictureBoxL1_MouseEnter(sender As System.Object, e As System.EventArgs) Handles PictureBoxL1.MouseEnter
        If ListView1.Items.Count = 0 Then
            Exit Sub
        End If

        If IndexBox1.Text <> "" Then
            Me.Cursor = System.Windows.Forms.Cursors.Hand
        End If

    End Sub

    Private Sub PictureBoxL1_MouseLeave(sender As System.Object, e As System.EventArgs) Handles PictureBoxL1.MouseLeave
        Me.Cursor = System.Windows.Forms.Cursors.Default
    End Sub

    ''' <summary>
    ''' Keeps the grab point inside the box, which MouseMove measures the pointer's travel from.
    ''' </summary>
    Private Sub PictureBoxL1_MouseDown(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles PictureBoxL1.MouseDown
        PanStartPoint = New Point(e.X, e.Y)
    End Sub

    ''' <summary>
    ''' Drags the text handle with the left button, moving the box by the pointer's offset from the
    ''' grab point. The box moves with the pointer, so the grab point stays under it. For example,
    ''' with Left = 100 and a grab at (10, 5), a move to (14, 8) shifts the box by (4, 3) to Left =
    ''' 104.
    ''' </summary>
    Private Sub PictureBoxL1_MouseMove(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles PictureBoxL1.MouseMove
        If ListView1.Items.Count = 0 Then
            Exit Sub
        End If
        Dim X As Integer
        Dim Y As Integer
        If IndexBox1.Text <> "" Then
            If e.Button = Windows.Forms.MouseButtons.Left Then
                X = e.X - PanStartPoint.X
                Y = e.Y - PanStartPoint.Y
                ' The box's new location becomes the watermark origin. xChange runs on every move
                ' event, so each step of a drag re-renders both previews.
                XBox1.Text = PictureBoxL1.Left + X
                YBox1.Text = PictureBoxL1.Top + Y
                PictureBoxL1.Location = New Point(PictureBoxL1.Left + X, PictureBoxL1.Top + Y)
                xChange()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens Form4 unless Form4Box1 holds "1". The form opens at the saved left/top position, or 10
    ''' pixels in from this form's corner when either is blank. The saved size is restored only when
    ''' both width and height are present, and xChange then fills Form4's picture.
    ''' </summary>
    Private Sub ImagesOpenMiniToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ImagesOpenMiniToolStripMenuItem.Click
        If Form4Box1.Text <> "1" Then
            Form4.Show()
            If Form4LBox1.Text = "" Or Form4TBox1.Text = "" Then
                Form4.Left = Me.Left + 10
                Form4.Top = Me.Top + 10
            Else
                Form4.Left = CInt(Form4LBox1.Text)
                Form4.Top = CInt(Form4TBox1.Text)
            End If


            If Form4WBox1.Text <> "" And Form4HBox1.Text <> "" Then
                Form4.Width = CInt(Form4WBox1.Text)
                Form4.Height = CInt(Form4HBox1.Text)
            End If
            xChange()
        End If
    End Sub

    ''' <summary>
    ''' SetButton1 is usable only while the shadow is on, and the preview is redrawn to add or
    ''' remove it.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked = True Then
            SetButton1.Enabled = True
        Else
            SetButton1.Enabled = False
        End If
        xChange()
    End Sub


End Class
