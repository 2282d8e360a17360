''' <summary>
''' Declares the form with no members or handlers in this part of the class.
''' </summary>
Public Class LogonExampleWindow

End Class
