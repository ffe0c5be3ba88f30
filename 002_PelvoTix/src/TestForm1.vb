''' <summary>
''' Declares the public class TestForm1, whose body in this declaration is empty.
''' </summary>
Public Class TestForm1

End Class
