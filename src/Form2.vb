' Runs the export dialog, where the user ticks files in ListView2, picks a destination folder and
' a format, then starts the export. Several timers keep the form's state current: Timer0 sets the
' edit menu items from the focused control. ColTimer1 lays out the list columns. ValidTimer1
' re-checks the inputs and turns ExportButton3 on or off. The form talks to Form1 through its
' Form2 text boxes, setting an open flag, storing its closing bounds, and calling Form1.xPort to
' do the export itself.
Imports System.IO
Public Class Form2
    Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The Quit item stays off in this window, so the dialog can only be closed as a window.
        QuitToolStripMenuItem.Enabled = False
        Dim Form2Title = "Export"
        If Form2Title = "" Then
            Me.Text = Form1.AppTitle
        Else
            Me.Text = Form2Title
        End If
        ' Keeps the dialog above Form1 while it is open.
        Me.TopMost = True
        ' Marks the dialog as open on Form1; FormClosed sets this back to "0".
        Form1.Form2Box1.Text = "1"
    End Sub
    Private Sub Form2_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed

        ' Gives control back to Form1, which can then be used again.
        Form1.Enabled = True

        Form1.Form2Box1.Text = "0"
        ' Stores the dialog's last position and size on Form1 as text, so they outlast this
        ' instance.
        Form1.Form2LBox1.Text = Me.Left
        Form1.Form2TBox1.Text = Me.Top
        Form1.Form2WBox1.Text = Me.Width
        Form1.Form2HBox1.Text = Me.Height

        ' Stops the fade-in timer so it cannot raise Opacity again while the form fades out below.
        TimerO.Enabled = False

        ' Fades out in ten steps, 100, 90 and down to 10 percent, with about 5 ms each, so the
        ' fade takes roughly 50 ms.
        Dim Opac As Integer = 100
        Do
            Me.Opacity = Opac / 100
            Me.Refresh()
            System.Threading.Thread.Sleep(5)
            Opac = Opac - 10
        Loop While Opac >= 10
    End Sub
    Private Sub TimerO_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerO.Tick
        ' Each tick adds a quarter of full opacity, so a fade starting at 0 reaches 1.0 after four
        ' ticks, and the timer then stops itself.
        Me.Opacity = Me.Opacity + 0.25
        If Me.Opacity >= 1.0 Then TimerO.Enabled = False
    End Sub
    Private Sub CutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CutToolStripMenuItem.Click
        ' These handlers act on whichever text box has focus, rich or plain; if neither has focus,
        ' nothing happens.
        If TypeOf Me.ActiveControl Is RichTextBox Then
            DirectCast(Me.ActiveControl, RichTextBox).Cut()
        End If
        If TypeOf Me.ActiveControl Is TextBox Then
            DirectCast(Me.ActiveControl, TextBox).Cut()
        End If
    End Sub
    Private Sub CopyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToolStripMenuItem.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            DirectCast(Me.ActiveControl, RichTextBox).Copy()
        End If
        If TypeOf Me.ActiveControl Is TextBox Then
            DirectCast(Me.ActiveControl, TextBox).Copy()
        End If
    End Sub
    Private Sub PasteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasteToolStripMenuItem.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            DirectCast(Me.ActiveControl, RichTextBox).Paste()
        End If
        If TypeOf Me.ActiveControl Is TextBox Then
            DirectCast(Me.ActiveControl, TextBox).Paste()
        End If
    End Sub
    Private Sub SelectAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectAllToolStripMenuItem.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            DirectCast(Me.ActiveControl, RichTextBox).SelectAll()
        End If
        If TypeOf Me.ActiveControl Is TextBox Then
            DirectCast(Me.ActiveControl, TextBox).SelectAll()
        End If
    End Sub
    Private Sub UndoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UndoToolStripMenuItem.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            DirectCast(Me.ActiveControl, RichTextBox).Undo()
        End If
        If TypeOf Me.ActiveControl Is TextBox Then
            DirectCast(Me.ActiveControl, TextBox).Undo()
        End If
    End Sub
    Private Sub CutToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CutToolStripMenuItem1.Click
        ' The numbered menu set acts only on rich text boxes.
        If TypeOf Me.ActiveControl Is RichTextBox Then
            DirectCast(Me.ActiveControl, RichTextBox).Cut()
        End If
    End Sub
    Private Sub CopyToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToolStripMenuItem1.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            DirectCast(Me.ActiveControl, RichTextBox).Copy()
        End If
    End Sub
    Private Sub PasteToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasteToolStripMenuItem1.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            DirectCast(Me.ActiveControl, RichTextBox).Paste()
        End If
    End Sub
    Private Sub SelectAllToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectAllToolStripMenuItem1.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            DirectCast(Me.ActiveControl, RichTextBox).SelectAll()
        End If
    End Sub
    Private Sub UndoToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UndoToolStripMenuItem1.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            DirectCast(Me.ActiveControl, RichTextBox).Undo()
        End If
    End Sub
    Private Sub RedoToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RedoToolStripMenuItem1.Click
        ' Only RichTextBox supports Redo, so there is no plain TextBox branch here.
        If TypeOf Me.ActiveControl Is RichTextBox Then
            DirectCast(Me.ActiveControl, RichTextBox).Redo()
        End If
    End Sub
    Private Sub Timer0_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer0.Tick
        'TextBox Edits
        If TypeOf Me.ActiveControl Is TextBox Then
            ' Polls the focused control on each tick and enables only the edit commands it
            ' supports. Plain text boxes drive just the first menu set, and with no text box
            ' focused every item is switched off.
            If DirectCast(Me.ActiveControl, TextBox).CanUndo Then
                Me.UndoToolStripMenuItem.Enabled = True
            Else
                Me.UndoToolStripMenuItem.Enabled = False
            End If
            If DirectCast(Me.ActiveControl, TextBox).CanSelect Then
                Me.SelectAllToolStripMenuItem.Enabled = True
            Else
                Me.SelectAllToolStripMenuItem.Enabled = False
            End If
            Me.CopyToolStripMenuItem.Enabled = True
            Me.CutToolStripMenuItem.Enabled = True
            Me.PasteToolStripMenuItem.Enabled = True
        ElseIf TypeOf Me.ActiveControl Is RichTextBox Then
            'Rich TextBox Edits
            If DirectCast(Me.ActiveControl, RichTextBox).CanUndo Then
                Me.UndoToolStripMenuItem.Enabled = True
                Me.UndoToolStripMenuItem1.Enabled = True
            Else
                Me.UndoToolStripMenuItem.Enabled = False
                Me.UndoToolStripMenuItem1.Enabled = False
            End If
            If DirectCast(Me.ActiveControl, RichTextBox).CanRedo Then
                ' The numbered items are turned on only here, while a rich text box has focus.
                Me.RedoToolStripMenuItem1.Enabled = True
            Else
                Me.RedoToolStripMenuItem1.Enabled = False
            End If
            If DirectCast(Me.ActiveControl, RichTextBox).CanSelect Then
                Me.SelectAllToolStripMenuItem1.Enabled = True
            Else
                Me.SelectAllToolStripMenuItem1.Enabled = False
            End If
            Me.CopyToolStripMenuItem.Enabled = True
            Me.CutToolStripMenuItem.Enabled = True
            Me.PasteToolStripMenuItem.Enabled = True
            Me.SelectAllToolStripMenuItem.Enabled = True
            Me.CutToolStripMenuItem1.Enabled = True
            Me.CopyToolStripMenuItem1.Enabled = True
            Me.PasteToolStripMenuItem1.Enabled = True
        Else
            Me.UndoToolStripMenuItem.Enabled = False
            Me.CopyToolStripMenuItem.Enabled = False
            Me.CutToolStripMenuItem.Enabled = False
            Me.PasteToolStripMenuItem.Enabled = False
            Me.SelectAllToolStripMenuItem.Enabled = False
            Me.UndoToolStripMenuItem1.Enabled = False
            Me.RedoToolStripMenuItem1.Enabled = False
            Me.CutToolStripMenuItem1.Enabled = False
            Me.CopyToolStripMenuItem1.Enabled = False
            Me.PasteToolStripMenuItem1.Enabled = False
            Me.SelectAllToolStripMenuItem1.Enabled = False
        End If
    End Sub
    Private Sub MenuItems1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItems1.Tick

    End Sub
    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        ' Ticks or unticks every row to match CheckBox1; with an empty list there is nothing to
        ' change.
        If ListView2.Items.Count < 1 Then Exit Sub
        If CheckBox1.Checked Then
            Dim i As Integer
            For i = 0 To ListView2.Items.Count - 1
                ListView2.Items(i).Checked = True
            Next
        Else
            Dim i As Integer
            For i = 0 To ListView2.Items.Count - 1
                ListView2.Items(i).Checked = False
            Next
        End If
    End Sub
    Private Sub ListView2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListView2.SelectedIndexChanged
        ' SelectedIndexChanged also fires when the selection is cleared, so an empty selection is
        ' ignored before reading item 0.
        If ListView2.SelectedItems.Count < 1 Then Exit Sub
        ' Shows the full file path, which is kept in hidden column 2.
        PathBox1.Text = ListView2.Items(ListView2.SelectedItems(0).Index).SubItems(2).Text
    End Sub
    Private Sub CloseButton1_Click(sender As Object, e As EventArgs) Handles CloseButton1.Click
        Me.Close()
    End Sub
    Private Sub ColTimer1_Tick(sender As Object, e As EventArgs) Handles ColTimer1.Tick
        ' Column 1 keeps a fixed 40 pixels for the ✓/✗ mark, and column 0 fills what is left less
        ' 22 pixels. Columns 2 to 4 hold data such as the path and the exists flag but are hidden
        ' at width 0.
        Me.ListView2.Columns(0).Width = ListView2.Width - 40 - 22
        Me.ListView2.Columns(1).Width = 40
        Me.ListView2.Columns(2).Width = 0
        Me.ListView2.Columns(3).Width = 0
        Me.ListView2.Columns(4).Width = 0
    End Sub
    Private Sub SelectButtonB1_Click(sender As Object, e As EventArgs) Handles SelectButtonB1.Click
        Dim ofd0 As New System.Windows.Forms.FolderBrowserDialog
        With ofd0
            If PathBox2.Text <> "" Then
                ' If the stored path cannot be set, the dialog falls back to starting at the
                ' Desktop.
                Try
                    .SelectedPath = PathBox2.Text
                Catch ex As Exception
                    .RootFolder = System.Environment.SpecialFolder.Desktop
                    .SelectedPath = 0
                End Try
            Else
                .RootFolder = System.Environment.SpecialFolder.Desktop
                .SelectedPath = 0
            End If
            .Description = "Please choose a default export folder"
            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' Changes the destination only when the user confirms; ValidTimer1 re-checks it on
                ' its next tick.
                PathBox2.Text = .SelectedPath
            End If
        End With
    End Sub
    Private Sub ValidTimer1_Tick(sender As Object, e As EventArgs) Handles ValidTimer1.Tick

        'Validate path
        Dim isgo0 As Integer
        ' Export needs an existing destination folder, a chosen format and at least one usable
        ' ticked file; each check sets a 0/1 flag.
        If System.IO.Directory.Exists(PathBox2.Text) Then
            isgo0 = 1
        Else
            isgo0 = 0
        End If

        'Validate format
        Dim isgo1 As Integer
        If RadioButtonB1.Checked = True Or RadioButtonB2.Checked = True Or
           RadioButtonB3.Checked = True Or RadioButtonB4.Checked = True Then
            isgo1 = 1
        Else
            isgo1 = 0
        End If

        'Validate list indicate file existence
        Dim i As Integer
        Dim filepathX As String
        For i = 0 To ListView2.Items.Count - 1
            filepathX = ListView2.Items(i).SubItems(2).Text
            ' Marks each row ✓ or ✗ by whether its file exists now. It records "1" or "0" in
            ' column 3, which the count below reads, so this loop must run first.
            If System.IO.File.Exists(filepathX) Then
                ListView2.Items(i).SubItems(1).Text = ChrW(&H2713)
                ListView2.Items(i).SubItems(3).Text = "1"
                ListView2.Items(i).BackColor = Color.White
            Else
                ListView2.Items(i).SubItems(1).Text = ChrW(&H2717)
                ListView2.Items(i).SubItems(3).Text = "0"
                ListView2.Items(i).BackColor = Color.Tomato
            End If
        Next

        'Validate list for selected files
        Dim sel As Integer = 0
        Dim ii As Integer
        For ii = 0 To ListView2.Items.Count - 1
            ' Counts only rows that are both ticked and present. For example, with three rows, two
            ' ticked and one of those missing, sel is 1 and NumBox1 shows 1.
            If ListView2.Items(ii).Checked = True And ListView2.Items(ii).SubItems(3).Text = "1" Then sel = sel + 1

        Next

        'Validate selection
        Dim isgo2 As Integer
        If sel >= 1 Then
            isgo2 = 1
        Else
            isgo2 = 0
        End If

        NumBox1.Text = sel

        'EXPORT IF ALL SUITABLE
        If isgo0 = 1 And isgo1 = 1 And isgo2 = 1 Then
            Me.ExportButton3.Enabled = True
        Else
            Me.ExportButton3.Enabled = False
        End If

    End Sub
    Private Sub ExportButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportButton3.Click
        'DateTime
        Dim xDT As DateTime = DateTime.Now
        Dim xTC0 As Long = System.Environment.TickCount
        ' Builds a folder name by joining the current date and time fields without padding or
        ' separators, then adds the last digits of TickCount. For example, a TickCount of 987654
        ' adds "654".
        Dim xDTString0 As String = xDT.Year & xDT.Month & xDT.Day & xDT.Hour & xDT.Minute & xDT.Second
        If xTC0 >= 100 Then FolderBox0.Text = xDTString0 & Strings.Right(xTC0, 3) Else FolderBox0.Text = xDTString0 & Strings.Right(xTC0, 2) & "5"

        ' GetFullPath makes the destination plus the new name into one absolute path.
        Dim filepath0 As String = IO.Path.GetFullPath(PathBox2.Text & "\" & FolderBox0.Text)
        ' If a folder of that name already exists, the user gets a message instead of a new folder
        ' being made.
        If Not IO.Directory.Exists(filepath0) Then
            My.Computer.FileSystem.CreateDirectory(filepath0)
        Else
            MsgBox("An error occured when " & Form1.AppTitle & " attempted to create a folder within the selected destination folder.")
        End If
        ' Shows the wait cursor while Form1.xPort runs on the UI thread, then restores the
        ' default.
        Me.Cursor = Cursors.WaitCursor
        Form1.xPort()
        Me.Cursor = Cursors.Default
    End Sub
    Private Sub ExTimer1_Tick(sender As Object, e As EventArgs) Handles ExTimer1.Tick
        ' Sets Label0 back to light gray and disables the timer, so each start of ExTimer1 gives
        ' one reset.
        Label0.ForeColor = Color.LightGray
        ExTimer1.Enabled = False
    End Sub

End Class
