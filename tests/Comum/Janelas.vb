''' <summary>
''' Answers the message boxes that the code under test opens, as the operator would, and keeps their texts; a WinForms timer,
''' so it runs inside the box's own modal loop. It presses the button of the given answer (found by its DialogResult, or
''' under Mono, whose box buttons carry none, by its text), else the first button: pressing it is what closes the box
''' under Mono (setting the box's DialogResult from a button's leaves it open).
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
                                            If b Is Nothing Then b = botoes.FirstOrDefault(Function(x) NomesDe(resposta).Contains(x.Text.Replace("&", "").ToUpperInvariant()))
                                            If b Is Nothing Then b = botoes.FirstOrDefault()
                                            If b Is Nothing Then f.DialogResult = DialogResult.OK Else b.PerformClick()
                                        End If
                                    Next
                                End Sub
        _timer.Start()
    End Sub

    ''' <summary>The texts a box's button of that answer carries (English, and the pt-BR ones).</summary>
    Private Shared Function NomesDe(resposta As DialogResult) As String()
        Select Case resposta
            Case DialogResult.Yes : Return {"YES", "SIM"}
            Case DialogResult.No : Return {"NO", "NÃO", "NAO"}
            Case DialogResult.Cancel : Return {"CANCEL", "CANCELAR"}
            Case DialogResult.Abort : Return {"ABORT", "ANULAR"}
            Case DialogResult.Retry : Return {"RETRY", "REPETIR"}
            Case DialogResult.Ignore : Return {"IGNORE", "IGNORAR"}
            Case Else : Return {"OK"}
        End Select
    End Function

    ''' <summary>Whether a box said texto.</summary>
    Public Function Disse(texto As String) As Boolean
        Return Textos.Any(Function(t) t.Contains(texto))
    End Function

    Public Overrides Function ToString() As String
        Return String.Join(" // ", Textos)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        _timer.Stop()
        _timer.Dispose()
    End Sub
End Class

''' <summary>
''' Waits (on a WinForms timer, inside the dialog's modal loop) for a shown form of type T and runs the operator's steps on
''' it once, when seen on two ticks (its Shown handlers, which may reset the fields, have run). A step that fails keeps its
''' error in Erro; a form the steps leave open is hidden, so that its ShowDialog returns.
''' </summary>
Public NotInheritable Class OperaJanela(Of T As Form)
    Implements IDisposable

    Private ReadOnly _timer As New Timer With {.Interval = 150}
    Public Erro As Exception
    Public Executou As Boolean
    Private _vista As T

    Public Sub New(passos As Action(Of T))
        AddHandler _timer.Tick, Sub()
                                    Dim f = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(x) x.Visible)
                                    If f Is Nothing OrElse f IsNot _vista Then
                                        _vista = f
                                        Return
                                    End If
                                    _timer.Stop()
                                    Executou = True
                                    ' After this tick returns, so that the message boxes the steps open get answered.
                                    f.BeginInvoke(Sub()
                                                      Try
                                                          passos(f)
                                                      Catch ex As Exception
                                                          Erro = ex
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

''' <summary>A form's controls, found and pressed as the operator would (a class, so its names are always qualified).</summary>
Public NotInheritable Class Teclas
    Private Sub New()
    End Sub

    ''' <summary>Presses, on the form's own keypad, the button whose Tag is each character (and ENTER / BACKSPACE).</summary>
    Public Shared Sub Pressiona(formulario As Form, ParamArray teclas As String())
        For Each tecla In teclas
            Dim botao = Controles(formulario).OfType(Of Button)().First(Function(b) CStr(b.Tag) = tecla)
            botao.PerformClick()
            Application.DoEvents()
        Next
    End Sub

    ''' <summary>Every control of the form, at any depth.</summary>
    Public Shared Function Controles(pai As Control) As IEnumerable(Of Control)
        Dim lista As New List(Of Control)
        For Each c As Control In pai.Controls
            lista.Add(c)
            lista.AddRange(Controles(c))
        Next
        Return lista
    End Function

    ''' <summary>A control of the form by its designer field name (a WithEvents field is a property over a hidden field).</summary>
    Public Shared Function Campo(Of C)(formulario As Form, nome As String) As C
        Const busca = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.IgnoreCase
        Dim propriedade = formulario.GetType().GetProperty(nome, busca)
        If propriedade IsNot Nothing Then Return CType(propriedade.GetValue(formulario), C)
        Return CType(formulario.GetType().GetField(nome, busca).GetValue(formulario), C)
    End Function
End Class
