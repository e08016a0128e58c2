Imports UltraMarks

''' <summary>Job 13: the edit menus act on the focused box, and the timers keep their state.</summary>
Public Class EditMenuTests

    <Fact>
    Public Sub TheMainWindowsEditMenusActOnTheFocusedTextBox()
        Ui.Run(Sub()
                   Dim f = Ui.StartForm1()
                   ' Context items are found by their text, so renaming "Cut", "Paste" or "Select
                   ' All" breaks this lookup.
                   Dim menu = f.TextBoxR1.ContextMenuStrip
                   Assert.NotNull(menu)
                   Dim item = Function(text As String) menu.Items.Cast(Of ToolStripItem)().First(Function(i) i.Text = text)
                   f.ActiveControl = f.TextBoxR1
                   ' Both Cut items turn on only for a focused text box, so the test waits after
                   ' setting ActiveControl.
                   Assert.True(Ui.WaitFor(Function() f.CutToolStripMenuItem.Enabled AndAlso item("Cut").Enabled))
                   f.SelectAllToolStripMenuItem.PerformClick()
                   ' TextBoxR1 starts with "Hello, World!".
                   Assert.Equal("Hello, World!", f.TextBoxR1.SelectedText)
                   f.CutToolStripMenuItem.PerformClick()
                   Assert.Equal("", f.TextBoxR1.Text)
                   ' One paste from the main menu and one from the context menu double the cut
                   ' text. TrimEnd allows trailing whitespace.
                   f.PasteToolStripMenuItem.PerformClick()
                   item("Paste").PerformClick()
                   Assert.Equal("Hello, World!Hello, World!", f.TextBoxR1.Text.TrimEnd())
                   item("Select All").PerformClick()
                   item("Cut").PerformClick()
                   Assert.Equal("", f.TextBoxR1.Text)

                   f.ActiveControl = f.ComboBox1
                   ' A combo box does not count as a text box for these menus, so both items turn
                   ' off.
                   Assert.True(Ui.WaitFor(Function() Not f.CutToolStripMenuItem.Enabled AndAlso Not item("Paste").Enabled))
               End Sub)
    End Sub

    <Fact>
    Public Sub TheExportAndShadowWindowsCopyFromTheirFocusedBox()
        Ui.Run(Sub()
                   Dim f = WatermarkTests.StartWithImage(100, 50)
                   f.ExportToolStripMenuItem.PerformClick()
                   Dim x = Ui.Forms.Form2
                   x.ActiveControl = x.PathBox2
                   Assert.True(Ui.WaitFor(Function() x.CopyToolStripMenuItem.Enabled))
                   x.SelectAllToolStripMenuItem.PerformClick()
                   x.CopyToolStripMenuItem.PerformClick()
                   ' Form2's Copy acts on its focused PathBox2.
                   Assert.Equal(x.PathBox2.Text, Clipboard.GetText())
                   x.Close()

                   ' Checking CheckBox1 and pressing SetButton1 opens Form5, whose XBox5 holds
                   ' "0".
                   f.CheckBox1.Checked = True
                   f.SetButton1.PerformClick()
                   Dim s = Ui.Forms.Form5
                   s.ActiveControl = s.XBox5
                   Assert.True(Ui.WaitFor(Function() s.CopyToolStripMenuItem.Enabled))
                   s.SelectAllToolStripMenuItem.PerformClick()
                   s.CopyToolStripMenuItem.PerformClick()
                   Assert.Equal("0", Clipboard.GetText())
                   s.ActiveControl = s.CancelButton1
                   ' Focus on a button turns Copy off.
                   Assert.True(Ui.WaitFor(Function() Not s.CopyToolStripMenuItem.Enabled))
               End Sub)
    End Sub

End Class
