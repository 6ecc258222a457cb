''' <summary>
''' Declares a public class with no fields, methods or events in this declaration, so it holds no
''' state.
''' </summary>
Public Class frm_nfse_emissao

End Class
