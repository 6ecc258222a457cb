' On-screen numeric keypad that edits the attached TextEdit, with every button routed through one
' click handler chosen by the button's Tag. The field posicao holds the insertion index into the
' text and is advanced or moved back by each edit. Confirm hides the form and forwards Enter to
' the field. When no field is attached, clicks go to the shared keyboard routine instead.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraLayout
Public Class frm_teclado_numerico
    Public txt As TextEdit
    ''' <summary>
    ''' Must stay between 0 and the length of txt.Text, since String.Insert and Remove throw outside
    ''' that range.
    ''' </summary>
    Public posicao As Integer = 0

    Public Sub New()
        InitializeComponent()

        configuracao.MelhoraPerfomance(Me)
    End Sub

    Private Sub btn1_Click(sender As Object, e As EventArgs) Handles btn9.Click, btn8.Click, btn7.Click, btn6.Click, btn5.Click, btn4.Click, btn3.Click, btn2.Click, btn1.Click, btn0.Click, btnVolta.Click, btnVirgula.Click, btnConfirma.Click
        Dim btn As SimpleButton = CType(sender, SimpleButton)
        If Not IsNothing(txt) Then
            Select Case btn.Tag
                Case "CONFIRMAR"
                    Me.Hide()
                    ' The form is hidden first, then Enter is forwarded to txt as if typed.
                    txt.SendKey(New KeyEventArgs(Keys.Enter))
                Case "VOLTAR"
                    If Not String.IsNullOrEmpty(txt.SelectedText) Then
                        ' A selection covering the whole text clears it. Otherwise only the
                        ' selected range is removed, and posicao moves to its start.
                        If txt.SelectedText.Length = txt.Text.Length Then
                            txt.Text = ""
                            posicao = 0
                        Else
                            Dim inicio As Integer = txt.SelectionStart
                            txt.Text = txt.Text.Remove(inicio, txt.SelectionLength)
                            posicao = inicio
                        End If
                        txt.Focus()
                    Else
                        ' With no selection, this deletes the character before posicao. For
                        ' example, "123" with posicao 2 becomes "13" with posicao 1. At 0 nothing
                        ' happens.
                        If posicao - 1 >= 0 Then
                            txt.Text = txt.Text.Remove(posicao - 1, 1)
                            txt.Focus()
                            posicao -= 1
                            txt.SelectionStart = posicao
                            txt.SelectionLength = 0
                        End If
                    End If
                Case Else
                    ' For example, "15" with posicao 1 and tag "0" becomes "105", and the caret
                    ' moves to 2.
                    txt.Text = txt.Text.Insert(posicao, btn.Tag)
                    posicao += 1
                    txt.Focus()
                    txt.SelectionStart = posicao
                    txt.SelectionLength = 0
            End Select
        Else
            funcoesLocais.Teclado.TecladoDigitado(sender, True)
        End If

    End Sub
End Class
