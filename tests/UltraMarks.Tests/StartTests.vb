Imports UltraMarks

''' <summary>Jobs 1 and 2: the start behind the trial check, and the window's place kept.</summary>
Public Class StartTests

    ''' <summary>
    ''' Reads a node's text straight from the file at Form1.settingsxml0, so tests see what was
    ''' written to disk, not values held in memory. For an absent node, SelectSingleNode gives
    ''' Nothing and InnerText then throws.
    ''' </summary>
    Friend Shared Function Saved(node As String) As String
        Dim doc As New Xml.XmlDocument()
        doc.Load(Ui.Forms.Form1.settingsxml0)
        Return doc.SelectSingleNode("Data/" & node).InnerText
    End Function

    <Fact>
    Public Sub AFreshStartWritesTheSettingsFileAndReadsItBack()
        Ui.Run(Sub()
                   Dim f = Ui.StartForm1()
                   Assert.True(File.Exists(f.settingsxml0))
                   ' 900 is the width a fresh start writes, since no saved file precedes it.
                   Assert.Equal("900", Saved("WinWidth"))
                   Assert.Equal("2", B02_Read.set004)
                   Assert.Equal("0", B02_Read.set006)
                   Assert.Equal(CInt(B02_Read.set0a), f.Left)
                   ' Beyond the placeholder item, one item is added for each installed font
                   ' family.
                   Assert.True(f.ComboBox2.Items.Count > 1)
                   Assert.False(f.ExportToolStripMenuItem.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub ASavedFileIsKeptAndReadBack()
        Ui.Run(Sub()
                   ' The saved text is written before the start, so its 1000 width and other
                   ' values must survive in the file and be read back instead of replaced.
                   Ui.StartForm1("<Data><WinLeft>40</WinLeft><WinTop>30</WinTop><WinWidth>1000</WinWidth><WinHeight>800</WinHeight>" &
                                         "<set001>1</set001><set002>/tmp</set002><set003>/tmp</set003><set004>3</set004><set005>1</set005><set006>1</set006></Data>")
                   Assert.Equal("1000", Saved("WinWidth"))
                   Assert.Equal("3", B02_Read.set004)
                   Assert.Equal("/tmp", B02_Read.set002)
               End Sub)
    End Sub

    <Fact>
    Public Sub AnUnreadableFileLeavesTheValuesAsTheyWere()
        Ui.Run(Sub()
                   Dim f = Ui.StartForm1()
                   B02_Read.set006 = "1"
                   ' The file is cut off inside WinLeft, so it cannot be parsed. set006 was set to
                   ' "1" just before, and the failed read is expected to leave it untouched.
                   File.WriteAllText(f.settingsxml0, "<Data><WinLeft>")
                   B02_Read.ReadSettings()
                   Assert.Equal("1", B02_Read.set006)
               End Sub)
    End Sub

    <Fact>
    Public Sub MovingAndResizingTheWindowRewritesItsPlaceAndSize()
        Ui.Run(Sub()
                   Dim f = Ui.StartForm1()
                   f.Left = 150
                   f.Top = 120
                   ' The move is expected in the file after a short pause for queued events,
                   ' before Saved reads it.
                   Ui.Pause(100)
                   Assert.Equal("150", Saved("WinLeft"))
                   Assert.Equal("120", Saved("WinTop"))

                   f.Size = New Size(1010, 790)
                   ' Setting Size alone does not raise ResizeEnd, so it is raised here by hand.
                   ' The panel is then expected to be 56 px narrower and 330 px shorter than the
                   ' window: 954 by 460.
                   Ui.Raise(f, "ResizeEnd", EventArgs.Empty)
                   Assert.Equal("1010", Saved("WinWidth"))
                   Assert.Equal("790", Saved("WinHeight"))
                   Assert.Equal(1010 - 56, f.Panel1.Width)
                   Assert.Equal(790 - 330, f.Panel1.Height)
                   Assert.Equal("Window size: 1010 x 790 px", f.Label0a.Text)
               End Sub)
    End Sub

End Class
