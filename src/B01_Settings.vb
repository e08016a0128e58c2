Module B01_Settings

    ''' <summary>
    ''' Names the settings file inside the application folder that Form1_Load makes, and writes it
    ''' with plain defaults only when it is missing, so saved values survive each start.
    ''' </summary>
    Public Sub CreateSettings()
        Form1.settingsxml0 = IO.Path.Combine(System.Environment.GetFolderPath(System.Environment.SpecialFolder.ApplicationData), Form1.CompanyFolder, Form1.AppFolder, "settings.xml")

        If IO.File.Exists(Form1.settingsxml0) Then Exit Sub

        ' WinLeft to WinHeight hold the main window's place and size; set001 to set006 are the
        ' preferences that B02_Read names.
        Dim doc As New Xml.XmlDocument()
        doc.LoadXml("<Data><WinLeft>100</WinLeft><WinTop>100</WinTop><WinWidth>900</WinWidth><WinHeight>750</WinHeight>" & _
                    "<set001>0</set001><set002></set002><set003></set003><set004>2</set004><set005>0</set005><set006>0</set006></Data>")
        doc.Save(Form1.settingsxml0)
    End Sub

End Module
