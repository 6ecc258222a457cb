' Recipient block whose CPF, CNPJ and name serialize as child elements.
Imports System.Xml.Serialization
<Serializable()>
Public Class dest
    Public Property CPF As String
    Public Property CNPJ As String
    Public Property xNome As String
End Class
