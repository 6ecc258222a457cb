' A modal dialog collects a zone's description and fee and hands them back to the caller as a
' ConfigMapaModel. Exibir stores any incoming model in Retorno, blocks on ShowDialog, then returns
' whatever Retorno holds. Every exit goes through Fechar, which either builds a new model from
' validated input or sets Retorno to Nothing on cancel, then hides the form. Window closing is
' cancelled, so the dialog ends by being hidden.
Imports DevExpress.XtraBars
Imports CytaRio
Imports GwConfiguracoes.mdl_formulario
Public Class frm_delivery_mapa_infos_zoneamento

    ''' <summary>
    ''' Shared state: on entry it seeds the fields, and on exit Nothing means the user cancelled.
    ''' </summary>
    Dim Retorno As ConfigMapaModel

    Private Sub NovoForm()

        Try

            txtDescricaoZona.Text = ""
            txtValorZona.Text = ""
            If Not IsNothing(Retorno) Then
                txtDescricaoZona.Text = Retorno.DescricaoZona
                txtValorZona.Text = UtilitariosDll.FormataMoedaBrasil(Retorno.ValorTaxa, True, 2)
            End If

            ' Shows the characters left out of 100, e.g. a 30-character description gives 70.
            lciTxtZona.Text = String.Format("Nome / Descrição da Zona (max. 100 / {0})", 100 - txtDescricaoZona.Text.Length)

            txtDescricaoZona.Focus()

        Catch ex As Exception

            UtilitariosDll.GravaErroGeral(ex, ModuloSistema.Delivery, True)

        End Try

    End Sub

    Public Function Exibir(owner As System.Windows.Forms.IWin32Window, Optional config As ConfigMapaModel = Nothing) As ConfigMapaModel

        Try

            If Not IsNothing(config) Then

                ' NovoForm reads this model to fill the fields when the Shown event fires.
                Retorno = config

            End If

            MyBase.ShowDialog(owner)

            ' Reached once Fechar hides the form; holds the new model on confirm or Nothing on
            ' cancel.
            Return Retorno

        Catch ex As Exception

            UtilitariosDll.GravaErroGeral(ex, ModuloSistema.Delivery, True)

        End Try

        ' Only reached after an exception has been logged.
        Return Nothing

    End Function

    Private Sub Fechar(confirma As Boolean)

        Try

            If confirma = True Then

                ' Empty text is rejected first, then non-numeric text; either failure keeps the
                ' dialog open with focus on the value field.
                If String.IsNullOrEmpty(txtValorZona.Text) Then

                    MessageBox.Show(Me, "Informe um valor válido para a zona!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    txtValorZona.Focus()

                    Exit Sub

                End If

                If Not IsNumeric(txtValorZona.Text) Then

                    MessageBox.Show(Me, "Informe um valor válido para a zona!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    txtValorZona.Focus()

                    Exit Sub

                End If

                Retorno = New ConfigMapaModel
                ' Accents are stripped and colons removed from the description before it is
                ' stored.
                Retorno.DescricaoZona = UtilitariosDll.RemoveAcentuacao(txtDescricaoZona.Text, False, True, 0L, False, False, False, False, False).Replace(":", "")
                ' The fee goes through the Brazilian currency format with 2 decimals and is
                ' converted back to Decimal.
                Retorno.ValorTaxa = CDec(UtilitariosDll.FormataMoedaBrasil(CDec(txtValorZona.Text), True, 2))

            Else

                Retorno = Nothing

            End If

            ' Hiding is what ends the ShowDialog call in Exibir.
            If Me.Visible = True Then

                Me.Hide()

            End If

        Catch ex As Exception

            UtilitariosDll.GravaErroGeral(ex, ModuloSistema.Delivery, True)

        End Try

    End Sub

    Private Sub frm_delivery_mapa_infos_zoneamento_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        NovoForm()

    End Sub

    Private Sub frm_delivery_mapa_infos_zoneamento_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        ' Cancelling keeps the instance alive, so only Fechar's Hide returns control to the
        ' caller.
        e.Cancel = True

    End Sub

    Private Sub frm_delivery_mapa_infos_zoneamento_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        ' Escape cancels like btnVoltar, and F5 confirms like btnGravar.
        If e.KeyCode = Keys.Escape Then
            Fechar(False)
        End If

        If e.KeyCode = Keys.F5 Then
            Fechar(True)
        End If

    End Sub

    Private Sub btnVoltar_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnVoltar.ItemClick
        Fechar(False)
    End Sub

    Private Sub btnGravar_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnGravar.ItemClick
        Fechar(True)
    End Sub

    Private Sub txtValorZona_KeyDown(sender As Object, e As KeyEventArgs) Handles txtValorZona.KeyDown

        ' Enter in the value field confirms directly.
        If e.KeyCode = Keys.Enter Then
            Fechar(True)
        End If

    End Sub

    Private Sub txtValorZona_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtValorZona.KeyPress

        UtilitariosDll.PermiteApenasNumerosEBackSpace(e, True, False)

    End Sub

    Private Sub txtDescricaoZona_EditValueChanged(sender As Object, e As EventArgs) Handles txtDescricaoZona.EditValueChanged

        lciTxtZona.Text = String.Format("Nome / Descrição da Zona (max. 100 / {0})", 100 - txtDescricaoZona.Text.Length)

    End Sub

End Class
