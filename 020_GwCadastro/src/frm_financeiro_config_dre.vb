''' <summary>
''' Declares a public class whose body defines no members or behavior.
''' </summary>
Public Class frm_financeiro_config_dre

End Class
