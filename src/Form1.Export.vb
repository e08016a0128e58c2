' Opens two helper forms from this main form and exports watermarked copies of the listed images.
' The menu handler fills Form2's ListView2 from ListView1 and presets the output folder and format
' from set003 and set004, then disables this form. xPort later walks ListView2 and loads each
' selected image. It builds brushes and a font from this form's controls, passes them to
' Watermark, and saves the result under Form2's folder in the chosen format. Font1, Brush1, Brush2
' and Img1 are class fields that are rebuilt for each image and disposed before being replaced.
' SetButton1_Click copies colour, opacity and offset settings into Form5.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Text

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens Form5 and seeds it from this form's controls, unless Form5Box1 holds "1", in which
    ''' case nothing happens.
    ''' </summary>
    Private Sub SetButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetButton1.Click
        If Form5Box1.Text <> "1" Then
            Form5.Show()

            ' Or does not short-circuit, but both operands are plain text checks. If either saved
            ' coordinate is missing, Form5 is placed 20 pixels right of and below this form
            ' instead.
            If Form5LBox1.Text = "" Or Form5TBox1.Text = "" Then
                Form5.Left = Me.Left + 20
                Form5.Top = Me.Top + 20
            Else
                ' The saved text is converted implicitly to Integer, so these boxes must hold
                ' whole numbers.
                Form5.Left = Form5LBox1.Text
                Form5.Top = Form5TBox1.Text
            End If

            ' Width and height are restored only as a pair. If either is blank, Form5 keeps its
            ' designed size.
            If Form5WBox1.Text <> "" And Form5HBox1.Text <> "" Then
                Form5.Width = Form5WBox1.Text
                Form5.Height = Form5HBox1.Text
            End If

            Form5.ColorBox1.BackColor = ColorButton1b.BackColor
            ' The shadow colour from sColorBox1 is pushed to both of Form5's shadow buttons and to
            ' its Color2 field, so all three start out matching.
            Form5.ColorButton2a.BackColor = sColorBox1.BackColor
            Form5.ColorButton2b.BackColor = sColorBox1.BackColor
            Form5.Color2 = sColorBox1.BackColor


            Form5.ComboBox4.Text = OpaBox2.Text

            ' The scroll bars take the offset text through implicit conversion. A value outside a
            ' bar's Minimum..Maximum range is rejected by the ScrollBar.
            Form5.HScrollBar1.Value = dXBox1.Text
            Form5.HScrollBar2.Value = dYBox1.Text

            Form5.XBox5.Text = dXBox1.Text
            Form5.YBox5.Text = dYBox1.Text
        End If


    End Sub

    ''' <summary>
    ''' Opens Form2 for export, using the same skip and placement rules as SetButton1_Click, then
    ''' fills its list and output settings.
    ''' </summary>
    Private Sub ExportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportToolStripMenuItem.Click
        If Form2Box1.Text <> "1" Then
            Form2.Show()

            If Form2LBox1.Text = "" Or Form2TBox1.Text = "" Then
                Form2.Left = Me.Left + 20
                Form2.Top = Me.Top + 20
            Else
                Form2.Left = Form2LBox1.Text
                Form2.Top = Form2TBox1.Text
            End If

            If Form2WBox1.Text <> "" And Form2HBox1.Text <> "" Then
                Form2.Width = Form2WBox1.Text
                Form2.Height = Form2HBox1.Text
            End If

            'Populate Export Form
            Dim k As Integer
            Dim imagePath, itemText, baseName As String

            ' Each ListView1 row becomes a five-column row in ListView2: text from sub-item 3, a
            ' blank, the image path, a blank, and the file name without extension. For example,
            ' C:\a\pic.jpg gives base name pic. Rows are appended to whatever ListView2 already
            ' holds.
            For k = 0 To ListView1.Items.Count - 1
                imagePath = ListView1.Items(k).SubItems(0).Text
                itemText = ListView1.Items(k).SubItems(3).Text
                baseName = System.IO.Path.GetFileNameWithoutExtension(imagePath)

                ' Column 3 starts empty here, and xPort exports a row only when that column reads
                ' "1" and the row is checked. Column 4's base name becomes the output file name.
                Form2.ListView2.Items.Add(New ListViewItem(New String() {itemText, "", imagePath, "", baseName}))
            Next

            Form2.PathBox2.Text = set003

            ' set004 values "1" to "4" select BMP, JPEG, PNG or TIFF in xPort. Any other value
            ' leaves every format button as it was.
            If set004 = "1" Then
                Form2.RadioButtonB1.Checked = True
            ElseIf set004 = "2" Then
                Form2.RadioButtonB2.Checked = True
            ElseIf set004 = "3" Then
                Form2.RadioButtonB3.Checked = True
            ElseIf set004 = "4" Then
                Form2.RadioButtonB4.Checked = True
            End If
            ' This form stays disabled while Form2 is up, so its settings cannot change
            ' mid-export.
            Me.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Exports every checked ListView2 row whose column 3 reads "1". It returns nothing and reports
    ''' the count on Form2.Label0.
    ''' </summary>
    Public Sub xPort()
        Dim dX, dY As Integer
        Dim Exported As Integer = 0

        ' An empty offset box falls back to 2. Non-numeric text throws here, outside the Try, so
        ' it aborts the whole export.
        If dXBox1.Text = "" Then
            dX = 2
        Else
            dX = dXBox1.Text
        End If
        If dYBox1.Text = "" Then
            dY = 2
        Else
            dY = dYBox1.Text
        End If

        Dim k As Integer
        Dim SourcePath, BaseName As String
        Dim Loaded As Bitmap
        Dim Marked As Drawing.Image

        For k = 0 To Form2.ListView2.Items.Count - 1
            ' And evaluates both sides, and both conditions must hold for a row to be processed.
            If Form2.ListView2.Items.Item(k).Checked = True And Form2.ListView2.Items.Item(k).SubItems(3).Text = "1" Then

                'Data In
                SourcePath = Form2.ListView2.Items(k).SubItems(2).Text
                BaseName = Form2.ListView2.Items(k).SubItems(4).Text

                'Export The Watermark
                Try
                    'Color Brush
                    If Brush1 IsNot Nothing Then Brush1.Dispose()
                    ' Opacity is a percentage scaled to an alpha of 0..255. For example, 50 gives
                    ' 2.55 × 50 = 127.5, which CInt rounds to 128, and 100 gives 255. Values above
                    ' 100 push alpha past 255, so FromArgb throws and the Catch skips this image.
                    Brush1 = New SolidBrush(Drawing.Color.FromArgb(CInt(2.55 * CInt(OpaBox1.Text)), Color1))

                    'Shadow Brush
                    If Brush2 IsNot Nothing Then Brush2.Dispose()
                    Brush2 = New SolidBrush(Drawing.Color.FromArgb(CInt(2.55 * CInt(OpaBox2.Text)), sColorBox1.BackColor))

                    ' GDI+ keeps a Bitmap's source file locked while that Bitmap is alive. Copying
                    ' into Img1 and disposing Loaded right away releases the source file, while
                    ' the copy survives for drawing.
                    Loaded = New Bitmap(SourcePath)
                    ' Img1 is a field, so the previous image is freed only here, on the next pass.
                    ' The last exported image stays in Img1 after the loop.
                    If Img1 IsNot Nothing Then Img1.Dispose()
                    Img1 = New Bitmap(Loaded)
                    Loaded.Dispose()

                    'Font: Style
                    If Font1 IsNot Nothing Then Font1.Dispose()
                    ' Index 0 of ComboBox2 uses Microsoft Sans Serif. Any other selection uses the
                    ' combo's text as the family name.
                    If ComboBox2.SelectedIndex = 0 Then
                        ' The sixteen branches enumerate every combination of the Bold, Italic,
                        ' Underline and Strikeout boxes, ORing the matching FontStyle flags. The
                        ' size is TSizeBox1 converted with CInt.
                        If CheckBoxB1.Checked = True And CheckBoxI1.Checked = True And CheckBoxU1.Checked = True And CheckBoxS1.Checked = True Then
                            Font1 = New Font("Microsoft Sans Serif", CInt(TSizeBox1.Text), FontStyle.Underline Or FontStyle.Italic Or FontStyle.Bold Or FontStyle.Strikeout)
                        ElseIf CheckBoxB1.Checked = True And CheckBoxI1.Checked = True And CheckBoxU1.Checked = True And CheckBoxS1.Checked = False Then
                            Font1 = New Font("Microsoft Sans Serif", CInt(TSizeBox1.Text), FontStyle.Underline Or FontStyle.Italic Or FontStyle.Bold)
                        ElseIf CheckBoxB1.Checked = True And CheckBoxI1.Checked = True And CheckBoxU1.Checked = False And CheckBoxS1.Checked = True Then
                            Font1 = New Font("Microsoft Sans Serif", CInt(TSizeBox1.Text), FontStyle.Bold Or FontStyle.Italic Or FontStyle.Strikeout)
                        ElseIf CheckBoxB1.Checked = True And CheckBoxI1.Checked = True And CheckBoxU1.Checked = False And CheckBoxS1.Checked = False Then
                            Font1 = New Font("Microsoft Sans Serif", CInt(TSizeBox1.Text), FontStyle.Bold Or FontStyle.Italic)
                        ElseIf CheckBoxB1.Checked = True And CheckBoxI1.Checked = False And CheckBoxU1.Checked = True And CheckBoxS1.Checked = True Then
                            Font1 = New Font("Microsoft Sans Serif", CInt(TSizeBox1.Text), FontStyle.Underline Or FontStyle.Bold Or FontStyle.Strikeout)
                        ElseIf CheckBoxB1.Checked = True And CheckBoxI1.Checked = False And CheckBoxU1.Checked = True And CheckBoxS1.Checked = False Then
                            Font1 = New Font("Microsoft Sans Serif", CInt(TSizeBox1.Text), FontStyle.Underline Or FontStyle.Bold)
                        ElseIf CheckBoxB1.Checked = True And CheckBoxI1.Checked = False And CheckBoxU1.Checked = False And CheckBoxS1.Checked = True Then
                            Font1 = New Font("Microsoft Sans Serif", CInt(TSizeBox1.Text), FontStyle.Strikeout Or FontStyle.Bold)
                        ElseIf CheckBoxB1.Checked = True And CheckBoxI1.Checked = False And CheckBoxU1.Checked = False And CheckBoxS1.Checked = False Then
                            Font1 = New Font("Microsoft Sans Serif", CInt(TSizeBox1.Text), FontStyle.Bold)
                        ElseIf CheckBoxB1.Checked = False And CheckBoxI1.Checked = True And CheckBoxU1.Checked = True And CheckBoxS1.Checked = True Then
                            Font1 = New Font("Microsoft Sans Serif", CInt(TSizeBox1.Text), FontStyle.Underline Or FontStyle.Italic Or FontStyle.Strikeout)
                        ElseIf CheckBoxB1.Checked = False And CheckBoxI1.Checked = True And CheckBoxU1.Checked = True And CheckBoxS1.Checked = False Then
                            Font1 = New Font("Microsoft Sans Serif", CInt(TSizeBox1.Text), FontStyle.Underline Or FontStyle.Italic)
                        ElseIf CheckBoxB1.Checked = False And CheckBoxI1.Checked = True And CheckBoxU1.Checked = False And CheckBoxS1.Checked = True Then
                            Font1 = New Font("Microsoft Sans Serif", CInt(TSizeBox1.Text), FontStyle.Strikeout Or FontStyle.Italic)
                        ElseIf CheckBoxB1.Checked = False And CheckBoxI1.Checked = True And CheckBoxU1.Checked = False And CheckBoxS1.Checked = False Then
                            Font1 = New Font("Microsoft Sans Serif", CInt(TSizeBox1.Text), FontStyle.Italic)
                        ElseIf CheckBoxB1.Checked = False And CheckBoxI1.Checked = False And CheckBoxU1.Checked = True And CheckBoxS1.Checked = True Then
                            Font1 = New Font("Microsoft Sans Serif", CInt(TSizeBox1.Text), FontStyle.Underline Or FontStyle.Strikeout)
                        ElseIf CheckBoxB1.Checked = False And CheckBoxI1.Checked = False And CheckBoxU1.Checked = True And CheckBoxS1.Checked = False Then
                            Font1 = New Font("Microsoft Sans Serif", CInt(TSizeBox1.Text), FontStyle.Underline)
                        ElseIf CheckBoxB1.Checked = False And CheckBoxI1.Checked = False And CheckBoxU1.Checked = False And CheckBoxS1.Checked = True Then
                            Font1 = New Font("Microsoft Sans Serif", CInt(TSizeBox1.Text), FontStyle.Strikeout)
                        ElseIf CheckBoxB1.Checked = False And CheckBoxI1.Checked = False And CheckBoxU1.Checked = False And CheckBoxS1.Checked = False Then
                            ' All four boxes unchecked gives Regular. The Else below also yields
                            ' Regular, so both paths produce the same font.
                            Font1 = New Font("Microsoft Sans Serif", CInt(TSizeBox1.Text), FontStyle.Regular)
                        Else
                            Font1 = New Font("Microsoft Sans Serif", CInt(TSizeBox1.Text), FontStyle.Regular)
                        End If
                    Else
                        ' This branch mirrors the one above flag for flag, differing only in
                        ' taking the family from ComboBox2.Text.
                        If CheckBoxB1.Checked = True And CheckBoxI1.Checked = True And CheckBoxU1.Checked = True And CheckBoxS1.Checked = True Then
                            Font1 = New Font(ComboBox2.Text, CInt(TSizeBox1.Text), FontStyle.Underline Or FontStyle.Italic Or FontStyle.Bold Or FontStyle.Strikeout)
                        ElseIf CheckBoxB1.Checked = True And CheckBoxI1.Checked = True And CheckBoxU1.Checked = True And CheckBoxS1.Checked = False Then
                            Font1 = New Font(ComboBox2.Text, CInt(TSizeBox1.Text), FontStyle.Underline Or FontStyle.Italic Or FontStyle.Bold)
                        ElseIf CheckBoxB1.Checked = True And CheckBoxI1.Checked = True And CheckBoxU1.Checked = False And CheckBoxS1.Checked = True Then
                            Font1 = New Font(ComboBox2.Text, CInt(TSizeBox1.Text), FontStyle.Bold Or FontStyle.Italic Or FontStyle.Strikeout)
                        ElseIf CheckBoxB1.Checked = True And CheckBoxI1.Checked = True And CheckBoxU1.Checked = False And CheckBoxS1.Checked = False Then
                            Font1 = New Font(ComboBox2.Text, CInt(TSizeBox1.Text), FontStyle.Bold Or FontStyle.Italic)
                        ElseIf CheckBoxB1.Checked = True And CheckBoxI1.Checked = False And CheckBoxU1.Checked = True And CheckBoxS1.Checked = True Then
                            Font1 = New Font(ComboBox2.Text, CInt(TSizeBox1.Text), FontStyle.Underline Or FontStyle.Bold Or FontStyle.Strikeout)
                        ElseIf CheckBoxB1.Checked = True And CheckBoxI1.Checked = False And CheckBoxU1.Checked = True And CheckBoxS1.Checked = False Then
                            Font1 = New Font(ComboBox2.Text, CInt(TSizeBox1.Text), FontStyle.Underline Or FontStyle.Bold)
                        ElseIf CheckBoxB1.Checked = True And CheckBoxI1.Checked = False And CheckBoxU1.Checked = False And CheckBoxS1.Checked = True Then
                            Font1 = New Font(ComboBox2.Text, CInt(TSizeBox1.Text), FontStyle.Strikeout Or FontStyle.Bold)
                        ElseIf CheckBoxB1.Checked = True And CheckBoxI1.Checked = False And CheckBoxU1.Checked = False And CheckBoxS1.Checked = False Then
                            Font1 = New Font(ComboBox2.Text, CInt(TSizeBox1.Text), FontStyle.Bold)
                        ElseIf CheckBoxB1.Checked = False And CheckBoxI1.Checked = True And CheckBoxU1.Checked = True And CheckBoxS1.Checked = True Then
                            Font1 = New Font(ComboBox2.Text, CInt(TSizeBox1.Text), FontStyle.Underline Or FontStyle.Italic Or FontStyle.Strikeout)
                        ElseIf CheckBoxB1.Checked = False And CheckBoxI1.Checked = True And CheckBoxU1.Checked = True And CheckBoxS1.Checked = False Then
                            Font1 = New Font(ComboBox2.Text, CInt(TSizeBox1.Text), FontStyle.Underline Or FontStyle.Italic)
                        ElseIf CheckBoxB1.Checked = False And CheckBoxI1.Checked = True And CheckBoxU1.Checked = False And CheckBoxS1.Checked = True Then
                            Font1 = New Font(ComboBox2.Text, CInt(TSizeBox1.Text), FontStyle.Strikeout Or FontStyle.Italic)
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

                    ' The two Watermark calls differ only in the boolean argument, which carries
                    ' CheckBox1's state. Both pass Brush2 with the dX/dY offsets and request
                    ' HighQualityBicubic interpolation. X, Y and size are passed as the raw box
                    ' text.
                    If CheckBox1.Checked = True Then
                        'Watermark This Way
                        Marked = Watermark(Img1, TextBoxR1.Text, Font1, Brush1, XBox1.Text, YBox1.Text, TSizeBox1.Text, True, Brush2, dX, dY, InterpolationMode.HighQualityBicubic)
                    Else
                        'Watermark This Way
                        Marked = Watermark(Img1, TextBoxR1.Text, Font1, Brush1, XBox1.Text, YBox1.Text, TSizeBox1.Text, False, Brush2, dX, dY, InterpolationMode.HighQualityBicubic)
                    End If

                    'Save File
                    If Form2.RadioButtonB1.Checked = True Then
                        ' The output path is PathBox2, then FolderBox0, then the base name plus
                        ' the extension that matches the checked format. If none of the four
                        ' buttons is checked, nothing is written, but the counter below still
                        ' increases.
                        Marked.Save(IO.Path.Combine(Form2.PathBox2.Text, Form2.FolderBox0.Text, BaseName & ".bmp"), System.Drawing.Imaging.ImageFormat.Bmp)
                    ElseIf Form2.RadioButtonB2.Checked = True Then
                        Marked.Save(IO.Path.Combine(Form2.PathBox2.Text, Form2.FolderBox0.Text, BaseName & ".jpg"), System.Drawing.Imaging.ImageFormat.Jpeg)
                    ElseIf Form2.RadioButtonB3.Checked = True Then
                        Marked.Save(IO.Path.Combine(Form2.PathBox2.Text, Form2.FolderBox0.Text, BaseName & ".png"), System.Drawing.Imaging.ImageFormat.Png)
                    ElseIf Form2.RadioButtonB4.Checked = True Then
                        Marked.Save(IO.Path.Combine(Form2.PathBox2.Text, Form2.FolderBox0.Text, BaseName & ".tif"), System.Drawing.Imaging.ImageFormat.Tiff)
                    End If
                    ' The watermarked image is disposed after each save, so only the Img1, Font1
                    ' and brush fields carry over to the next row.
                    Marked.Dispose()

                    ' Counts only rows that reached this point without an exception.
                    Exported = Exported + 1

                Catch ex As Exception
                    ' Any failure in the block, such as a bad path, bad number text, or a font or
                    ' save error, shows one generic message. The loop then continues with the next
                    ' row.
                    MsgBox("An error occured.")
                End Try
            End If
        Next

        ' Chooses the plural noun for two or more images. Counts of zero and one both use the
        ' singular wording.
        If Exported >= 2 Then
            Form2.Label0.Text = AppTitle & " has created a folder labeled '" & Form2.FolderBox0.Text & "' to watermark " & Exported & " images."
        Else
            Form2.Label0.Text = AppTitle & " has created a folder labeled '" & Form2.FolderBox0.Text & "' to watermark " & Exported & " image."
        End If

        Form2.Label0.ForeColor = Color.DodgerBlue
        ' The message is shown in DodgerBlue, and ExTimer1 is started after the summary is set.
        Form2.ExTimer1.Enabled = True

    End Sub

End Class
