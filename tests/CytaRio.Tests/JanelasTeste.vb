Imports Xunit

' The tests of each assembly that builds this file share Gwconfig.ini, the database and WinForms: they run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Answers the message boxes that the code under test opens (Yes, or OK), as the operator would, and keeps
''' their texts; a WinForms timer, so it runs inside the box's own modal loop.
''' </summary>
Public NotInheritable Class RespondeMensagens
    Implements IDisposable

    Private ReadOnly _timer As New Timer With {.Interval = 100}
    Public ReadOnly Textos As New List(Of String)

    Public Sub New(Optional resposta As DialogResult = DialogResult.Yes)
        AddHandler _timer.Tick, Sub()
                                    For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                        If f.Modal AndAlso f.GetType().Name.Contains("MessageBox") Then
                                            Dim campos = f.GetType().GetFields(Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
                                                Where(Function(c) c.FieldType Is GetType(String)).Select(Function(c) CStr(c.GetValue(f)))
                                            Textos.Add(f.Text & " | " & String.Join(" | ", campos))
                                            Dim botoes = f.Controls.OfType(Of Button)().ToList()
                                            Dim b As Button = botoes.FirstOrDefault(Function(x) x.DialogResult = resposta)
                                            If b Is Nothing Then b = botoes.FirstOrDefault()
                                            f.DialogResult = If(b Is Nothing, DialogResult.OK, b.DialogResult)
                                        End If
                                    Next
                                End Sub
        _timer.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _timer.Stop()
        _timer.Dispose()
    End Sub
End Class

''' <summary>Why the e-mail form's tests are skipped for now.</summary>
Public Module JanelasPendentes
    Public Const Motivo As String = "frm_email, shown under xvfb-run with Mono, hangs (the test host stops answering before EnviaEmail runs): enable when the form shows under the test host."
End Module
