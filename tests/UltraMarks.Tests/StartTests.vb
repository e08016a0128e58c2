Imports UltraMarks

Public Class StartTests

    Private Shared Function Saved(node As String) As String
        Dim doc As New Xml.XmlDocument()
        doc.Load(Ui.Forms.Form1.settingsxml0)
        Return doc.SelectSingleNode("Data/" & node).InnerText
    End Function

    <Fact>
    Public Sub AFreshStartWritesTheSettingsFileAndReadsItBack()
        Ui.Run(Sub()
                   Dim f = Ui.StartForm1()
                   Assert.True(File.Exists(f.settingsxml0))
                   Assert.Equal("900", Saved("WinWidth"))
                   Assert.Equal("2", B02_Read.set004)
                   Assert.Equal("0", B02_Read.set006)
                   Assert.Equal(CInt(B02_Read.set0a), f.Left)
                   Assert.True(f.ComboBox2.Items.Count > 1)
                   Assert.False(f.ExportToolStripMenuItem.Enabled)
               End Sub)
    End Sub

End Class
