''' <summary>
''' A settings dialog that loads the values B02_Read holds and reports its open state and bounds to
''' Form1 through the FormP boxes. Save copies each control into its node of the file at
''' Form1.settingsxml0, then calls B02_Read.ReadSettings so the program uses the new values at once.
''' Cancel and Save both end in Close, so FormClosed's hand-back to Form1 runs on either path.
''' </summary>
Public Class Preferences1

    Private Sub Preferences1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = "Preferences"
        ' "1" marks the dialog as open for Form1, and FormClosed sets it back to "0".
        Form1.FormPBox1.Text = "1"

        ' Shows the values B02_Read holds; set004 "1" to "4" is BMP, JPEG, PNG or TIFF.
        CheckBox1.Checked = (set001 = "1")
        OpenBox1.Text = set002
        ExportBox1.Text = set003
        RadioButtonB1.Checked = (set004 = "1")
        RadioButtonB2.Checked = (set004 = "2")
        RadioButtonB3.Checked = (set004 = "3")
        RadioButtonB4.Checked = (set004 = "4")
        CheckBox2.Checked = (set005 = "1")
        CheckBox3.Checked = (set006 = "1")
    End Sub

    Private Sub Preferences1_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        ' Form1 disabled itself to open this window.
        Form1.Enabled = True
        Form1.FormPBox1.Text = "0"
        ' Form1 keeps these bounds, and a reopened dialog comes back at the same Left.
        Form1.FormPLBox1.Text = Me.Left
        Form1.FormPTBox1.Text = Me.Top
        Form1.FormPWBox1.Text = Me.Width
        Form1.FormPHBox1.Text = Me.Height
    End Sub

    Private Sub CancelButton1_Click(sender As Object, e As EventArgs) Handles CancelButton1.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Writes the shown values into the settings file and reads it back, so the running program
    ''' takes them at once.
    ''' </summary>
    Private Sub SaveButton1_Click(sender As Object, e As EventArgs) Handles SaveButton1.Click
        Dim doc As New Xml.XmlDocument()
        Try
            doc.Load(Form1.settingsxml0)
            ' If any node is absent, the exception skips Save, and nothing is written.
            doc.SelectSingleNode("Data/set001").InnerText = If(CheckBox1.Checked, "1", "0")
            doc.SelectSingleNode("Data/set002").InnerText = OpenBox1.Text
            doc.SelectSingleNode("Data/set003").InnerText = ExportBox1.Text
            ' Only the checked button writes set004. If none is checked, the file keeps its old
            ' value.
            If RadioButtonB1.Checked Then doc.SelectSingleNode("Data/set004").InnerText = "1"
            If RadioButtonB2.Checked Then doc.SelectSingleNode("Data/set004").InnerText = "2"
            If RadioButtonB3.Checked Then doc.SelectSingleNode("Data/set004").InnerText = "3"
            If RadioButtonB4.Checked Then doc.SelectSingleNode("Data/set004").InnerText = "4"
            doc.SelectSingleNode("Data/set005").InnerText = If(CheckBox2.Checked, "1", "0")
            doc.SelectSingleNode("Data/set006").InnerText = If(CheckBox3.Checked, "1", "0")
            doc.Save(Form1.settingsxml0)
            B02_Read.ReadSettings()
        Catch ex As Exception
            ' Any failure, including a failed Save, shows this message. The dialog still closes
            ' afterwards.
            MsgBox("An error has occurred reading application's file", MsgBoxStyle.OkOnly)
        End Try
        Me.Close()
    End Sub

End Class
