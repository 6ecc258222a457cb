''' <summary>
''' Adapts a WinForms TextBox to the on-screen keyboard by rewriting its Text around the caret, with
''' no numeric filtering. Escrever and Espacar insert the key or a space only when the caret is
''' strictly inside the text and append it otherwise, so a caret at position 0 still appends at the
''' end. Apagar removes the character before the caret, or the first one when the caret is at 0. It
''' clears everything when the selection spans the whole text, and removes the last character when a
''' selection starts there. After each change the control is refocused and the caret is set again.
''' </summary>
Public Class cls_textBox
    Inherits cls_controle
    Private _controle As System.Windows.Forms.TextBox


    Public Property Controle As System.Windows.Forms.TextBox
        Get
            Return _controle
        End Get
        Private Set(value As System.Windows.Forms.TextBox)
            _controle = value
        End Set
    End Property

    Public Sub New(ByVal Controle As System.Windows.Forms.Control)
        _controle = Controle
    End Sub

    Public Overrides Sub Escrever()

        Try
            Dim comprimento As Integer = 0
            Dim posicao As Integer = 0

            comprimento = Len(_controle.Text)
            posicao = _controle.SelectionStart
            If comprimento = -1 Then comprimento = 0

            If posicao > 0 And posicao < comprimento Then
                _controle.Text = _controle.Text.Insert(posicao, Texto)
                _controle.Focus()
                ' Setting Text resets the selection, so the caret is placed again after the
                ' inserted text.
                _controle.Select(posicao + Len(Texto), 0)
            Else
                _controle.Text = _controle.Text + Texto
                _controle.Focus()
                _controle.Select(posicao + 1, 1)
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    Public Overrides Sub Apagar()
        Dim Start As Integer = 0
        If Len(_controle.Text) > 0 Then
            Dim comp As Integer = Len(_controle.Text) - 1
            Dim Selecionado As Integer = _controle.SelectionStart 'ultima posicao do texto

            If comp >= 0 Then

                Start = Selecionado - 1
                If Start = -1 Then
                    Start = 0
                End If

                If (_controle.SelectionLength > comp) Then ' Se o tamanho do texto for maior ou igual
                    _controle.Text = ""
                    _controle.Focus()
                    Exit Sub
                End If


                If _controle.SelectionLength <= 0 Then ' se não há texto selecionado 
                    _controle.Text = _controle.Text.Remove(Start, 1)
                Else
                    If Selecionado = comp Then ' se selecionado foi diferente
                        _controle.Text = _controle.Text.Remove(Selecionado, 1)
                    Else
                        _controle.Text = _controle.Text.Remove(Start, 1)
                    End If
                End If
                If Len(_controle.Text) > 0 Then
                    _controle.Select(Start, 1)
                End If
            End If
        End If
        _controle.Focus()
    End Sub
    Public Overrides Sub Espacar()
        Try
            Dim comprimento As Integer = 0
            Dim posicao As Integer = 0


            posicao = _controle.SelectionStart
            comprimento = Len(_controle.Text)
            If posicao > 0 And posicao < comprimento Then
                _controle.Text = _controle.Text.Insert(posicao, " ")
                _controle.Focus()
                _controle.Select(posicao + 1, 0)
            Else
                _controle.Text = _controle.Text + " "
                _controle.Focus()
                _controle.Select(posicao + 1, 1)
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub
End Class
