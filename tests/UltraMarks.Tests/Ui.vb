Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the tests' window work on one STA thread with a message loop, the way the program runs
''' its own: My.Forms keeps the default form instances per thread, so every test meets the same
''' ones. The helpers start the main window behind its trial check and answer modal dialogs.
''' </summary>
Friend Module Ui

    Private Pump As Control
    Private ReadOnly Watches As New List(Of Timer)

    Sub Run(work As Action)
        If Pump Is Nothing Then
            Dim ready As New Threading.ManualResetEvent(False)
            Dim loopThread As New Threading.Thread(Sub()
                                                      Pump = New Control()
                                                      Pump.CreateControl()
                                                      ready.Set()
                                                      System.Windows.Forms.Application.Run()
                                                  End Sub)
            loopThread.IsBackground = True
            loopThread.SetApartmentState(Threading.ApartmentState.STA)
            loopThread.Start()
            ready.WaitOne()
        End If
        Dim failure As Exception = Nothing
        Pump.Invoke(New MethodInvoker(Sub()
                                          Try
                                              work()
                                          Catch ex As Exception
                                              failure = ex
                                          End Try
                                      End Sub))
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    ''' <summary>The program's default form instances, as its own code names them.</summary>
    ReadOnly Property Forms As UltraMarks.My.MyProject.MyForms
        Get
            Return UltraMarks.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>Lets the timers and queued events run until the condition holds.</summary>
    Function WaitFor(condition As Func(Of Boolean), Optional ms As Integer = 3000) As Boolean
        Dim until = DateTime.Now.AddMilliseconds(ms)
        Do
            System.Windows.Forms.Application.DoEvents()
            If condition() Then Return True
            Threading.Thread.Sleep(20)
        Loop While DateTime.Now < until
        Return False
    End Function

    Sub Pause(ms As Integer)
        WaitFor(Function() False, ms)
    End Sub

    ''' <summary>
    ''' Makes a fresh settings folder and a fresh set of forms, and shows the main window with
    ''' Form1_Load taken off its Load event, since that check ends the program outside its 2012
    ''' window: Load runs BehindTheCheck instead. A settings text, when given, is the file saved
    ''' before the start.
    ''' </summary>
    Function StartForm1(Optional savedSettings As String = Nothing) As UltraMarks.Form1
        StopAnswers()
        Dim forms = Ui.Forms
        forms.Form1 = Nothing
        forms.Form2 = Nothing
        forms.Form3 = Nothing
        forms.Form4 = Nothing
        forms.Form5 = Nothing
        forms.Preferences1 = Nothing
        forms.Startup1 = Nothing
        Dim config = NewFolder()
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", config)

        Dim f = forms.Form1
        RemoveHandler f.Load, DirectCast([Delegate].CreateDelegate(GetType(EventHandler), f, "Form1_Load"), EventHandler)
        AddHandler f.Load, AddressOf BehindTheCheck
        If savedSettings IsNot Nothing Then
            Directory.CreateDirectory(Path.Combine(config, f.CompanyFolder, f.AppFolder))
            File.WriteAllText(Path.Combine(config, f.CompanyFolder, f.AppFolder, "settings.xml"), savedSettings)
        End If
        f.Show()
        Pause(100)
        Return f
    End Function

    ''' <summary>What Form1_Load does after its trial check, step for step.</summary>
    Private Sub BehindTheCheck(sender As Object, e As EventArgs)
        Dim f = DirectCast(sender, UltraMarks.Form1)
        Directory.CreateDirectory(Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), f.CompanyFolder, f.AppFolder))
        UltraMarks.B01_Settings.CreateSettings()
        f.Text = f.AppTitle
        UltraMarks.B02_Read.ReadSettings()
        f.Left = UltraMarks.B02_Read.set0a
        f.Top = UltraMarks.B02_Read.set0b
        If UltraMarks.B02_Read.set005 = "1" Then
            f.Width = UltraMarks.B02_Read.set0c
            f.Height = UltraMarks.B02_Read.set0d
        End If
        If UltraMarks.B02_Read.set003 = "" Or UltraMarks.B02_Read.set003 = "0" Then
            UltraMarks.B02_Read.set003 = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
        End If
        If UltraMarks.B02_Read.set004 = "" Then UltraMarks.B02_Read.set004 = "2"
        f.fontfamilies = New Drawing.Text.InstalledFontCollection().Families
        f.ComboBox2.Items.Add("- Watermark font -")
        For Each family In f.fontfamilies
            f.ComboBox2.Items.Add(family.Name)
        Next
        f.ComboBox1.SelectedIndex = 0
        f.ComboBox2.SelectedIndex = 0
        f.ComboBox3.SelectedIndex = 0
        f.ComboBox4.SelectedIndex = 0
        f.TextBoxR1.Focus()
        f.ExportToolStripMenuItem.Enabled = False
        f.RedoToolStripMenuItem.Enabled = False
        f.ControlsOver()
    End Sub

    Function NewFolder() As String
        Dim folder = Path.Combine(Path.GetTempPath(), "UltraMarks.Tests", Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Return folder
    End Function

    ''' <summary>A plain white image, saved as PNG.</summary>
    Function MakeImage(folder As String, name As String, width As Integer, height As Integer) As String
        Dim file = Path.Combine(folder, name)
        Using b As New Bitmap(width, height)
            Using g = Graphics.FromImage(b)
                g.Clear(Color.White)
            End Using
            b.Save(file, Drawing.Imaging.ImageFormat.Png)
        End Using
        Return file
    End Function

    ''' <summary>
    ''' Answers the next modal window that opens while the test waits (a message box, an open or
    ''' colour dialog) by handing it to reply. The list returned then holds that window's message.
    ''' </summary>
    Function Answer(reply As Action(Of Form)) As List(Of String)
        Dim seen As New List(Of String)
        Dim before = System.Windows.Forms.Application.OpenForms.Cast(Of Form)().ToList()
        Dim watch As New Timer With {.Interval = 50}
        Watches.Add(watch)
        AddHandler watch.Tick, Sub()
                                   Dim dialog = System.Windows.Forms.Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(w) w.Visible AndAlso w.Modal AndAlso Not before.Contains(w))
                                   If dialog Is Nothing Then Exit Sub
                                   watch.Stop()
                                   Dim message = dialog.GetType().GetProperty("UIAMessage", BindingFlags.NonPublic Or BindingFlags.Instance)
                                   seen.Add(If(message Is Nothing, dialog.Text, CStr(message.GetValue(dialog, Nothing))))
                                   reply(dialog)
                               End Sub
        watch.Start()
        Return seen
    End Function

    ''' <summary>Stops waiting for the windows that Answer still waits for.</summary>
    Sub StopAnswers()
        Watches.ForEach(Sub(w) w.Dispose())
        Watches.Clear()
    End Sub

    ''' <summary>Presses the button of a window whose caption is text, its ampersand aside.</summary>
    Sub Press(dialog As Form, text As String)
        AllControls(dialog).OfType(Of Button)().First(Function(b) b.Text.Replace("&", "") = text).PerformClick()
    End Sub

    Function AllControls(parent As Control) As IEnumerable(Of Control)
        Return parent.Controls.Cast(Of Control)().SelectMany(Function(c) {c}.Concat(AllControls(c)))
    End Function

    ''' <summary>Raises a control's own event, as the window system does, through its On method.</summary>
    Sub Raise(target As Control, eventName As String, args As EventArgs)
        target.GetType().GetMethod("On" & eventName, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {args.GetType()}, Nothing).Invoke(target, {args})
    End Sub
    ''' <summary>How much darker than white an image is, all pixels summed: what marks it.</summary>
    Function Ink(image As Image) As Long
        Dim sum As Long = 0
        Using b As New Bitmap(image)
            For y = 0 To b.Height - 1
                For x = 0 To b.Width - 1
                    Dim p = b.GetPixel(x, y)
                    sum += 765 - p.R - p.G - p.B
                Next
            Next
        End Using
        Return sum
    End Function

    ''' <summary>True once the image is disposed: GDI+ then refuses to give its size.</summary>
    Function Released(image As Image) As Boolean
        Try
            Return image.Width < 0
        Catch ex As ArgumentException
            Return True
        End Try
    End Function

End Module
