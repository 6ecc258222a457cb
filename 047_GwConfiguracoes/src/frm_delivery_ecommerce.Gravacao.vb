' Validates, saves and sends the weekly delivery e-commerce opening hours entered on this form.
' Each of the seven days has a checkbox, an opening and a closing time editor, and an optional
' interval with its own checkbox and pair of time editors. ValidarCampos parses the times of
' checked days and rejects any pair whose end is not after its start. Gravar runs that check
' before copying the checkboxes and times into a new cls_configuracao and calling
' DeliveryEcommerce.Gravar. GravarProvedor saves silently through Gravar(False) and calls
' configuracaoDll.DeliveryGravaConfiguracoes only if that succeeds, while HabilitarCampos keeps
' the editors' enabled state in step with the checkboxes.
Imports MireVel
Imports DevExpress.XtraEditors

Partial Public Class frm_delivery_ecommerce
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True only when every checked day, and every checked interval within a checked day,
    ''' has a closing time strictly later than its opening time. Days are checked in order from
    ''' Sunday to Saturday, and the first failing pair shows a warning, focuses the offending
    ''' closing editor and returns False, so later days are not examined.
    ''' </summary>
    Private Function ValidarCampos() As Boolean
        Try

            ' Editors of an unchecked day are never parsed, so leftover or unparseable text in
            ' them cannot make validation fail.
            If chkDomingo.Checked Then

                ' The editor text is parsed as a TimeSpan, so "08:30" becomes 8 hours 30 minutes.
                ' Text that does not parse throws, which skips to the Catch below instead of
                ' showing a warning.
                Dim inicio As TimeSpan = TimeSpan.Parse(tmDomAbertura.Text)
                Dim fim As TimeSpan = TimeSpan.Parse(tmDomFechamento.Text)

                ' The comparison is on time of day only, with no notion of crossing midnight.
                ' Opening 18:00 and closing 02:00 is rejected because 02:00 <= 18:00, and equal
                ' times such as 08:00 and 08:00 are rejected as well.
                If fim <= inicio Then
                    MessageBox.Show("Horario de Fechamento do Domingo não pode ser menor ou igual ao horário de Abertura do Domingo", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    ' Focus goes to the closing editor because the closing time is the value this
                    ' rule treats as wrong.
                    tmDomFechamento.Focus()
                    Return False
                End If

                ' The interval is checked only inside a checked day and only against its own start
                ' and end. The same inicio and fim variables are reused for it.
                If chkDomIntervalo.Checked Then
                    inicio = TimeSpan.Parse(tmDomIntervaloAbertura.Text)
                    fim = TimeSpan.Parse(tmDomIntervaloFechamento.Text)

                    If fim <= inicio Then
                        MessageBox.Show("Horario de Fechamento do Intervalo de Domingo não pode ser menor ou igual ao horário de Abertura do Intervalo de Domingo", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        tmDomIntervaloFechamento.Focus()
                        Return False
                    End If

                End If

            End If

            ' Monday through Saturday repeat the Sunday pattern exactly, each with its own
            ' checkbox, editors and message.
            If chkSegunda.Checked Then

                Dim inicio As TimeSpan = TimeSpan.Parse(tmSegAbertura.Text)
                Dim fim As TimeSpan = TimeSpan.Parse(tmSegFechamento.Text)

                If fim <= inicio Then
                    MessageBox.Show("Horario de Fechamento da Segunda não pode ser menor ou igual ao horário de Abertura da Segunda", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    tmSegFechamento.Focus()
                    Return False
                End If

                If chkSegIntervalo.Checked Then
                    inicio = TimeSpan.Parse(tmSegIntervaloAbertura.Text)
                    fim = TimeSpan.Parse(tmSegIntervaloFechamento.Text)

                    If fim <= inicio Then
                        MessageBox.Show("Horario de Fechamento do Intervalo de Segunda não pode ser menor ou igual ao horário de Abertura do Intervalo de Segunda", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        tmSegIntervaloFechamento.Focus()
                        Return False
                    End If

                End If

            End If

            If chkTerca.Checked Then

                Dim inicio As TimeSpan = TimeSpan.Parse(tmTerAbertura.Text)
                Dim fim As TimeSpan = TimeSpan.Parse(tmTerFechamento.Text)

                If fim <= inicio Then
                    MessageBox.Show("Horario de Fechamento da Terça não pode ser menor ou igual ao horário de Abertura da Terça", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    tmTerFechamento.Focus()
                    Return False
                End If

                If chkTerIntervalo.Checked Then
                    inicio = TimeSpan.Parse(tmTerIntervaloAbertura.Text)
                    fim = TimeSpan.Parse(tmTerIntervaloFechamento.Text)

                    If fim <= inicio Then
                        MessageBox.Show("Horario de Fechamento do Intervalo de Terça não pode ser menor ou igual ao horário de Abertura do Intervalo de Terça", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        tmTerIntervaloFechamento.Focus()
                        Return False
                    End If

                End If

            End If

            If chkQuarta.Checked Then

                Dim inicio As TimeSpan = TimeSpan.Parse(tmQuaAbertura.Text)
                Dim fim As TimeSpan = TimeSpan.Parse(tmQuaFechamento.Text)

                If fim <= inicio Then
                    MessageBox.Show("Horario de Fechamento da Quarta não pode ser menor ou igual ao horário de Abertura da Quarta", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    tmQuaFechamento.Focus()
                    Return False
                End If

                If chkQuaIntervalo.Checked Then
                    inicio = TimeSpan.Parse(tmQuaIntervaloAbertura.Text)
                    fim = TimeSpan.Parse(tmQuaIntervaloFechamento.Text)

                    If fim <= inicio Then
                        MessageBox.Show("Horario de Fechamento do Intervalo de Quarta não pode ser menor ou igual ao horário de Abertura do Intervalo de Quarta", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        tmQuaIntervaloFechamento.Focus()
                        Return False
                    End If

                End If

            End If

            If chkQuinta.Checked Then

                Dim inicio As TimeSpan = TimeSpan.Parse(tmQuiAbertura.Text)
                Dim fim As TimeSpan = TimeSpan.Parse(tmQuiFechamento.Text)

                If fim <= inicio Then
                    MessageBox.Show("Horario de Fechamento da Quinta não pode ser menor ou igual ao horário de Abertura da Quinta", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    tmQuiFechamento.Focus()
                    Return False
                End If

                If chkQuiIntervalo.Checked Then
                    inicio = TimeSpan.Parse(tmQuiIntervaloAbertura.Text)
                    fim = TimeSpan.Parse(tmQuiIntervaloFechamento.Text)

                    If fim <= inicio Then
                        MessageBox.Show("Horario de Fechamento do Intervalo de Quinta não pode ser menor ou igual ao horário de Abertura do Intervalo de Quinta", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        tmQuiIntervaloFechamento.Focus()
                        Return False
                    End If

                End If

            End If

            If chkSexta.Checked Then

                Dim inicio As TimeSpan = TimeSpan.Parse(tmSexAbertura.Text)
                Dim fim As TimeSpan = TimeSpan.Parse(tmSexFechamento.Text)

                If fim <= inicio Then
                    MessageBox.Show("Horario de Fechamento da Sexta não pode ser menor ou igual ao horário de Abertura da Sexta", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    tmSexFechamento.Focus()
                    Return False
                End If

                If chkSexIntervalo.Checked Then
                    inicio = TimeSpan.Parse(tmSexIntervaloAbertura.Text)
                    fim = TimeSpan.Parse(tmSexIntervaloFechamento.Text)

                    If fim <= inicio Then
                        MessageBox.Show("Horario de Fechamento do Intervalo de Sexta não pode ser menor ou igual ao horário de Abertura do Intervalo de Sexta", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        tmSexIntervaloFechamento.Focus()
                        Return False
                    End If

                End If

            End If

            If chkSabado.Checked Then

                Dim inicio As TimeSpan = TimeSpan.Parse(tmSabAbertura.Text)
                Dim fim As TimeSpan = TimeSpan.Parse(tmSabFechamento.Text)

                If fim <= inicio Then
                    MessageBox.Show("Horario de Fechamento do Sábado não pode ser menor ou igual ao horário de Abertura do Sábado", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    tmSabFechamento.Focus()
                    Return False
                End If

                If chkSabIntervalo.Checked Then
                    inicio = TimeSpan.Parse(tmSabIntervaloAbertura.Text)
                    fim = TimeSpan.Parse(tmSabIntervaloFechamento.Text)

                    If fim <= inicio Then
                        MessageBox.Show("Horario de Fechamento do Intervalo de Sábado não pode ser menor ou igual ao horário de Abertura do Intervalo de Sábado", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        tmSabIntervaloFechamento.Focus()
                        Return False
                    End If

                End If

            End If

        Catch ex As Exception
            ' Parse errors from any checked editor end up here, and the exception text is shown
            ' instead of a field-specific warning. No editor receives focus in this case.
            MessageBox.Show(ex.Message, "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
        ' Reached only when no checked pair failed, including the case where no day is checked at
        ' all.
        Return True
    End Function

    ''' <summary>
    ''' exibirMsg controls only the confirmation prompt and the success message. Validation warnings
    ''' and error messages from ValidarCampos and from the Catch appear either way. The return value
    ''' tells callers whether DeliveryEcommerce.Gravar actually ran without throwing.
    ''' </summary>
    Private Function Gravar(Optional exibirMsg As Boolean = True) As Boolean
        Try
            Dim config As New cls_configuracao
            If exibirMsg Then
                ' Button2 is the default, so pressing Enter answers No and nothing is saved.
                If MessageBox.Show("Deseja alterar as configurações?", "Cydarel", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then
                    Return False
                End If
            End If


            ' Validation runs only after the user confirms, so a declined prompt never shows
            ' validation warnings.
            If ValidarCampos() Then

                ' The seven day flags are copied for every day, checked or not, so a cleared
                ' checkbox is saved as False.
                config.DeliveryEcommerce.Domingo = chkDomingo.Checked
                config.DeliveryEcommerce.Segunda = chkSegunda.Checked
                config.DeliveryEcommerce.Terca = chkTerca.Checked
                config.DeliveryEcommerce.Quarta = chkQuarta.Checked
                config.DeliveryEcommerce.Quinta = chkQuinta.Checked
                config.DeliveryEcommerce.Sexta = chkSexta.Checked
                config.DeliveryEcommerce.Sabado = chkSabado.Checked

                ' Interval flags are also copied unconditionally, independent of whether their day
                ' is checked.
                config.DeliveryEcommerce.DomIntervalo = chkDomIntervalo.Checked
                config.DeliveryEcommerce.DomIntervalo = chkDomIntervalo.Checked
                config.DeliveryEcommerce.SegIntervalo = chkSegIntervalo.Checked
                config.DeliveryEcommerce.TerIntervalo = chkTerIntervalo.Checked
                config.DeliveryEcommerce.QuaIntervalo = chkQuaIntervalo.Checked
                config.DeliveryEcommerce.QuiIntervalo = chkQuiIntervalo.Checked
                config.DeliveryEcommerce.SexIntervalo = chkSexIntervalo.Checked
                config.DeliveryEcommerce.SabIntervalo = chkSabIntervalo.Checked

                ' Times are copied only for checked days. The same text has just been parsed
                ' successfully in ValidarCampos, so these Parse calls see values already known to
                ' be ordered correctly.
                If chkDomingo.Checked Then
                    config.DeliveryEcommerce.DomAbertura = TimeSpan.Parse(tmDomAbertura.Text)
                    config.DeliveryEcommerce.DomFechamento = TimeSpan.Parse(tmDomFechamento.Text)
                End If

                ' Interval times need both the day and its interval checked, which matches the
                ' conditions ValidarCampos used before checking them.
                If chkDomingo.Checked AndAlso chkDomIntervalo.Checked Then
                    config.DeliveryEcommerce.DomIntervaloAbertura = TimeSpan.Parse(tmDomIntervaloAbertura.Text)
                    config.DeliveryEcommerce.DomIntervaloFechamento = TimeSpan.Parse(tmDomIntervaloFechamento.Text)
                End If

                If chkSegunda.Checked Then
                    config.DeliveryEcommerce.SegAbertura = TimeSpan.Parse(tmSegAbertura.Text)
                    config.DeliveryEcommerce.SegFechamento = TimeSpan.Parse(tmSegFechamento.Text)
                End If

                If chkSegunda.Checked AndAlso chkSegIntervalo.Checked Then
                    config.DeliveryEcommerce.SegIntervaloAbertura = TimeSpan.Parse(tmSegIntervaloAbertura.Text)
                    config.DeliveryEcommerce.SegIntervaloFechamento = TimeSpan.Parse(tmSegIntervaloFechamento.Text)
                End If

                If chkTerca.Checked Then
                    config.DeliveryEcommerce.TerAbertura = TimeSpan.Parse(tmTerAbertura.Text)
                    config.DeliveryEcommerce.TerFechamento = TimeSpan.Parse(tmTerFechamento.Text)
                End If

                If chkTerca.Checked AndAlso chkTerIntervalo.Checked Then
                    config.DeliveryEcommerce.TerIntervaloAbertura = TimeSpan.Parse(tmTerIntervaloAbertura.Text)
                    config.DeliveryEcommerce.TerIntervaloFechamento = TimeSpan.Parse(tmTerIntervaloFechamento.Text)
                End If

                If chkQuarta.Checked Then
                    config.DeliveryEcommerce.QuaAbertura = TimeSpan.Parse(tmQuaAbertura.Text)
                    config.DeliveryEcommerce.QuaFechamento = TimeSpan.Parse(tmQuaFechamento.Text)
                End If

                If chkQuarta.Checked AndAlso chkQuaIntervalo.Checked Then
                    config.DeliveryEcommerce.QuaIntervaloAbertura = TimeSpan.Parse(tmQuaIntervaloAbertura.Text)
                    config.DeliveryEcommerce.QuaIntervaloFechamento = TimeSpan.Parse(tmQuaIntervaloFechamento.Text)
                End If

                If chkQuinta.Checked Then
                    config.DeliveryEcommerce.QuiAbertura = TimeSpan.Parse(tmQuiAbertura.Text)
                    config.DeliveryEcommerce.QuiFechamento = TimeSpan.Parse(tmQuiFechamento.Text)
                End If

                If chkQuinta.Checked AndAlso chkQuiIntervalo.Checked Then
                    config.DeliveryEcommerce.QuiIntervaloAbertura = TimeSpan.Parse(tmQuiIntervaloAbertura.Text)
                    config.DeliveryEcommerce.QuiIntervaloFechamento = TimeSpan.Parse(tmQuiIntervaloFechamento.Text)
                End If

                If chkSexta.Checked Then
                    config.DeliveryEcommerce.SexAbertura = TimeSpan.Parse(tmSexAbertura.Text)
                    config.DeliveryEcommerce.SexFehamento = TimeSpan.Parse(tmSexFechamento.Text)
                End If

                If chkSexta.Checked AndAlso chkSexIntervalo.Checked Then
                    config.DeliveryEcommerce.SexIntervaloAbertura = TimeSpan.Parse(tmSexIntervaloAbertura.Text)
                    config.DeliveryEcommerce.SexIntervaloFechamento = TimeSpan.Parse(tmSexIntervaloFechamento.Text)
                End If

                If chkSabado.Checked Then
                    config.DeliveryEcommerce.SabAbertura = TimeSpan.Parse(tmSabAbertura.Text)
                    config.DeliveryEcommerce.SabFechamento = TimeSpan.Parse(tmSabFechamento.Text)
                End If

                If chkSabado.Checked AndAlso chkSabIntervalo.Checked Then
                    config.DeliveryEcommerce.SabIntervaloAbertura = TimeSpan.Parse(tmSabIntervaloAbertura.Text)
                    config.DeliveryEcommerce.SabIntervaloFechamento = TimeSpan.Parse(tmSabIntervaloFechamento.Text)
                End If
                ' This is called only after every flag and time has been set on config. An
                ' exception here goes to the Catch, so Gravar returns False and the success
                ' message is not shown.
                config.DeliveryEcommerce.Gravar()
                If exibirMsg Then
                    MessageBox.Show("Configuração do Delivery Ecommerce Gravada com sucesso!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
                ' True is what lets GravarProvedor go on to send the configuration.
                Return True
            Else
                Return False

            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Sends the configuration only after a silent local save succeeds, and shows the success
    ''' message only when both steps finish without an exception.
    ''' </summary>
    Private Sub GravarProvedor()
        Try
            ' This method asks its own confirmation, and Gravar(False) below skips the second
            ' prompt, so the user answers only once.
            If MessageBox.Show("Deseja enviar essas configurações para o provedor?", "Cydarel", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then
                Exit Sub
            End If
            ' If the user declines, validation fails or saving throws, Gravar returns False. The
            ' method then exits here without sending and without a success message, since Gravar
            ' has already shown any warning.
            If Gravar(False) Then
                ' This runs only after the local save has completed.
                configuracaoDll.DeliveryGravaConfiguracoes()
            Else
                Exit Sub
            End If
        Catch ex As Exception
            ' Exiting here on an exception keeps the final success message from appearing after an
            ' error.
            MessageBox.Show(ex.Message, "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
        ' This is reached only when confirmation, saving and sending all completed without an
        ' exception or early exit.
        MessageBox.Show("Envio realizado com sucesso!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' Enables or disables each day's editors to match the checkboxes. For each day, the time
    ''' editors and the interval checkbox follow the day checkbox, and the interval time editors
    ''' follow the interval checkbox. The method only changes Enabled and never alters any Checked
    ''' value or editor text.
    ''' </summary>
    Private Sub HabilitarCampos()
        Try
            tmDomAbertura.Enabled = chkDomingo.Checked
            tmDomFechamento.Enabled = chkDomingo.Checked
            chkDomIntervalo.Enabled = chkDomingo.Checked
            ' The interval editors follow the interval checkbox's own value. Disabling that
            ' checkbox on the line above does not change its Checked state.
            tmDomIntervaloAbertura.Enabled = chkDomIntervalo.Checked
            tmDomIntervaloFechamento.Enabled = chkDomIntervalo.Checked

            ' The remaining days repeat the Sunday pattern with their own controls.
            tmSegAbertura.Enabled = chkSegunda.Checked
            tmSegFechamento.Enabled = chkSegunda.Checked
            chkSegIntervalo.Enabled = chkSegunda.Checked
            tmSegIntervaloAbertura.Enabled = chkSegIntervalo.Checked
            tmSegIntervaloFechamento.Enabled = chkSegIntervalo.Checked

            tmTerAbertura.Enabled = chkTerca.Checked
            tmTerFechamento.Enabled = chkTerca.Checked
            chkTerIntervalo.Enabled = chkTerca.Checked
            tmTerIntervaloAbertura.Enabled = chkTerIntervalo.Checked
            tmTerIntervaloFechamento.Enabled = chkTerIntervalo.Checked

            tmQuaAbertura.Enabled = chkQuarta.Checked
            tmQuaFechamento.Enabled = chkQuarta.Checked
            chkQuaIntervalo.Enabled = chkQuarta.Checked
            tmQuaIntervaloAbertura.Enabled = chkQuaIntervalo.Checked
            tmQuaIntervaloFechamento.Enabled = chkQuaIntervalo.Checked

            tmQuiAbertura.Enabled = chkQuinta.Checked
            tmQuiFechamento.Enabled = chkQuinta.Checked
            chkQuiIntervalo.Enabled = chkQuinta.Checked
            tmQuiIntervaloAbertura.Enabled = chkQuiIntervalo.Checked
            tmQuiIntervaloFechamento.Enabled = chkQuiIntervalo.Checked

            tmSexAbertura.Enabled = chkSexta.Checked
            tmSexFechamento.Enabled = chkSexta.Checked
            chkSexIntervalo.Enabled = chkSexta.Checked
            tmSexIntervaloAbertura.Enabled = chkSexIntervalo.Checked
            tmSexIntervaloFechamento.Enabled = chkSexIntervalo.Checked

            tmSabAbertura.Enabled = chkSabado.Checked
            tmSabFechamento.Enabled = chkSabado.Checked
            chkSabIntervalo.Enabled = chkSabado.Checked
            tmSabIntervaloAbertura.Enabled = chkSabIntervalo.Checked
            tmSabIntervaloFechamento.Enabled = chkSabIntervalo.Checked

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try


    End Sub

    ''' <summary>
    ''' This runs each time the form becomes visible and does nothing when it is hidden, so
    ''' NovoFormLoad runs again on every reshow, not just the first time.
    ''' </summary>
    Private Sub frm_delivery_ecommerce_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        If Me.Visible Then
            NovoFormLoad()
        End If
    End Sub

    ''' <summary>
    ''' This uses the default exibirMsg True, so a manual save asks for confirmation and reports
    ''' success.
    ''' </summary>
    Private Sub btnSalvar_Click(sender As Object, e As EventArgs) Handles btnSalvar.Click
        Me.Gravar()
    End Sub

    ''' <summary>
    ''' This button saves and then sends the configuration through GravarProvedor.
    ''' </summary>
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        GravarProvedor()
    End Sub

    ''' <summary>
    ''' A single handler serves all fourteen day and interval checkboxes. Any toggle re-evaluates
    ''' the enabled state of every day, not only the day that changed.
    ''' </summary>
    Private Sub chkDomingo_EditValueChanged(sender As Object, e As EventArgs) Handles chkDomingo.EditValueChanged, chkDomIntervalo.EditValueChanged, chkSegunda.EditValueChanged, chkSegIntervalo.EditValueChanged, chkTerca.EditValueChanged, chkTerIntervalo.EditValueChanged, chkQuarta.EditValueChanged, chkQuaIntervalo.EditValueChanged, chkQuinta.EditValueChanged, chkQuiIntervalo.EditValueChanged, chkSexta.EditValueChanged, chkSexIntervalo.EditValueChanged, chkSabado.EditValueChanged, chkSabIntervalo.EditValueChanged
        HabilitarCampos()
    End Sub
End Class
