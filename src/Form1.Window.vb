Imports System
Imports System.Runtime.InteropServices
Imports System.Drawing.Imaging
Imports System.Threading

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Set datetime to January 1st 1980
        Dim d1 As New DateTime(1980, 1, 1, 0, 0, 0)

        'Get the current datetime from the computer
        Dim d2 As DateTime = DateTime.Now

        'Get the difference
        Dim d3 As TimeSpan = d2.Subtract(d1)

        'Convert the time to seconds'
        Dim UnixTimestampTotal As UInt64 = d3.TotalSeconds

        ' Seconds are counted from the d1 origin in local time. Outside the allowed window, End
        ' stops the process at once, so FormClosed and its fade never run.
        If UnixTimestampTotal >= 1020351584 Then
            End
        ElseIf UnixTimestampTotal < 1010674784 Then
            End
        End If

        'Set path'
        Dim p2 As String = IO.Path.GetFullPath(System.Environment.GetFolderPath(System.Environment.SpecialFolder.ApplicationData) & "\" & CompanyFolder)

        'Create the base folder'
        If Not System.IO.Directory.Exists(p2) Then
            ' The base folder is created first so that the nested application folder below has a
            ' parent.
            My.Computer.FileSystem.CreateDirectory(p2)
        End If

        ' This is the same root as p2 with AppFolder added beneath it.
        Dim PathFinal As String = IO.Path.GetFullPath(System.Environment.GetFolderPath(System.Environment.SpecialFolder.ApplicationData) & "\" & CompanyFolder & "\" & AppFolder)

        'Create the application folder'
        If Not System.IO.Directory.Exists(PathFinal) Then
            My.Computer.FileSystem.CreateDirectory(PathFinal)
        End If

        'Create and read the settings file'
        B01_Settings.CreateSettings()
        Me.Text = AppTitle
        ' Reading runs after CreateSettings, and after the title is set, so the values below come
        ' from that file.
        B02_Read.ReadSettings()
        ' The saved position is applied every time. The saved size is applied only when set005 is
        ' "1".
        Me.Left = B02_Read.set0a
        Me.Top = B02_Read.set0b

        'Check if the saved window size should be restored
        If B02_Read.set005 = "1" Then
            'Set width and height from settings'
            Me.Width = B02_Read.set0c
            Me.Height = B02_Read.set0d

            'Resize controls in window'
            Dim NewPanelWidth As Integer = Me.Width - 56
            ' These offsets must match Form1_Resize. For example, an 800 x 600 window gives the
            ' panels a width of 744 and Panel1 a height of 270.
            Dim NewPanelHeight As Integer = Me.Height - 330

            'Resize Controls'
            Panel1.Width = NewPanelWidth
            Panel1.Height = NewPanelHeight
            Panel2.Width = NewPanelWidth
            PictureBox0.Width = NewPanelWidth

            'Display current window size
            Label0a.Text = "Window size: " & Me.Width & " x " & Me.Height & " px"
        End If

        'Check the loaded settings and act accordingly'
        If B02_Read.set003 = "" Or B02_Read.set003 = "0" Then
            'Desktop path'
            B02_Read.set003 = System.Environment.GetFolderPath(System.Environment.SpecialFolder.Desktop)
        End If

        ' An empty value falls back to "2", the same as an explicit "2".
        If B02_Read.set004 = "" Or B02_Read.set004 = "2" Then
            B02_Read.set004 = "2"
        End If

        'Read installed fonts into watermark combobox
        Dim allfonts As New System.Drawing.Text.InstalledFontCollection
        ' fontfamilies keeps the same order as ComboBox2 but is offset by one. Item i maps to
        ' fontfamilies(i - 1) because of the placeholder at index 0.
        fontfamilies = allfonts.Families

        'Add watermark text'
        ComboBox2.Items.Add("- Watermark font -")

        'Add the font family names to combobox2
        For Each fonts As FontFamily In fontfamilies
            ComboBox2.Items.Add(fonts.Name)
        Next

        'Select first index in the comboboxes
        ComboBox1.SelectedIndex = 0
        ' Index 0 is the "- Watermark font -" placeholder, not a real font.
        ComboBox2.SelectedIndex = 0
        ComboBox3.SelectedIndex = 0
        ComboBox4.SelectedIndex = 0

        'Focus TextBoxR1
        TextBoxR1.Focus()

        'Disable export menu (File > Save image) at launch
        ExportToolStripMenuItem.Enabled = False

        'Disable redo-menu (undo-Redo > Redo) at launch
        RedoToolStripMenuItem.Enabled = False

        'Start control-panel covering function'
        ControlsOver()


    End Sub

    Private Sub Form1_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        TimerO.Enabled = False

        'Form fade out'
        Dim PerfectOpacity As Integer = 100

        'Decrease the opacity in steps of 5 percent'
        Do
            ' Opacity goes 1.00, 0.95 … 0.20, which is 17 steps of about 5 ms each. It never
            ' reaches 0 before End.
            Me.Opacity = PerfectOpacity / 100
            ' The loop blocks the message loop, so Refresh is needed to paint each step.
            Me.Refresh()
            'Add the sleep command'
            Thread.Sleep(5)
            PerfectOpacity -= 5
        Loop While PerfectOpacity >= 20
        End
    End Sub

    ''' <summary>
    ''' This fires many times during a drag, so it only lays out controls. Saving to the file waits
    ''' for ResizeEnd.
    ''' </summary>
    Private Sub Form1_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize

        Dim NewPanelWidth As Integer = Me.Width - 56
        Dim NewPanelHeight As Integer = Me.Height - 330

        'Resize Controls'
        Panel1.Width = NewPanelWidth
        Panel1.Height = NewPanelHeight
        Panel2.Width = NewPanelWidth

        PictureBox0.Width = NewPanelWidth

        'Display current window size
        Label0a.Text = "Window size: " & Me.Width & " x " & Me.Height & " px"

        'OnResizeEnd xml data writer is done in separate sub form1 resizeend
    End Sub

    ''' <summary>
    ''' ResizeEnd also fires after a plain move, but only width and height are written here.
    ''' </summary>
    Private Sub Form1_ResizeEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ResizeEnd
        'Save new window size to xml
        Dim doc As New Xml.XmlDocument

        Try
            doc.Load(settingsxml0)
            ' If either node is missing, n or n2 is Nothing. The resulting exception is swallowed
            ' by the general Catch, and the file is left unsaved.
            Dim n As Xml.XmlNode = doc.SelectSingleNode("Data/WinWidth")
            Dim n2 As Xml.XmlNode = doc.SelectSingleNode("Data/WinHeight")
            n.InnerText = Me.Width.ToString
            n2.InnerText = Me.Height.ToString
            doc.Save(settingsxml0)

            'Settings file not found
        Catch ex As System.IO.FileNotFoundException
            ' Only a missing file is reported. Malformed XML and other errors are silently
            ' ignored.
            MsgBox("Application has encountered an error in reading its file")

        Catch ex As Exception

        Finally

        End Try
    End Sub
End Class
