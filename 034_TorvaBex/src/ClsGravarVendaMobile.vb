' Declares a public class with no members, so it holds no state and has no behavior.
Imports System.Data.SqlClient

Public Class ClsGravarVendaMobile

End Class
