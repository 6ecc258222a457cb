' Numeric keypad form that types button values into a text box belonging to another form. Each
' button click passes its Tag to TrataTeclado, which edits the field chosen by setorFormulario
' when txt is not set, and then to EventoText, which edits txt at its caret. Callers set txt or
' setorFormulario before showing the keypad. EventoText does nothing while txt is Nothing, and
' TrataTeclado does nothing when setorFormulario maps to no field.
#Region " Imports "
Imports DevExpress.XtraEditors

#End Region

Public Class frm_teclado_numerico


#Region " Variaveis "


    ''' <summary>
    ''' Picks the target field for TrataTeclado through ConverteCampoTextoFormulario; only
    ''' VNDAbreDesconto maps to a field.
    ''' </summary>
    Public setorFormulario As SetorFormularioTeclado
    ''' <summary>
    ''' When set, EventoText edits this box at its caret, and the click handler skips TrataTeclado.
    ''' </summary>
    Public Property txt() As TextEdit

#End Region

    Sub NovoFormLoad()
        Try

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    Sub TrataTeclado(ByVal valorInformado As String)

        Try

            Dim Campo As TextEdit
            Campo = ConverteCampoTextoFormulario()
            If IsNothing(Campo) Then Exit Sub

            ' NOVO clears the whole field. A comma is appended only if none is present, so "12",
            ' then ",", then "," gives "12,". Any other value is appended at the end.
            Select Case valorInformado
                Case ","
                    If Not InStr(Campo.Text, ",") > 0 Then
                        Campo.Text = Campo.Text & valorInformado
                    End If
                Case "NOVO"
                    Campo.Text = ""
                Case Else
                    Campo.Text = Campo.Text + valorInformado
            End Select

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Sub

    Sub EventoText(ByVal tecla As String)

        Try

            If IsNothing(txt) Then Exit Sub

            Dim posicaoInicial As Integer
            ' The caret index is captured before any edit, and the later steps restore the caret
            ' from this value.
            posicaoInicial = txt.SelectionStart

            'Verifica se a tecla pressionada é o Backspace
            Select Case tecla

                Case "ENTER"
                    Me.Hide()
                    ' The keypad hides first, then Enter is replayed to the box so its own key
                    ' handling runs.
                    txt.SendKey(New KeyEventArgs(Keys.Enter))

                Case "NOVO"

                    ' NOVO acts as backspace, but an active selection is deleted instead, and
                    ' selecting all of the text clears it.
                    If Not String.IsNullOrEmpty(txt.SelectedText) Then
                        If txt.Text.Length = txt.SelectionLength Then
                            txt.Text = ""
                            posicaoInicial = 0
                        Else
                            txt.Text = txt.Text.Remove(posicaoInicial, txt.SelectionLength)
                        End If
                        txt.Focus()
                        Exit Sub
                    End If

                    ' At caret 0 there is nothing to the left, so nothing changes. For example,
                    ' "125" with the caret at 3 becomes "12" with the caret at 2.
                    If posicaoInicial - 1 < 0 Then Exit Sub
                    txt.Text = txt.Text.Remove(posicaoInicial - 1, 1)
                    txt.Focus()
                    posicaoInicial = posicaoInicial - 1
                    txt.SelectionStart = posicaoInicial
                    txt.SelectionLength = 0

                Case Else

                    ' Only numeric tags, a comma or a period are inserted; any other tag just
                    ' refocuses the box.
                    If Not IsNumeric(tecla) And tecla <> "," And tecla <> "." Then
                        txt.Focus()
                        Exit Sub
                    End If
                    ' Inserts at the caret. For example, "15" with the caret at 1 and tag "2"
                    ' gives "125", and the caret moves to 2 so typing continues after the new
                    ' digit.
                    txt.Text = txt.Text.Insert(posicaoInicial, tecla)
                    posicaoInicial = posicaoInicial + 1
                    txt.Focus()
                    txt.SelectionStart = posicaoInicial
                    txt.SelectionLength = 0

            End Select

        Catch ex As Exception
            Throw
        End Try

    End Sub

    Function ConverteCampoTextoFormulario() As TextEdit

        Try
            Select Case Me.setorFormulario
                Case SetorFormularioTeclado.VNDAbreDesconto
                    Return form_desconto.txtValorDesconto
                ' Any other sector falls through, so the function returns Nothing and TrataTeclado
                ' exits.
                Case Else

            End Select
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Function

    Private Sub frm_teclado_numerico_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' NovoFormLoad runs only if the form is visible when it is shown.
        If Me.Visible Then Call NovoFormLoad()
    End Sub

    ''' <summary>
    ''' Every keypad button lands here, and its Tag is the key value: a digit, "," or "NOVO".
    ''' TrataTeclado runs first only when txt is not set, then EventoText, both with the same tag.
    ''' </summary>
    Private Sub SimpleButton10_Click(sender As Object, e As EventArgs) Handles SimpleButton10.Click, SimpleButton9.Click, SimpleButton8.Click, SimpleButton7.Click, SimpleButton6.Click, SimpleButton5.Click, SimpleButton4.Click, SimpleButton3.Click,
    SimpleButton2.Click, SimpleButton12.Click, SimpleButton11.Click, SimpleButton1.Click
        Try
            Dim but As SimpleButton = DirectCast(sender, SimpleButton)
            If IsNothing(txt) Then TrataTeclado(but.Tag)
            EventoText(but.Tag)
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

End Class
