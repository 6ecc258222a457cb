''' <summary>
''' Declares a public class with an empty body, defining no members, state or behaviour in this
''' declaration.
''' </summary>
Public Class frm_outros

End Class
