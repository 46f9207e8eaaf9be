''' <summary>
''' Lets the user pick a disc kind and a size in megabytes, then applies both to Control1 when
''' Button1 is clicked. Load fills the text box from Control1.valuemb and selects the first kind.
''' Changing the kind caps the typed size. The menu items end the program or show frmauthor.
''' </summary>
Public Class Form1


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If ComboBox1.SelectedIndex = 0 Then

            Control1.Disc_Type = control.type_of_disc.DVD
            ' Val reads only the leading number, so "12abc" gives 12 and empty text gives 0.
            Control1.valuemb = Val(txtmb.Text)

        ElseIf ComboBox1.SelectedIndex = 1 Then

            Control1.Disc_Type = control.type_of_disc.CD
            Control1.valuemb = Val(txtmb.Text)

        End If
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtmb.Text = Control1.valuemb
        ' Moving the index off its unset state raises SelectedIndexChanged, so a loaded value
        ' above 4500 is capped at once.
        ComboBox1.SelectedIndex = 0

    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        If txtmb.Text = "" Then
            Exit Sub
        End If
        If ComboBox1.SelectedIndex = 0 Then
            ' The cap only lowers the size: 5000 becomes 4500, while 300 is kept.
            If Val(txtmb.Text) > 4500 Then
                txtmb.Text = 4500
            End If
        ElseIf ComboBox1.SelectedIndex = 1 Then
            If Val(txtmb.Text) > 700 Then
                txtmb.Text = 700
            End If
        End If

    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        End
    End Sub

    Private Sub AuthorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AuthorToolStripMenuItem.Click
        ' ShowDialog blocks Form1 until the author form is closed.
        Dim f As New frmauthor
        f.ShowDialog()
    End Sub
End Class
