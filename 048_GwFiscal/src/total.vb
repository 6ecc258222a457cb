''' <summary>
''' Maps the totals element: vCFe as text, ICMSTot and DescAcrEntr nested and created up front, and
''' valorCupom as a Double, which also serializes because nothing excludes it.
''' </summary>
<Serializable()>
Public Class total
    Public Property vCFe() As String

    Public Property valorCupom() As Double

    <Xml.Serialization.XmlElement("ICMSTot")>
    Public Property ICMSTot() As New ICMSTot

    <Xml.Serialization.XmlElement("DescAcrEntr")>
    Public Property DescAcrEntr() As New DescAcrEntr
End Class

''' <summary>
''' Both fields are Doubles, which are value types, so they always appear in the output, as 0 when
''' unset.
''' </summary>
<Serializable()>
Public Class DescAcrEntr
    Public Property vAcresSubtot() As Double

    Public Property vDescSubtot() As Double
End Class
<Serializable()>
Public Class ICMSTot
    Public Property vICMS() As String

    Public Property vProd() As String

    Public Property vDesc() As String

    Public Property vPIS() As String

    Public Property vCOFINS() As String

    Public Property vPISST() As String

    Public Property vCOFINSST() As String

    Public Property vOutro() As String

    Public Property vCFe() As String


End Class
