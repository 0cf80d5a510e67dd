''' <summary>
''' A window that Form1 closes on exit while Form40 is True.
''' </summary>
Public Class Form4
    Inherits System.Windows.Forms.Form
End Class
