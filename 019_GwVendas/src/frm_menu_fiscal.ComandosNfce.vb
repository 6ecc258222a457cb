' Runs the fiscal menu's commands: SAT device status, NFC-e service status, invalidating a range
' of NFC-e numbers, and fetching fiscal files for a date range. Each command takes one of two
' paths chosen by configuracao.Caixa.NaoUsarGerenciadorSat. When it is True, the code calls
' vendasFuncoes.fiscal.Sat or NFCe directly and reports their Ocorrencia text. Otherwise it sends
' requests through GerenciadorSat.RealizaComunicacaoServidor and reports
' Resposta.MensangemGerenciador. The form is disabled while a command works, and every exit path,
' including the Catch blocks, enables it again.
Imports DevExpress.XtraEditors
Imports CytaRio
Imports GwFiscal



Partial Public Class frm_menu_fiscal
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Status Gerenciador"

    ''' <summary>
    ''' Confirms the SAT device is reachable, then shows its status as stored in the local
    ''' gw_sat_status table. The serial number used for the lookup comes from Sat.InformacoesSat in
    ''' direct mode, or from the manager's last response message in manager mode.
    ''' </summary>
    Public Sub SatStatusOperacional()
        Try
            ' A hidden SAT layout item turns this command into a no-op, so the layout visibility
            ' also works as the feature switch.
            If lciSatAtivo.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never Then
                Exit Sub
            End If

            Dim dtsat As New DataTable
            ' Each Exit Sub below sets Enabled back to True first; a new early return that skipped
            ' this would leave the form locked.
            Me.Enabled = False


            ' The store id is set on the SAT object before any SAT call below uses it.
            vendasFuncoes.fiscal.Sat.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja


            ' Direct mode: SatAtivo must succeed before ConsultaStatusOperacional is tried, and
            ' either failure shows Sat.Ocorrencia and stops.
            If configuracao.Caixa.NaoUsarGerenciadorSat = True Then
                'Verifica se o Sat Ativo
                If vendasFuncoes.fiscal.Sat.SatAtivo() Then

                    'Consulta Status Operacional
                    If Not vendasFuncoes.fiscal.Sat.ConsultaStatusOperacional() Then
                        Me.Enabled = True
                        MsgBox(vendasFuncoes.fiscal.Sat.Ocorrencia, MsgBoxStyle.Critical, "Cydarel")
                        Exit Sub
                    End If
                Else
                    Me.Enabled = True
                    MsgBox(vendasFuncoes.fiscal.Sat.Ocorrencia, MsgBoxStyle.Critical, "Cydarel")
                    Exit Sub
                End If
            Else

                'Verifica se o Gerenciador esta respondendo
                lblStatus.Text = "Checando o gerenciador..."
                ' DoEvents lets the status label repaint before the blocking manager call holds
                ' the UI thread.
                Application.DoEvents()
                ' Manager mode asks in a fixed order: manager alive, then SAT active, then SAT
                ' operational status. Each request runs only if the previous one succeeded.
                If Not vendasFuncoes.fiscal.GerenciadorSat.RealizaComunicacaoServidor(OpcaoSolicitacaoGerenciadorFiscalEnum.GERENCIADOR_ATIVO) Then
                    lblStatus.Text = ""
                    Me.Enabled = True
                    MsgBox("Gerenciador do cupom fiscal não está respondendo!", MsgBoxStyle.Critical, "Cydarel")
                    Exit Sub
                Else


                    'Verifica se o Sat Ativo
                    lblStatus.Text = "Checando o Sat Ativo..."
                    Application.DoEvents()
                    If Not vendasFuncoes.fiscal.GerenciadorSat.RealizaComunicacaoServidor(OpcaoSolicitacaoGerenciadorFiscalEnum.SAT_ATIVO) Then
                        lblStatus.Text = ""
                        Me.Enabled = True
                        MsgBox("Modem Sat não está respondendo!" & vbCrLf & vendasFuncoes.fiscal.GerenciadorSat.Resposta.MensangemGerenciador, MsgBoxStyle.Critical, "Cydarel")
                        Exit Sub
                    Else


                        'Verifica se o Sat Esta Operacional
                        lblStatus.Text = "Checando Status..."
                        Application.DoEvents()
                        ' The response message of this last request is reused below as the serial
                        ' number for the table lookup, so no other manager request may run between
                        ' this call and the query.
                        If Not vendasFuncoes.fiscal.GerenciadorSat.RealizaComunicacaoServidor(OpcaoSolicitacaoGerenciadorFiscalEnum.SAT_STATUS_OPERACIONAL) Then
                            lblStatus.Text = ""
                            Me.Enabled = True
                            MsgBox("Modem Sat não está respondendo!" & vbCrLf & vendasFuncoes.fiscal.GerenciadorSat.Resposta.MensangemGerenciador, MsgBoxStyle.Critical, "Cydarel")
                            Exit Sub
                        End If
                    End If
                End If
            End If


            'Consulta o Status na tabela gw_sat_status
            If configuracao.Caixa.NaoUsarGerenciadorSat = True Then
                ' Backslashes and single quotes are doubled before the serial is placed inside the
                ' SQL string literal, e.g. A'1\2 becomes A''1\\2, so the quote cannot end the
                ' literal early.
                dtsat = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_sat_status where numero_serie='" & Replace(Replace(vendasFuncoes.fiscal.Sat.InformacoesSat.NumeroSerie, "\", "\\"), "'", "''") & "'", TipoConexaoBancoDados.Local, "", "evrafen")
            Else
                dtsat = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_sat_status where numero_serie='" & Replace(Replace(vendasFuncoes.fiscal.GerenciadorSat.Resposta.MensangemGerenciador, "\", "\\"), "'", "''") & "'", TipoConexaoBancoDados.Local, "", "evrafen")
            End If


            ' No row means the device answered but no status is recorded for that serial, so the
            ' command reports the problem and stops.
            If dtsat.Rows.Count <= 0 Then
                lblStatus.Text = ""
                Me.Enabled = True
                MsgBox("Não foi possível obter os dados do Modem Sat!", MsgBoxStyle.Critical, "Cydarel")

                Exit Sub
            End If

            lblStatus.Text = ""
            Me.Enabled = True

            ' Only the first matching row is shown, one column per line, in a single information
            ' box.
            MsgBox("Nº Serie: " & dtsat.Rows(0)("numero_serie") & vbCrLf &
                        "Tipo Lan: " & dtsat.Rows(0)("tipo_lan") & vbCrLf &
                        "Ip: " & dtsat.Rows(0)("ip") & vbCrLf &
                        "Mac: " & dtsat.Rows(0)("mac") & vbCrLf &
                        "Mascara: " & dtsat.Rows(0)("mascara") & vbCrLf &
                        "Gateway: " & dtsat.Rows(0)("gateway") & vbCrLf &
                        "Dns1: " & dtsat.Rows(0)("dns1") & vbCrLf &
                        "Dns2: " & dtsat.Rows(0)("dns2") & vbCrLf &
                        "Status Lan: " & dtsat.Rows(0)("status_lan") & vbCrLf &
                        "Nivel Bateria: " & dtsat.Rows(0)("nivel_bateria") & vbCrLf &
                        "Memoria Total: " & dtsat.Rows(0)("memoria_total") & vbCrLf &
                        "Memoria Usada: " & dtsat.Rows(0)("memoria_usada") & vbCrLf &
                        "Data Atual: " & dtsat.Rows(0)("datahora_atual") & vbCrLf &
                        "Versão SB: " & dtsat.Rows(0)("versao_software") & vbCrLf &
                        "Versão Xml: " & dtsat.Rows(0)("versao_xml") & vbCrLf &
                        "Ult.Cupom: " & dtsat.Rows(0)("ultimo_cupom") & vbCrLf &
                        "Lista Inicial: " & dtsat.Rows(0)("lista_inicial") & vbCrLf &
                        "Lista Final: " & dtsat.Rows(0)("lista_final") & vbCrLf &
                        "Ult.Transmissão: " & dtsat.Rows(0)("ultima_transmissao") & vbCrLf &
                        "Ult.Comunicação Sefaz: " & dtsat.Rows(0)("ultima_comunicacao") & vbCrLf &
                        "Data Emissão Certificado: " & dtsat.Rows(0)("data_emissao_cert") & vbCrLf &
                        "Data Vencimento Certificado! " & dtsat.Rows(0)("data_vencimento_cert") & vbCrLf &
                        "Estado: " & dtsat.Rows(0)("estado"),
                    MsgBoxStyle.Information, "Cydarel")

        Catch ex As Exception
            ' lblStatus is not cleared on this path, so a progress text may stay visible after an
            ' exception.
            Me.Enabled = True
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Cydarel")
        End Try
    End Sub


    ''' <summary>
    ''' Checks whether the NFC-e service is available and shows the answer. Direct mode uses
    ''' NFCe.StatusServico, whose result only chooses the icon; the Ocorrencia text is shown in both
    ''' cases.
    ''' </summary>
    Public Sub NfceSatatusServico()
        Try
            ' Returns silently when the NFC-e status layout item is hidden.
            If lciBtnStatusNFCe.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never Then
                Exit Sub
            End If


            Me.Enabled = False

            If configuracao.Caixa.NaoUsarGerenciadorSat = True Then


                'FATURAMENTO - Checando status NFCe
                If vendasFuncoes.fiscal.NFCe.StatusServico() Then
                    Me.Enabled = True
                    MsgBox(vendasFuncoes.fiscal.NFCe.Ocorrencia, MsgBoxStyle.Information, "Cydarel")
                Else
                    Me.Enabled = True
                    MsgBox(vendasFuncoes.fiscal.NFCe.Ocorrencia, MsgBoxStyle.Critical, "Cydarel")
                End If
            Else
                'Verifica se o Gerenciador esta respondendo
                lblStatus.Text = "Checando o gerenciador..."
                Application.DoEvents()
                ' Manager mode first confirms the manager answers, then asks for the NFC-e service
                ' state.
                If Not vendasFuncoes.fiscal.GerenciadorSat.RealizaComunicacaoServidor(OpcaoSolicitacaoGerenciadorFiscalEnum.GERENCIADOR_ATIVO) Then
                    lblStatus.Text = ""
                    Me.Enabled = True
                    MsgBox("Gerenciador do cupom fiscal não está respondendo!", MsgBoxStyle.Critical, "Cydarel")
                    Exit Sub
                End If


                'Verifica se a NFCe Esta Operacional
                lblStatus.Text = "Checando o Serviço..."
                Application.DoEvents()
                If Not vendasFuncoes.fiscal.GerenciadorSat.RealizaComunicacaoServidor(OpcaoSolicitacaoGerenciadorFiscalEnum.NFE_SERVICO_ATIVO) Then
                    lblStatus.Text = ""
                    Me.Enabled = True
                    MsgBox(vendasFuncoes.fiscal.GerenciadorSat.Resposta.MensangemGerenciador, MsgBoxStyle.Critical, "Cydarel")
                    Exit Sub
                End If


                ' On success the manager's own response text is the message shown to the user.
                lblStatus.Text = ""
                Me.Enabled = True
                MsgBox(vendasFuncoes.fiscal.GerenciadorSat.Resposta.MensangemGerenciador, MsgBoxStyle.Information, "Cydarel")
            End If


        Catch ex As Exception
            Me.Enabled = True
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Cydarel")
        End Try
    End Sub

