Imports System.Text

''' <summary>
''' An error met while an order was converted: the message, where it happened and the order's JSON, told in one text
''' by ToString (the text that cls_funcoes_gerais raises once the other orders are written).
''' </summary>
Public Class GwOcorrencia
    Public ReadOnly Property Mensagem As String
    Public ReadOnly Property Modulo As String
    Public ReadOnly Property Classe As String
    Public ReadOnly Property Metodo As String
    Public ReadOnly Property Pilha As String
    Public ReadOnly Property Conteudo As String

    Public Sub New(mensagem As String, modulo As String, classe As String, metodo As String, pilha As String, conteudo As String)
        Me.Mensagem = mensagem
        Me.Modulo = modulo
        Me.Classe = classe
        Me.Metodo = metodo
        Me.Pilha = pilha
        Me.Conteudo = conteudo
    End Sub

    Public Overrides Function ToString() As String
        Dim texto As New StringBuilder
        texto.AppendLine(Mensagem)
        texto.AppendLine("Origem: " & Modulo & "." & Classe & "." & Metodo)
        If Not String.IsNullOrEmpty(Conteudo) Then texto.AppendLine("Pedido: " & Conteudo)
        Return texto.ToString
    End Function
End Class
