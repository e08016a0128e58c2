<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Preferences1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.OpenBox1 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ExportBox1 = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.RadioButtonB1 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonB2 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonB3 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonB4 = New System.Windows.Forms.RadioButton()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.CancelButton1 = New System.Windows.Forms.Button()
        Me.SaveButton1 = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'CheckBox1
        '
        Me.CheckBox1.Location = New System.Drawing.Point(12, 12)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(336, 20)
        Me.CheckBox1.TabIndex = 0
        Me.CheckBox1.Text = "Open help links without asking"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(336, 16)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "File > Open starts in this folder:"
        '
        'OpenBox1
        '
        Me.OpenBox1.Location = New System.Drawing.Point(12, 58)
        Me.OpenBox1.Name = "OpenBox1"
        Me.OpenBox1.Size = New System.Drawing.Size(336, 20)
        Me.OpenBox1.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(12, 86)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(336, 16)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Default export folder:"
        '
        'ExportBox1
        '
        Me.ExportBox1.Location = New System.Drawing.Point(12, 104)
        Me.ExportBox1.Name = "ExportBox1"
        Me.ExportBox1.Size = New System.Drawing.Size(336, 20)
        Me.ExportBox1.TabIndex = 4
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RadioButtonB1)
        Me.GroupBox1.Controls.Add(Me.RadioButtonB2)
        Me.GroupBox1.Controls.Add(Me.RadioButtonB3)
        Me.GroupBox1.Controls.Add(Me.RadioButtonB4)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 132)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(336, 46)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.Text = "Default export format"
        '
        'RadioButtonB1
        '
        Me.RadioButtonB1.Location = New System.Drawing.Point(10, 18)
        Me.RadioButtonB1.Name = "RadioButtonB1"
        Me.RadioButtonB1.Size = New System.Drawing.Size(70, 20)
        Me.RadioButtonB1.TabIndex = 6
        Me.RadioButtonB1.Text = "BMP"
        '
        'RadioButtonB2
        '
        Me.RadioButtonB2.Location = New System.Drawing.Point(90, 18)
        Me.RadioButtonB2.Name = "RadioButtonB2"
        Me.RadioButtonB2.Size = New System.Drawing.Size(70, 20)
        Me.RadioButtonB2.TabIndex = 7
        Me.RadioButtonB2.Text = "JPEG"
        '
        'RadioButtonB3
        '
        Me.RadioButtonB3.Location = New System.Drawing.Point(170, 18)
        Me.RadioButtonB3.Name = "RadioButtonB3"
        Me.RadioButtonB3.Size = New System.Drawing.Size(70, 20)
        Me.RadioButtonB3.TabIndex = 8
        Me.RadioButtonB3.Text = "PNG"
        '
        'RadioButtonB4
        '
        Me.RadioButtonB4.Location = New System.Drawing.Point(250, 18)
        Me.RadioButtonB4.Name = "RadioButtonB4"
        Me.RadioButtonB4.Size = New System.Drawing.Size(70, 20)
        Me.RadioButtonB4.TabIndex = 9
        Me.RadioButtonB4.Text = "TIFF"
        '
        'CheckBox2
        '
        Me.CheckBox2.Location = New System.Drawing.Point(12, 186)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(336, 20)
        Me.CheckBox2.TabIndex = 10
        Me.CheckBox2.Text = "Restore the saved window size at start"
        '
        'CheckBox3
        '
        Me.CheckBox3.Location = New System.Drawing.Point(12, 210)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(336, 20)
        Me.CheckBox3.TabIndex = 11
        Me.CheckBox3.Text = "Delete images without asking"
        '
        'CancelButton1
        '
        Me.CancelButton1.Location = New System.Drawing.Point(210, 240)
        Me.CancelButton1.Name = "CancelButton1"
        Me.CancelButton1.Size = New System.Drawing.Size(66, 23)
        Me.CancelButton1.TabIndex = 12
        Me.CancelButton1.Text = "Cancel"
        Me.CancelButton1.UseVisualStyleBackColor = True
        '
        'SaveButton1
        '
        Me.SaveButton1.Location = New System.Drawing.Point(282, 240)
        Me.SaveButton1.Name = "SaveButton1"
        Me.SaveButton1.Size = New System.Drawing.Size(66, 23)
        Me.SaveButton1.TabIndex = 13
        Me.SaveButton1.Text = "Save"
        Me.SaveButton1.UseVisualStyleBackColor = True
        '
        'Preferences1
        '
        Me.AcceptButton = Me.SaveButton1
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.CancelButton1
        Me.ClientSize = New System.Drawing.Size(360, 275)
        Me.Controls.Add(Me.SaveButton1)
        Me.Controls.Add(Me.CancelButton1)
        Me.Controls.Add(Me.CheckBox3)
        Me.Controls.Add(Me.CheckBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.ExportBox1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.OpenBox1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.CheckBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "Preferences1"
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents OpenBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ExportBox1 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButtonB1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonB2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonB3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonB4 As System.Windows.Forms.RadioButton
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents CancelButton1 As System.Windows.Forms.Button
    Friend WithEvents SaveButton1 As System.Windows.Forms.Button
End Class
