' Moves the printer settings for a chosen work sector and print sector between the form's controls
' and a cls_configuracao object, and enables the printer tabs to match the checkboxes.
' CarregaConfiguracoes fills each cashier and production control, either from the loaded settings
' or from fixed defaults when a load returns false, then refreshes the grid and the tab states.
' ValidaCamposGravacao checks the production, contingency and copy fields and, if they pass, calls
' GravaConfiguracao, which checks column counts, copies the controls back and saves. Loading and
' saving each create their own cls_configuracao in the shared configuracao field and set it to
' Nothing at the end of a full run. StatusProducao, StatusContingencia and StatusCopia share one
' rule: a tab is usable only while the master printer is not deactivated and, for contingency and
' copy, while its own checkbox is ticked.
Partial Public Class frm_comanda_android_ios
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Does nothing if either sector combo is empty, so the controls keep what they showed before.
    ''' The cashier block runs before the production block, and both write cmbSetorEstoque. If the
    ''' cashier load succeeds with a stock sector and the production load fails, the production
    ''' defaults leave that cashier value in place. A successful production load overwrites it.
    ''' </summary>
    Public Sub CarregaConfiguracoes()
        Try
            If cmbSetorImpressao.Text = "" Then
                Exit Sub
            End If
            If cmbSetorTrabalho.Text = "" Then
                Exit Sub
            End If
            abaProducao.Text = cmbSetorImpressao.Text
            ' A new object is created on every call, and both sector values are set on it before
            ' the load calls, which take no other arguments.
            configuracao = New cls_configuracao
            configuracao.ComandaAndroidIos.Setores = cmbSetorTrabalho.Text
            configuracao.ComandaAndroidIos.SetorImpressao = cmbSetorImpressao.Text
            If configuracao.ComandaAndroidIos.CarregaConfiguracoesImpressoraCaixa Then
                cboColunasCaixa.Text = configuracao.ComandaAndroidIos.ColunasCaixa
                cmbComunicacaoCaixa.Text = configuracao.ComandaAndroidIos.ComunicacaoCaixa
                ' The stored model value is passed to ObterNomeModeloImpressora with True to get
                ' the combo text. GravaConfiguracao calls it with False and the combo text to get
                ' the value to store.
                cmbModeloCaixa.Text = configuracaoDll.ObterNomeModeloImpressora(True, configuracao.ComandaAndroidIos.ModeloCaixa, "")
                cmbIpCaixa.Text = configuracao.ComandaAndroidIos.IpCaixa
                cmbBipCaixa.Text = configuracao.ComandaAndroidIos.BipCaixa
                cmbEspacamentoCaixa.Text = configuracao.ComandaAndroidIos.EspacamentoCaixa
                cmbSetorEstoque.Text = configuracao.ComandaAndroidIos.SetorEstoque
            Else
                ' These are the cashier defaults when nothing loads: 48 columns, "DLL (PADRÃO)"
                ' communication, "SIM" for Bip and a spacing of 1. Model, address and stock sector
                ' are left empty.
                cboColunasCaixa.Text = "48"
                cmbSetorEstoque.Text = ""
                cmbComunicacaoCaixa.Text = "DLL (PADRÃO)"
                cmbModeloCaixa.Text = ""
                cmbIpCaixa.Text = ""
                cmbBipCaixa.Text = "SIM"
                ' The number 1 is assigned to Text through implicit conversion, so the combo shows
                ' "1".
                cmbEspacamentoCaixa.Text = 1
            End If

            If configuracao.ComandaAndroidIos.CarregaConfiguracoesImpressoraProducao Then
                cboColunasProducao.Text = configuracao.ComandaAndroidIos.ColunasProducao
                cmbSetorEstoque.Text = configuracao.ComandaAndroidIos.SetorEstoque
                chkDesativarImpressoraMaster.Checked = configuracao.ComandaAndroidIos.SetorDesativado
                cmbComunicacaoProducao.Text = configuracao.ComandaAndroidIos.ComunicacaoProducao
                cmbModeloProducao.Text = configuracaoDll.ObterNomeModeloImpressora(True, configuracao.ComandaAndroidIos.ModeloProducao, "")
                cmbViasProducao.Text = configuracao.ComandaAndroidIos.ViasProducao
                cmbIpProducao.Text = configuracao.ComandaAndroidIos.IpProducao
                cmbBipProducao.Text = configuracao.ComandaAndroidIos.BipProducao
                cmbEspacamentoProducao.Text = configuracao.ComandaAndroidIos.EspacamentoProducao
                chkAtivaContingencia.Checked = configuracao.ComandaAndroidIos.AtivarContingencia
                cmbComunicacaoContingencia.Text = configuracao.ComandaAndroidIos.ComunicacaoContingencia
                cmbModeloContingencia.Text = configuracaoDll.ObterNomeModeloImpressora(True, configuracao.ComandaAndroidIos.ModeloContingencia, "")
                cmbViasContingencia.Text = configuracao.ComandaAndroidIos.ViasContingencia
                cmbIpContingencia.Text = configuracao.ComandaAndroidIos.IpContingencia
                cmbBipContingencia.Text = configuracao.ComandaAndroidIos.BipContingencia
                cmbEspacamentoContingencia.Text = configuracao.ComandaAndroidIos.EspacamentoContingencia
                chkAtivaCopia.Checked = configuracao.ComandaAndroidIos.AtivarCopia
                cmbComunicacaoCopia.Text = configuracao.ComandaAndroidIos.ComunicacaoCopia
                cmbModeloCopia.Text = configuracaoDll.ObterNomeModeloImpressora(True, configuracao.ComandaAndroidIos.ModeloCopia, "")
                cmbViasCopia.Text = configuracao.ComandaAndroidIos.ViasCopia
                cmbIpCopia.Text = configuracao.ComandaAndroidIos.IpCopia
                cmbBipCopia.Text = configuracao.ComandaAndroidIos.BipCopia
                cmbEspacamentoCopia.Text = configuracao.ComandaAndroidIos.EspacamentoCopia
            Else
                ' The production defaults match the cashier ones and are repeated for contingency
                ' and copy, with 1 for Vias. The deactivate flag and both extra-printer checkboxes
                ' are cleared.
                cboColunasProducao.Text = "48"
                chkDesativarImpressoraMaster.Checked = False
                cmbComunicacaoProducao.Text = "DLL (PADRÃO)"
                cmbModeloProducao.Text = ""
                cmbViasProducao.Text = 1
                cmbIpProducao.Text = ""
                cmbBipProducao.Text = "SIM"
                cmbEspacamentoProducao.Text = 1
                chkAtivaContingencia.Checked = False
                cmbComunicacaoContingencia.Text = "DLL (PADRÃO)"
                cmbModeloContingencia.Text = ""
                cmbViasContingencia.Text = 1
                cmbIpContingencia.Text = ""
                cmbBipContingencia.Text = "SIM"
                cmbEspacamentoContingencia.Text = 1
                chkAtivaCopia.Checked = False
                cmbComunicacaoCopia.Text = "DLL (PADRÃO)"
                cmbModeloCopia.Text = ""
                cmbViasCopia.Text = 1
                cmbIpCopia.Text = ""
                cmbBipCopia.Text = "SIM"
                cmbEspacamentoCopia.Text = 1
            End If
            ' The field is released once every control is filled. From here on the controls, not
            ' this object, hold the loaded values that GravaConfiguracao later reads.
            configuracao = Nothing
            CarregaGridListagem()
            ' The contingency and copy tabs follow their own checkboxes while the master printer
            ' is active.
            StatusProducao()
            StatusContingencia()
            StatusCopia()
        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The checks run only while the master printer is active, and they stop at the first failure,
    ''' which shows a message, focuses the failing control and skips the save. When the master is
    ''' deactivated, the method goes straight to GravaConfiguracao. Contingency and copy fields are
    ''' checked only when their checkbox is ticked, and the cashier fields are not checked here at
    ''' all.
    ''' </summary>
    Public Sub ValidaCamposGravacao()
        Try
            If chkDesativarImpressoraMaster.Checked = False Then
                If cmbModeloProducao.Text = "" Then
                    MsgBox("Informe o Modelo da Impressora!", vbCritical + vbDefaultButton1, "Cydarel")
                    cmbModeloProducao.Focus()
                    Exit Sub
                End If

                If cmbIpProducao.Text = "" Then
                    ' The message depends on the communication mode. With "DLL (PADRÃO)" the field
                    ' expects an IP address or COM port; in any other mode the user is asked to
                    ' select a printer.
                    If cmbComunicacaoProducao.Text = "DLL (PADRÃO)" Then
                        MsgBox("Informe o Endereço de Ip ou Porta COM da Impressora!", vbCritical + vbDefaultButton1, "Cydarel")
                    Else
                        MsgBox("Selecione a Impressora!", vbCritical + vbDefaultButton1, "Cydarel")
                    End If
                    cmbIpProducao.Focus()
                    Exit Sub
                End If

                ' With the contingency box unticked this condition is false whatever the model
                ' text is, so an empty contingency model is accepted.
                If chkAtivaContingencia.Checked And cmbModeloContingencia.Text = "" Then
                    If cmbComunicacaoContingencia.Text = "DLL (PADRÃO)" Then
                        MsgBox("Informe o Modelo da Impressora de Contingência!", vbCritical + vbDefaultButton1, "Cydarel")
                    Else
                        MsgBox("Selecione a Impressora!", vbCritical + vbDefaultButton1, "Cydarel")
                    End If
                    cmbModeloContingencia.Focus()
                    Exit Sub
                End If

                If chkAtivaContingencia.Checked And cmbIpContingencia.Text = "" Then
                    If cmbComunicacaoContingencia.Text = "DLL (PADRÃO)" Then
                        MsgBox("Informe o Endereço de Ip ou Porta COM da Impressora!", vbCritical + vbDefaultButton1, "Cydarel")
                    Else
                        MsgBox("Selecione a Impressora!", vbCritical + vbDefaultButton1, "Cydarel")
                    End If
                    cmbIpContingencia.Focus()
                    Exit Sub
                End If

                If chkAtivaCopia.Checked And cmbModeloCopia.Text = "" Then
                    If cmbComunicacaoCopia.Text = "DLL (PADRÃO)" Then
                        MsgBox("Informe o Modelo da Impressora de Cópia!", vbCritical + vbDefaultButton1, "Cydarel")
                    Else
                        MsgBox("Selecione a Impressora!", vbCritical + vbDefaultButton1, "Cydarel")
                    End If
                    cmbModeloCopia.Focus()
                    Exit Sub
                End If

                If chkAtivaCopia.Checked And cmbIpCopia.Text = "" Then
                    If cmbComunicacaoCopia.Text = "DLL (PADRÃO)" Then
                        MsgBox("Informe o Endereço de Ip ou Porta COM da Impressora!", vbCritical + vbDefaultButton1, "Cydarel")
                    Else
                        MsgBox("Selecione a Impressora!", vbCritical + vbDefaultButton1, "Cydarel")
                    End If
                    cmbIpCopia.Focus()
                    Exit Sub
                End If
            End If
            ' This is reached only after every check that applies has passed. GravaConfiguracao
            ' still runs its own column checks and can refuse the save.
            GravaConfiguracao()
        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Both column counts are validated before anything is copied, and each must be numeric and
    ''' greater than 30: "30" is refused, while "31" and the default "48" are accepted. Every other
    ''' control is copied as it is, including the fields of a deactivated master or of an unticked
    ''' contingency or copy printer, so those values are stored too.
    ''' </summary>
    Public Sub GravaConfiguracao()
        Try
            configuracao = New cls_configuracao
            configuracao.ComandaAndroidIos.Setores = cmbSetorTrabalho.Text
            configuracao.ComandaAndroidIos.SetorImpressao = cmbSetorImpressao.Text
            ' IsNumeric runs before CInt, which would throw on text such as "abc" and end in the
            ' Catch instead of showing this message.
            If IsNumeric(cboColunasCaixa.Text) = False Then
                MessageBox.Show("Colunas informada inválida!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                cboColunasCaixa.Focus()
                Exit Sub
            End If

            If CInt(cboColunasCaixa.Text) <= 30 Then
                MessageBox.Show("Colunas informada inválida!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                cboColunasCaixa.Focus()
                Exit Sub
            End If

            If IsNumeric(cboColunasProducao.Text) = False Then
                MessageBox.Show("Colunas informada inválida!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                cboColunasProducao.Focus()
                Exit Sub
            End If

            If CInt(cboColunasProducao.Text) <= 30 Then
                MessageBox.Show("Colunas informada inválida!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                cboColunasProducao.Focus()
                Exit Sub
            End If

            configuracao.ComandaAndroidIos.ColunasCaixa = cboColunasCaixa.Text
            configuracao.ComandaAndroidIos.ColunasProducao = cboColunasProducao.Text

            configuracao.ComandaAndroidIos.ComunicacaoCaixa = cmbComunicacaoCaixa.Text
            ' An empty model combo is stored as -1 without a lookup. The same pattern repeats for
            ' production, contingency and copy.
            If cmbModeloCaixa.Text <> "" Then
                configuracao.ComandaAndroidIos.ModeloCaixa = configuracaoDll.ObterNomeModeloImpressora(False, Nothing, cmbModeloCaixa.Text)
            Else
                configuracao.ComandaAndroidIos.ModeloCaixa = -1
            End If
            configuracao.ComandaAndroidIos.IpCaixa = cmbIpCaixa.Text
            configuracao.ComandaAndroidIos.BipCaixa = cmbBipCaixa.Text
            configuracao.ComandaAndroidIos.EspacamentoCaixa = cmbEspacamentoCaixa.Text
            ' The stock sector is written once here, although CarregaConfiguracoes may take it
            ' from either the cashier or the production settings.
            configuracao.ComandaAndroidIos.SetorEstoque = cmbSetorEstoque.Text


            configuracao.ComandaAndroidIos.SetorDesativado = chkDesativarImpressoraMaster.Checked
            configuracao.ComandaAndroidIos.ComunicacaoProducao = cmbComunicacaoProducao.Text
            If cmbModeloProducao.Text <> "" Then
                configuracao.ComandaAndroidIos.ModeloProducao = configuracaoDll.ObterNomeModeloImpressora(False, Nothing, cmbModeloProducao.Text)
            Else
                configuracao.ComandaAndroidIos.ModeloProducao = -1
            End If
            configuracao.ComandaAndroidIos.ViasProducao = cmbViasProducao.Text
            configuracao.ComandaAndroidIos.IpProducao = cmbIpProducao.Text
            configuracao.ComandaAndroidIos.BipProducao = cmbBipProducao.Text
            configuracao.ComandaAndroidIos.EspacamentoProducao = cmbEspacamentoProducao.Text
            configuracao.ComandaAndroidIos.AtivarContingencia = chkAtivaContingencia.Checked
            configuracao.ComandaAndroidIos.ComunicacaoContingencia = cmbComunicacaoContingencia.Text
            If cmbModeloContingencia.Text <> "" Then
                configuracao.ComandaAndroidIos.ModeloContingencia = configuracaoDll.ObterNomeModeloImpressora(False, Nothing, cmbModeloContingencia.Text)
            Else
                configuracao.ComandaAndroidIos.ModeloContingencia = -1
            End If
            configuracao.ComandaAndroidIos.ViasContingencia = cmbViasContingencia.Text
            configuracao.ComandaAndroidIos.IpContingencia = cmbIpContingencia.Text
            configuracao.ComandaAndroidIos.BipContingencia = cmbBipContingencia.Text
            configuracao.ComandaAndroidIos.EspacamentoContingencia = cmbEspacamentoContingencia.Text

            configuracao.ComandaAndroidIos.AtivarCopia = chkAtivaCopia.Checked
            configuracao.ComandaAndroidIos.ComunicacaoCopia = cmbComunicacaoCopia.Text
            If cmbModeloCopia.Text <> "" Then
                configuracao.ComandaAndroidIos.ModeloCopia = configuracaoDll.ObterNomeModeloImpressora(False, Nothing, cmbModeloCopia.Text)
            Else
                configuracao.ComandaAndroidIos.ModeloCopia = -1
            End If
            configuracao.ComandaAndroidIos.ViasCopia = cmbViasCopia.Text
            configuracao.ComandaAndroidIos.IpCopia = cmbIpCopia.Text
            configuracao.ComandaAndroidIos.BipCopia = cmbBipCopia.Text
            configuracao.ComandaAndroidIos.EspacamentoCopia = cmbEspacamentoCopia.Text
            ' This saves everything set above. If it throws, the Catch logs the error and the
            ' success message below is never shown.
            configuracao.ComandaAndroidIos.GravaConfigImpressao()
            configuracao = Nothing

            MsgBox("Operação concluída com sucesso!", vbInformation + vbDefaultButton1, "Cydarel")
            ' Focus goes back to the print-sector combo so the next sector can be picked.
            cmbSetorImpressao.Focus()
        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Deactivating the master disables all three tabs and both checkboxes but leaves their ticks
    ''' unchanged. Reactivating it enables the contingency and copy tabs again according to those
    ''' ticks.
    ''' </summary>
    Public Sub StatusProducao()
        Try
            If chkDesativarImpressoraMaster.Checked Then
                abaProducao.Enabled = False
                abaContingencia.Enabled = False
                abaCopia.Enabled = False
                chkAtivaContingencia.Enabled = False
                chkAtivaCopia.Enabled = False
            Else
                abaProducao.Enabled = True
                abaContingencia.Enabled = chkAtivaContingencia.Checked
                abaCopia.Enabled = chkAtivaCopia.Checked
                chkAtivaContingencia.Enabled = True
                chkAtivaCopia.Enabled = True
            End If
        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    Public Sub StatusContingencia()
        Try
            ' AndAlso also ties this tab to the master flag, so a ticked contingency box still
            ' leaves the tab disabled while the master printer is deactivated. The result matches
            ' the state StatusProducao gives this tab.
            If chkAtivaContingencia.Checked AndAlso Not chkDesativarImpressoraMaster.Checked Then
                abaContingencia.Enabled = True
            Else
                abaContingencia.Enabled = False
            End If
        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    Public Sub StatusCopia()
        Try
            ' This applies the same rule as StatusContingencia to the copy tab and chkAtivaCopia.
            If chkAtivaCopia.Checked AndAlso Not chkDesativarImpressoraMaster.Checked Then
                abaCopia.Enabled = True
            Else
                abaCopia.Enabled = False
            End If
        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

End Class
