' Declares an empty public class that has no fields, methods or behavior.
Imports System.Security.Cryptography
Imports System.Data.OleDb
Imports System.Management


Public Class stor_balanc0

End Class