#End Region

#Region "Inutilizacao de Numeração"
    ''' <summary>
    ''' Invalidates a range of NFC-e numbers after validating the input and asking for confirmation.
    ''' The checks run in this order: series, start and end are numeric; start is not above end; the
    ''' reason is not blank and has at least 15 characters.
    ''' </summary>
    Public Sub NFCeInutilizacao()
        Try

            ' This command is gated by the same layout item as the NFC-e status check, so hiding
            ' that item disables both commands.
            If lciBtnStatusNFCe.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never Then
                Exit Sub
            End If



            If Not IsNumeric(txtSerie.txt.Text) Then
                MsgBox("Necessário informar a série do documento!", MsgBoxStyle.Critical, "Cydarel")
                txtSerie.Focus()
                Exit Sub
            End If


            If Not IsNumeric(txtInicial.txt.Text) Then
                MsgBox("Necessário informar o numero inicial!", MsgBoxStyle.Critical, "Cydarel")
                txtInicial.Focus()
                Exit Sub
            End If

            If Not IsNumeric(txtFinal.txt.Text) Then
                MsgBox("Necessário informar o numero final!", MsgBoxStyle.Critical, "Cydarel")
                txtFinal.Focus()
                Exit Sub
            End If


            ' The values are converted with CInt so they compare as numbers. For example, 9 and 10
            ' pass because 9 > 10 is False, whereas a text comparison would put "9" after "10".
            If CInt(txtInicial.txt.Text) > CInt(txtFinal.txt.Text) Then
                MsgBox("Numero inicial superior ao numero final!", MsgBoxStyle.Critical, "Cydarel")
                txtInicial.Focus()
                Exit Sub
            End If



            ' Trim rejects a reason made only of spaces, but the length check below counts the
            ' untrimmed text, so leading or trailing spaces count toward the 15 characters.
            If Trim(txtMotivo.txt.Text) = "" Then
                MsgBox("Necessário informar o motivo!", MsgBoxStyle.Critical, "Cydarel")
                txtMotivo.Focus()
                Exit Sub
            End If

            If Len(txtMotivo.txt.Text) < 15 Then
                MsgBox("Motivo inválido aceito no mínimo de 15 caracteres!", MsgBoxStyle.Critical, "Cydarel")
                txtMotivo.Focus()
                Exit Sub
            End If

            ' DefaultButton2 makes No the default, so pressing Enter does not confirm this
            ' irreversible operation.
            If MsgBox("Você confirmar a inutilização desta numeração?" & vbCrLf &
            "LEMBRANDO QUE ESTA OPERAÇÃO É IRREVERSÍVEL", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Cydarel") = MsgBoxResult.No Then
                Exit Sub
            End If

            Me.Enabled = False

            If configuracao.Caixa.NaoUsarGerenciadorSat = True Then

                'carrega o operador 
                vendasFuncoes.fiscal.NFCe.CodigoOperador = vendasFuncoes.Abertura.CodigoOperadorAbertura
                vendasFuncoes.fiscal.NFCe.NomeOperador = vendasFuncoes.Abertura.NomeCompletoOperadorAbertura
                vendasFuncoes.fiscal.NFCe.DataHoraAbertura = vendasFuncoes.Abertura.DataHoraAbertura


                ' Series and numbers are passed as text. On success all four fields are cleared,
                ' so the next invalidation needs fresh input.
                If vendasFuncoes.fiscal.NFCe.InutilizacaoNumeracao(txtSerie.txt.Text, txtInicial.txt.Text, txtFinal.txt.Text, txtMotivo.txt.Text, TipoEmissorSistema.NFCe, True) Then
                    txtSerie.txt.Text = ""
                    txtInicial.txt.Text = ""
                    txtFinal.txt.Text = ""
                    txtMotivo.txt.Text = ""
                    Me.Enabled = True
                    MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Cydarel")
                    txtSerie.Focus()
                Else
                    Me.Enabled = True
                    MsgBox(vendasFuncoes.fiscal.NFCe.Ocorrencia, MsgBoxStyle.Critical, "Cydarel")
                    txtSerie.Focus()
                End If
            Else
                ' Manager mode sets the request parameters as properties on GerenciadorSat before
                ' sending NFE_INUTILIZACAO. The reason is stripped of accents and limited to 100
                ' characters.
                vendasFuncoes.fiscal.GerenciadorSat.Serie = txtSerie.txt.Text
                vendasFuncoes.fiscal.GerenciadorSat.Inicio = txtInicial.txt.Text
                vendasFuncoes.fiscal.GerenciadorSat.Final = txtFinal.txt.Text
                vendasFuncoes.fiscal.GerenciadorSat.Motivo = utilitarios.TrataTextoSemAcentuacaoComLimitador(txtMotivo.txt.Text, 100)
                vendasFuncoes.fiscal.GerenciadorSat.CodigoOperador = vendasFuncoes.Abertura.CodigoOperadorAbertura
                ' This path sends NomeOperadorAbertura, while the direct path uses
                ' NomeCompletoOperadorAbertura.
                vendasFuncoes.fiscal.GerenciadorSat.NomeOperador = vendasFuncoes.Abertura.NomeOperadorAbertura


                If vendasFuncoes.fiscal.GerenciadorSat.RealizaComunicacaoServidor(OpcaoSolicitacaoGerenciadorFiscalEnum.NFE_INUTILIZACAO) Then
                    txtSerie.txt.Text = ""
                    txtInicial.txt.Text = ""
                    txtFinal.txt.Text = ""
                    txtMotivo.txt.Text = ""
                    Me.Enabled = True
                    MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Cydarel")
                    txtSerie.Focus()
                Else
                    Me.Enabled = True
                    MsgBox(vendasFuncoes.fiscal.GerenciadorSat.Resposta.MensangemGerenciador, MsgBoxStyle.Critical, "Cydarel")
                    txtSerie.Focus()
                End If
            End If


        Catch ex As Exception
            Me.Enabled = True
            ' Errors in this command go to GravaErroGeral instead of a plain message box.
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
#End Region

#Region "Download XMl"

    ''' <summary>
    ''' Validates the date range, asks for a destination folder, queries the fiscal documents, fills
    ''' the grid and then calls ExecultaDownloadArquivo with the chosen folder.
    ''' </summary>
    Public Sub DownLoadArquivosFiscal()
        Try
            ' PesquisaFiscal takes an array of stores, so the licence's single store id is wrapped
            ' in a one-element array.
            Dim chkLojas(0) As String


            'Seleciona as lojas
            chkLojas(0) = licenca.Cliente(0).DadosFiscais.IdLoja


            Dim stDestiny As String = ""
            Dim fld As New FolderBrowserDialog

            If Not IsDate(dtDataInicial.EditValue) Then
                MessageBox.Show("Data inicial inválida!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                dtDataInicial.Focus()
                Exit Sub
            End If

            If Not IsDate(dtDataFinal.EditValue) Then
                MessageBox.Show("Data final inválida!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                dtDataFinal.Focus()
                Exit Sub
            End If

            ' The dates are compared as Date values after IsDate has accepted both; an equal start
            ' and end still pass.
            If CDate(dtDataInicial.EditValue) > CDate(dtDataFinal.EditValue) Then
                MessageBox.Show("Data inicial superior a data final!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                dtDataInicial.Focus()
                Exit Sub
            End If

            ' The folder dialog has its own Try, so a dialog failure is reported as a missing
            ' destination and the command returns before the form is disabled.
            Try
                If fld.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    stDestiny = fld.SelectedPath
                Else
                    MessageBox.Show("Destino não informado!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
            Catch ex As Exception
                MessageBox.Show("Destino não informado!" & vbCrLf & ex.Message, "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End Try


            Me.Enabled = False
            ' The progress bar opened here is closed by BarraFechar on both the success and the
            ' exception path.
            funcoesLocais.BarraStatus(Me, 2, 1, "Consultando aguarde...")


            ' The query filters by date (FiltroFiscalEnum.Data) for the document type typed or
            ' selected in cboTipoDocumento. The grid is filled before ExecultaDownloadArquivo
            ' runs.
            grdControlFiscal.DataSource = vendasFuncoes.fiscal.PesquisaFiscal(FiltroFiscalEnum.Data, chkLojas, cboTipoDocumento.Text, dtDataInicial.EditValue, dtDataFinal.EditValue, True, True)

            grdViewFiscal.BestFitColumns()

            ExecultaDownloadArquivo(stDestiny)


            Me.Enabled = True
            funcoesLocais.BarraFechar()
            funcoesLocais.FocaFormulario(Me)

        Catch ex As Exception
            ' The cleanup repeats the success path (enable the form, close the bar, refocus) so
            ' that a failure never leaves the form disabled or the progress bar open.
            Me.Enabled = True
            funcoesLocais.BarraFechar()
            funcoesLocais.FocaFormulario(Me)
            funcoesLocais.GravaErroGeral(ex, True)

        End Try
    End Sub


#End Region

End Class
