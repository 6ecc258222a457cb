' Maintains a list of NCM codes, each with four rate values (federal national, federal imported,
' state, municipal) and a description, shown in a DevExpress grid where an operator can insert,
' edit, delete, print and refresh the list online. All data work goes through the single Operacoes
' object in cadastro. The form runs as a small state machine kept in acaoFormulario. CANCELAR
' disables the input fields, while INSERIR and ALTERAR enable them, and every state change passes
' through AcoesBotoesFormulario and then VerificaPermissoes. A record reaches the text boxes from
' a grid row or from a typed code that TrazNcmExistente finds, and Gravar validates it through
' VerificaCampos, saves it, logs it and reloads the grid. The caller must fill the public store,
' operator and profile fields before the form is first shown, and closing by the user only hides
' the form.
Option Compare Text

Public Class frm_cadastro_imposto_codigo_ncm

#Region "Declaração de variáveis"


    ''' <summary>
    ''' Every Try block in this class hands its exception to GravaErroGeral and then returns
    ''' normally, so callers of these methods never see an exception and only the record written by
    ''' that helper shows the failure.
    ''' </summary>
    Private utilitarios As New CytaRio.Funcoes
    ''' <summary>
    ''' Holds the license and company data; Cliente(0) supplies both the name shown in lblEmpresa
    ''' and the store id that GravarLog writes, so NovoFormLoad must load it before any log is
    ''' written.
    ''' </summary>
    Private licenca As New GwLicenca.Gw.Licenca
    ''' <summary>
    ''' One shared instance serves every operation; each method sets the properties a call reads
    ''' (code, rates, operator) right before making that call.
    ''' </summary>
    Private cadastro As New Operacoes
    ''' <summary>
    ''' Set by the caller before the form is first shown: NovoFormLoad passes it to
    ''' AlteraDadosEmpresa, and Excluir copies it to cadastro.Operadores.
    ''' </summary>
    Public idLojaCadastro As Integer = 0
    Public CodigoOperadorLogado As Integer = 0
    Public NomeOperadorLogado As String = ""
    Public PerfilVisualizar As Boolean = False
    ''' <summary>
    ''' These flags start as False, so unless the caller sets them, VerificaPermissoes keeps Gravar
    ''' disabled in INSERIR and ALTERAR and Excluir disabled in every state.
    ''' </summary>
    Public PerfilGravar As Boolean = False
    Public PerfilEditar As Boolean = False
    Public PerfilExcluir As Boolean = False
    Public PerfilLogado As String = ""

    ''' <summary>
    ''' Current form state, changed only inside AcoesBotoesFormulario; Gravar reads it to pick its
    ''' confirmation word, Novo reads it to toggle, and VerificaPermissoes reads it to decide which
    ''' save right applies.
    ''' </summary>
    Dim acaoFormulario As OperacoesFormularioEnum

#End Region

#Region "Declaração de métodos e funções"

    ''' <summary>
    ''' Grid columns are built once, here, before any data exists; CarregaDadosGridNcm later only
    ''' rebinds the data source and relies on these columns already being there.
    ''' </summary>
    Public Sub New()

        ' Esta chamada é necessária pelo Windows Form Designer.
        InitializeComponent()

        ' Adicione qualquer inicialização após a chamada InitializeComponent().

        CriaColunasGridNcm()

    End Sub

    ''' <summary>
    ''' Runs from the Shown handler; WinForms raises Shown only the first time a form is displayed,
    ''' and Fechar only hides the form, so reopening the same instance does not reload the grid or
    ''' reset the state.
    ''' </summary>
    Sub NovoFormLoad()
        Try

            ' License data is fetched only while the client list is empty, so a later call reuses
            ' what is already loaded.
            If (licenca.Cliente.Count <= 0) Then
                licenca.ObterDadosLicenca()
            End If

            ' On failure the method returns before the grid is loaded and before any state is set,
            ' so the form keeps whatever button and field state it had.
            If Not (licenca.AlteraDadosEmpresa(idLojaCadastro)) Then
                MsgBox("Não foi possível alterar loja selecionada!", MsgBoxStyle.Critical, "Gw")
                Return
            End If

            ' The access log is written only after the license check, because GravarLog reads the
            ' store id from licenca.Cliente(0).
            GravarLog($"o operador {NomeOperadorLogado} acessou a tela de cadastro de NCM.", OperacoesFormularioEnum.ACESSO)

            'Exibir nome do cliente
            lblEmpresa.Caption = licenca.Cliente(0).DadosFiscais.Fantasia

            Call CarregaDadosGridNcm()

            ' Starting state: fields disabled and Gravar, Excluir, Imprimir and table update
            ' turned off, so the operator must press Novo or pick a grid row before editing.
            AcoesBotoesFormulario(OperacoesFormularioEnum.CANCELAR)


        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Shared by Escape, the back button and the FormClosing handler, so all three ask the same
    ''' question and write the same exit log.
    ''' </summary>
    Sub Fechar()
        Try
            ' A hidden form skips the dialog entirely, so a repeated close request on a hidden
            ' form does nothing.
            If Me.Visible Then
                If (MsgBox("Deseja sair?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.Yes) Then
                    GravarLog($"O operador {NomeOperadorLogado} fechou a tela de cadastro de NCM.", OperacoesFormularioEnum.SAIDA)
                    ' Hiding instead of disposing keeps the fields, the grid data and
                    ' acaoFormulario for the next time the form is shown.
                    Me.Visible = False
                End If
            End If
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub

    Sub CriaColunasGridNcm()

        Try

            ' Each field name passed here must match a column name in the table that
            ' CarregaTabelaNcm returns; ObterDadosDaGrid reads the same names back from the
            ' focused row.
            utilitarios.CriaColunaGridGeral(grdViewNcm, grdControlNcm, True,
                                   "ncm", "Código NCM", DevExpress.Utils.FormatType.Numeric, False, True, "", True, True,
                                   True, False, "", False, 0, False, True, False, True, False, True, False, False, False, False,
                                   True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded,
                                   DevExpress.Data.SummaryItemType.Count, False, True, 0, False)

            utilitarios.CriaColunaGridGeral(grdViewNcm, grdControlNcm, False,
                                   "manual", "Inserção", DevExpress.Utils.FormatType.None, False, True, "", False, True,
                                   True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False,
                                   True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded,
                                   DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)

            utilitarios.CriaColunaGridGeral(grdViewNcm, grdControlNcm, False,
                                   "federal_nacional", "Federal Nacional", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True,
                                   True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False,
                                   True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded,
                                   DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)

            utilitarios.CriaColunaGridGeral(grdViewNcm, grdControlNcm, False,
                                   "federal_importado", "Federal Importado", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True,
                                   True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False,
                                   True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded,
                                   DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)

            utilitarios.CriaColunaGridGeral(grdViewNcm, grdControlNcm, False,
                                   "estadual", "Estadual", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True,
                                   True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False,
                                   True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded,
                                   DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)


            utilitarios.CriaColunaGridGeral(grdViewNcm, grdControlNcm, False,
                                   "municipal", "Municipal", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True,
                                   True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False,
                                   True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded,
                                   DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)

            utilitarios.CriaColunaGridGeral(grdViewNcm, grdControlNcm, False,
                                   "nome_operador", "Operador", DevExpress.Utils.FormatType.None, False, True, "", False, True,
                                   True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False,
                                   True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded,
                                   DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)

            utilitarios.CriaColunaGridGeral(grdViewNcm, grdControlNcm, False,
                                   "datahora", "Data", DevExpress.Utils.FormatType.Custom, False, True, "", False, True,
                                   True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False,
                                   True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded,
                                   DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)

            utilitarios.CriaColunaGridGeral(grdViewNcm, grdControlNcm, False,
                                   "descricao", "Descrição", DevExpress.Utils.FormatType.None, False, True, "", False, False,
                                   True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False,
                                   True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded,
                                   DevExpress.Data.SummaryItemType.Sum, False, True, 0, True)

            ' Widths fitted here apply only to the empty column headers; CarregaDadosGridNcm fits
            ' them again once data is bound.
            grdViewNcm.BestFitColumns()

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try

    End Sub

    Sub CarregaDadosGridNcm()
        Try
            'limpar dados anteriores da grid, pois há casos em que ainda aparecem
            grdControlNcm.DataSource = Nothing

            grdControlNcm.DataSource = cadastro.Produtos.Ncm.CarregaTabelaNcm()
            ' Column widths depend on the loaded values, so they are refitted after every rebind.
            grdViewNcm.BestFitColumns()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Reached from the Gravar button, from F5 and from Enter in the description box, so the same
    ''' checks apply to all three.
    ''' </summary>
    Sub Gravar()
        Try
            ' The keyboard paths do not go through the button, so its Enabled flag, which already
            ' combines the form state and the save permission, is checked here; in CANCELAR, for
            ' example, F5 does nothing.
            If Not (btnGravar.Enabled) Then Return

            Dim msgConfirmacao As String = ""

            If Not VerificaCampos() Then
                Return
            End If

            ' An insert saves without confirmation, while an edit asks first with No as the
            ' default button; any other state cannot reach this point, because btnGravar is
            ' disabled in CANCELAR.
            If acaoFormulario = OperacoesFormularioEnum.INSERIR Then
                msgConfirmacao = "inserido"

            ElseIf acaoFormulario = OperacoesFormularioEnum.ALTERAR Then

                If (MsgBox("Deseja alterar este Ncm?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2) = MsgBoxResult.No) Then Return
                msgConfirmacao = "alterado"

            End If

            cadastro.Produtos.Ncm.NomeOperadorLogado = NomeOperadorLogado
            cadastro.Produtos.Ncm.CodigoOperadorLogado = CodigoOperadorLogado
            cadastro.Produtos.Ncm.CodigoNcm = txtCodigoNcm.Text
            cadastro.Produtos.Ncm.ValorFederal = txtAliquotaNacional.Text
            cadastro.Produtos.Ncm.ValorFederalImportado = txtAliquotaImportado.Text
            cadastro.Produtos.Ncm.ValorEstadual = txtAliquotaEstadual.Text
            cadastro.Produtos.Ncm.ValorMunicipal = txtAliquotaMunicipal.Text
            ' VerificaCampos has already rejected an empty description, so every save that gets
            ' this far sets Descricao, after it passes through RemoveAcentuacao.
            If Not (txtDescricao.Text = "") Then
                cadastro.Produtos.Ncm.Descricao = utilitarios.RemoveAcentuacao(txtDescricao.Text, False, True, 0, False, False, False, False, False)
            End If

            ' When Gravar returns False, nothing is cleared or reloaded, so the operator's input
            ' stays in the boxes.
            If (cadastro.Produtos.Ncm.Gravar) Then
                ' The log reference is IdNcmReferenteLog, read from the Ncm object after the save,
                ' not the typed code.
                GravarLog($"O código NCM {txtCodigoNcm.Text} foi {msgConfirmacao} pelo operador {NomeOperadorLogado}", acaoFormulario, cadastro.Produtos.Ncm.IdNcmReferenteLog)

                ' This also clears the code box; if that box has focus (F5 pressed there),
                ' TextChanged runs TrazNcmExistente on the empty text, which returns at its
                ' IsNumeric check and changes nothing.
                LimparCampos(True)

                CarregaDadosGridNcm()

                ' After an edit the form switches to INSERIR; after an insert it is already in
                ' INSERIR, so the operator can type the next code at once.
                If acaoFormulario = OperacoesFormularioEnum.ALTERAR Then
                    AcoesBotoesFormulario(OperacoesFormularioEnum.INSERIR)
                End If

                txtCodigoNcm.Focus()
                MsgBox($"NCM {msgConfirmacao} com sucesso!", MsgBoxStyle.Information, "Gw")
            End If
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Filters one keystroke: digits and Backspace always pass, and a comma also passes when
    ''' CampoMoeda is True. For example, '7' is kept, while '.' or 'a' is replaced so that nothing
    ''' is typed.
    ''' </summary>
    Sub PermiteApenasNumerosEBackSpace(e As KeyPressEventArgs, Optional CampoMoeda As Boolean = False)
        Try
            If CampoMoeda Then
                If ((e.KeyChar < "0"c Or e.KeyChar > "9"c) And e.KeyChar <> ChrW(Keys.Back) And e.KeyChar <> ","c) Then
                    e.KeyChar = ""
                End If
            Else
                If ((e.KeyChar < "0"c Or e.KeyChar > "9"c) And e.KeyChar <> ChrW(Keys.Back)) Then
                    e.KeyChar = ""
                End If
            End If

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Reached from the Excluir button, F6 and the grid's Delete key, so it repeats the button
    ''' check before doing anything.
    ''' </summary>
    Sub Excluir()

        Try
            ' AcoesBotoesFormulario enables btnExcluir only in ALTERAR, and VerificaPermissoes
            ' disables it without PerfilExcluir, so a delete runs only for a loaded record and a
            ' permitted operator.
            If Not (btnExcluir.Enabled) Then Return

            If txtCodigoNcm.Text = "" Then
                MsgBox("Selecione um registro para a exclusão!", MsgBoxStyle.Exclamation, "Gw")
                txtCodigoNcm.Focus()
                Return
            End If

            If (MsgBox("Deseja excluir este código NCM do cadastro?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.Yes) Then

                cadastro.Produtos.Ncm.NomeOperadorLogado = NomeOperadorLogado
                cadastro.Produtos.Ncm.CodigoOperadorLogado = CodigoOperadorLogado
                cadastro.Produtos.Ncm.CodigoNcm = txtCodigoNcm.Text
                ' The code is placed on both the Ncm object and Produtos.DadosFiscal before the
                ' linked-product check and the delete.
                cadastro.Produtos.DadosFiscal.CodigoNcm = txtCodigoNcm.Text

                'Verificar se há algum produto vinculado a este Ncm
                If cadastro.Produtos.VerificaProdutoVinculadoNcm Then
                    MsgBox("Não foi possível excluir código NCM!" & vbCrLf & "Há produto(s) vinculado(s) a este código NCM.")
                    Exit Sub
                End If

                ' The deletion is logged through cadastro.Operadores.GravaLogSistema rather than
                ' GravarLog, so the store and operator must be copied onto Operadores first; the
                ' typed code goes along as the log reference.
                cadastro.Operadores.IdLoja = idLojaCadastro
                cadastro.Operadores.CodigoOperador = CodigoOperadorLogado
                cadastro.Operadores.NomeCompleto = NomeOperadorLogado

                If cadastro.Produtos.Ncm.Excluir() Then
                    cadastro.Operadores.GravaLogSistema($"Operação: O código NCM {txtCodigoNcm.Text} foi excluído pelo operador de código {CodigoOperadorLogado}", SetorOperacaoLogEnum.CADASTRO_NCM, txtCodigoNcm.Text, 0, 0)

                    LimparCampos(True)

                    CarregaDadosGridNcm()

                    ' Delete is only reachable in ALTERAR, so after a successful delete the form
                    ' moves to INSERIR with empty fields.
                    If acaoFormulario = OperacoesFormularioEnum.ALTERAR Then
                        AcoesBotoesFormulario(OperacoesFormularioEnum.INSERIR)
                    End If

                    txtCodigoNcm.Focus()
                    MsgBox($"NCM Excluído com sucesso!", MsgBoxStyle.Information, "Gw")
                End If

            End If

            Return

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub

    Sub ImprimirListaNcm()
        Try
            If Not (btnImprimir.Enabled) Then Return

            ' A view with no rows (for example an empty table) shows a warning instead of an empty
            ' preview.
            If (grdViewNcm.RowCount <= 0) Then
                MsgBox("Não há dados a serem impressos!", MsgBoxStyle.Exclamation, "Gw")
                Return
            End If

            ' Prints the grid view as currently displayed, including its column layout and any
            ' sorting or grouping the user has set.
            grdViewNcm.ShowPrintPreview()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try

    End Sub

    ''' <summary>
    ''' With limparNcm False the code box keeps its text; TrazNcmExistente uses that when a typed
    ''' code has no record, so the operator's typing is not erased.
    ''' </summary>
    Overloads Sub LimparCampos(Optional limparNcm As Boolean = True)
        Try
            If limparNcm Then
                ' Setting the code box's Text raises TextChanged, which looks the code up only if
                ' that box has focus.
                txtCodigoNcm.Text = ""
            End If
            txtAliquotaNacional.Text = ""
            txtAliquotaImportado.Text = ""
            txtAliquotaEstadual.Text = ""
            txtAliquotaMunicipal.Text = ""
            txtDescricao.Text = ""

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Single place where acaoFormulario changes; it sets captions, images, button flags and field
    ''' enabling for the new state.
    ''' </summary>
    Sub AcoesBotoesFormulario(ByVal opcao As OperacoesFormularioEnum)

        Try
            ' The state is stored before the Select so that VerificaPermissoes, called at the end,
            ' reads the new state.
            acaoFormulario = opcao

            Select Case opcao
                Case OperacoesFormularioEnum.INSERIR

                    ' In INSERIR the Novo button reads Cancelar, because pressing it again sends
                    ' Novo back to CANCELAR; Excluir stays off since no stored record is loaded.
                    btnNovo.Caption = "Cancelar" & Chr(13) & Chr(10) & "(F3)"

                    btnGravar.Enabled = True
                    btnGravar.Caption = "Gravar" & Chr(13) & Chr(10) & "(F5)"
                    btnGravar.ImageOptions.LargeImage = My.Resources.save

                    btnExcluir.Enabled = False
                    btnImprimir.Enabled = True
                    btnAtualizarTabela.Enabled = True
                    HabilitaCampos(True)

                Case OperacoesFormularioEnum.ALTERAR

                    ' ALTERAR relabels the save button Editar with the edit image, but it still
                    ' calls Gravar, which then asks for confirmation.
                    btnNovo.Caption = "Cancelar" & Chr(13) & Chr(10) & "(F3)"

                    btnGravar.Enabled = True
                    btnGravar.Caption = "Editar" & Chr(13) & Chr(10) & "(F5)"
                    btnGravar.ImageOptions.LargeImage = My.Resources.edit

                    btnExcluir.Enabled = True
                    btnImprimir.Enabled = True
                    btnAtualizarTabela.Enabled = True
                    HabilitaCampos(True)

                Case OperacoesFormularioEnum.CANCELAR

                    ' CANCELAR also turns off printing and the table update, so only Novo, a grid
                    ' row or closing can move the form on.
                    btnNovo.Caption = "Novo" & Chr(13) & Chr(10) & "(F3)"

                    btnGravar.Enabled = False
                    btnGravar.Caption = "Gravar" & Chr(13) & Chr(10) & "(F5)"
                    btnGravar.ImageOptions.LargeImage = My.Resources.save

                    btnExcluir.Enabled = False
                    btnAtualizarTabela.Enabled = False
                    btnImprimir.Enabled = False
                    HabilitaCampos(False)

            End Select

            ' Permissions are applied last and can only turn buttons off, never on.
            Call VerificaPermissoes()

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try

    End Sub

    Sub VerificaPermissoes()
        Try
            ' Example: with PerfilGravar True and PerfilEditar False, the operator can insert new
            ' codes, but selecting a grid row leaves Editar disabled.
            If Not (PerfilEditar) And acaoFormulario = OperacoesFormularioEnum.ALTERAR Then
                btnGravar.Enabled = False
            End If

            If Not (PerfilGravar) And acaoFormulario = OperacoesFormularioEnum.INSERIR Then
                btnGravar.Enabled = False
            End If

            If Not (PerfilExcluir) Then
                btnExcluir.Enabled = False
            End If

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub


    Sub ObterDadosDaGrid()
        Try

            Dim row As DataRow = grdViewNcm.GetFocusedDataRow

            ' No focused row, as in an empty grid, leaves the fields and state unchanged.
            If (IsNothing(row)) Then
                Exit Sub
            End If

            LimparCampos(True)

            ' The grid holds focus during a row click or arrow key, so these assignments do not
            ' trigger the TextChanged lookup on the code box.
            txtCodigoNcm.Text = row("ncm")
            txtAliquotaNacional.Text = row("federal_nacional")
            txtAliquotaImportado.Text = row("federal_importado")
            txtAliquotaEstadual.Text = row("estadual")
            txtAliquotaMunicipal.Text = row("municipal")
            ' ToString turns a null description into empty text.
            txtDescricao.Text = row("descricao").ToString()

            ' Loading a row always moves the form to ALTERAR, whatever state it was in, including
            ' CANCELAR.
            AcoesBotoesFormulario(OperacoesFormularioEnum.ALTERAR)

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Toggles between editing and idle: from INSERIR or ALTERAR it cancels, and from CANCELAR it
    ''' starts an insert. The fields are cleared in both cases.
    ''' </summary>
    Sub Novo()

        Try
            Call LimparCampos(True)
            txtCodigoNcm.Focus()

            If (acaoFormulario = OperacoesFormularioEnum.INSERIR) Or (acaoFormulario = OperacoesFormularioEnum.ALTERAR) Then
                AcoesBotoesFormulario(OperacoesFormularioEnum.CANCELAR)
            ElseIf (acaoFormulario = OperacoesFormularioEnum.CANCELAR) Then
                AcoesBotoesFormulario(OperacoesFormularioEnum.INSERIR)
                ' The first Focus call runs while the fields may still be disabled and cannot take
                ' focus, so focus is set again once INSERIR has enabled them.
                txtCodigoNcm.Focus()
            End If
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try

    End Sub

    Sub HabilitaCampos(habilitado As Boolean)
        Try

            txtCodigoNcm.Enabled = habilitado
            txtAliquotaNacional.Enabled = habilitado
            txtAliquotaImportado.Enabled = habilitado
            txtAliquotaEstadual.Enabled = habilitado
            txtAliquotaMunicipal.Enabled = habilitado
            txtDescricao.Enabled = habilitado
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Reached from the button and F7; the button's Enabled flag is checked because the key path
    ''' skips it.
    ''' </summary>
    Sub AtualizarTabelaIbpt()
        Try
            If Not (btnAtualizarTabela.Enabled) Then Return

            If (MsgBox("Você confirma a atualização da tabela NCM?", MsgBoxStyle.YesNo, "Gw") = MsgBoxResult.No) Then
                Exit Sub
            End If

            ' Disabling the form blocks clicks, and the KeyDown and KeyUp handlers return early
            ' while Me.Enabled is False, so no shortcut runs during the update.
            Me.Enabled = False
            cadastro.Produtos.Ncm.CodigoOperadorLogado = CodigoOperadorLogado
            cadastro.Produtos.Ncm.NomeOperadorLogado = NomeOperadorLogado

            cadastro.Produtos.Ncm.AtualizaTabelaNcmOnline(True)
            ' The grid is reloaded so that it shows the table as it stands after the online
            ' update.
            CarregaDadosGridNcm()

            ' BarraFechar is called on both the success path and the error path.
            funcoesLocais.BarraFechar()

            Me.Enabled = True

            MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Gw")
        Catch ex As Exception
            ' The error path also re-enables the form, so a failed update does not leave the
            ' screen locked.
            funcoesLocais.BarraFechar()
            Me.Enabled = True
            utilitarios.GravaErroGeral(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Runs on every keystroke in the focused code box and queries the stored record for the text
    ''' as typed so far.
    ''' </summary>
    Sub TrazNcmExistente()
        Try
            Dim dt As New DataTable

            ' Empty or non-numeric text returns without touching the other fields; for example,
            ' backspacing the code to nothing leaves the last rates shown.
            If Not IsNumeric(txtCodigoNcm.Text) Then
                Return
            End If

            cadastro.Produtos.Ncm.CodigoNcm = txtCodigoNcm.Text
            dt = cadastro.Produtos.Ncm.VerificaNcmExistente()

            ' No match clears the other fields but keeps the code and switches to INSERIR. For
            ' example, after loading 12345678, deleting the last digit looks up 1234567; if that
            ' code is not stored, the form turns into an insert of 1234567.
            If Not dt.Rows.Count > 0 Then
                LimparCampos(False)
                AcoesBotoesFormulario(OperacoesFormularioEnum.INSERIR)
                Exit Sub
            End If

            ' Only the first returned row is used to fill the fields.
            txtAliquotaNacional.Text = dt.Rows(0).Item("federal_nacional")
            txtAliquotaImportado.Text = dt.Rows(0).Item("federal_importado")
            txtAliquotaEstadual.Text = dt.Rows(0).Item("estadual")
            txtAliquotaMunicipal.Text = dt.Rows(0).Item("municipal")
            txtDescricao.Text = dt.Rows(0).Item("descricao").ToString()

            ' A match switches to ALTERAR, so the next save goes through the edit confirmation.
            AcoesBotoesFormulario(OperacoesFormularioEnum.ALTERAR)


        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Writes one log entry for the NCM area; codigoReferencia and idTransacao default to 0, which
    ''' is what the access and exit logs use.
    ''' </summary>
    Sub GravarLog(ByVal descricaoOcorrencia As String, ByVal operacao As OperacoesFormularioEnum, Optional ByVal codigoReferencia As Integer = 0,
                  Optional idTransacao As Integer = 0)

        Try
            ' The store id comes from the license's first client, which NovoFormLoad switched
            ' using idLojaCadastro.
            cadastro.Log.Idloja = CInt(licenca.Cliente(0).DadosFiscais.IdLoja)
            cadastro.Log.CodigoOperador = CodigoOperadorLogado
            cadastro.Log.NomeOperador = NomeOperadorLogado
            cadastro.Log.SetorOperacao = SetorOperacaoLogEnum.CADASTRO_NCM
            cadastro.Log.Acao = operacao
            cadastro.Log.DescricaoOperacao = descricaoOcorrencia
            cadastro.Log.CodigoReferencia = codigoReferencia

            cadastro.Log.GravaLogSistema(idTransacao)

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Returns True only when the code is a positive number, at least one of the four rates is
    ''' greater than zero and a description is present; blank rate boxes are filled with 0 along the
    ''' way.
    ''' </summary>
    Function VerificaCampos() As Boolean
        Try

            If Not (IsNumeric(txtCodigoNcm.Text)) Then
                MsgBox("Preencha o campo Código NCM!", MsgBoxStyle.Exclamation, "Gw")
                txtCodigoNcm.Focus()
                Return False
            End If

            ' The text is compared with a number, so VB converts it to a number first; "0" and
            ' "000", for example, are both rejected.
            If txtCodigoNcm.Text <= 0 Then
                MsgBox("Código NCM não pode ser menor ou igual a 0!", MsgBoxStyle.Exclamation, "Gw")
                txtCodigoNcm.Focus()
                Return False
            End If

            ' Blank or non-numeric rates become 0 in the box itself, so the operator sees the
            ' value that will be saved.
            If Not IsNumeric(txtAliquotaNacional.Text) Then
                txtAliquotaNacional.Text = 0
            End If

            If Not IsNumeric(txtAliquotaImportado.Text) Then
                txtAliquotaImportado.Text = 0
            End If

            If Not IsNumeric(txtAliquotaEstadual.Text) Then
                txtAliquotaEstadual.Text = 0
            End If

            If Not IsNumeric(txtAliquotaMunicipal.Text) Then
                txtAliquotaMunicipal.Text = 0
            End If

            If Not (IsNumeric(txtAliquotaNacional.Text)) And
               Not IsNumeric(txtAliquotaImportado.Text) And
               Not IsNumeric(txtAliquotaEstadual.Text) And
               Not IsNumeric(txtAliquotaMunicipal.Text) Then

                MsgBox("Preencha pelo menos uma Alíquota de Imposto!", MsgBoxStyle.Exclamation, "Gw")
                txtAliquotaNacional.Focus()
                Return False
            End If

            ' Example: national blank, imported blank, state 5, municipal blank gives 0, 0, 5, 0
            ' and passes; all four blank gives all zeros and is rejected.
            If txtAliquotaNacional.Text <= 0 And
               txtAliquotaImportado.Text <= 0 And
               txtAliquotaEstadual.Text <= 0 And
               txtAliquotaMunicipal.Text <= 0 Then

                MsgBox("Preencha pelo menos uma Alíquota de Imposto!", MsgBoxStyle.Exclamation, "Gw")
                txtAliquotaNacional.Focus()
                Return False
            End If

            If Not IsNumeric(txtAliquotaNacional.Text) Then
                txtAliquotaNacional.Text = 0
            End If

            If Not IsNumeric(txtAliquotaImportado.Text) Then
                txtAliquotaImportado.Text = 0
            End If

            If Not IsNumeric(txtAliquotaEstadual.Text) Then
                txtAliquotaEstadual.Text = 0
            End If

            If Not IsNumeric(txtAliquotaMunicipal.Text) Then
                txtAliquotaMunicipal.Text = 0
            End If


            ' The description is required, which is why Gravar always sets Descricao.
            If txtDescricao.Text = "" Then
                MsgBox("O por favor preencha uma descrição!", MsgBoxStyle.Exclamation, "Gw")
                txtDescricao.Focus()
                Return False
            End If

            Return True
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
            ' Any exception during validation counts as invalid input, so Gravar stops before
            ' saving.
            Return False
        End Try
    End Function
#End Region

#Region "Eventos do formulário"

    Private Sub frm_cadastro_imposto_codigo_ncm_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' The visible check keeps NovoFormLoad from running when the form is not actually on
        ' screen.
        If (Me.Visible = True) Then
            NovoFormLoad()
        End If
    End Sub

    Private Sub frm_cadastro_imposto_codigo_ncm_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Closing by the user is cancelled. Fechar only hides the form, so this instance and its
        ' fields survive and the same form can be shown again.
        If e.CloseReason <> CloseReason.UserClosing Then Return
        e.Cancel = True
        Call Fechar()
    End Sub

    ''' <summary>
    ''' Keyboard shortcuts: F3 Novo, F5 Gravar, F6 Excluir, F7 online table update, F9 print and
    ''' Escape close; each target method checks its own button state.
    ''' </summary>
    Private Sub frm_cadastro_imposto_codigo_ncm_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        ' While the online update runs, the form is disabled, and this early return drops every
        ' shortcut.
        If Not Me.Enabled Then Return

        If (e.KeyCode = Keys.F9) Then
            ImprimirListaNcm()
        End If

        If (e.KeyCode = Keys.Escape) Then
            Call Fechar()
        End If

        If (e.KeyCode = Keys.F5) Then
            Call Gravar()
        End If

        If (e.KeyCode = Keys.F6) Then
            Call Excluir()
        End If

        If (e.KeyCode = Keys.F3) Then
            Call Novo()
        End If

        If (e.KeyCode = Keys.F7) Then
            Call AtualizarTabelaIbpt()
        End If


    End Sub

    Private Sub btnVoltar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick
        Call Fechar()
    End Sub

    Private Sub txtDescricao_KeyDown(sender As Object, e As KeyEventArgs) Handles txtDescricao.KeyDown

        If Not Me.Enabled Then Return

        ' Enter in the description box, usually the last field filled, saves directly, with the
        ' same checks as the Gravar button.
        If (e.KeyCode = Keys.Enter) Then
            Call Gravar()
        End If
    End Sub

    Private Sub btnGravar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGravar.ItemClick
        Call Gravar()
    End Sub

    Private Sub txtCodigoNcm_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCodigoNcm.KeyPress
        ' The code box takes digits and Backspace only, without the comma allowed in the rate
        ' boxes.
        Call PermiteApenasNumerosEBackSpace(e)
    End Sub

    Private Sub txtCodigoNcm_TextChanged(sender As Object, e As EventArgs) Handles txtCodigoNcm.TextChanged
        ' TextChanged runs after the typed character reaches the text box, so the lookup sees the
        ' text including this key. Text set by code while the box has no focus is not looked up.
        If txtCodigoNcm.Focused Then Call TrazNcmExistente()
    End Sub

    Private Sub txtAliquotaNacional_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtAliquotaNacional.KeyPress
        ' Rate boxes also accept a comma, so decimal rates can be typed.
        Call PermiteApenasNumerosEBackSpace(e, True)
    End Sub

    Private Sub txtAliquotaImportado_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtAliquotaImportado.KeyPress
        Call PermiteApenasNumerosEBackSpace(e, True)
    End Sub

    Private Sub txtAliquotaEstadual_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtAliquotaEstadual.KeyPress
        Call PermiteApenasNumerosEBackSpace(e, True)
    End Sub

    Private Sub txtAliquotaMunicipal_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtAliquotaMunicipal.KeyPress
        Call PermiteApenasNumerosEBackSpace(e, True)
    End Sub

    Private Sub btnExcluir_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExcluir.ItemClick
        Call Excluir()
    End Sub


    Private Sub grdViewNcm_RowClick(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowClickEventArgs) Handles grdViewNcm.RowClick
        ' Clicking a row loads it into the fields and switches the form to ALTERAR.
        Call ObterDadosDaGrid()
    End Sub

    Private Sub grdViewNcm_KeyUp(sender As Object, e As KeyEventArgs) Handles grdViewNcm.KeyUp

        If Not Me.Enabled Then Return

        ' KeyUp fires after the grid has moved its focused row, so the arrow keys load the row
        ' just reached.
        If (e.KeyCode = Keys.Up) Or (e.KeyCode = Keys.Down) Then
            Call ObterDadosDaGrid()
        End If
        ' Delete goes to Excluir only when the button is enabled, that is, in ALTERAR with
        ' PerfilExcluir, and Excluir then asks for confirmation.
        If (e.KeyCode = Keys.Delete) And btnExcluir.Enabled Then
            Call Excluir()
        End If

    End Sub


    Private Sub btnNovo_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnNovo.ItemClick
        Call Novo()
    End Sub

    Private Sub btnImprimir_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnImprimir.ItemClick
        Call ImprimirListaNcm()
    End Sub

    Private Sub txtCodigoNcm_LostFocus(sender As Object, e As EventArgs) Handles txtCodigoNcm.LostFocus

    End Sub

    Private Sub btnAtualizarTabela_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnAtualizarTabela.ItemClick
        Call AtualizarTabelaIbpt()
    End Sub

#End Region


End Class
