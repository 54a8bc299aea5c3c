' Declares the public class SubCuencaModelos, whose body here defines no members.
Imports System.Windows.Forms

Public Class SubCuencaModelos

End Class
