Imports Xunit

' The tests of this assembly share the working folder and WinForms: they run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Answers the message boxes that the code under test opens (OK, or the given answer), as the operator would, and
''' keeps their texts; a WinForms timer, so it runs inside the box's own modal loop.
''' </summary>
Public NotInheritable Class RespondeMensagens
    Implements IDisposable

    Private ReadOnly _timer As New Timer With {.Interval = 100}
    Public ReadOnly Textos As New List(Of String)

    Public Sub New(Optional resposta As DialogResult = DialogResult.OK)
        AddHandler _timer.Tick, Sub()
                                    For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                        If f.Modal AndAlso f.GetType().Name.Contains("MessageBox") Then
                                            Dim campos = f.GetType().GetFields(Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
                                                Where(Function(c) c.FieldType Is GetType(String)).Select(Function(c) CStr(c.GetValue(f)))
                                            Textos.Add(f.Text & " | " & String.Join(" | ", campos))
                                            Dim b As Button = f.Controls.OfType(Of Button)().FirstOrDefault(Function(x) x.DialogResult = resposta)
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
