''' <summary>
''' Answers the message boxes that the code under test opens, as the operator would, and keeps their texts. The linked
''' helpers can't serve here: CytaRio.Tests' RespondeMensagens sets the box's DialogResult from its button, which carries
''' none under Mono (the box stays open), and GwCadastro.Tests' module Campo hides AmbienteVendas' loop variable. A WinForms
''' timer, so it runs inside the box's own modal loop; it presses the button whose text is the answer (or the first).
''' </summary>
Public NotInheritable Class Mensagens
    Implements IDisposable

    Private ReadOnly _timer As New Timer With {.Interval = 100}
    Public ReadOnly Textos As New List(Of String)

    Public Sub New(Optional resposta As String = "Sim")
        AddHandler _timer.Tick, Sub()
                                    For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                        If f.Modal AndAlso f.GetType().Name.Contains("MessageBox") Then
                                            Dim campos = f.GetType().GetFields(Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
                                                Where(Function(c) c.FieldType Is GetType(String)).Select(Function(c) CStr(c.GetValue(f)))
                                            Textos.Add(f.Text & " | " & String.Join(" | ", campos))
                                            Dim botoes = f.Controls.OfType(Of Button)().ToList()
                                            Dim b = botoes.FirstOrDefault(Function(x) String.Equals(x.Text.Replace("&", ""), resposta, StringComparison.OrdinalIgnoreCase))
                                            If b Is Nothing Then b = botoes.FirstOrDefault()
                                            If b Is Nothing Then f.Close() Else b.PerformClick()
                                        End If
                                    Next
                                End Sub
        _timer.Start()
    End Sub

    ''' <summary>Whether a box said texto.</summary>
    Public Function Disse(texto As String) As Boolean
        Return Textos.Any(Function(t) t.Contains(texto))
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        _timer.Stop()
        _timer.Dispose()
    End Sub
End Class

''' <summary>
''' Waits (on a WinForms timer, so inside a modal dialog's loop) for a shown form of type T and runs the operator's steps on it
''' once its Shown handlers have run, after the tick returns.
''' </summary>
Public NotInheritable Class OperaJanela(Of T As Form)
    Implements IDisposable

    Private ReadOnly _timer As New Timer With {.Interval = 150}
    Public Executou As Boolean
    Private _vista As T

    Public Sub New(passos As Action(Of T))
        AddHandler _timer.Tick, Sub()
                                    Dim f = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(x) x.Visible)
                                    ' Seen on two ticks: its Shown handlers (which reset the fields) have run.
                                    If f Is Nothing OrElse f IsNot _vista Then
                                        _vista = f
                                        Return
                                    End If
                                    _timer.Stop()
                                    Executou = True
                                    f.BeginInvoke(Sub()
                                                      Try
                                                          passos(f)
                                                      Finally
                                                          If f.Visible Then f.Hide()
                                                      End Try
                                                  End Sub)
                                End Sub
        _timer.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _timer.Stop()
        _timer.Dispose()
    End Sub
End Class
