<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Startup1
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
        Me.TitleLabel1 = New System.Windows.Forms.Label()
        Me.VersionLabel1 = New System.Windows.Forms.Label()
        Me.CopyrightLabel1 = New System.Windows.Forms.Label()
        Me.DescriptionLabel1 = New System.Windows.Forms.Label()
        Me.OKButton1 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'TitleLabel1
        '
        Me.TitleLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.TitleLabel1.Location = New System.Drawing.Point(12, 12)
        Me.TitleLabel1.Name = "TitleLabel1"
        Me.TitleLabel1.Size = New System.Drawing.Size(336, 24)
        Me.TitleLabel1.TabIndex = 0
        '
        'VersionLabel1
        '
        Me.VersionLabel1.Location = New System.Drawing.Point(12, 42)
        Me.VersionLabel1.Name = "VersionLabel1"
        Me.VersionLabel1.Size = New System.Drawing.Size(336, 18)
        Me.VersionLabel1.TabIndex = 1
        '
        'CopyrightLabel1
        '
        Me.CopyrightLabel1.Location = New System.Drawing.Point(12, 62)
        Me.CopyrightLabel1.Name = "CopyrightLabel1"
        Me.CopyrightLabel1.Size = New System.Drawing.Size(336, 18)
        Me.CopyrightLabel1.TabIndex = 2
        '
        'DescriptionLabel1
        '
        Me.DescriptionLabel1.Location = New System.Drawing.Point(12, 90)
        Me.DescriptionLabel1.Name = "DescriptionLabel1"
        Me.DescriptionLabel1.Size = New System.Drawing.Size(336, 70)
        Me.DescriptionLabel1.TabIndex = 3
        '
        'OKButton1
        '
        Me.OKButton1.Location = New System.Drawing.Point(282, 170)
        Me.OKButton1.Name = "OKButton1"
        Me.OKButton1.Size = New System.Drawing.Size(66, 23)
        Me.OKButton1.TabIndex = 4
        Me.OKButton1.Text = "OK"
        Me.OKButton1.UseVisualStyleBackColor = True
        '
        'Startup1
        '
        Me.AcceptButton = Me.OKButton1
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.OKButton1
        Me.ClientSize = New System.Drawing.Size(360, 205)
        Me.Controls.Add(Me.OKButton1)
        Me.Controls.Add(Me.DescriptionLabel1)
        Me.Controls.Add(Me.CopyrightLabel1)
        Me.Controls.Add(Me.VersionLabel1)
        Me.Controls.Add(Me.TitleLabel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Startup1"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TitleLabel1 As System.Windows.Forms.Label
    Friend WithEvents VersionLabel1 As System.Windows.Forms.Label
    Friend WithEvents CopyrightLabel1 As System.Windows.Forms.Label
    Friend WithEvents DescriptionLabel1 As System.Windows.Forms.Label
    Friend WithEvents OKButton1 As System.Windows.Forms.Button
End Class
