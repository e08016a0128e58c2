Module B02_Read

    ' Window left, top, width and height
    Public set0a, set0b, set0c, set0d As String
    ' set001 "1": open help links without asking; set002: the folder File > Open starts in;
    ' set003: the default export folder; set004 "1" to "4": BMP, JPEG, PNG or TIFF;
    ' set005 "1": restore the saved window size; set006 "1": delete images without asking.
    Public set001, set002, set003, set004, set005, set006 As String

    ''' <summary>
    ''' Reads every value of the settings file named by Form1.settingsxml0. A file that cannot be
    ''' read leaves the values as they were.
    ''' </summary>
    Public Sub ReadSettings()
        Dim doc As New Xml.XmlDocument()
        Try
            doc.Load(Form1.settingsxml0)
            set0a = doc.SelectSingleNode("Data/WinLeft").InnerText
            set0b = doc.SelectSingleNode("Data/WinTop").InnerText
            set0c = doc.SelectSingleNode("Data/WinWidth").InnerText
            set0d = doc.SelectSingleNode("Data/WinHeight").InnerText
            set001 = doc.SelectSingleNode("Data/set001").InnerText
            set002 = doc.SelectSingleNode("Data/set002").InnerText
            set003 = doc.SelectSingleNode("Data/set003").InnerText
            set004 = doc.SelectSingleNode("Data/set004").InnerText
            set005 = doc.SelectSingleNode("Data/set005").InnerText
            set006 = doc.SelectSingleNode("Data/set006").InnerText

        Catch ex As System.IO.FileNotFoundException
            MsgBox("Application has encountered an error in reading its file")
        Catch ex As Exception
        End Try
    End Sub

End Module
