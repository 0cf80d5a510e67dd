''' <summary>
''' A window that Form1 closes on exit while Form30 is True.
''' </summary>
Public Class Form3
    Inherits System.Windows.Forms.Form
End Class
