' Runs the main form's menu commands, timers and image strip: it saves window position to the
' settings XML, fades the form in and out, opens help pages and child forms, routes edit commands
' to the focused text box, and keeps menu items enabled to match the current state. Opening an
' image adds a row to ListView1, whose subitems hold path, width, height, file name, thumbnail
' width, thumbnail height and a flag. xDisplay rebuilds a strip of thumbnail PictureBoxes in
' Panel2 from those rows. Clicking a thumbnail puts its row index in IndexBox1 and sets iSelect,
' which the delete and enable logic read.
Imports System.Drawing.Imaging
Imports System.Drawing.Printing
Imports System.Drawing.Drawing2D
Imports System.Drawing.Text
Imports System.IO
Imports System.Threading
Imports System.Xml

Imports System.Resources

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rewrites the saved window position on every Move event by loading the whole settings file,
    ''' updating two nodes and saving it back.
    ''' </summary>
    Private Sub Form1_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Move

        Dim doc2 As New XmlDocument()
        Try

            doc2.Load(settingsxml0)

            ' If either node is absent, SelectSingleNode returns Nothing and the assignment below
            ' throws; the general Catch then swallows it, so nothing is saved.
            Dim LeftNode As XmlNode = doc2.SelectSingleNode("Data/WinLeft")
            Dim TopNode As XmlNode = doc2.SelectSingleNode("Data/WinTop")

            LeftNode.InnerText = Me.Left
            TopNode.InnerText = Me.Top

            doc2.Save(settingsxml0)

        Catch ex As FileNotFoundException
            MsgBox("Application has encountered an error in reading its file", MsgBoxStyle.OkOnly)
        Catch ex As Exception
        Finally
        End Try
    End Sub
    ''' <summary>
    ''' Fades the form in by a quarter per tick, so from an opacity of 0 it is fully opaque after
    ''' four ticks, and then the timer stops itself.
    ''' </summary>
    Private Sub TimerO_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerO.Tick
        Me.Opacity = Me.Opacity + 0.25
        If Me.Opacity >= 1 Then
            TimerO.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Stops any fade-in first so it cannot raise the opacity while this loop lowers it.
    ''' </summary>
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        TimerO.Enabled = False
        Dim y As Integer
        y = 100
        ' Steps opacity from 1.00 down to 0.00 in 101 steps; Refresh repaints each step and
        ' Sleep(0) only yields the thread, so the fade's speed depends on the machine.
        Do
            Me.Opacity = y / 100
            Me.Refresh()
            Thread.Sleep(0)
            y -= 1
        Loop Until y < 0
        End
    End Sub


    ''' <summary>
    ''' When set001 is "1" the page opens straight away; otherwise the user must confirm first. The
    ''' three handlers below use the same pattern.
    ''' </summary>
    Private Sub MyAppsWebsiteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyAppsWebsiteToolStripMenuItem.Click
        If B02_Read.set001 = "1" Then
            System.Diagnostics.Process.Start("http://www.developer.example/quicktime/eng/ultramarks.php")
        Else
            If MessageBox.Show("Access developer's web site?", "Accessing the web", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                System.Diagnostics.Process.Start("http://www.developer.example/quicktime/eng/ultramarks.php")
            End If
        End If

    End Sub

    Private Sub UsersGuideToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UsersGuideToolStripMenuItem.Click
        If B02_Read.set001 = "1" Then
            System.Diagnostics.Process.Start("http://www.developer.example/quicktime/eng/ultramarks/usersguide.php")
        Else
            If MessageBox.Show("Access developer's web site?", "Accessing the web", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                System.Diagnostics.Process.Start("http://www.developer.example/quicktime/eng/ultramarks/usersguide.php")
            End If
        End If

    End Sub

    Private Sub VersionHistoryToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VersionHistoryToolStripMenuItem.Click

        If B02_Read.set001 = "1" Then
            System.Diagnostics.Process.Start("http://www.developer.example/quicktime/eng/ultramarks.php#history")
        Else
            If MessageBox.Show("Access developer's web site?", "Accessing the web", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                System.Diagnostics.Process.Start("http://www.developer.example/quicktime/eng/ultramarks.php#history")
            End If
        End If

    End Sub

    Private Sub SupportToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SupportToolStripMenuItem.Click
        If B02_Read.set001 = "1" Then
            System.Diagnostics.Process.Start("http://blog.developer.example/?p=2418")
        Else
            If MessageBox.Show("Access developer's web site?", "Accessing the web", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                System.Diagnostics.Process.Start("http://blog.developer.example/?p=2418")
            End If
        End If
    End Sub

    ''' <summary>
    ''' The settings file is loaded only as a check: if it cannot be read, the error message appears
    ''' and Preferences is not shown.
    ''' </summary>
    Private Sub PreferencesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PreferencesToolStripMenuItem.Click
        Try


            Dim doc2 As New XmlDocument()
            doc2.Load(settingsxml0)

            Preferences1.Show()

            ' An empty saved position in either box means Preferences is placed level with this
            ' form's top and centred across it. For example, Left 100, Width 800 and a Preferences
            ' width of 400 give 100 + 200 = 300. Both branches give the same centred result; they
            ' differ only in the sign of the width gap.
            If FormPLBox1.Text = "" Or FormPTBox1.Text = "" Then

                Preferences1.Top = Me.Top

                If Me.Width >= Preferences1.Width Then
                    Preferences1.Left = Me.Left + ((Me.Width - Preferences1.Width) / 2)
                Else
                    Preferences1.Left = Me.Left - ((Preferences1.Width - Me.Width) / 2)
                End If

            Else

                Preferences1.Left = FormPLBox1.Text
                Preferences1.Top = FormPTBox1.Text

            End If

            ' This form stays disabled until something else sets Enabled back.
            Me.Enabled = False

        Catch ex As FileNotFoundException
            MsgBox("An error has occurred reading application's file", MsgBoxStyle.OkOnly)
        Catch ex As Exception
            MsgBox("An error has occurred reading application's file", MsgBoxStyle.OkOnly)
        Finally

        End Try
    End Sub

    Private Sub AboutMyAppToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutMyAppToolStripMenuItem.Click

        ' Places the About form 100 pixels below this form's top, centres it horizontally and
        ' shows it modally.
        Startup1.Top = Me.Top + 100
        Startup1.Left = Me.Left + ((Me.Width - Startup1.Width) / 2)
        Startup1.ShowDialog()


    End Sub

    ''' <summary>
    ''' RichTextBox and TextBox are separate classes, so at most one of the two checks matches. The
    ''' same holds for the edit handlers that follow.
    ''' </summary>
    Private Sub CutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CutToolStripMenuItem.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            DirectCast(ActiveControl, RichTextBox).Cut()

        End If

        If TypeOf Me.ActiveControl Is TextBox Then
            DirectCast(ActiveControl, TextBox).Cut()

        End If

    End Sub

    Private Sub CopyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToolStripMenuItem.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            DirectCast(ActiveControl, RichTextBox).Copy()
        End If

        If TypeOf Me.ActiveControl Is TextBox Then
            DirectCast(ActiveControl, TextBox).Copy()

        End If
    End Sub

    Private Sub PasteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasteToolStripMenuItem.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            DirectCast(ActiveControl, RichTextBox).Paste()
        End If

        If TypeOf Me.ActiveControl Is TextBox Then
            DirectCast(ActiveControl, TextBox).Paste()

        End If
    End Sub

    Private Sub SelectAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectAllToolStripMenuItem.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            DirectCast(ActiveControl, RichTextBox).SelectAll()
        End If
        If TypeOf Me.ActiveControl Is TextBox Then
            DirectCast(ActiveControl, TextBox).SelectAll()

        End If
    End Sub

    Private Sub UndoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UndoToolStripMenuItem.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            DirectCast(ActiveControl, RichTextBox).Undo()
        End If
        If TypeOf Me.ActiveControl Is TextBox Then
            DirectCast(ActiveControl, TextBox).Undo()

        End If
    End Sub

    ''' <summary>
    ''' TextBox has no Redo, so this handler only acts on a RichTextBox.
    ''' </summary>
    Private Sub RedoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RedoToolStripMenuItem.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            DirectCast(ActiveControl, RichTextBox).Redo()
        End If

    End Sub

    ''' <summary>
    ''' The handlers with the suffix 1 act only on a RichTextBox.
    ''' </summary>
    Private Sub CutToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CutToolStripMenuItem1.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            DirectCast(ActiveControl, RichTextBox).Cut()

        End If

    End Sub

    Private Sub CopyToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToolStripMenuItem1.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            DirectCast(ActiveControl, RichTextBox).Copy()
        End If


    End Sub

    Private Sub PasteToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasteToolStripMenuItem1.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            DirectCast(ActiveControl, RichTextBox).Paste()
        End If

    End Sub

    Private Sub SelectAllToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectAllToolStripMenuItem1.Click

        If TypeOf Me.ActiveControl Is RichTextBox Then
            DirectCast(ActiveControl, RichTextBox).SelectAll()
        End If
    End Sub

    Private Sub UndoToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UndoToolStripMenuItem1.Click

        If TypeOf Me.ActiveControl Is RichTextBox Then
            DirectCast(ActiveControl, RichTextBox).Undo()
        End If

    End Sub

    Private Sub RedoToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RedoToolStripMenuItem1.Click

        If TypeOf Me.ActiveControl Is RichTextBox Then
            DirectCast(ActiveControl, RichTextBox).Redo()
        End If

    End Sub

    ''' <summary>
    ''' Polls the focused control and enables the edit items that apply to it. A TextBox updates
    ''' only the first menu set and leaves its Redo item as it was. A RichTextBox updates both sets.
    ''' Any other control disables everything.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        If TypeOf Me.ActiveControl Is TextBox Then
            ' CanUndo reflects the control's own undo buffer, so Undo is greyed out until the user
            ' has edited the text.
            If DirectCast(Me.ActiveControl, TextBox).CanUndo Then
                UndoToolStripMenuItem.Enabled = True
            Else
                UndoToolStripMenuItem.Enabled = False
            End If

            If DirectCast(Me.ActiveControl, TextBox).CanSelect Then
                SelectAllToolStripMenuItem.Enabled = True
            Else
                SelectAllToolStripMenuItem.Enabled = False
            End If

            CopyToolStripMenuItem.Enabled = True
            CutToolStripMenuItem.Enabled = True
            PasteToolStripMenuItem.Enabled = True


        ElseIf TypeOf Me.ActiveControl Is RichTextBox Then

            If DirectCast(Me.ActiveControl, RichTextBox).CanUndo Then
                UndoToolStripMenuItem.Enabled = True
                UndoToolStripMenuItem1.Enabled = True
            Else
                UndoToolStripMenuItem.Enabled = False
                UndoToolStripMenuItem1.Enabled = False
            End If

            If DirectCast(Me.ActiveControl, RichTextBox).CanRedo Then
                RedoToolStripMenuItem.Enabled = True
            Else
                RedoToolStripMenuItem.Enabled = False
            End If

            If DirectCast(Me.ActiveControl, RichTextBox).CanRedo Then
                RedoToolStripMenuItem1.Enabled = True
            Else
                RedoToolStripMenuItem1.Enabled = False
            End If

            If DirectCast(Me.ActiveControl, RichTextBox).CanSelect Then
                SelectAllToolStripMenuItem1.Enabled = True
            Else
                SelectAllToolStripMenuItem1.Enabled = False
            End If

            CopyToolStripMenuItem.Enabled = True
            CutToolStripMenuItem.Enabled = True
            PasteToolStripMenuItem.Enabled = True
            SelectAllToolStripMenuItem.Enabled = True


            CutToolStripMenuItem1.Enabled = True
            CopyToolStripMenuItem1.Enabled = True
            PasteToolStripMenuItem1.Enabled = True


        Else

            UndoToolStripMenuItem.Enabled = False
            RedoToolStripMenuItem.Enabled = False
            CopyToolStripMenuItem.Enabled = False
            CutToolStripMenuItem.Enabled = False
            PasteToolStripMenuItem.Enabled = False
            SelectAllToolStripMenuItem.Enabled = False

            UndoToolStripMenuItem1.Enabled = False
            RedoToolStripMenuItem1.Enabled = False
            CutToolStripMenuItem1.Enabled = False
            CopyToolStripMenuItem1.Enabled = False
            PasteToolStripMenuItem1.Enabled = False
            SelectAllToolStripMenuItem1.Enabled = False

        End If

    End Sub

    ''' <summary>
    ''' Makes PictureBoxL1 a child of PictureBox1, so that its transparent background shows
    ''' PictureBox1's image rather than the form. The location (1, 1) is relative to PictureBox1,
    ''' which puts it one pixel inside that box's border.
    ''' </summary>
    Sub ControlsOver()
        'PictureBox1, PictureBoxL1
        PictureBoxL1.Parent = PictureBox1
        PictureBoxL1.BackColor = Color.Transparent
        PictureBoxL1.Location = New Point(1, 1)

    End Sub

    ''' <summary>
    ''' Deleting one image and opening it in the mini view need both a non-empty list and a clicked
    ''' thumbnail. Delete All needs only a non-empty list. The mini item is also disabled while
    ''' Form4Box1 holds "1".
    ''' </summary>
    Private Sub MenuItems1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItems1.Tick

        If ListView1.Items.Count >= 1 Then
            If iSelect = True Then

                ImagesDeleteImageToolStripMenuItem.Enabled = True
                If Form4Box1.Text <> "1" Then
                    ImagesOpenMiniToolStripMenuItem.Enabled = True
                Else
                    ImagesOpenMiniToolStripMenuItem.Enabled = False
                End If

            Else
                ImagesDeleteImageToolStripMenuItem.Enabled = False
                ImagesOpenMiniToolStripMenuItem.Enabled = False
            End If

            ImagesDeleteAllToolStripMenuItem.Enabled = True

        Else
            ImagesDeleteImageToolStripMenuItem.Enabled = False
            ImagesDeleteAllToolStripMenuItem.Enabled = False
            ImagesOpenMiniToolStripMenuItem.Enabled = False
        End If


        ' Export follows the same rule as deleting a single image: it needs rows and a current
        ' selection.
        If ListView1.Items.Count >= 1 Then
            If iSelect = True Then
                ExportToolStripMenuItem.Enabled = True
            Else
                ExportToolStripMenuItem.Enabled = False
            End If


        Else
            ExportToolStripMenuItem.Enabled = False
        End If


    End Sub

    Private Sub OpenToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem1.Click
        Dim DirLoc01 As String
        Dim openFileDialog1 As New OpenFileDialog()

        'MENU>IMAGES>OPEN IMAGE(S)
        openFileDialog1.Filter = "Image Files (bmp, jpg, png, tif)|*.bmp;*.jpg; *.jpeg; *.png; *.tif; *.tiff"
        ' Falls back to the desktop when the folder in set002 no longer exists.
        DirLoc01 = set002

        If Not IO.Directory.Exists(DirLoc01) Then
            openFileDialog1.InitialDirectory = System.Environment.GetFolderPath(System.Environment.SpecialFolder.Desktop)
        Else
            openFileDialog1.InitialDirectory = DirLoc01
        End If

        If openFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Try
                Dim Spath0 As String
                Dim Sfile0 As String
                Spath0 = openFileDialog1.FileName
                Sfile0 = Path.GetFileName(Spath0)

                Dim xx As Integer
                Dim rFileName As String

                ' Duplicates are matched by file name alone (subitem 3). So C:\a\x.png is refused
                ' when D:\b\x.png is already listed.
                For xx = 0 To (ListView1.Items.Count - 1)
                    rFileName = ListView1.Items(xx).SubItems(3).Text
                    If rFileName = Sfile0 Then
                        MsgBox("There already exists a file sharing the same name.", MsgBoxStyle.OkOnly)
                        Exit Sub
                    End If
                Next

                ' Copying the file-backed bitmap and disposing the original releases the file
                ' handle GDI+ keeps open, so the image file is not left locked.
                Dim image1 As New Bitmap(Spath0)
                Dim img1 As New Bitmap(image1)
                image1.Dispose()

                Dim iW As String
                Dim iH As String

                Dim iW80 As String
                Dim iH80 As String

                iW = img1.Width
                iH = img1.Height
                ' Stores the width that a height of 80 pixels implies. xDisplay later sizes each
                ' thumbnail box from this subitem.
                iW80 = Height80(img1, img1.Width, img1.Height)
                iH80 = "80"
                img1.Dispose()

                ' Subitem order is path, width, height, file name, thumbnail width, thumbnail
                ' height, flag. The handlers here read subitems by these positions.
                ListView1.Items.Add(New ListViewItem( _
                    New String() {Spath0, iW, iH, Sfile0, iW80, iH80, "1"}))


                ' Rebuilds the whole strip so the new row gets a thumbnail.
                xDisplay()

                If IndexBox1.Text = "" Then Label0c.Visible = True


            Catch ex As FileNotFoundException
                MsgBox(AppTitle & " cannot locate the selected file.", MsgBoxStyle.OkOnly)
            Catch ex As FileLoadException
                MsgBox(AppTitle & " cannot load the selected file.", MsgBoxStyle.OkOnly)
            Catch ex As Exception
                MsgBox(AppTitle & " cannot load the selected file.", MsgBoxStyle.OkOnly)
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Scales Source to fit inside SizeW × SizeH and keeps the aspect ratio by following the
    ''' tighter axis. For example, 400×200 into 100×100 gives ratios 4 and 2, so it fits the width:
    ''' scale 0.25, giving 100×50. When the ratios are equal, the box is used as is.
    ''' </summary>
    Private Function Rescale(ByVal Source As Image, _
            ByVal SizeW As Integer, ByVal SizeH As Integer, _
            Optional ByVal Quality As InterpolationMode = _
            InterpolationMode.HighQualityBicubic) As Image

        If IsNothing(Source) Then
            Throw New NullReferenceException("Error: Source not defined...")
        End If

        Dim b As Bitmap
        Dim g As Graphics
        Dim scale As Double
        Dim rec As Rectangle

        'get the best scaling factor
        If Source.Size.Width / SizeW > Source.Size.Height / SizeH Then
            'scale to fit width
            scale = SizeW / Source.Size.Width
            rec.Width = SizeW
            rec.Height = Source.Size.Height * scale
        ElseIf Source.Size.Width / SizeW < Source.Size.Height / SizeH Then
            'scale to fit height
            scale = SizeH / Source.Size.Height
            rec.Width = Source.Size.Width * scale
            rec.Height = SizeH
        Else
            rec.Width = SizeW
            rec.Height = SizeH
        End If

        b = New Bitmap(rec.Width, rec.Height)
        g = Graphics.FromImage(b)
        g.InterpolationMode = Quality
        g.DrawImage(Source, rec)
        g.Dispose()

        Return b
    End Function

    ''' <summary>
    ''' Always scales to a height of 80 pixels. The width is Width / (Height / 80), so 300×150 gives
    ''' 300 / 1.875 = 160. This is the same expression Height80 uses, which keeps each image equal
    ''' to its box width.
    ''' </summary>
    Private Function RescaleH80(ByVal Source As Image, _
        Optional ByVal Quality As InterpolationMode = _
        InterpolationMode.HighQualityBicubic) As Image

        If IsNothing(Source) Then
            Throw New NullReferenceException("Error: Source not defined...")
        End If

        Dim b As Bitmap
        Dim g As Graphics
        Dim rec As Rectangle

        rec.Width = (Source.Width / (Source.Height / 80))
        rec.Height = 80

        b = New Bitmap(rec.Width, rec.Height)
        g = Graphics.FromImage(b)
        g.InterpolationMode = Quality
        g.DrawImage(Source, rec)
        g.Dispose()

        Return b
    End Function

    ''' <summary>
    ''' Returns the width an image of SizeW × SizeH has at height 80. For example, 1600×1200 gives a
    ''' scale of 15 and 106.67, which the Integer result rounds to 107. Source is not read.
    ''' </summary>
    Private Function Height80(ByVal Source As Image, _
             ByVal SizeW As Integer, ByVal SizeH As Integer) As Integer

        Dim scale As Double

        scale = SizeH / 80
        Height80 = (SizeW / scale)


    End Function

    Sub xDisplay()

        ' With no rows, the method returns before the old boxes are disposed. The delete handlers
        ' clear Panel2 themselves before relying on this.
        If ListView1.Items.Count = 0 Then Exit Sub

        Dim xx As Integer
        xx = ListView1.Items.Count - 1

        ' The boxes of the last call leave the panel with their thumbnails, so they do not pile up
        ' under the new ones.
        If PictureBoxArray IsNot Nothing Then
            For Each Old As PictureBox In PictureBoxArray
                If Old IsNot Nothing Then
                    If Old.Image IsNot Nothing Then Old.Image.Dispose()
                    Old.Dispose()
                End If
            Next
        End If
        ' The array is sized to the row count, so box i matches ListView row i.
        ReDim PictureBoxArray(xx)

        Dim i As Integer
        For i = 0 To xx

            PictureBoxArray(i) = New PictureBox()
            Panel2.Controls.Add(PictureBoxArray(i))
            If i = 0 Then
                PictureBoxArray(i).Location = New Point(10, 10)
            Else
                ' Each box starts 10 pixels after the right edge of the previous one. With widths
                ' 107 and 160, the boxes start at x = 10 and x = 127.
                PictureBoxArray(i).Location = New Point(10 + PictureBoxArray(i - 1).Location.X + PictureBoxArray(i - 1).Width, 10)
            End If

            PictureBoxArray(i).Width = ListView1.Items(i).SubItems(4).Text
            PictureBoxArray(i).Height = 80 ' 90 - 10
            PictureBoxArray(i).BackColor = Color.Aquamarine

            Dim fPict0 As String

            fPict0 = ListView1.Items(i).SubItems(0).Text

            ' A path that has gone missing still gets an empty bordered box, so the box indexes
            ' stay aligned with the rows.
            If File.Exists(fPict0) Then

                Dim image1 As New Bitmap(fPict0)
                Dim img1 As New Bitmap(image1)

                image1.Dispose()

                PictureBoxArray(i).Image = RescaleH80(img1)
                img1.Dispose()

            End If

            ' The click handler recovers the row index from this name, so the "Pict" prefix and
            ' the numbering must stay in step with ListView1.
            PictureBoxArray(i).Name = "Pict" & i
            PictureBoxArray(i).Parent = Panel2
            PictureBoxArray(i).BackColor = Color.Transparent
            PictureBoxArray(i).BorderStyle = BorderStyle.FixedSingle

            AddHandler PictureBoxArray(i).MouseClick, AddressOf PictureBoxArray_MouseClick

        Next


    End Sub

    ''' <summary>
    ''' Removes "Pict" from the sender's name to get its row index, records that index as the
    ''' current selection, and shows that row's path, width and height before calling xChange.
    ''' </summary>
    Private Sub PictureBoxArray_MouseClick(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim iRow As Integer
        iRow = Replace(CType(sender, PictureBox).Name, "Pict", "")

        IndexBox1.Text = iRow
        iSelect = True

        PathBox1.Text = ListView1.Items(iRow).SubItems(0).Text
        ToolTip1.SetToolTip(PathBox1, ListView1.Items(iRow).SubItems(0).Text)
        WidthBox1.Text = ListView1.Items(iRow).SubItems(1).Text
        HeightBox1.Text = ListView1.Items(iRow).SubItems(2).Text

        xChange()

    End Sub

    ''' <summary>
    ''' Acts only while Form3Box1 does not hold "1". It disables this form, then places Form3 at its
    ''' saved position, or otherwise centred and 100 pixels below this form's top.
    ''' </summary>
    Private Sub ImagesOpenDropBoxToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImagesOpenDropBoxToolStripMenuItem.Click
        If Form3Box1.Text <> "1" Then
            Me.Enabled = False

            Form3.Show()

            If Form3LBox1.Text = "" Or Form3TBox1.Text = "" Then
                Form3.Left = Me.Left + ((Me.Width - Form3.Width) / 2)
                Form3.Top = Me.Top + 100
            Else
                Form3.Left = Form3LBox1.Text
                Form3.Top = Form3TBox1.Text
            End If

        End If
    End Sub

    ''' <summary>
    ''' Acts once: it greys out Label0b and stops its own timer, so each start of LabelTimer1 delays
    ''' a single colour change.
    ''' </summary>
    Private Sub LabelTimer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelTimer1.Tick
        Label0b.ForeColor = Color.LightGray
        LabelTimer1.Enabled = False
    End Sub

    Private Sub ImagesDeleteImageToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImagesDeleteImageToolStripMenuItem.Click

        Dim dR As Boolean = False
        Dim SFile As String
        ' Relies on IndexBox1 holding a valid row. The menu timer enables this item only while a
        ' thumbnail is selected.
        SFile = ListView1.Items(CInt(IndexBox1.Text)).SubItems(3).Text


        ' set006 "1" skips the confirmation. Answering No leaves before anything is removed; any
        ' other path goes on to delete.
        If set006 <> "1" Then
            If MessageBox.Show("Delete '" & SFile & "' ?", _
                   "Confirm Closing", _
                   MessageBoxButtons.YesNo, _
                   MessageBoxIcon.Question) = DialogResult.No Then
                Exit Sub
            End If
            dR = True
        Else
            dR = True
        End If

        If dR = True Then
            ' The removal sits in Finally, so the row is still deleted when clearing the panel
            ' throws.
            Try
                'delete
                Panel2.Controls.Clear()
            Catch ex As Exception
            Finally
                ' Removing a row shifts every later row down by one. The xDisplay call below
                ' rebuilds and renames the boxes so that Pict numbers match the new row indexes.
                ListView1.Items.RemoveAt(IndexBox1.Text)
                iSelect = False
                IndexBox1.Text = ""

                PictureBox1.Image = Nothing

                ' The Form4 image is cleared only while Form4Box1 holds "1".
                If Form4Box1.Text = "1" Then
                    Form4.PictureBox4.Image = Nothing
                End If

                xDisplay()

            End Try


        End If

    End Sub

    ''' <summary>
    ''' Removes every row, clears the selection and clears the main and Form4 images. xDisplay is
    ''' not called, because with an empty list it would return at once; the panel has already been
    ''' cleared here.
    ''' </summary>
    Private Sub ImagesDeleteAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImagesDeleteAllToolStripMenuItem.Click

        Dim dR As Boolean = False
        Dim SFile As String
        If IndexBox1.Text <> "" Then
            SFile = ListView1.Items(CInt(IndexBox1.Text)).SubItems(3).Text
        End If


        If set006 <> "1" Then
            If MessageBox.Show("Are you sure you want to delete all images?", _
                   "Confirm Closing", _
                   MessageBoxButtons.YesNo, _
                   MessageBoxIcon.Question) = DialogResult.No Then
                Exit Sub
            End If
            dR = True
        Else
            dR = True
        End If

        If dR = True Then
            Try
                'delete
                Panel2.Controls.Clear()

            Catch ex As Exception
            Finally
                ListView1.Items.Clear()
                iSelect = False
                IndexBox1.Text = ""
                PictureBox1.Image = Nothing
                If Form4Box1.Text = "1" Then
                    Form4.PictureBox4.Image = Nothing
                End If


            End Try


        End If

    End Sub


End Class
