''' <summary>
''' Answers the message boxes that the code under test opens (the given button, or the first), as the operator would, and
''' keeps their texts; a WinForms timer, so it runs inside the box's own modal loop.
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

Public Module Janela
    ''' <summary>A control of the form by its designer field name (a WithEvents field is a property over a hidden field).</summary>
    Public Function Controle(Of C)(formulario As Form, nome As String) As C
        Const busca = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.IgnoreCase
        Dim propriedade = formulario.GetType().GetProperty(nome, busca)
        If propriedade IsNot Nothing Then Return CType(propriedade.GetValue(formulario), C)
        Return CType(formulario.GetType().GetField(nome, busca).GetValue(formulario), C)
    End Function
End Module
