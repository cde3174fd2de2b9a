''' <summary>
''' Form1's X (Label13_Click) closes this window and nothing shows it, so it is an empty form.
''' </summary>
Public Class Form8
    Inherits System.Windows.Forms.Form
End Class
