''' <summary>
''' Declares an empty public class with no members.
''' </summary>
Public Class cls_retornos_gerais



End Class
