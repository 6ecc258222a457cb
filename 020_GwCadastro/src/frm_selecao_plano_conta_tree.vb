''' <summary>
''' Shows a store's chart-of-accounts tree for one financial sector and returns the entry the user
''' picks. The caller sets idLoja and setorFinaceiro before the form loads, because loading passes
''' both to ObterPlanoContaArvore. Confirming by F9, Enter, double-click or the confirm button runs
''' ConfirmaSelecao, which splits the chosen row's pipe-separated id into up to four levels in
''' planoConta and then hides the form. Escape and the close button reset planoConta to empty before
''' hiding, so the caller can test it for a cancelled pick. Exceptions are logged through
''' GravaErroGeral rather than raised.
''' </summary>
Public Class frm_selecao_plano_conta_tree

    Private utilitarios As CytaRio.Funcoes
    Private cadastro As Operacoes

    Public idLoja As Int64
    Public setorFinaceiro As GwEnum.Enuns.SetorFinanceiro

    Public planoConta As New GwEnum.Retorno.PlanoContas

    Public Sub New()

        InitializeComponent()

        utilitarios = New CytaRio.Funcoes
        cadastro = New Operacoes
    End Sub

    Public Sub Fechar()
        ' The form is hidden, not closed, so the caller can still read planoConta from the same
        ' instance.
        Me.Hide()
    End Sub

    Public Sub NovoFormLoad()

        Try

            CarregaPlanos()
            ' Any sector other than Receitas gets the "Despesas" caption.
            Me.Text = "Seleção de Plano de Conta (" & IIf(setorFinaceiro = GwEnum.Enuns.SetorFinanceiro.Receitas, "Receitas", "Despesas") & ")"
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub

    Public Sub CarregaPlanos()

        Try

            ' Columns and filters are cleared first so that calling this again does not add a
            ' second "Plano" column.
            tlPlanos.Columns.Clear()
            tlPlanos.ClearColumnsFilter()

            Dim Coluna As DevExpress.XtraTreeList.Columns.TreeListColumn

            Coluna = tlPlanos.Columns.Add
            Coluna.UnboundType = DevExpress.XtraTreeList.Data.UnboundColumnType.String
            Coluna.Visible = True
            Coluna.Caption = "Plano"
            Coluna.FieldName = "plano"
            Coluna.AppearanceCell.Font = New Font(Coluna.AppearanceCell.Font.Name, 10)

            ' A row is nested under the row whose id equals its chave.
            tlPlanos.ParentFieldName = "chave"
            tlPlanos.PreviewFieldName = "plano"
            tlPlanos.KeyFieldName = "id"
            tlPlanos.OptionsView.ShowAutoFilterRow = True
            tlPlanos.OptionsFilter.ExpandNodesOnFiltering = True
            tlPlanos.OptionsFilter.FilterMode = DevExpress.XtraTreeList.FilterMode.Smart
            tlPlanos.OptionsView.ShowColumns = True
            tlPlanos.OptionsView.ShowIndicator = True
            tlPlanos.OptionsView.EnableAppearanceEvenRow = True
            tlPlanos.OptionsView.EnableAppearanceOddRow = True
            tlPlanos.OptionsBehavior.Editable = False
            tlPlanos.DataSource = cadastro.Financeiro.PlanoConta.ObterPlanoContaArvore(idLoja, setorFinaceiro)

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub

    Public Sub ConfirmaSelecao()

        Try

            ' This is reset before any check, so every early exit leaves an empty result and does
            ' not keep an earlier pick.
            planoConta = New GwEnum.Retorno.PlanoContas

            If tlPlanos.Nodes.Count > 0 Then

                Dim lRowSelecionada As DataRow

                lRowSelecionada = tlPlanos.GetFocusedDataRow
                If IsNothing(lRowSelecionada) Then Exit Sub
                ' Ids with no "|" are refused, and the form stays open. For example, "3" is
                ' ignored and "3|1" goes on.
                If lRowSelecionada("id").ToString.Contains("|") = False Then Exit Sub

                ' If this call throws, the catch logs the error and Fechar is never reached, so
                ' the form stays open.
                cadastro.Financeiro.PlanoConta.ValidaPlanoSelecionado(idLoja, lRowSelecionada("id").ToString, setorFinaceiro)

                Dim strQuebra() As String
                ' For example, "3|1|2" gives plano1 "3", plano2 "1" and plano3 "2", and plano4
                ' stays unset. Any part after the fourth is dropped.
                strQuebra = Split(lRowSelecionada("id").ToString, "|", , CompareMethod.Text)

                If strQuebra.Length > 1 Then
                    With planoConta
                        .chave = lRowSelecionada("id").ToString
                        .plano1 = strQuebra(0)
                        .plano2 = strQuebra(1)
                        If strQuebra.Length > 2 Then .plano3 = strQuebra(2)
                        If strQuebra.Length > 3 Then .plano4 = strQuebra(3)
                    End With
                End If

                Fechar()

            End If

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub

    Private Sub frm_selecao_plano_conta_tree_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        NovoFormLoad()
    End Sub

    Private Sub frm_selecao_plano_conta_tree_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown

        ' Keys are ignored while the form is disabled.
        If Enabled = True Then

            If e.KeyCode = Keys.F9 Then
                ConfirmaSelecao()
            End If

            If e.KeyCode = Keys.Escape Then
                planoConta = New GwEnum.Retorno.PlanoContas
                Fechar()
            End If
        End If

    End Sub

    Private Sub BarButtonItem2_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFechar.ItemClick
        planoConta = New GwEnum.Retorno.PlanoContas
        Fechar()
    End Sub

    Private Sub tlPlanos_KeyDown(sender As Object, e As KeyEventArgs) Handles tlPlanos.KeyDown
        If e.KeyCode = Keys.Return Then

            ConfirmaSelecao()

        End If
    End Sub

    Private Sub tlPlanos_DoubleClick(sender As Object, e As EventArgs) Handles tlPlanos.DoubleClick
        ConfirmaSelecao()
    End Sub

    Private Sub btnConfirmar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnConfirmar.ItemClick
        ConfirmaSelecao()
    End Sub
End Class
