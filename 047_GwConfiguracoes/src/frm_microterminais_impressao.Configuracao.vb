' Loads, checks and saves the printer setup for one terminal and print sector, held in four groups
' of form fields: cashier, production, backup (contingency) and copy. CarregaConfiguracoes reads a
' saved record through a new cls_configuracao into the controls, or fills fixed defaults when no
' record loads, and then sets which tabs are enabled. ValidaCamposGravacao checks the required
' fields in a fixed order and calls GravaConfiguracao only when every check passes; that method
' checks the column counts and writes every control back through MicroterminaisImpressoras.
' Printer models are names on the form and codes in storage, converted both ways by
' configuracaoDll.ObterNomeModeloImpressora, and a blank model is stored as -1. The three Status
' methods read the same checkboxes to enable or disable the tabs, and every method logs its
' exceptions through ErroGeral.GravaErro instead of raising them.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraLayout

Partial Public Class frm_microterminais_impressao
    Inherits System.Windows.Forms.Form

    Public Sub CarregaConfiguracoes()
        Try
            ' Terminal number and sector together select the record, so an empty value in either
            ' returns before any control changes, and the values already on screen stay.
            If Me.cmbNumeroTerminal.Text = "" Then
                Exit Sub
            End If


            If Me.cmbSetorImpressao.Text = "" Then
                Exit Sub
            End If

            ' The production tab caption takes the chosen sector's name, so it changes on every
            ' load.
            Me.abaProducao.Text = Me.cmbSetorImpressao.Text

            ' A fresh instance on each load keeps values from an earlier terminal or sector out of
            ' MicroterminaisImpressoras; the two key properties must be set before its
            ' CarregaConfiguracoes runs.
            configuracao = New cls_configuracao

            configuracao.MicroterminaisImpressoras.NumeroTerminal = Me.cmbNumeroTerminal.Text
            configuracao.MicroterminaisImpressoras.SetorImpressao = Me.cmbSetorImpressao.Text

            ' A True result means a saved record was read and its properties are filled; False
            ' sends the form to the fixed defaults in the Else branch.
            If configuracao.MicroterminaisImpressoras.CarregaConfiguracoes Then
                Me.cboColunasCaixa.Text = configuracao.MicroterminaisImpressoras.ColunasCaixa
                Me.cmbComunicacaoCaixa.Text = configuracao.MicroterminaisImpressoras.ComunicacaoCaixa
                ' True converts the stored model code into the display name for the combo, with
                ' the third argument left empty; GravaConfiguracao makes the reverse call with
                ' False and the name.
                Me.cmbModeloCaixa.Text = configuracaoDll.ObterNomeModeloImpressora(True, configuracao.MicroterminaisImpressoras.ModeloCaixa, "")
                Me.cmbIpCaixa.Text = configuracao.MicroterminaisImpressoras.IpCaixa
                Me.cmbBipCaixa.Text = configuracao.MicroterminaisImpressoras.BipCaixa
                Me.cmbEspacamentoCaixa.Text = configuracao.MicroterminaisImpressoras.EspacamentoCaixa
                ' The stock sector is loaded with the cashier fields here but saved next to the
                ' production fields in GravaConfiguracao; each is a separate property, so the
                ' order does not matter.
                Me.cmbSetorEstoque.Text = configuracao.MicroterminaisImpressoras.SetorEstoque

                Me.cboColunasProducao.Text = configuracao.MicroterminaisImpressoras.ColunasProducao
                Me.chkDesativarImpressoraMaster.Checked = configuracao.MicroterminaisImpressoras.SetorDesativado
                Me.cmbComunicacaoProducao.Text = configuracao.MicroterminaisImpressoras.ComunicacaoProducao
                Me.cmbModeloProducao.Text = configuracaoDll.ObterNomeModeloImpressora(True, configuracao.MicroterminaisImpressoras.ModeloProducao, "")
                Me.cmbViasProducao.Text = configuracao.MicroterminaisImpressoras.ViasProducao
                Me.cmbIpProducao.Text = configuracao.MicroterminaisImpressoras.IpProducao
                Me.cmbBipProducao.Text = configuracao.MicroterminaisImpressoras.BipProducao
                Me.cmbEspacamentoProducao.Text = configuracao.MicroterminaisImpressoras.EspacamentoProducao

                Me.chkAtivaContingencia.Checked = configuracao.MicroterminaisImpressoras.AtivarContingencia
                Me.cmbComunicacaoContingencia.Text = configuracao.MicroterminaisImpressoras.ComunicacaoContingencia
                Me.cmbModeloContingencia.Text = configuracaoDll.ObterNomeModeloImpressora(True, configuracao.MicroterminaisImpressoras.ModeloContingencia, "")
                Me.cmbViasContingencia.Text = configuracao.MicroterminaisImpressoras.ViasContingencia
                Me.cmbIpContingencia.Text = configuracao.MicroterminaisImpressoras.IpContingencia
                Me.cmbBipContingencia.Text = configuracao.MicroterminaisImpressoras.BipContingencia
                Me.cmbEspacamentoContingencia.Text = configuracao.MicroterminaisImpressoras.EspacamentoContingencia

                Me.chkAtivaCopia.Checked = configuracao.MicroterminaisImpressoras.AtivarCopia
                Me.cmbComunicacaoCopia.Text = configuracao.MicroterminaisImpressoras.ComunicacaoCopia
                Me.cmbModeloCopia.Text = configuracaoDll.ObterNomeModeloImpressora(True, configuracao.MicroterminaisImpressoras.ModeloCopia, "")
                Me.cmbViasCopia.Text = configuracao.MicroterminaisImpressoras.ViasCopia
                Me.cmbIpCopia.Text = configuracao.MicroterminaisImpressoras.IpCopia
                Me.cmbBipCopia.Text = configuracao.MicroterminaisImpressoras.BipCopia
                Me.cmbEspacamentoCopia.Text = configuracao.MicroterminaisImpressoras.EspacamentoCopia
            Else
                ' Defaults when no record loads: 48 columns for cashier and production, DLL
                ' (PADRÃO) communication, beep SIM, one copy and spacing 1, no models or IPs, and
                ' the backup and copy printers off. The numeric 1 becomes the text "1" through
                ' Visual Basic's implicit conversion.
                Me.cboColunasCaixa.Text = "48"
                Me.cboColunasProducao.Text = "48"
                Me.cmbSetorEstoque.Text = ""
                Me.cmbComunicacaoCaixa.Text = "DLL (PADRÃO)"
                Me.cmbModeloCaixa.Text = ""
                Me.cmbIpCaixa.Text = ""
                Me.cmbBipCaixa.Text = "SIM"
                Me.cmbEspacamentoCaixa.Text = 1

                Me.chkDesativarImpressoraMaster.Checked = False

                Me.cmbComunicacaoProducao.Text = "DLL (PADRÃO)"
                Me.cmbModeloProducao.Text = ""
                Me.cmbViasProducao.Text = 1
                Me.cmbIpProducao.Text = ""
                Me.cmbBipProducao.Text = "SIM"
                Me.cmbEspacamentoProducao.Text = 1

                Me.chkAtivaContingencia.Checked = False
                Me.cmbComunicacaoContingencia.Text = "DLL (PADRÃO)"
                Me.cmbModeloContingencia.Text = ""
                Me.cmbViasContingencia.Text = 1
                Me.cmbIpContingencia.Text = ""
                Me.cmbBipContingencia.Text = "SIM"
                Me.cmbEspacamentoContingencia.Text = 1

                Me.chkAtivaCopia.Checked = False
                Me.cmbComunicacaoCopia.Text = "DLL (PADRÃO)"
                Me.cmbModeloCopia.Text = ""
                Me.cmbViasCopia.Text = 1
                Me.cmbIpCopia.Text = ""
                Me.cmbBipCopia.Text = "SIM"
                Me.cmbEspacamentoCopia.Text = 1
            End If

            ' Releases the shared field; GravaConfiguracao builds its own instance, so nothing
            ' loaded here is carried into a save.
            configuracao = Nothing
            ' Runs after every load that reaches this point, whether a saved record was found or
            ' the defaults were used.
            CarregaGridListagem()

            ' StatusProducao switches the tabs on or off, the backup and copy tabs from their
            ' checkboxes, and StatusContingencia and StatusCopia set their own tabs the same way.
            StatusProducao()
            StatusContingencia()
            StatusCopia()
        Catch ex As Exception
            ' An exception here is logged and swallowed, so the form can be left partly filled
            ' with new values and partly with old ones.
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Entry point for saving. The first failed check shows a message, moves focus to the field and
    ''' returns without saving. When the sector printer is marked disabled, every printer check is
    ''' skipped and the save goes ahead with whatever the fields hold.
    ''' </summary>
    Public Sub ValidaCamposGravacao()
        Try
            If Me.chkDesativarImpressoraMaster.Checked = False Then

                ' The cashier printer is optional: an IP is demanded only once a model is chosen.
                ' A blank model with a blank IP passes, and a chosen model with a blank IP stops
                ' here.
                If Me.cmbModeloCaixa.Text <> "" Then
                    If Me.cmbIpCaixa.Text = "" Then
                        MsgBox("Informe o Ip da Impressora do Caixa", MsgBoxStyle.Critical, "Cydarel")
                        Me.cmbIpCaixa.Focus()
                        Exit Sub
                    End If
                End If


                ' Unlike the cashier printer, the production model and address are always required
                ' while the sector's printer is active.
                If Me.cmbModeloProducao.Text = "" Then
                    MsgBox("Informe o Modelo da Impressora!", MsgBoxStyle.Critical, "Cydarel")
                    Me.cmbModeloProducao.Focus()
                    Exit Sub
                End If

                If Me.cmbIpProducao.Text = "" Then
                    ' The message depends on the communication mode. With DLL (PADRÃO) the field
                    ' takes an IP address or COM port. In any other mode it asks for a printer to
                    ' be selected.
                    If Me.cmbComunicacaoProducao.Text = "DLL (PADRÃO)" Then
                        MsgBox("Informe o Endereço de Ip ou Porta COM da Impressora!", MsgBoxStyle.Critical, "Cydarel")
                    Else
                        MsgBox("Selecione a Impressora!", MsgBoxStyle.Critical, "Cydarel")
                    End If

                    Me.cmbIpProducao.Focus()
                    Exit Sub
                End If

                ' Backup printer fields are checked only when its checkbox is ticked. And
                ' evaluates both sides here, which is harmless because both are plain control
                ' reads.
                If Me.chkAtivaContingencia.Checked And Me.cmbModeloContingencia.Text = "" Then
                    If Me.cmbComunicacaoContingencia.Text = "DLL (PADRÃO)" Then
                        MsgBox("Informe o Modelo da Impressora de Contingência!", MsgBoxStyle.Critical, "Cydarel")
                    Else
                        MsgBox("Selecione a Impressora!", MsgBoxStyle.Critical, "Cydarel")
                    End If

                    Me.cmbModeloContingencia.Focus()
                    Exit Sub
                End If

                ' Same rule for the backup address, checked only after the backup model has
                ' passed.
                If Me.chkAtivaContingencia.Checked And Me.cmbIpContingencia.Text = "" Then
                    If Me.cmbComunicacaoContingencia.Text = "DLL (PADRÃO)" Then
                        MsgBox("Informe o Endereço de Ip ou Porta COM da Impressora!", MsgBoxStyle.Critical, "Cydarel")
                    Else
                        MsgBox("Selecione a Impressora!", MsgBoxStyle.Critical, "Cydarel")
                    End If

                    Me.cmbIpContingencia.Focus()
                    Exit Sub
                End If

                ' The copy printer follows the same two checks as the backup printer, model first
                ' and then address.
                If Me.chkAtivaCopia.Checked And Me.cmbModeloCopia.Text = "" Then
                    If Me.cmbComunicacaoCopia.Text = "DLL (PADRÃO)" Then
                        MsgBox("Informe o Modelo da Impressora de Cópia!", MsgBoxStyle.Critical, "Cydarel")
                    Else
                        MsgBox("Selecione a Impressora!", MsgBoxStyle.Critical, "Cydarel")
                    End If
                    Me.cmbModeloCopia.Focus()
                    Exit Sub
                End If

                If Me.chkAtivaCopia.Checked And Me.cmbIpCopia.Text = "" Then
                    If Me.cmbComunicacaoCopia.Text = "DLL (PADRÃO)" Then
                        MsgBox("Informe o Endereço de Ip ou Porta COM da Impressora!", MsgBoxStyle.Critical, "Cydarel")
                    Else
                        MsgBox("Selecione a Impressora!", MsgBoxStyle.Critical, "Cydarel")
                    End If

                    Me.cmbIpCopia.Focus()
                    Exit Sub
                End If
            End If

            ' Reached only when no check returned early, or when the sector printer is disabled.
            GravaConfiguracao()
        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Can also be called on its own, so it repeats the terminal check and adds the column checks.
    ''' The sector is not checked for empty here. Every control is copied into a new
    ''' cls_configuracao, and the record is written once at the end.
    ''' </summary>
    Public Sub GravaConfiguracao()

        Try
            configuracao = New cls_configuracao

            ' An empty terminal number stops the save before any property is set, so the new
            ' instance is simply discarded.
            If String.IsNullOrEmpty(Me.cmbNumeroTerminal.Text) Then
                MessageBox.Show(Me, "Número do Terminal não informado!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            ' A column count must be numeric and above 30. For example, "48" passes, while "30"
            ' and "abc" fail. IsNumeric also accepts text with decimals, which CInt rounds before
            ' the comparison.
            If Not IsNumeric(Me.cboColunasCaixa.Text) Then
                MessageBox.Show("Colunas informada inválida!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.cboColunasCaixa.Focus()
                Exit Sub
            Else
                If CInt(Me.cboColunasCaixa.Text) <= 30 Then
                    MessageBox.Show("Colunas informada inválida!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Me.cboColunasCaixa.Focus()
                    Exit Sub
                End If
            End If

            ' Same rule for the production column count, checked only after the cashier count has
            ' passed.
            If Not IsNumeric(Me.cboColunasProducao.Text) Then
                MessageBox.Show("Colunas informada inválida!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.cboColunasProducao.Focus()
                Exit Sub
            Else
                If CInt(Me.cboColunasProducao.Text) <= 30 Then
                    MessageBox.Show("Colunas informada inválida!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Me.cboColunasProducao.Focus()
                    Exit Sub
                End If
            End If

            configuracao.MicroterminaisImpressoras.NumeroTerminal = Me.cmbNumeroTerminal.Text
            configuracao.MicroterminaisImpressoras.SetorImpressao = Me.cmbSetorImpressao.Text

            configuracao.MicroterminaisImpressoras.ColunasCaixa = Me.cboColunasCaixa.Text
            configuracao.MicroterminaisImpressoras.ColunasProducao = Me.cboColunasProducao.Text

            configuracao.MicroterminaisImpressoras.ComunicacaoCaixa = Me.cmbComunicacaoCaixa.Text
            ' A blank model is stored as -1 and not converted. Any other name is turned into its
            ' code by calling the converter with False.
            If Me.cmbModeloCaixa.Text <> "" Then
                configuracao.MicroterminaisImpressoras.ModeloCaixa = configuracaoDll.ObterNomeModeloImpressora(False, Nothing, Me.cmbModeloCaixa.Text)
            Else
                configuracao.MicroterminaisImpressoras.ModeloCaixa = -1
            End If

            configuracao.MicroterminaisImpressoras.IpCaixa = Me.cmbIpCaixa.Text
            configuracao.MicroterminaisImpressoras.BipCaixa = Me.cmbBipCaixa.Text
            configuracao.MicroterminaisImpressoras.EspacamentoCaixa = Me.cmbEspacamentoCaixa.Text

            ' The disabled flag is saved with everything else. The fields of a disabled sector are
            ' still written exactly as they appear on screen.
            configuracao.MicroterminaisImpressoras.SetorDesativado = Me.chkDesativarImpressoraMaster.Checked

            configuracao.MicroterminaisImpressoras.ComunicacaoProducao = Me.cmbComunicacaoProducao.Text

            If Me.cmbModeloProducao.Text <> "" Then
                configuracao.MicroterminaisImpressoras.ModeloProducao = configuracaoDll.ObterNomeModeloImpressora(False, Nothing, Me.cmbModeloProducao.Text)
            Else
                configuracao.MicroterminaisImpressoras.ModeloProducao = -1
            End If

            configuracao.MicroterminaisImpressoras.ViasProducao = Me.cmbViasProducao.Text
            configuracao.MicroterminaisImpressoras.IpProducao = Me.cmbIpProducao.Text
            configuracao.MicroterminaisImpressoras.BipProducao = Me.cmbBipProducao.Text
            configuracao.MicroterminaisImpressoras.EspacamentoProducao = Me.cmbEspacamentoProducao.Text
            ' The stock sector is saved among the production fields, although the load fills it
            ' with the cashier fields.
            configuracao.MicroterminaisImpressoras.SetorEstoque = Me.cmbSetorEstoque.Text

            ' Backup and copy settings are written even when their checkboxes are off, so the
            ' values return on the next load and come back into use once the box is ticked again.
            configuracao.MicroterminaisImpressoras.AtivarContingencia = Me.chkAtivaContingencia.Checked
            configuracao.MicroterminaisImpressoras.ComunicacaoContingencia = Me.cmbComunicacaoContingencia.Text
            If Me.cmbModeloContingencia.Text <> "" Then
                configuracao.MicroterminaisImpressoras.ModeloContingencia = configuracaoDll.ObterNomeModeloImpressora(False, Nothing, Me.cmbModeloContingencia.Text)
            Else
                configuracao.MicroterminaisImpressoras.ModeloContingencia = -1
            End If

            configuracao.MicroterminaisImpressoras.ViasContingencia = Me.cmbViasContingencia.Text
            configuracao.MicroterminaisImpressoras.IpContingencia = Me.cmbIpContingencia.Text
            configuracao.MicroterminaisImpressoras.BipContingencia = Me.cmbBipContingencia.Text
            configuracao.MicroterminaisImpressoras.EspacamentoContingencia = Me.cmbEspacamentoContingencia.Text

            configuracao.MicroterminaisImpressoras.AtivarCopia = Me.chkAtivaCopia.Checked
            configuracao.MicroterminaisImpressoras.ComunicacaoCopia = Me.cmbComunicacaoCopia.Text
            If Me.cmbModeloCopia.Text <> "" Then
                configuracao.MicroterminaisImpressoras.ModeloCopia = configuracaoDll.ObterNomeModeloImpressora(False, Nothing, Me.cmbModeloCopia.Text)
            Else
                configuracao.MicroterminaisImpressoras.ModeloCopia = -1
            End If

            configuracao.MicroterminaisImpressoras.ViasCopia = Me.cmbViasCopia.Text
            configuracao.MicroterminaisImpressoras.IpCopia = Me.cmbIpCopia.Text
            configuracao.MicroterminaisImpressoras.BipCopia = Me.cmbBipCopia.Text
            configuracao.MicroterminaisImpressoras.EspacamentoCopia = Me.cmbEspacamentoCopia.Text

            ' A single write call is made after every property is set, so any new field must be
            ' assigned above this line to be saved.
            configuracao.MicroterminaisImpressoras.GravaImpressorasProducao()

            configuracao = Nothing

            ' The success message appears only when nothing above threw. A failure in the write is
            ' logged and skips both this message and the focus change.
            MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Cydarel")

            ' Focus goes back to the terminal selector, ready for the next terminal.
            Me.cmbNumeroTerminal.Focus()

        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Disabling the activation checkboxes stops backup or copy from being ticked while the sector
    ''' printer is off. Their Checked values are kept, so unticking the disable box restores the
    ''' earlier tab states.
    ''' </summary>
    Public Sub StatusProducao()
        Try
            If Me.chkDesativarImpressoraMaster.Checked Then
                Me.abaProducao.Enabled = False
                Me.abaContingencia.Enabled = False
                Me.abaCopia.Enabled = False

                Me.chkAtivaContingencia.Enabled = False
                Me.chkAtivaCopia.Enabled = False
            Else
                Me.abaProducao.Enabled = True
                Me.abaContingencia.Enabled = Me.chkAtivaContingencia.Checked
                Me.abaCopia.Enabled = Me.chkAtivaCopia.Checked

                Me.chkAtivaContingencia.Enabled = True
                Me.chkAtivaCopia.Enabled = True
            End If
        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The backup tab follows its own checkbox while the sector's printer is not disabled.
    ''' StatusCopia does the same for the copy tab.
    ''' </summary>
    Public Sub StatusContingencia()
        Try
            ' Gives the backup tab the same state that StatusProducao computes for it, so either
            ' method can run after a checkbox change without the two disagreeing.
            If Me.chkAtivaContingencia.Checked AndAlso Not Me.chkDesativarImpressoraMaster.Checked Then
                Me.abaContingencia.Enabled = True
            Else
                Me.abaContingencia.Enabled = False
            End If
        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    Public Sub StatusCopia()

        Try
            ' Same rule for the copy tab. It is enabled only when its box is ticked and the sector
            ' printer is not disabled.
            If Me.chkAtivaCopia.Checked AndAlso Not Me.chkDesativarImpressoraMaster.Checked Then
                Me.abaCopia.Enabled = True
            Else
                Me.abaCopia.Enabled = False
            End If
        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

End Class
