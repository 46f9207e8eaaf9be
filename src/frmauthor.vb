''' <summary>
''' Empty form, shown modally from Form1's Author menu item.
''' </summary>
Public Class frmauthor

End Class
