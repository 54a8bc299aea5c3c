''' <summary>
''' Declares the public class Form1 with no members of its own here.
''' </summary>
Public Class Form1

End Class
