''' <summary>
''' Dialog for editing shadow settings: opacity, colour, and horizontal and vertical offset. It
''' hands its values to Form1 only when Save is clicked. Loading marks the dialog as open through
''' Form1.Form5Box1, and closing clears that mark, stores the window's position and size back into
''' Form1, then fades the window out. Timers do the rest of the work: TimerO fades the window in,
''' Timer0 polls the focused control to enable the edit menus, and OpaTimer1 copies a valid opacity
''' from the combo box into OpaBox1. The scroll bars and the colour button update the values that
''' Save later reads.
''' </summary>
Public Class Form5

    ''' <summary>
    ''' Current shadow colour, used to seed the colour dialog and replaced whenever the user
    ''' confirms a new colour. It is public, so code outside the form can read or set it.
    ''' </summary>
    Public Color2 As Color

    Private Sub Form5_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        QuitToolStripMenuItem.Enabled = False
        ' The title is a fixed non-empty string, so Form1.AppTitle is used only if this string is
        ' made blank.
        Dim strFormText As String = "Shadow settings"
        If strFormText = "" Then
            Text = Form1.AppTitle
        Else
            Text = strFormText
        End If
        Me.TopMost = True
        ' Writes "1" into a Form1 text box so Form1 can tell the dialog is open. The close handler
        ' writes "0" back.
        Form1.Form5Box1.Text = "1"
    End Sub
    Private Sub Form5_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        Form1.Form5Box1.Text = "0"
        ' Stores the closing bounds in Form1 so the window's size and position can be reused
        ' later. The integers are implicitly converted to text.
        Form1.Form5LBox1.Text = Me.Left
        Form1.Form5TBox1.Text = Me.Top
        Form1.Form5WBox1.Text = Me.Width
        Form1.Form5HBox1.Text = Me.Height
        ' Stops the fade-in first so it cannot raise opacity again while the fade-out runs.
        Me.TimerO.Enabled = False
        Dim OpacityValue1 As Integer = 100
        ' Fades out synchronously: OpacityValue1 runs 100, 90 … 10, setting opacity 1.0 down to
        ' 0.1. That is ten steps about 5 ms apart, and the loop ends once the value drops to 0.
        ' Refresh forces each step to paint, because the UI thread is blocked during the loop.
        Do
            Me.Opacity = OpacityValue1 / 100
            Me.Refresh()
            System.Threading.Thread.Sleep(5)
            OpacityValue1 -= 10
        Loop Until OpacityValue1 < 10
    End Sub

    'Fade-in
    Private Sub TimerO_Tick(sender As Object, e As EventArgs) Handles TimerO.Tick
        ' Each tick adds 0.25, so a window starting fully transparent is opaque after four ticks.
        ' The timer then turns itself off.
        Me.Opacity = Me.Opacity + 0.25
        If Me.Opacity >= 1 Then
            Me.TimerO.Enabled = False
        End If
    End Sub
    'Cut menu
    Private Sub CutToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CutToolStripMenuItem.Click
        ' RichTextBox and TextBox both derive from TextBoxBase but not from each other, so at most
        ' one of these two checks matches. Any other focused control makes the menu item do
        ' nothing.
        If TypeOf Me.ActiveControl Is RichTextBox Then
            CType(Me.ActiveControl, RichTextBox).Cut()
        End If
        If TypeOf Me.ActiveControl Is TextBox Then
            CType(Me.ActiveControl, TextBox).Cut()
        End If
    End Sub
    'Copy menu
    Private Sub CopyToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CopyToolStripMenuItem.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            CType(Me.ActiveControl, RichTextBox).Copy()
        End If
        If TypeOf Me.ActiveControl Is TextBox Then
            CType(Me.ActiveControl, TextBox).Copy()
        End If
    End Sub
    'Paste menu
    Private Sub PasteToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PasteToolStripMenuItem.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            CType(Me.ActiveControl, RichTextBox).Paste()
        End If
        If TypeOf Me.ActiveControl Is TextBox Then
            CType(Me.ActiveControl, TextBox).Paste()
        End If
    End Sub
    'Select all menu
    Private Sub SelectAllToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SelectAllToolStripMenuItem.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            CType(Me.ActiveControl, RichTextBox).SelectAll()
        End If
        If TypeOf Me.ActiveControl Is TextBox Then
            CType(Me.ActiveControl, TextBox).SelectAll()
        End If
    End Sub
    'Undo menu
    Private Sub UndoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UndoToolStripMenuItem.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            CType(Me.ActiveControl, RichTextBox).Undo()
        End If
        If TypeOf Me.ActiveControl Is TextBox Then
            CType(Me.ActiveControl, TextBox).Undo()
        End If
    End Sub
    'Context cut menu
    Private Sub CutToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles CutToolStripMenuItem1.Click
        ' The context menu items act only on a RichTextBox, unlike the main menu items, which also
        ' handle a TextBox.
        If TypeOf Me.ActiveControl Is RichTextBox Then
            CType(Me.ActiveControl, RichTextBox).Cut()
        End If
    End Sub
    'Context copy menu
    Private Sub CopyToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles CopyToolStripMenuItem1.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            CType(Me.ActiveControl, RichTextBox).Copy()
        End If
    End Sub
    'Context paste  menu
    Private Sub PasteToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles PasteToolStripMenuItem1.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            CType(Me.ActiveControl, RichTextBox).Paste()
        End If
    End Sub
    'Context selectall menu
    Private Sub SelectAllToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles SelectAllToolStripMenuItem1.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            CType(Me.ActiveControl, RichTextBox).SelectAll()
        End If
    End Sub
    'Context Undo menu
    Private Sub UndoToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles UndoToolStripMenuItem1.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            CType(Me.ActiveControl, RichTextBox).Undo()
        End If
    End Sub
    'Context Redo menu
    Private Sub RedoToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles RedoToolStripMenuItem1.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            CType(Me.ActiveControl, RichTextBox).Redo()
        End If
    End Sub

    ''' <summary>
    ''' Polls the focused control and enables only the edit commands that can act on it. This keeps
    ''' the main and context menus in step without hooking events on every box.
    ''' </summary>
    Private Sub Timer0_Tick(sender As Object, e As EventArgs) Handles Timer0.Tick
        ' For a TextBox only the main menu is updated. The context menu items keep whatever state
        ' they had before.
        If TypeOf Me.ActiveControl Is TextBox Then
            If CType(Me.ActiveControl, TextBox).CanUndo Then
                UndoToolStripMenuItem.Enabled = True
            Else
                UndoToolStripMenuItem.Enabled = False
            End If
            If CType(Me.ActiveControl, TextBox).CanSelect Then
                SelectAllToolStripMenuItem.Enabled = True
            Else
                SelectAllToolStripMenuItem.Enabled = False
            End If

            ' Cut, copy and paste stay enabled regardless of the selection or clipboard. Only undo
            ' and select-all follow the control's actual state.
            CopyToolStripMenuItem.Enabled = True
            CutToolStripMenuItem.Enabled = True
            PasteToolStripMenuItem.Enabled = True
        Else
            ' Redo is checked only here, because only the RichTextBox context menu offers it.
            If TypeOf Me.ActiveControl Is RichTextBox Then
                If CType(Me.ActiveControl, RichTextBox).CanUndo Then
                    UndoToolStripMenuItem.Enabled = True
                    UndoToolStripMenuItem1.Enabled = True
                Else
                    UndoToolStripMenuItem.Enabled = False
                    UndoToolStripMenuItem1.Enabled = False
                End If

                If CType(Me.ActiveControl, RichTextBox).CanRedo Then
                    RedoToolStripMenuItem1.Enabled = True
                Else
                    RedoToolStripMenuItem1.Enabled = False
                End If

                If CType(Me.ActiveControl, RichTextBox).CanSelect Then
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
                ' Any other focused control, such as a button or scroll bar, disables every edit
                ' command in both menus.
                UndoToolStripMenuItem.Enabled = False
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
        End If

    End Sub

    Private Sub MenuItems1_Tick(sender As Object, e As EventArgs) Handles MenuItems1.Tick

    End Sub
    Private Sub CancelButton1_Click(sender As Object, e As EventArgs) Handles CancelButton1.Click
        Me.Close()
    End Sub

    Private Sub OpaTimer1_Tick(sender As Object, e As EventArgs) Handles OpaTimer1.Tick
        Dim strOpaValue1 As String
        Dim strOpaValue2 As String
        ' Strips "%" and spaces, so a combo entry such as "75 %" becomes "75" before validation.
        strOpaValue1 = Replace(Me.ComboBox4.Text, "%", "")
        strOpaValue2 = Replace(strOpaValue1, " ", "")
        Try
            ' Values above 100 are ignored, so OpaBox1 keeps its last accepted value. Any
            ' exception from the check or the CInt conversion is swallowed with the same result.
            If IsInteger(strOpaValue2) = True Then
                If CInt(strOpaValue2) <= 100 Then
                    OpaBox1.Text = strOpaValue2
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub
    'Change colors via colordialog
    Private Sub ColorButton2a_Click(sender As Object, e As EventArgs) Handles ColorButton2a.Click
        ' Cancelling the dialog leaves Color2 and both buttons unchanged.
        Dim MyDialog As New ColorDialog()
        ' Sets the initial color select to the current shadow color.
        MyDialog.Color = Color2
        ' Update the color buttons if the user clicks OK 
        If (MyDialog.ShowDialog() = Windows.Forms.DialogResult.OK) Then
            ' ColorButton2b's back colour is what Save passes to Form1, so it must follow every
            ' confirmed pick.
            ColorButton2b.BackColor = MyDialog.Color
            ColorButton2a.BackColor = MyDialog.Color
            Color2 = MyDialog.Color
        End If
    End Sub

    Private Sub HScrollBar1_Scroll(sender As Object, e As ScrollEventArgs) Handles HScrollBar1.Scroll
        ' Str puts a leading space before non-negative numbers, so a value of 5 shows as " 5" and
        ' -5 as "-5". Form1.dXBox1 receives that same text.
        XBox5.Text = Str(Me.HScrollBar1.Value)
        ' The sign gives the label: positive shows "Right", negative shows "Left", and zero clears
        ' it.
        If Me.HScrollBar1.Value > 0 Then
            Label0a.Text = "Right"
        Else
            If Me.HScrollBar1.Value < 0 Then
                Label0a.Text = "Left"
            Else
                Label0a.Text = ""
            End If
        End If
    End Sub

    Private Sub HScrollBar2_Scroll(sender As Object, e As ScrollEventArgs) Handles HScrollBar2.Scroll
        YBox5.Text = Str(Me.HScrollBar2.Value)
        ' Positive vertical offset is labelled "Down" and negative "Up", matching screen
        ' coordinates where Y grows downward.
        If Me.HScrollBar2.Value > 0 Then
            Label0b.Text = "Down"
        Else
            If Me.HScrollBar2.Value < 0 Then
                Label0b.Text = "Up"
            Else
                Label0b.Text = ""
            End If
        End If
    End Sub

    Private Sub SaveButton1_Click(sender As Object, e As EventArgs) Handles SaveButton1.Click
        ' Nothing reaches Form1 until Save. Cancel and the window's own close button discard every
        ' change made here.
        Form1.OpaBox2.Text = OpaBox1.Text
        Form1.sColorBox1.BackColor = ColorButton2b.BackColor
        Form1.dXBox1.Text = XBox5.Text
        Form1.dYBox1.Text = YBox5.Text
        ' Form1 is asked to apply the new values only after all four fields are written. Closing
        ' afterward runs the close handler, which saves the bounds and fades the window out.
        Form1.xChange()
        Me.Close()
    End Sub

End Class
