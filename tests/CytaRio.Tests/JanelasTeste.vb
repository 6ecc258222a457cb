Imports Xunit

' The tests of each assembly that builds this file share Gwconfig.ini, the database and WinForms: they run one at a time.
' The message-box helper (RespondeMensagens) is tests/Comum/Janelas.vb, linked beside this file.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>Why the e-mail form's tests are skipped for now.</summary>
Public Module JanelasPendentes
    Public Const Motivo As String = "frm_email, shown under xvfb-run with Mono, hangs (the test host stops answering before EnviaEmail runs): enable when the form shows under the test host."
End Module
