Imports Xunit

' The tests share the database, Gwconfig.ini and WinForms: they run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Answers the message boxes that the code under test opens (OK), as the operator would, and keeps their texts;
''' a WinForms timer, so it runs inside the box's own modal loop. Under Mono a box left open would stop the test.
''' </summary>
Public NotInheritable Class RespondeMensagens
    Implements IDisposable

    Private ReadOnly _timer As New Timer With {.Interval = 100}
    Public ReadOnly Textos As New List(Of String)

    Public Sub New()
        AddHandler _timer.Tick, Sub()
                                    For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                        If f.Modal AndAlso f.GetType().Name.Contains("MessageBox") Then
                                            Dim campos = f.GetType().GetFields(Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
                                                Where(Function(c) c.FieldType Is GetType(String)).Select(Function(c) CStr(c.GetValue(f)))
                                            Textos.Add(f.Text & " | " & String.Join(" | ", campos))
                                            Dim b As Button = f.Controls.OfType(Of Button)().FirstOrDefault()
                                            If b Is Nothing Then f.DialogResult = DialogResult.OK Else b.PerformClick()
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
