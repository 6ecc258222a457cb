''' <summary>
''' Declares a public class whose body is empty, defining no members or behavior.
''' </summary>
Public Class frm_cadastro_grupo_fiscal_base_calculo

End Class
