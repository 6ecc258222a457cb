' Loads and prepares the operator-profile form: the license selects the store and the operator,
' then the profile-name combo, the store and stock-sector check combos and the grouped permission
' grid are filled. The text of cboNomePerfil is shared state: when it is empty the combos only
' list options, and when it names a profile its stored stores and sectors are checked and its
' permissions shown. CriarListaDeImagensLinhas must run before the grid is drawn, because
' ColocarImagens picks icons by position in ImagemLista. ObterLojasCombo reads the checked stores
' back as ids. Option Compare Text makes every string comparison here case-insensitive, including
' the group, description and column-name matches.
Option Compare Text

Imports System.Windows.Forms
Imports GwEnum
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraTreeList
Imports CytaRio
Imports GwLicenca
Imports GwLicenca.Gw
Imports GwOffice.Models
Imports System.Drawing

Partial Public Class frm_operadores_perfil
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Procedimento chamado ao carregar o formulário.
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub NovoFormLoad()
        ' The order matters: the license and store must be loaded before anything reads
        ' licenca.Cliente(0), and the profile combo and image list must exist before CarregarGrid.
        ' Any exception is only logged through GravaErroGeral, so the form can stay open partly
        ' loaded.
        Try
            'Instância a licença para ser feito a validação na classe base
            licenca.ObterDadosLicenca()

            'Carrega na licença o litado escolhido para o cadastro
            If Not licenca.AlteraDadosEmpresa(idLojaCadastro) Then

                ' When the store cannot be selected, Fechar logs the exit and hides the form, and
                ' the Exit Sub keeps every loader below from running.
                MsgBox("Não foi possível selecionar a loja informada!", MsgBoxStyle.Critical, "Gw")
                Fechar()
                Exit Sub
            End If

            ' Both flags are set on the first license client before OcultarBotoesBarraLateral
            ' reads RevendaAtiva, so btnBarGw ends up visible.
            licenca.Cliente(0).DadosFiscais.RevendaMaster = True
            licenca.Cliente(0).DadosFiscais.RevendaAtiva = True

            'primeiro esconde os botoes
            OcultarBotoesBarraLateral()

            lblEmpresa.Caption = licenca.Cliente(0).DadosFiscais.Fantasia

            'Chama a classe base
            cadastro.Operadores.IdLoja = idLojaCadastro
            ' Loads the operator by code for the chosen store; CarregarGrid later reads
            ' CodigoOperador and NomeCompleto from this object.
            cadastro.Operadores.CarregaDadosOperador(OpcaoConsultaOPeradorEnum.CODIGO)

            GravarLog("O operador " & NomeOperadorLogado & " abriu o cadastro de perfil.", OperacoesFormularioEnum.ACESSO, 0, 0)

            ' With an empty profile name, the loaders below take their no-profile path: the combos
            ' are filled but nothing is pre-checked.
            cboNomePerfil.Text = ""

            CarregaComboPerfilCadastrado()

            CarregarComboLojas()

            ' Must come before CarregarGrid, since drawing the grid indexes ImagemLista.Images.
            CriarListaDeImagensLinhas()

            'Carrega o grid 
            CarregarGrid()

            CarregaListaHistorico()

            ' CarregarGrid has already run this loader once; this call fills the sector combo
            ' again for the same empty profile.
            CarregaListagemSetorEstoque()


            'Seta os botões ao abrir
            AcoesBotoesFormulario(OperacoesFormularioEnum.INSERIR)

            ' The button is shown only when the license has the Bilheteiro module.
            btnBarBilheteiro.Visible = licenca.Cliente(0).Modulos.Bilheteiro

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Procedimento usado para ocultar os botões
    ''' da barra lateral
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub OcultarBotoesBarraLateral()
        Try
            ' The button follows RevendaAtiva of the first license client, which NovoFormLoad sets
            ' to True just before calling this.
            btnBarGw.Visible = licenca.Cliente(0).DadosFiscais.RevendaAtiva
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Carrega o checkCombo com os estoques 
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub CarregaListagemSetorEstoque()
        ' Binds the stock sectors and clears the current check. If a profile is named, it checks
        ' that profile's sectors by joining their "estoque" values into one comma-separated edit
        ' value.
        Try

            Dim dtb_setores As DataTable
            Dim SetoresSelecionados As String

            SetoresSelecionados = ""
            ' Value and display are both "descricao", so the edit value is a list of descriptions,
            ' and the joined "estoque" names must match them to be checked.
            cboEstoque.Properties.ValueMember = "descricao"
            cboEstoque.Properties.DisplayMember = "descricao"
            cboEstoque.Properties.DataSource = cadastro.Operadores.PerfilCadastro.GetSetoresEstoque()
            cboEstoque.Properties.PopupFormMinSize = New Size(0, 300)

            ' The previous check is cleared first, so a form with no profile named shows nothing
            ' checked.
            cboEstoque.Text = ""
            cboEstoque.RefreshEditValue()

            If String.IsNullOrEmpty(cboNomePerfil.Text) Then Exit Sub

            ' Name and store are set just before GetEstoquesSelecionados, which runs for that
            ' profile and store.
            cadastro.Operadores.PerfilCadastro.NomePerfil = cboNomePerfil.Text
            cadastro.Operadores.PerfilCadastro.IdLoja = idLojaCadastro
            dtb_setores = cadastro.Operadores.PerfilCadastro.GetEstoquesSelecionados()

            For i As Long = 0 To dtb_setores.Rows.Count - 1
                ' The first value gets no separator. For rows "Loja" and "Deposito" the result is
                ' "Loja, Deposito".
                SetoresSelecionados += IIf(String.IsNullOrEmpty(SetoresSelecionados),
                                           dtb_setores.Rows(i)("estoque"),
                                           ", " & dtb_setores.Rows(i)("estoque"))
            Next

            ' The edit value is set only when at least one sector came back, so an empty result
            ' leaves the combo unchecked.
            If Not String.IsNullOrEmpty(SetoresSelecionados) Then _
                cboEstoque.SetEditValue(SetoresSelecionados)
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Carrega as lojas no combo.
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub CarregarComboLojas()
        ' Lists every licensed store except the one being registered, with value IdLoja. If a
        ' profile is named, the stores saved for it are checked by a comma-joined list of ids.
        Try
            Dim lojas_perfil As New List(Of cls_dados_gerais.cls_dados_fiscais)
            Dim IdsLojasSelecionadas As String = ""

            chkCboLojas.Properties.ValueMember = "IdLoja"
            chkCboLojas.Properties.DisplayMember = "Fantasia"
            ' The old data source is dropped before the list is rebuilt, so no stale items show
            ' while it loads.
            chkCboLojas.Properties.DataSource = Nothing
            chkCboLojas.Properties.PopupFormMinSize = New Size(0, 300)
            chkCboLojas.Text = ""
            chkCboLojas.RefreshEditValue()

            'Carrega dados da licença
            If Not licenca.Cliente.Count > 0 Then
                ' Reads the license only when no client is loaded yet.
                licenca.ObterDadosLicenca()
            End If

            cadastro.Operadores.IdLoja = idLojaCadastro
            cadastro.Operadores.CarregaDadosOperador(OpcaoConsultaOPeradorEnum.CODIGO)
            ' Operator and profile name are set before ObterLojasPerfilEmpresa is called below.
            cadastro.Operadores.Perfil = cboNomePerfil.Text

            For Each cliente As cls_dados_gerais In licenca.Cliente
                ' The current store is left out. ObterLojasCombo always puts it at position 0 by
                ' itself.
                If cliente.DadosFiscais.IdLoja = idLojaCadastro Then Continue For
                ' The label carries the id, so store 5 named "Centro" is shown as "(5) Centro".
                lojas_perfil.Add(New cls_dados_gerais.cls_dados_fiscais() With {
                    .Fantasia = "(" & cliente.DadosFiscais.IdLoja & ") " & cliente.DadosFiscais.Fantasia, .IdLoja = cliente.DadosFiscais.IdLoja
                    })
            Next

            chkCboLojas.Properties.DataSource = lojas_perfil

            If String.IsNullOrEmpty(cboNomePerfil.Text) Then Exit Sub

            Dim lista As List(Of gw_perfil_empresas) = cadastro.Operadores.ObterLojasPerfilEmpresa()
            For Each dr As gw_perfil_empresas In lista

                ' The ids are joined with no spaces, so stores 3 and 7 give "3,7", matching the
                ' IdLoja value member.
                IdsLojasSelecionadas += IIf(String.IsNullOrEmpty(IdsLojasSelecionadas),
                dr.idloja.ToString(),
                String.Concat(",", dr.idloja.ToString()))

            Next

            If Not String.IsNullOrEmpty(IdsLojasSelecionadas) Then _
                chkCboLojas.SetEditValue(IdsLojasSelecionadas)

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub

    ''' <summary>
    ''' carrega o combo com os perfis que já foram criados
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub CarregaComboPerfilCadastrado()
        Try
            Dim dtb_perfil_cadastrado As New DataTable

            cboNomePerfil.Properties.Items.Clear()
            ' The store comes from the first license client, not from idLojaCadastro.
            cadastro.Operadores.PerfilCadastro.IdLoja = CInt(licenca.Cliente(0).DadosFiscais.IdLoja)
            dtb_perfil_cadastrado = cadastro.Operadores.PerfilCadastro.PreencheComboPerfil()

            ' One combo item is added for each "nome_perfil" row, in the order the table returns
            ' them.
            For i As Integer = 0 To dtb_perfil_cadastrado.Rows.Count - 1
                cboNomePerfil.Properties.Items.Add _
                    (dtb_perfil_cadastrado.Rows(i)("nome_perfil"))
            Next

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Carrega o grid de perfil
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub CarregarGrid()
        ' Loads the permission grid for the profile in cboNomePerfil and sets up search, selection
        ' and grouping. It then reloads the user list, store combo and sector combo so they follow
        ' the same profile.
        Try
            Dim dtb_perfil As New DataTable

            ' The profile name is passed with its accents removed.
            cadastro.Operadores.PerfilCadastro.NomePerfil = utilitarios.RemoveAcentuacao(cboNomePerfil.Text.ToString)
            cadastro.Operadores.PerfilCadastro.IdLoja = CInt(licenca.Cliente(0).DadosFiscais.IdLoja)
            ' PerfilMaster is reset before CarregaDadosGrid and read back after it, so the call
            ' decides what chkPerfilMaster shows.
            cadastro.Operadores.PerfilCadastro.PerfilMaster = False
            cadastro.Operadores.PerfilCadastro.CodigoOperador = cadastro.Operadores.CodigoOperador
            cadastro.Operadores.PerfilCadastro.NomeOperador = cadastro.Operadores.NomeCompleto
            dtb_perfil = cadastro.Operadores.PerfilCadastro.CarregaDadosGrid()

            ' Setting Nothing first forces the grid to rebind even when a new table with the same
            ' columns is assigned.
            grdControlPerfil.DataSource = Nothing
            grdControlPerfil.DataSource = dtb_perfil
            chkPerfilMaster.Checked = cadastro.Operadores.PerfilCadastro.PerfilMaster

            grdViewPerfil.OptionsFind.AlwaysVisible = True
            grdViewPerfil.OptionsFind.ShowFindButton = False
            grdViewPerfil.OptionsFind.ShowClearButton = False
            grdViewPerfil.OptionsFind.ShowCloseButton = False
            ' The find panel stays open with no buttons and filters 2 ms after typing stops.
            grdViewPerfil.OptionsFind.FindDelay = 2

            grdViewPerfil.OptionsView.ShowGroupPanel = False
            'Aqui identificamos que ouve click no CheckBox de seleção e a linha será marcada sem que o mouse seja clicado nela
            grdViewPerfil.OptionsSelection.ShowCheckBoxSelectorInGroupRow = DevExpress.Utils.DefaultBoolean.True
            ' There is no header checkbox, so rows are checked one at a time or through their
            ' group row.
            grdViewPerfil.OptionsSelection.ShowCheckBoxSelectorInColumnHeader = DevExpress.Utils.DefaultBoolean.False
            'Aqui será possível escolher mais um check na linha sem que sejá marcada os anteriores, pode ser um ou todos
            grdViewPerfil.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CheckBoxRowSelect

            'Bloqueia a coluna perfil para edição
            grdViewPerfil.Columns("descricao_perfil").OptionsColumn.AllowEdit = False

            'Destroi o agrupamento
            grdViewPerfil.ClearGrouping()
            'Agrupando a coluna selecionada
            grdViewPerfil.Columns("grupo_perfil").View.OptionsSelection.MultiSelect = True
            ' ClearGrouping runs first so the grid is grouped only by grupo_perfil, however many
            ' times it is reloaded.
            grdViewPerfil.Columns("grupo_perfil").Group()

            grdViewPerfil.ExpandAllGroups()
            grdViewPerfil.BestFitColumns()
            ' The dependent lists are reloaded here, after the grid, so they reflect the profile
            ' that was just loaded.
            CarregaListaDeUsuarios()
            CarregarComboLojas()
            CarregaListagemSetorEstoque()

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Fecha a tela de cadastro de perfil.
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub Fechar()

        Try

            ' Logs with NomeCompleto of the loaded operator, whereas opening logs
            ' NomeOperadorLogado.
            GravarLog("O operador " & cadastro.Operadores.NomeCompleto & " fechou o cadastro de perfil.", OperacoesFormularioEnum.SAIDA, 0, 0)

            ' Hide keeps the form instance and its loaded state, unlike Close.
            Me.Hide()

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Procedimento usado para rolar o grid até uma determinada coluna.
    ''' </summary>
    ''' <param name="nomeColuna"></param>
    ''' <param name="valorColuna"></param>
    ''' <remarks></remarks>
    Public Sub RolarGrid(ByVal nomeColuna As String, ByVal valorColuna As String)
        Try
            ' Only the first row whose group value equals valorColuna is used. The top row is set
            ' one above its visible index, so the row before it also stays in view.
            For i As Integer = 0 To grdViewPerfil.RowCount - 1
                'Procuro a linha que o valor foi informado
                If grdViewPerfil.GetGroupRowValue(i) = valorColuna Then
                    'Rolo até a linha que parei.
                    grdViewPerfil.TopRowIndex = grdViewPerfil.GetVisibleIndex(i) - 1
                    Exit For
                End If
            Next

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Procedimento criado para colocar as imagens nas linhas
    ''' do grid de cadastro de perfil.
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub ColocarImagens(ByVal e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs, ByVal view As GridView)
        ' Runs for each drawn cell. It first hides checkboxes through EsconderChekBoxLinha, then
        ' for the descricao_perfil column sets an icon chosen by the row's grupo_perfil. For
        ' example, "Estoque" takes Images(6), the estoque image added seventh in
        ' CriarListaDeImagensLinhas. A group that matches none of these gets no icon.
        Try
            Dim info As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridCellInfo
            Dim editInfo As DevExpress.XtraEditors.ViewInfo.TextEditViewInfo
            Dim perfil As String
            Dim Index As String

            'Obtém o valor da coluna grupo_perfil
            perfil = (grdViewPerfil.GetRowCellValue(e.RowHandle, "grupo_perfil")).ToString

            'Obtem o nome da coluna que esta sendo carregada
            Index = e.Column.FieldName

            ' os comando abaixo servem para esconder o checkbox de tela de cadastro
            EsconderChekBoxLinha(e)

            If Index = "descricao_perfil" Then
                info = TryCast(e.Cell, DevExpress.XtraGrid.Views.Grid.ViewInfo.GridCellInfo)
                editInfo = TryCast(info.ViewInfo, DevExpress.XtraEditors.ViewInfo.TextEditViewInfo)
                If editInfo IsNot Nothing Then

                    If perfil = "Cadastros" Then editInfo.ContextImage = ImagemLista.Images(0)
                    If perfil = "Configurações" Then editInfo.ContextImage = ImagemLista.Images(1)
                    If perfil = "Vendas" Then editInfo.ContextImage = ImagemLista.Images(2)
                    ' All six report groups share Images(3), the reports image.
                    If perfil = "Relatórios de Vendas" Or perfil = "Relatório de Cadastros" Or perfil = "Relatório de Financeiro" _
                        Or perfil = "Relatório de Estoque" Or perfil = "Relatório de NFE" _
                        Or perfil = "Relatório de Compras" Then
                        editInfo.ContextImage = ImagemLista.Images(3)
                    End If

                    If perfil = "Financeiro" Then editInfo.ContextImage = ImagemLista.Images(4)
                    If perfil = "Assistência" Then editInfo.ContextImage = ImagemLista.Images(5)
                    If perfil = "Estoque" Then editInfo.ContextImage = ImagemLista.Images(6)
                    If perfil = "Bilheteiro" Then editInfo.ContextImage = ImagemLista.Images(7)
                    If perfil = "Impostos" Then editInfo.ContextImage = ImagemLista.Images(8)
                    If perfil = "Arquivo Digital" Then editInfo.ContextImage = ImagemLista.Images(9)
                    If perfil = "Portaria" Then editInfo.ContextImage = ImagemLista.Images(10)
                    If perfil = "NFE" Then editInfo.ContextImage = ImagemLista.Images(11)
                    If perfil = "Gw" Then editInfo.ContextImage = ImagemLista.Images(12)
                    If perfil = "Documentos" Then editInfo.ContextImage = ImagemLista.Images(13)
                    If perfil = "Orcamentos" Then editInfo.ContextImage = ImagemLista.Images(14)
                    If perfil = "Compras" Then editInfo.ContextImage = ImagemLista.Images(15)
                    If perfil = "Informações e Alertas" Then editInfo.ContextImage = ImagemLista.Images(16)
                    If perfil = "Back-Office" Then editInfo.ContextImage = ImagemLista.Images(17)
                    ' The cell's view info is recalculated so the new context image is laid out
                    ' before painting.
                    editInfo.CalcViewInfo()
                End If

            End If


        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub

    Public Sub EsconderChekBoxLinha(ByVal e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs)
        ' Sets e.Handled for the gravar, editar and excluir cells of some rows, which skips their
        ' default painting so no checkbox appears. A row qualifies by its group or its
        ' description, and the two checks are separate. For example, a "Vendas" row hides its
        ' "editar" cell but still draws its other columns.
        Try
            Dim perfil As String
            Dim descricao As String
            Dim Index As String

            perfil = (grdViewPerfil.GetRowCellValue(e.RowHandle, "grupo_perfil")).ToString
            descricao = (grdViewPerfil.GetRowCellValue(e.RowHandle, "descricao_perfil")).ToString
            Index = e.Column.FieldName

            Select Case perfil
                Case "Vendas", "Informações e Alertas", "Gw"

                    Select Case Index
                        Case "gravar", "editar", "excluir"
                            e.Handled = True
                    End Select

            End Select

            Select Case descricao
                Case "Permitir Visualizar Documentos", "Permitir Acesso a Gestor de Layout",
                "Permitir Acesso As Configurações", "Permitir Visualizar Documentos", "Permitir Acesso a Requisição de Mercadoria",
                "Permitir Acesso ao Provisionamento de Contas", "Permitir Acesso ao Fluxo de Caixa",
                "Permitir Acesso ao Livro Caixa", "Permitir Acesso a Carteira Bancária", "Permitir Acesso a Configuração DRE",
                "Permitir Acesso a Feriados", "Permitir Acesso ao Gestor de Comissões", "Permitir Acesso a Faturamento",
                "Permitir Acesso ao Gestor Markup", "Permitir Acesso ao Gerente Virtual", "Permitir Acesso a Markup",
                "Permitir Acesso a Controle de Aporte/Empréstimo",
                "Permitir Acesso a Compensar Contas",
                "Permitir Acesso a Ponto de Equilíbrio",
                "Permitir Acesso a Conciliação de Caixa",
                "Permitir Acesso ao Lançamento de Crédito/Débito",
                "Permitir Acesso ao Visualizar Todos os Vendedores",
                "Permitir Acesso ao gestor de Boletos",
                "Permitir Acesso ao Gestor de Cobranças",
                "Permitir Acesso ao Calendário",
                "Permitir Acesso ao Gestor Gw", "Permitir Acesso a Valores",
                "Permitir Acesso Gestor App/Ecommerce",
                "Permitir Acesso Receitas X Desopesas Realizadas Ano",
                "Permitir Visualizar Todos os Orçamentos",
                "Permitir Visualizar Resumo", "Permitir Acesso ao Gestor", "Comprar Pacote SMS"
                    Select Case Index
                        Case "gravar", "editar", "excluir"
                            e.Handled = True
                    End Select

            End Select
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Cria a lista de imagens que serão usadas no grid de cadastro de perfil
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub CriarListaDeImagensLinhas()
        Try

            ' A new list is built on each call. The order of Add calls fixes the indexes 0 to 17
            ' that ColocarImagens uses, so any insert or reorder changes the icons.
            ImagemLista = New ImageList

            'Use essa resolução : 16x16 para todas as imagens

            ImagemLista.Images.Add(My.Resources.cadastro_16x16)
            ImagemLista.Images.Add(My.Resources.configuracao_16x16)
            ImagemLista.Images.Add(My.Resources.vendas_16x16)
            ImagemLista.Images.Add(My.Resources.relatorios_16x16)
            ImagemLista.Images.Add(My.Resources.financeiro_16x16)
            ImagemLista.Images.Add(My.Resources.assitencia_16x16)
            ImagemLista.Images.Add(My.Resources.estoque_16x16)
            ImagemLista.Images.Add(My.Resources.bilheteiro_16x16)
            ImagemLista.Images.Add(My.Resources.impostos_16x16)
            ImagemLista.Images.Add(My.Resources.arquivo_16x16)
            ImagemLista.Images.Add(My.Resources.portaria_16x16)
            ImagemLista.Images.Add(My.Resources.nfe_16x16)
            ImagemLista.Images.Add(My.Resources.gw_16x16)
            ' ImageList stores every image at its ImageSize, 16x16 by default, so this larger
            ' resource is scaled like the others.
            ImagemLista.Images.Add(My.Resources.documentos_32x32)
            ImagemLista.Images.Add(My.Resources.orcamento_16x16)
            ImagemLista.Images.Add(My.Resources.compras_16x16)
            ImagemLista.Images.Add(My.Resources.alertas_16x16)
            ImagemLista.Images.Add(My.Resources.backOffice_16x16)
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Procedimento criado para pode desbloquear ou bloquear todos os itens de uma linha
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub MarcarChecks(Optional desmarcar As Boolean = False)

        ' Sets the Visualizar, Editar, Excluir and Gravar columns of every table row to True, or
        ' to False when desmarcar is True. The view's data source is cast to a DataView; if the
        ' cast fails, the exception is only logged.
        Try
            Dim dtv As DataView

            dtv = grdViewPerfil.DataSource
            Dim coluna_nome As String

            For i As Integer = 0 To dtv.Table.Rows.Count - 1
                For c As Integer = 0 To dtv.Table.Columns.Count - 1
                    coluna_nome = dtv.Table.Columns(c).ColumnName
                    ' Under Option Compare Text, lower-case column names such as "gravar" also
                    ' match.
                    If coluna_nome = "Visualizar" Or coluna_nome = "Editar" _
                            Or coluna_nome = "Excluir" Or coluna_nome = "Gravar" Then
                        If desmarcar Then
                            ' Each row index i is used as the grid row handle when setting the
                            ' value.
                            grdViewPerfil.SetRowCellValue(i, coluna_nome, False)
                        Else
                            grdViewPerfil.SetRowCellValue(i, coluna_nome, True)
                        End If

                    End If
                Next
            Next
            dtv = Nothing
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try

    End Sub

    Public Function ObterLojasCombo() As Integer()
        ' Returns the checked store ids with the current store first. The combo text is split on
        ' commas and each piece is matched against the Fantasia labels in the data source.
        Try
            Dim txt_value As String() = chkCboLojas.Text.Split(","c)
            Dim list_empresas As List(Of cls_dados_gerais.cls_dados_fiscais) = chkCboLojas.Properties.DataSource
            Dim cont_empresas As Integer = txt_value.Length
            ' Splitting empty text gives one empty piece, which counts as no stores. An empty
            ' combo then returns just {own store id}.
            If txt_value.Length = 1 And txt_value(0) = "" Then cont_empresas = 0
            ' A VB array declared with upper bound n has n + 1 slots, so there is room for the own
            ' store plus one per piece.
            Dim lojas(cont_empresas) As Integer
            lojas(0) = CInt(licenca.Cliente(0).DadosFiscais.IdLoja)


            If cont_empresas > 0 Then

                For i As Integer = 0 To cont_empresas - 1
                    ' A piece with no matching label leaves its slot at 0. One checked "(3) A"
                    ' gives {own id, 3}.
                    Dim item As cls_dados_gerais.cls_dados_fiscais = list_empresas.FirstOrDefault(Function(x) x.Fantasia = txt_value(i))
                    If Not IsNothing(item) Then 'verifica se a loja foi encontrada
                        'adiciona o valor ao array
                        lojas(i + 1) = CInt(item.IdLoja)
                    End If

                Next


            End If

            Return lojas

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try
        ' After an exception is logged, the function returns Nothing instead of an array, so
        ' callers must handle it.
        Return Nothing
    End Function

End Class
