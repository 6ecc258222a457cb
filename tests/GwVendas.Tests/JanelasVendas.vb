''' <summary>
''' Answers the message boxes that the code under test opens (the given button, or the first), as the operator would, and
''' keeps their texts; a WinForms timer, so it runs inside the box's own modal loop. (The copies in CytaRio.Tests and
''' GwAutenticador.Tests carry the assembly's CollectionBehavior, which AmbienteVendas.vb carries too; the one in GwCadastro.Tests
''' brings a module member Campo that AmbienteVendas.vb's loops would take for their variable.)
''' </summary>
Public NotInheritable Class RespondeMensagens
    Implements IDisposable

    Private ReadOnly _timer As New Timer With {.Interval = 100}
    Public ReadOnly Textos As New List(Of String)

    Public Sub New(Optional resposta As DialogResult = DialogResult.Yes)
        AddHandler _timer.Tick, Sub()
                                    For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                        If f.Modal AndAlso f.GetType().Name.Contains("MessageBox") Then
                                            Dim textos = f.GetType().GetFields(Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
                                                Where(Function(c) c.FieldType Is GetType(String)).Select(Function(c) CStr(c.GetValue(f)))
                                            Me.Textos.Add(f.Text & " | " & String.Join(" | ", textos))
                                            Dim botoes = f.Controls.OfType(Of Button)().ToList()
                                            Dim b As Button = botoes.FirstOrDefault(Function(x) x.DialogResult = resposta)
                                            If b Is Nothing Then b = botoes.FirstOrDefault()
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

''' <summary>
''' Waits (on a WinForms timer, inside a dialog's modal loop) for a shown form of type T and runs the operator's steps on it
''' once; a step that fails hides the form, so the dialog returns, and its error is kept.
''' </summary>
Public NotInheritable Class OperaJanela(Of T As Form)
    Implements IDisposable

    Private ReadOnly _timer As New Timer With {.Interval = 200}
    Public Erro As Exception
    Public Executou As Boolean

    Public Sub New(passos As Action(Of T))
        AddHandler _timer.Tick, Sub()
                                    Dim f = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(x) x.Visible)
                                    If f Is Nothing Then Return
                                    _timer.Stop()
                                    Executou = True
                                    f.BeginInvoke(Sub()
                                                      Try
                                                          passos(f)
                                                      Catch ex As Exception
                                                          Erro = ex
                                                          f.Hide()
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

''' <summary>
''' Keeps a test from hanging: after the given time, every modal window still open (a dialog the steps did not answer) is
''' recorded in Abertas and hidden, so its ShowDialog returns and the test goes on to fail on its checks.
''' </summary>
Public NotInheritable Class Vigia
    Implements IDisposable

    Private ReadOnly _timer As New Timer With {.Interval = 500}
    Private ReadOnly _limite As Date
    Public ReadOnly Abertas As New List(Of String)

    Public Sub New(Optional segundos As Integer = 60)
        _limite = Date.Now.AddSeconds(segundos)
        AddHandler _timer.Tick, Sub()
                                    If Date.Now < _limite Then Return
                                    For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                        If f.Modal AndAlso f.Visible Then
                                            Abertas.Add(f.GetType().Name & " '" & f.Text & "'")
                                            f.Hide()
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
