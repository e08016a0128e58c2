Public Class Form4

    Private Sub Form4_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = Form1.AppTitle
        ' Form1 keeps Open Mini Window off while this is "1".
        Form1.Form4Box1.Text = "1"
    End Sub

    Private Sub Form4_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        ' The next Open Mini Window reopens the window at these bounds.
        Form1.Form4Box1.Text = "0"
        Form1.Form4LBox1.Text = Me.Left
        Form1.Form4TBox1.Text = Me.Top
        Form1.Form4WBox1.Text = Me.Width
        Form1.Form4HBox1.Text = Me.Height
    End Sub

End Class
