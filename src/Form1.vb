' The designer-generated half of a Windows Forms form, holding its control fields, a block of
' public text fields with the app's folder, title, version and description strings, and private
' drawing state. The constructor builds the controls through InitializeComponent before any other
' code on the form runs. Dispose later releases the components container and then hands off to the
' base Form.
Imports System.IO
Imports System.Security.Cryptography
Imports Microsoft.Win32

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses attach event handlers to these controls, and assigning a new
    ''' control to one of these fields moves those handlers from the old control to the new one.
    ''' </summary>
    Friend WithEvents WidthBox1 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox0 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label0a As System.Windows.Forms.Label
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ImagesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImagesOpenDropBoxToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ImagesDeleteImageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IndexBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label0b As System.Windows.Forms.Label
    Friend WithEvents LabelTimer1 As System.Windows.Forms.Timer
    Friend WithEvents ImagesDeleteAllToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents HeightBox2 As System.Windows.Forms.TextBox
    Friend WithEvents WidthBox2 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox4 As System.Windows.Forms.ComboBox
    Friend WithEvents TSizeBox1 As System.Windows.Forms.TextBox
    Friend WithEvents OpaBox1 As System.Windows.Forms.TextBox
    Friend WithEvents ColorButton1b As System.Windows.Forms.Button
    Friend WithEvents ColorButton1a As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TSizeTimer1 As System.Windows.Forms.Timer
    Friend WithEvents OpaTimer1 As System.Windows.Forms.Timer
    Friend WithEvents YBox1 As System.Windows.Forms.TextBox
    Friend WithEvents XBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxR1 As System.Windows.Forms.RichTextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents PictureBoxL1 As System.Windows.Forms.PictureBox
    Friend WithEvents ImagesOpenMiniToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CheckBoxB1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxI1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxU1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents CheckBoxS1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label0c As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents sColorBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents SetButton1 As System.Windows.Forms.Button
    Friend WithEvents dXBox1 As System.Windows.Forms.TextBox
    Friend WithEvents dYBox1 As System.Windows.Forms.TextBox
    Friend WithEvents OpaBox2 As System.Windows.Forms.TextBox

#Region " Version Information "
    ''' <summary>
    ''' These are ordinary public fields, not constants, so any code holding the form can change
    ''' them at run time.
    ''' </summary>
    Public CompanyFolder As String = "BelteZo"
    Public AppFolder As String = "UltraMarks"
    Public AppTitle As String = "UltraMarks"
    Public AppVersion As String = "1.0.0b"
    Public AppCopyright As String = "2012 © BelteZo"
    Public AppDescription As String = "UltraMarks is a quick and easy solution to watermarking any number of image files at a time.  Choose File > Open to open individual files or Images > Open Drop Box to import multiple images."
#End Region
#Region " Beltezo "
    ''' <summary>
    ''' Left as Nothing until assigned; code reading it must allow for that.
    ''' </summary>
    Public settingsxml0 As String
    ''' <summary>
    ''' Both arrays are declared without a size, so they stay Nothing until some code assigns an
    ''' array, and indexing them before that throws.
    ''' </summary>
    Public fontfamilies() As FontFamily
    Public PictureBoxArray() As PictureBox
    ''' <summary>
    ''' Starts False for each new form instance.
    ''' </summary>
    Public iSelect As Boolean = False
#End Region
#Region " Form 1 Others "
    ' Others
    Private Font1 As Font
    ''' <summary>
    ''' Font1, Brush1, Brush2 and Img1 are disposable GDI+ objects outside the components container,
    ''' and the Dispose override below does not touch them.
    ''' </summary>
    Private Brush1 As Brush
    Private Brush2 As Brush
    Private Color1 As Color
    Private Size1 As Integer
    Private Opacity1 As Double
    Private Img1 As Image
    ''' <summary>
    ''' A class-level Dim is Private, and a new Point starts at (0, 0).
    ''' </summary>
    Dim PanStartPoint As New System.Drawing.Point
#End Region

    ''' <summary>
    ''' InitializeComponent must run first so the WithEvents fields hold live controls before any
    ''' handler or other code touches them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base Dispose run even if disposing the components container
        ' throws.
        Try
            ' When disposing is False the call comes from finalization, where other managed
            ' objects must not be touched; components stays Nothing if the form has no
            ' container-held components.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base Form then disposes its child controls and releases its window handle.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
