''' <summary>
''' Declares a class that defines no fields, methods or behavior here.
''' </summary>
Public Class mForm4bChoco
End Class
