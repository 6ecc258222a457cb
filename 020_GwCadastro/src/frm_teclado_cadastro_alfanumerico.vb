' Implements an on-screen alphanumeric keyboard whose buttons all feed one click handler, which
' passes the clicked button's Tag to a dispatcher chosen by the opening form. The keys then edit
' the criterion text box of the client search form or start its search. The formulario and
' setorFom fields must be set by the caller before any key is pressed, or the keys have no visible
' effect. Option Compare Text makes the key-name matches case-insensitive.
Option Compare Text
Imports GwEnum
Public Class frm_teclado_cadastro_alfanumerico
    Inherits DevExpress.XtraEditors.XtraForm

    Public formulario As FormularioSelecionado
    Public setorFom As SetorFormularioSelecionado

    ''' <summary>
    ''' Only the client form is handled here; any other formulario value makes a key press do
    ''' nothing.
    ''' </summary>
    Public Sub TecladoDigitado(sender As Object)
        Try
            'Checa qual é o botão que foi pressionado
            Dim btn As DevExpress.XtraEditors.SimpleButton = sender
            'Verifica em que formulário está aberto
            Select Case formulario
                Case FormularioSelecionado.fcli
                    ' The Tag is implicitly converted to String, so each button's Tag holds the
                    ' key name or the character it types.
                    TratamentoTecladoRecebimentoValor(btn.Tag)
            End Select
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    Private Sub TratamentoTecladoRecebimentoValor(valorTeclado As String)
        Try
            ' A detached TextEdit is the default, so when setorFom is not the search sector, edits
            ' land on a control that is never shown.
            Dim texto As New DevExpress.XtraEditors.TextEdit
            Dim ValorDecimal As Boolean = True
            Select Case setorFom
                Case SetorFormularioSelecionado.setorPesquisa
                    texto = mdl_formularios.form_clientes_pesquisa.txtCriterio
            End Select
            Select Case valorTeclado
                Case "SPACO"
                    texto.Text = texto.Text & " "
                Case "VOLTAR", "<<"
                    If Not texto.Text = "" Then
                        ' Removes the last character, so "abc" becomes "ab"; the empty check keeps
                        ' Mid from getting a negative length.
                        texto.Text = Mid(texto.Text, 1, Len(texto.Text) - 1)
                    End If
                Case "CONFIRMAR", "ENTER"
                    Select Case formulario
                        Case FormularioSelecionado.fcli
                            mdl_formularios.form_clientes_pesquisa.RealizaPesquisa()
                    End Select
                ' LIMPAR and NOVO behave the same: clear the text and return focus to the box.
                Case "LIMPAR"
                    texto.Text = ""
                    texto.Focus()
                Case "NOVO"
                    texto.Text = ""
                    texto.Focus()
                Case Else
                    ' Allows one comma only, so "12" plus "," gives "12," but "12,5" plus ","
                    ' stays "12,5".
                    If valorTeclado = "," And (ValorDecimal = True) Then
                        If InStr(texto.Text, ",") > 0 Then
                            valorTeclado = ""
                        End If
                    End If
                    If valorTeclado = "," And ValorDecimal = False Then
                        valorTeclado = ""
                    End If
                    texto.Text = texto.Text & valorTeclado
            End Select
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' All keyboard buttons share this handler, and any error is shown in a message box instead of
    ''' leaving the click event.
    ''' </summary>
    Private Sub SimpleButton45_Click(sender As Object, e As EventArgs) Handles SimpleButton9.Click, SimpleButton8.Click, SimpleButton7.Click, SimpleButton6.Click, SimpleButton5.Click, SimpleButton45.Click, SimpleButton44.Click, SimpleButton43.Click, SimpleButton42.Click, SimpleButton41.Click, SimpleButton40.Click, SimpleButton4.Click, SimpleButton39.Click, SimpleButton38.Click, SimpleButton37.Click, SimpleButton36.Click, SimpleButton35.Click, SimpleButton34.Click, SimpleButton33.Click, SimpleButton32.Click, SimpleButton31.Click, SimpleButton30.Click, SimpleButton3.Click, SimpleButton29.Click, SimpleButton28.Click, SimpleButton27.Click, SimpleButton26.Click, SimpleButton25.Click, SimpleButton24.Click, SimpleButton23.Click, SimpleButton22.Click, SimpleButton21.Click, SimpleButton20.Click, SimpleButton2.Click, SimpleButton19.Click, SimpleButton18.Click, SimpleButton17.Click, SimpleButton16.Click, SimpleButton15.Click, SimpleButton14.Click, SimpleButton13.Click, SimpleButton12.Click, SimpleButton11.Click, SimpleButton10.Click, SimpleButton1.Click
        Try
            TecladoDigitado(sender)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Cydarel")
        End Try
    End Sub
End Class
