' Lets the user pick products from a grid and hands their codes back to the caller. When the form
' is first shown it loads the licence data and then fills the grid with the store's products. The
' user toggles each row's "excluido" cell by click or Space, or sets every row at once with F6/F7
' or the toolbar buttons. Confirming (F5 or the button) joins the "codigo" of the checked rows
' with "|" into codigoSelecionados and hides the form, so the caller reads that field afterwards.
Option Compare Text
Imports DevExpress.Utils
Imports GwEnum

Public Class frm_produtos_listagem_com_selecao
    Dim utilitarios As New CytaRio.Funcoes
    Dim licenca As New GwLicenca.Gw.Licenca
    Dim cadastro As New GwCadastro.Operacoes


    ''' <summary>
    ''' Stays "" when nothing was confirmed; for checked rows with codes 10 and 25 it becomes
    ''' "10|25".
    ''' </summary>
    Public codigoSelecionados As String = ""
    Public Sub New()
        InitializeComponent()
        CriaGrid()
    End Sub

    Sub CriaGrid()
        Try
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub


    ''' <summary>
    ''' Order matters: the licence data must be loaded before CarregaProdutosListagem reads the
    ''' store id from it.
    ''' </summary>
    Sub NovoFormLoad()
        Try
            licenca.ObterDadosLicenca()
            CarregaProdutosListagem()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.PDV, True)
        End Try
    End Sub
#Region "métodods"
    Sub Fechar()
        ' Hides instead of closing, so the instance and codigoSelecionados remain readable by
        ' whoever opened the form.
        Hide()
    End Sub


    Sub CarregaProdutosListagem()
        Try

            ' Takes the store from the first client entry of the licence, which ObterDadosLicenca
            ' filled.
            cadastro.Produtos.IdLoja = CInt(licenca.Cliente(0).DadosFiscais.IdLoja)
            cadastro.Produtos.CarregaCadastroProdutosVendas(OpcaoPesquisaProduto.TODOS, "", False,
                                                           False, False, True, Enuns.OrdenacaoCadastrosGerais.DESCRICAO,
                                                           False, False)
            ' The grid binds straight to the products table, so cell edits below change that
            ' table's rows.
            grdControlProdutos.DataSource = cadastro.Produtos.DtProdutos

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.PDV, True)
        End Try
    End Sub


    Sub HabilitarProdutos(habilitar As Boolean)
        Try
            ' Writes the same value into every grid row by row index, from 0 to RowCount - 1.
            For i = 0 To tvProdutos.RowCount - 1
                tvProdutos.SetRowCellValue(i, "excluido", habilitar)
            Next
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GESTAO, True)
        End Try
    End Sub

    Sub ConfirmaSelecao()
        Try
            ' Cleared first, so a cancelled or empty confirmation never returns codes from an
            ' earlier one.
            codigoSelecionados = ""
            If tvProdutos.RowCount <= 0 Then
                MsgBox("Nenhum produto na listagem!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If

            ' Row indexes come back from GetCheckedRows and are mapped to their "codigo" cell one
            ' by one.
            Dim selecionados As Integer() = tvProdutos.GetCheckedRows()
            For i = 0 To selecionados.Length - 1
                If codigoSelecionados = "" Then
                    codigoSelecionados = tvProdutos.GetRowCellValue(selecionados(i), "codigo").ToString
                Else
                    codigoSelecionados &= "|" & tvProdutos.GetRowCellValue(selecionados(i), "codigo").ToString
                End If
            Next
            ' With rows present but none checked, the form stays open and the field stays "".
            If codigoSelecionados = "" Then
                MsgBox("Nenhum produto selecionado!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If

            Fechar()

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.PDV, True)
        End Try

    End Sub

    Sub MarcaProduto()
        Try

            If tvProdutos.RowCount <= 0 Then Exit Sub
            Dim dr As DataRow = tvProdutos.GetFocusedDataRow
            If IsNothing(dr) Then Exit Sub
            ' Searches for the first row whose code equals the focused row's code. Its "excluido"
            ' value flips: "1" becomes 0, and any other value becomes 1.
            For i = 0 To tvProdutos.RowCount - 1
                If tvProdutos.GetRowCellValue(i, "codigo").ToString = dr("codigo").ToString Then
                    If tvProdutos.GetRowCellValue(i, "excluido").ToString = "1" Then
                        tvProdutos.SetRowCellValue(i, "excluido", 0)
                    Else
                        tvProdutos.SetRowCellValue(i, "excluido", 1)
                    End If
                    Exit For
                End If
            Next
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GESTAO, True)
        End Try
    End Sub

#End Region

#Region "eventos do form"

    Private Sub frm_produtos_listagem_com_selecao_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Shown fires once per form instance, so the grid is loaded only on the first display, not
        ' when a hidden form is shown again.
        If Me.Visible Then NovoFormLoad()
    End Sub


    Private Sub frm_produtos_listagem_com_selecao_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If Me.Enabled = False Then
            Exit Sub
        End If
        If e.KeyCode = Keys.F5 Then
            ConfirmaSelecao()
        End If
        If e.KeyCode = Keys.F6 Then
            HabilitarProdutos(True)
        End If
        If e.KeyCode = Keys.F7 Then
            HabilitarProdutos(False)
        End If
        If e.KeyCode = Keys.Escape Then
            Fechar()
        End If
    End Sub

#End Region


#Region "Eventos dos componentes"



    Private Sub btnFechar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFechar.ItemClick
        Fechar()
    End Sub

    Private Sub btnHabilitarTodos_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnHabilitarTodos.ItemClick
        HabilitarProdutos(True)
    End Sub

    Private Sub btnDesabilitarTodos_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnDesabilitarTodos.ItemClick
        HabilitarProdutos(False)
    End Sub


    Private Sub btnConfirmar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnConfirmar.ItemClick
        ConfirmaSelecao()
    End Sub


    Private Sub tvProdutos_Click(sender As Object, e As EventArgs) Handles tvProdutos.Click
        MarcaProduto()
    End Sub

    Private Sub tvProdutos_KeyUp(sender As Object, e As KeyEventArgs) Handles tvProdutos.KeyUp
        If e.KeyCode = Keys.Space Then
            MarcaProduto()
        End If
    End Sub


#End Region

End Class
