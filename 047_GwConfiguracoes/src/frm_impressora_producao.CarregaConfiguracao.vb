' Fills the combo boxes of the production-printer settings form with fixed choices, loads each
' print sector's stored settings into them and validates the fields before saving. PreencheCombos
' builds the option lists and their defaults. CarregaSetoresImpressao lists the sectors and
' selects the first one, and CarregaConfiguracoes needs that selection before it fills the
' production, contingency and copy printer fields or resets them to defaults. The form field
' configuracao is created fresh in each method that uses it and set to Nothing afterwards. Most
' methods log errors through ErroGeral.GravaErro, but the two printer-list helpers rethrow to
' their caller.
Imports ACBrLib.Core.Impressora
Imports MireVel.Configuracao
Imports GwEnum.Enuns

Partial Public Class frm_impressora_producao
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows the stored order print layout in cboLayoutImpressao, using the general settings record
    ''' requested with index 0.
    ''' </summary>
    Public Sub PreencheLayoutImpressaoPedido()
        Try
            ' Called before reading Geral, in the same way as at the start of
            ' CarregaConfiguracoes.
            configuracaoDll.ObterConfiguracao(0)
            ' Stored values 0, 1 and 2 map to list entries; any other value is shown by its enum
            ' name (the fourth layout's is LAYOUT4).
            Select Case configuracaoDll.Geral.LayoutImpressaoPedido
                Case 0
                    Me.cboLayoutImpressao.Text = "LAYOUT1"
                Case 1
                    Me.cboLayoutImpressao.Text = "LAYOUT2"
                Case 2
                    Me.cboLayoutImpressao.Text = "LAYOUT3"
                Case Else
                    Me.cboLayoutImpressao.Text = configuracaoDll.Geral.LayoutImpressaoPedido.ToString()
            End Select

        Catch ex As Exception
            ' On failure the error is only logged, and the combo keeps whatever text it already
            ' had.
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Binds the grid to the printer listing from a temporary cls_configuracao instance and then
    ''' releases that instance.
    ''' </summary>
    Public Sub CarregaGridListagem()
        Try
            configuracao = New cls_configuracao
            grdControl.DataSource = configuracao.ImpressoraProducao.CarregaGridListagem
            ' Column widths are fitted to content, so this must come after the DataSource is
            ' assigned.
            grdView.BestFitColumns()
            configuracao = Nothing
        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The parameter is untyped, so the Properties.Items call is late bound. Installed Windows
    ''' printer names are appended without clearing the list, so the caller must clear it first if
    ''' it doesn't want duplicates.
    ''' </summary>
    Public Sub ObtemImpressorasWindows(nomeCombo)
        Try

            For Each printer As String In Printing.PrinterSettings.InstalledPrinters
                nomeCombo.Properties.Items.Add(printer)
            Next
        Catch ex As Exception
            ' Rewraps the error as a plain Exception that carries only the message, so the caller
            ' loses the original exception type and stack trace.
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Appends 21 fixed port choices without clearing: "USB" first, then "COM1" through "COM20".
    ''' </summary>
    Public Sub ObtemImpressorasPadrao(nomeCombo)
        Try

            nomeCombo.Properties.Items.Add("USB")
            ' "+" joins the strings here, so t = 7 gives "COM7".
            For t As Integer = 1 To 20
                nomeCombo.Properties.Items.Add("COM" + t.ToString())
            Next

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Sets up every choice list on the form and its default selection. These defaults are the same
    ''' values that CarregaConfiguracoes restores when a sector has no saved settings.
    ''' </summary>
    Public Sub PreencheCombos()
        Try

            configuracaoDll.ColunasDisponiveisImpressoras(cboColunas, True)

            ' There are four layout entries, but PreencheLayoutImpressaoPedido maps only stored
            ' values 0 to 2 to the first three by position.
            Me.cboLayoutImpressao.Properties.Items.Clear()
            Me.cboLayoutImpressao.Properties.Items.Add("LAYOUT1")
            Me.cboLayoutImpressao.Properties.Items.Add("LAYOUT2")
            Me.cboLayoutImpressao.Properties.Items.Add("LAYOUT3")
            Me.cboLayoutImpressao.Properties.Items.Add("LAYOUT4")
            Me.cboLayoutImpressao.Text = "LAYOUT1"

            Me.cmbTentativasImpressao.Properties.Items.Clear()
            ' Allows 1 to 5 print attempts. Assigning the Integer 2 to Text is converted
            ' implicitly to "2".
            For a As Integer = 1 To 5 Step 1
                Me.cmbTentativasImpressao.Properties.Items.Add(a)
            Next
            Me.cmbTentativasImpressao.Text = 2

            Me.cmbComunicacaoProducao.Properties.Items.Clear()
            ' ValidaCamposGravacao compares these texts literally, so "DLL (PADRÃO)" must stay
            ' spelled exactly as it is here.
            Me.cmbComunicacaoProducao.Properties.Items.Add("DLL (PADRÃO)")
            Me.cmbComunicacaoProducao.Properties.Items.Add("SPOOL (WINDOWS)")
            Me.cmbComunicacaoProducao.Text = "DLL (PADRÃO)"

            Me.cmbComunicacaoContingencia.Properties.Items.Clear()
            Me.cmbComunicacaoContingencia.Properties.Items.Add("DLL (PADRÃO)")
            Me.cmbComunicacaoContingencia.Properties.Items.Add("SPOOL (WINDOWS)")
            Me.cmbComunicacaoContingencia.Text = "DLL (PADRÃO)"

            Me.cmbComunicacaoCopia.Properties.Items.Clear()
            Me.cmbComunicacaoCopia.Properties.Items.Add("DLL (PADRÃO)")
            Me.cmbComunicacaoCopia.Properties.Items.Add("SPOOL (WINDOWS)")
            Me.cmbComunicacaoCopia.Text = "DLL (PADRÃO)"

            configuracaoDll.ModelosDisponiveisImpressoras(cmbModeloProducao, True)
            configuracaoDll.ModelosDisponiveisImpressoras(cmbModeloContingencia, True)
            configuracaoDll.ModelosDisponiveisImpressoras(cmbModeloCopia, True)

            ' The lists are cleared here because ObtemImpressorasPadrao only appends to them.
            Me.cmbIpProducao.Properties.Items.Clear()
            Me.cmbIpContingencia.Properties.Items.Clear()
            Me.cmbIpCopia.Properties.Items.Clear()

            ObtemImpressorasPadrao(Me.cmbIpProducao)
            ObtemImpressorasPadrao(Me.cmbIpContingencia)
            ObtemImpressorasPadrao(Me.cmbIpCopia)

            Me.cmbViasProducao.Properties.Items.Clear()
            Me.cmbViasContingencia.Properties.Items.Clear()
            Me.cmbViasCopia.Properties.Items.Clear()

            ' One loop gives each of the three printers the same 1 to 9 choices for number of
            ' copies.
            For a As Integer = 1 To 9 Step 1
                Me.cmbViasProducao.Properties.Items.Add(a)
                Me.cmbViasContingencia.Properties.Items.Add(a)
                Me.cmbViasCopia.Properties.Items.Add(a)
            Next
            Me.cmbViasProducao.Text = 1
            Me.cmbViasContingencia.Text = 1
            Me.cmbViasCopia.Text = 1

            Me.cmbBipProducao.Properties.Items.Clear()
            Me.cmbBipProducao.Properties.Items.Add("SIM")
            Me.cmbBipProducao.Properties.Items.Add("NÃO")
            Me.cmbBipProducao.Text = "SIM"

            Me.cmbBipContingencia.Properties.Items.Clear()
            Me.cmbBipContingencia.Properties.Items.Add("SIM")
            Me.cmbBipContingencia.Properties.Items.Add("NÃO")
            Me.cmbBipContingencia.Text = "SIM"

            Me.cmbBipCopia.Properties.Items.Clear()
            Me.cmbBipCopia.Properties.Items.Add("SIM")
            Me.cmbBipCopia.Properties.Items.Add("NÃO")
            Me.cmbBipCopia.Text = "SIM"

            Me.cmbEspacamentoProducao.Properties.Items.Clear()
            Me.cmbEspacamentoContingencia.Properties.Items.Clear()
            Me.cmbEspacamentoCopia.Properties.Items.Clear()
            ' Spacing choices are also 1 to 9 for each printer, with 1 as the default.
            For a As Integer = 1 To 9 Step 1
                Me.cmbEspacamentoProducao.Properties.Items.Add(a)
                Me.cmbEspacamentoContingencia.Properties.Items.Add(a)
                Me.cmbEspacamentoCopia.Properties.Items.Add(a)
            Next
            Me.cmbEspacamentoProducao.Text = 1
            Me.cmbEspacamentoContingencia.Text = 1
            Me.cmbEspacamentoCopia.Text = 1

            Me.cmbSetorEstoque.Properties.Items.Clear()
            ' The blank first entry lets a sector have no stock sector. The reset branch of
            ' CarregaConfiguracoes also sets this combo to "".
            Me.cmbSetorEstoque.Properties.Items.Add("")
            ' Each row's "descricao" column supplies the text of one entry.
            For Each dtrSetores As DataRow In configuracaoDll.ObterSetoresEstoque().Rows
                Me.cmbSetorEstoque.Properties.Items.Add(dtrSetores("descricao"))
            Next
        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the sector list. When at least one row exists, the first description is selected,
    ''' which gives CarregaConfiguracoes a sector to load. With no rows the combo stays empty.
    ''' </summary>
    Public Sub CarregaSetoresImpressao()
        ' This empty table is replaced by the result returned at the assignment below.
        Dim dtbSetores As New DataTable
        Try

            Me.cmbSetorImpressao.Properties.Items.Clear()
            configuracao = New cls_configuracao
            ' The returned table is expected to have a "descricao" column, which the loop and the
            ' default selection both read.
            dtbSetores = configuracao.ImpressoraProducao.CarregaSetoresImpressao
            If dtbSetores.Rows.Count > 0 Then
                For t As Integer = 0 To (dtbSetores.Rows.Count - 1) Step 1
                    Me.cmbSetorImpressao.Properties.Items.Add(dtbSetores.Rows(t)("descricao"))
                Next
                Me.cmbSetorImpressao.Text = dtbSetores.Rows(0)("descricao")
            End If
        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Fills every printer field for the sector named in cmbSetorImpressao, either from its saved
    ''' record or from fixed defaults.
    ''' </summary>
    Public Sub CarregaConfiguracoes()
        Try

            ' With no sector selected nothing is loaded and the fields keep their current values.
            If Me.cmbSetorImpressao.Text = "" Then Exit Sub

            configuracaoDll.ObterConfiguracao(0)
            chkObsSepada.Checked = configuracaoDll.Geral.ObservacaoSeparada
            ' The tab caption follows the selected sector's name.
            Me.abaProducao.Text = Me.cmbSetorImpressao.Text

            configuracao = New cls_configuracao
            ' The attempt count is loaded apart from the sector record, so it is applied even when
            ' the sector has no saved settings.
            configuracao.ImpressoraProducao.CarregaTentativasImpressao()
            Me.cmbTentativasImpressao.Text = configuracao.ImpressoraProducao.TentativasImpressao

            ' A True result means the sector has saved settings, and the ImpressoraProducao
            ' properties then hold them for the assignments below.
            If configuracao.ImpressoraProducao.CarregaConfiguracoes(Me.cmbSetorImpressao.Text) Then

                Me.cboColunas.Text = configuracao.ImpressoraProducao.Colunas

                Me.chkDesativarImpressoraMaster.Checked = configuracao.ImpressoraProducao.SetorDesativado

                Me.cmbComunicacaoProducao.Text = configuracao.ImpressoraProducao.ComunicacaoProducao
                ' The stored model value is turned into the display name that the model combo
                ' shows, rather than being assigned directly.
                Me.cmbModeloProducao.Text = configuracaoDll.ObterNomeModeloImpressora(True, configuracao.ImpressoraProducao.ModeloProducao, "")
                Me.cmbViasProducao.Text = configuracao.ImpressoraProducao.ViasProducao
                Me.cmbIpProducao.Text = configuracao.ImpressoraProducao.IpProducao
                Me.cmbBipProducao.Text = configuracao.ImpressoraProducao.BipProducao
                Me.cmbEspacamentoProducao.Text = configuracao.ImpressoraProducao.EspacamentoProducao
                Me.cmbSetorEstoque.Text = configuracao.ImpressoraProducao.SetorEstoque

                Me.chkAtivaContingencia.Checked = configuracao.ImpressoraProducao.AtivarContingencia
                Me.cmbComunicacaoContingencia.Text = configuracao.ImpressoraProducao.ComunicacaoContingencia
                Me.cmbModeloContingencia.Text = configuracaoDll.ObterNomeModeloImpressora(True, configuracao.ImpressoraProducao.ModeloContingencia, "")
                Me.cmbViasContingencia.Text = configuracao.ImpressoraProducao.ViasContingencia
                Me.cmbIpContingencia.Text = configuracao.ImpressoraProducao.IpContingencia
                Me.cmbBipContingencia.Text = configuracao.ImpressoraProducao.BipContingencia
                Me.cmbEspacamentoContingencia.Text = configuracao.ImpressoraProducao.EspacamentoContingencia

                Me.chkAtivaCopia.Checked = configuracao.ImpressoraProducao.AtivarCopia
                Me.cmbComunicacaoCopia.Text = configuracao.ImpressoraProducao.ComunicacaoCopia
                Me.cmbModeloCopia.Text = configuracaoDll.ObterNomeModeloImpressora(True, configuracao.ImpressoraProducao.ModeloCopia, "")
                Me.cmbViasCopia.Text = configuracao.ImpressoraProducao.ViasCopia
                Me.cmbIpCopia.Text = configuracao.ImpressoraProducao.IpCopia
                Me.cmbBipCopia.Text = configuracao.ImpressoraProducao.BipCopia
                Me.cmbEspacamentoCopia.Text = configuracao.ImpressoraProducao.EspacamentoCopia

            Else

                ' This is the no-saved-settings path. It uses 48 columns and the PreencheCombos
                ' defaults, and leaves models and ports blank, so ValidaCamposGravacao will ask
                ' for them before saving.
                Me.cboColunas.Text = "48"
                Me.cmbSetorEstoque.Text = ""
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

            ' The temporary instance is released before the status methods run.
            configuracao = Nothing

            ' Called only after both activation checkboxes have been set from the record or the
            ' defaults, so they see the loaded state.
            StatusContingencia()
            StatusCopia()

        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Checks the fields in a fixed order and stops at the first failure, showing a message and
    ''' focusing the offending field. GravaConfiguracao runs only when every check passes. If the
    ''' master printer is disabled, all checks are skipped.
    ''' </summary>
    Public Sub ValidaCamposGravacao()
        Try
            If Not Me.chkDesativarImpressoraMaster.Checked Then
                If Me.cmbModeloProducao.Text = "" Then
                    MsgBox("Informe o Modelo da Impressora!", MsgBoxStyle.Critical, "Cydarel")
                    Me.cmbModeloProducao.Focus()
                    Exit Sub
                End If
                If Me.cmbIpProducao.Text = "" Then
                    ' The message depends on the communication mode. DLL expects a typed IP
                    ' address or COM port, while spool expects a selected printer. For example,
                    ' with "SPOOL (WINDOWS)" and an empty port field, the user sees "Selecione a
                    ' Impressora!" and nothing is saved.
                    If Me.cmbComunicacaoProducao.Text = "DLL (PADRÃO)" Then
                        MsgBox("Informe o Endereço de Ip ou Porta COM da Impressora!", MsgBoxStyle.Critical, "Cydarel")
                    Else
                        MsgBox("Selecione a Impressora!", MsgBoxStyle.Critical, "Cydarel")
                    End If
                    Me.cmbIpProducao.Focus()
                    Exit Sub
                End If
                ' Contingency fields are checked only while its checkbox is on. "And" does not
                ' short-circuit, so both comparisons are always evaluated.
                If Me.chkAtivaContingencia.Checked And Me.cmbModeloContingencia.Text = "" Then
                    If Me.cmbComunicacaoContingencia.Text = "DLL (PADRÃO)" Then
                        MsgBox("Informe o Modelo da Impressora de Contingência!", MsgBoxStyle.Critical, "Cydarel")
                    Else
                        MsgBox("Selecione a Impressora!", MsgBoxStyle.Critical, "Cydarel")
                    End If
                    Me.cmbModeloContingencia.Focus()
                    Exit Sub
                End If
                If Me.chkAtivaContingencia.Checked And Me.cmbIpContingencia.Text = "" Then
                    If Me.cmbComunicacaoContingencia.Text = "DLL (PADRÃO)" Then
                        MsgBox("Informe o Endereço de Ip ou Porta COM da Impressora!", MsgBoxStyle.Critical, "Cydarel")
                    Else
                        MsgBox("Selecione a Impressora!", MsgBoxStyle.Critical, "Cydarel")
                    End If
                    Me.cmbIpContingencia.Focus()
                    Exit Sub
                End If
                ' The copy printer checks follow the same pattern and apply only when copying is
                ' enabled.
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

            ' This line is reached only when no check above has exited.
            Call GravaConfiguracao()

        Catch ex As Exception
            ' Exceptions raised while saving are caught and logged here as well.
            ErroGeral.GravaErro(ex)
        End Try
    End Sub


End Class
