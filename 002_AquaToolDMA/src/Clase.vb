' Declares an empty public class Clase with no members, alongside an import of the SQL Server
' client namespace.
Imports System.Data.SqlClient

Public Class Clase

End Class
