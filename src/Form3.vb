' Loads image files dropped on PictureBox1 and adds them to Form1.ListView1. Each file is filtered
' by extension, loaded to read its size, and skipped if its short name is already listed. New rows
' hold the original size and a width scaled to an 80-pixel height. Form3 then reports the count in
' Form1.Label0b, calls Form1.xDisplay and closes itself. It also writes an open flag and its
' position and size into Form1's text boxes.
Imports System.IO

Public Class Form3

    Private Sub Form3_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' Form3Title is set to an empty string just above, so the title always comes from
        ' Form1.AppTitle.
        Dim Form3Title = ""
        If Form3Title = "" Then
            Me.Text = Form1.AppTitle
        Else
            Me.Text = Form3Title
        End If

        ' Form3Box1 acts as an open flag: "1" here and "0" in FormClosed.
        Form1.Form3Box1.Text = "1"

        PictureBox1.AllowDrop = True
    End Sub

    Private Sub Form3_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles MyBase.FormClosed
        Form1.Enabled = True
        Form1.Form3Box1.Text = "0"
        ' Left, Top, Width and Height are converted implicitly to strings for Form1's text boxes.
        Form1.Form3LBox1.Text = Me.Left
        Form1.Form3TBox1.Text = Me.Top
        Form1.Form3WBox1.Text = Me.Width
        Form1.Form3HBox1.Text = Me.Height

        ' TimerO is stopped so that a fade-in still running cannot raise the opacity during the
        ' fade-out. The loop runs ten steps, from 1.0 down to 0.1, with 5 ms between them.
        TimerO.Enabled = False
        For i = 100 To 10 Step -10
            Me.Opacity = i / 100
            Me.Refresh()
            Threading.Thread.Sleep(5)
        Next
    End Sub

    Private Sub TimerO_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles TimerO.Tick
        ' Each tick adds 0.25, so a start at 0 reaches full opacity after four ticks.
        Opacity = Opacity + 0.25
        If Opacity >= 1 Then
            TimerO.Enabled = False
        End If
    End Sub

    Private Sub MenuItems1_Tick(sender As Object, e As EventArgs) Handles MenuItems1.Tick

    End Sub

    Private Sub CloseButton1_Click(sender As Object, e As EventArgs) Handles CloseButton1.Click

        Me.Close()

    End Sub

    Private Sub PictureBox1_DragEnter(ByVal sender As Object, ByVal e As DragEventArgs) Handles PictureBox1.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            ' Data without a file list keeps the default effect, so the drop is refused.
            e.Effect = DragDropEffects.Copy
        End If
    End Sub

    Private Sub PictureBox1_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PictureBox1.MouseDown
        DoDragDrop(Me, DragDropEffects.Copy)
    End Sub

    Private Sub PictureBox1_DragDrop(ByVal sender As Object, ByVal e As DragEventArgs) Handles PictureBox1.DragDrop

        Dim DragDropData As Array, j As Integer
        DragDropData = e.Data.GetData(DataFormats.FileDrop)

        Dim Listed = 0

        For j = 0 To DragDropData.Length - 1
            Dim DroppedFile As New FileInfo(DragDropData(j))
            Dim ext As String = LCase(DroppedFile.Extension)
            ' Directories are excluded. The extension is lowercased first, so ".PNG" matches
            ' ".png".
            If (DroppedFile.Attributes And FileAttributes.Directory) <> FileAttributes.Directory AndAlso (ext = ".bmp" Or ext = ".jpg" Or ext = ".jpeg" Or ext = ".png" Or ext = ".tif" Or ext = ".tiff") Then
                ' A file that fails to load is skipped silently and not counted in Listed.
                Try
                    Dim filename As String = DroppedFile.FullName
                    Dim shortfilename As String = System.IO.Path.GetFileName(filename)

                    Dim bmpImage As New System.Drawing.Bitmap(filename)
                    ' The image is copied and the original disposed, so the file handle the first
                    ' Bitmap holds is released.
                    Dim bmpImage1 = New System.Drawing.Bitmap(bmpImage)

                    bmpImage.Dispose()

                    Dim ListedName As String
                    Dim SameNamed = 0
                    ' Only the short name in column 3 is compared. A file of the same name from
                    ' another folder is skipped and not counted.
                    For i = 0 To Form1.ListView1.Items.Count - 1
                        ListedName = Form1.ListView1.Items(i).SubItems(3).Text

                        If ListedName = shortfilename Then
                            SameNamed = SameNamed + 1
                        End If
                    Next

                    If SameNamed = 0 Then
                        Dim w1, w2 As String
                        Dim h1, h2 As String

                        w1 = bmpImage1.Width
                        h1 = bmpImage1.Height

                        w2 = Height80(bmpImage1, bmpImage1.Width, bmpImage1.Height)

                        h2 = "80"

                        ' The columns are full path, width, height, short name, thumbnail width,
                        ' thumbnail height and "1".
                        Form1.ListView1.Items.Add(New ListViewItem(New String() {filename, w1, h1, shortfilename, w2, h2, "1"}))
                        Listed = Listed + 1
                    End If
                    bmpImage1.Dispose()

                Catch ex As System.IO.FileNotFoundException

                Catch ex As System.IO.FileLoadException

                Catch ex As Exception

                End Try
            End If
        Next

        ' Listed counts only newly added rows. If every file is a duplicate, fails to load or has
        ' another extension, the message says none was listed.
        If Listed = 0 Then
            Form1.Label0b.Text = "No image has been listed."
        ElseIf Listed = 1 Then
            Form1.Label0b.Text = Form1.AppTitle & " has listed 1 image."
        Else
            Form1.Label0b.Text = Form1.AppTitle & " has listed " & Listed & " images."
        End If

        Form1.Label0b.ForeColor = Color.DodgerBlue
        Form1.Label0b.Visible = True
        Form1.LabelTimer1.Enabled = True

        ' Form1 is enabled here before xDisplay runs, and again in FormClosed.
        Form1.Enabled = True
        If Form1.IndexBox1.Text = "" Then
            Form1.Label0c.Visible = True
        End If

        Form1.xDisplay()

        Me.Close()

    End Sub

    Private Function Height80(ByVal Source As Image, ByVal SizeW As Integer, ByVal SizeH As Integer) As Integer
        ' Scales the width to an 80-pixel height, e.g. 1600x1200 gives scale 15 and a width of 107
        ' after rounding to Integer.
        Dim scale As Double = SizeH / 80
        ' The Double quotient is converted to Integer by VB's round-half-to-even rule.
        Return SizeW / scale
    End Function

End Class
