' On-screen keyboard form that types into a bound DevExpress TextEdit. Every key button shares one
' click handler, which reads the button's Tag: "ENTER" hides the form and sends Return to the
' field, "<<" deletes, and any other tag is inserted at the caret index the form tracks itself in
' posicao. When no field is bound, clicks go to funcoesLocais.Teclado.TecladoDigitado instead.
' Closing is cancelled and routed to Fechar, so the same instance is hidden and reused.
Imports DevExpress.XtraEditors
Imports System.ComponentModel

''' <summary>
''' Teclado Alfanumérico do sistema
''' </summary>
Public Class frm_teclado_alfanumerico
    Public desabilitarTexto As Boolean = False
    Public focarCampo As Boolean = True
    Public txt As TextEdit

    Sub New()
        ' Esta chamada é requerida pelo Windows Form Designer.
        InitializeComponent()

        ' Adicione qualquer inicialização após a chamada InitializeComponent().
        If IsNothing(configuracao) Then
            ' The shared configuration object is created only when it is still unset, so later
            ' instances reuse the existing one.
            configuracao = New MireVel.Configuracao.Funcoes
        End If
        configuracao.MelhoraPerfomance(Me)
    End Sub


    ''' <summary>
    ''' The handler updates this caret index and applies it to the field after each edit. It must
    ''' stay between 0 and txt.Text.Length, or Insert/Remove throws and the error is shown in a
    ''' message box.
    ''' </summary>
    Public posicao As Integer = 0

    Public Sub Fechar()
        ' Resets the flag that is passed to TecladoDigitado whenever the keyboard is dismissed.
        focarCampo = True
        Select Case funcoesLocais.Teclado.SetorTeclado
            Case SetorTecladoDigitado.RECEBIMENTO_NOME
            Case Else
                ' nada a fazer.
        End Select

        Hide()
    End Sub

    Public campoNumerico As Boolean

    Private Sub SimpleButton45_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                Handles SimpleButton1.Click, SimpleButton10.Click, SimpleButton11.Click, SimpleButton12.Click, SimpleButton13.Click, SimpleButton14.Click,
                        SimpleButton15.Click, SimpleButton16.Click, SimpleButton17.Click, SimpleButton18.Click, SimpleButton19.Click, SimpleButton2.Click,
                        SimpleButton20.Click, SimpleButton21.Click, SimpleButton22.Click, SimpleButton23.Click, SimpleButton24.Click, SimpleButton25.Click,
                        SimpleButton26.Click, SimpleButton27.Click, SimpleButton28.Click, SimpleButton29.Click, SimpleButton3.Click, SimpleButton30.Click,
                        SimpleButton31.Click, SimpleButton32.Click, SimpleButton33.Click, SimpleButton34.Click, SimpleButton35.Click, SimpleButton36.Click,
                        SimpleButton37.Click, SimpleButton38.Click, SimpleButton39.Click, SimpleButton4.Click, SimpleButton40.Click, SimpleButton41.Click,
                        SimpleButton42.Click, SimpleButton43.Click, SimpleButton44.Click, SimpleButton45.Click, SimpleButton5.Click, SimpleButton6.Click,
                        SimpleButton7.Click, SimpleButton8.Click, SimpleButton9.Click
        Try
            Dim _sender As SimpleButton = sender
            If Not IsNothing(txt) Then
                Select Case _sender.Tag
                    Case "ENTER"
                        Hide()
                        txt.SendKey(New KeyEventArgs(Keys.Return))
                    Case "<<"
                        If Not String.IsNullOrEmpty(txt.SelectedText) Then
                            ' A whole-text selection clears the field and resets the caret to 0. A
                            ' partial selection removes only the selected range: "abcdef" with
                            ' start 2 and length 3 becomes "abf", with posicao 2.
                            If txt.SelectionLength = txt.Text.Length Then
                                txt.Text = ""
                                posicao = 0
                            Else
                                posicao = txt.SelectionStart
                                txt.Text = txt.Text.Remove(posicao, txt.SelectionLength)
                            End If
                            txt.Focus()
                        Else
                            ' At the start of the text there is nothing to delete.
                            If posicao - 1 < 0 Then
                                Exit Sub
                            End If

                            ' For "abc" with posicao 3, this gives "ab" and posicao 2.
                            txt.Text = txt.Text.Remove(posicao - 1, 1)
                            txt.Focus()
                            posicao -= 1
                            txt.SelectionStart = posicao
                            txt.SelectionLength = 0
                        End If
                    Case Else
                        If campoNumerico Then
                            ' Numeric fields accept only digits, comma and point. Other keys just
                            ' return focus to the field.
                            If Not IsNumeric(_sender.Tag) And _sender.Tag <> "," And _sender.Tag <> "." Then
                                txt.Focus()
                                Exit Sub
                            End If
                        End If
                        txt.Text = txt.Text.Insert(posicao, _sender.Tag)
                        ' The caret advances by the tag's full length, so multi-character keys
                        ' work: inserting "ab" at position 1 of "xy" gives "xaby" and posicao 3.
                        posicao += CStr(_sender.Tag).Length
                        txt.Focus()
                        txt.SelectionStart = posicao
                        txt.SelectionLength = 0
                End Select
            Else
                funcoesLocais.Teclado.TecladoDigitado(sender, focarCampo)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Cydarel")
        End Try
    End Sub

    Private Sub frm_teclado_alfanumerico_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        ' Cancelling the close keeps the form alive, so it is only hidden.
        e.Cancel = True
        Fechar()
    End Sub
End Class
