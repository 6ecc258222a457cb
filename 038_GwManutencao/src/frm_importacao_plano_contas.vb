' Imports a chart of accounts from a CSV file: the user picks a file whose parsed rows fill a
' four-column grid, then chooses a company and a financial sector and saves every row. The grid's
' DataSource is the shared state. ObterArquivo sets it to the list returned by
' TrataArquivoCSVPlanoContas, ValidacaoCampos and ImportarPlanos read it back as a List of
' gw_planoreceita, and LimpaForm clears it. The combos are filled only by FormLoad, so it must run
' before an import can pass validation. Toolbar buttons and the keys Esc, F3, F5 and F7 lead to
' the same close, open, import and template actions.
Imports System.ComponentModel
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports System.IO
Imports DevExpress.XtraBars
Imports DevExpress.XtraPrinting
Imports DevExpress.Utils.Menu
Imports CytaRio
Imports GwEnum


Public Class frm_importacao_plano_contas

    ''' <summary>
    ''' Kept as a field so the dialog is created once and then reused by every later file pick.
    ''' </summary>
    Dim ofd As OpenFileDialog

#Region "Inicio"

    Public Sub New()

        ' Esta chamada é exigida pelo designer.
        InitializeComponent()
        ' Columns are built once here. LimpaForm only detaches the data, so the column layout
        ' survives each clear.
        CriaGrid()
        LimpaForm()
        ' Adicione qualquer inicialização após a chamada a InitializeComponent().

    End Sub
    ''' <summary>
    ''' Runs from the Shown event and fills the company and sector combos that ValidacaoCampos
    ''' requires before any import.
    ''' </summary>
    Sub FormLoad()
        Try
            LimpaForm()
            CarregarInformacoes()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.GestorEmpresarial, True)
        End Try
    End Sub

    Public Sub CriaGrid()
        Try
            ' Only this first call passes limparGrid True; the next three pass False, so the
            ' columns accumulate as Plano 1 to Plano 4. Their field names plano1 to plano4 match
            ' the properties of the gw_planoreceita rows bound later.
            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlImpPlano, .grdView = grdViewImpPlano, .limparGrid = True,
                                .captionDaColuna = "Plano 1", .nomeCampoTabela = "plano1", .tipoCalculo = DevExpress.Data.SummaryItemType.None, .configuracaoFonteLinha = New cls_configuracao_grid_linha With {.tamanhoFonte = 12}})

            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlImpPlano, .grdView = grdViewImpPlano, .limparGrid = False,
                                .captionDaColuna = "Plano 2", .nomeCampoTabela = "plano2", .tipoCalculo = DevExpress.Data.SummaryItemType.None, .configuracaoFonteLinha = New cls_configuracao_grid_linha With {.tamanhoFonte = 12}})


            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlImpPlano, .grdView = grdViewImpPlano, .limparGrid = False,
                                .captionDaColuna = "Plano 3", .nomeCampoTabela = "plano3", .tipoCalculo = DevExpress.Data.SummaryItemType.None, .configuracaoFonteLinha = New cls_configuracao_grid_linha With {.tamanhoFonte = 12}})

            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlImpPlano, .grdView = grdViewImpPlano, .limparGrid = False,
                                .captionDaColuna = "Plano 4", .nomeCampoTabela = "plano4", .tipoCalculo = DevExpress.Data.SummaryItemType.None, .configuracaoFonteLinha = New cls_configuracao_grid_linha With {.tamanhoFonte = 12}})

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.GestorEmpresarial, True)
        End Try
    End Sub
    Sub LimpaForm()
        Try
            ' Only the rows are removed; the columns from CriaGrid stay, and BestFitColumns
            ' resizes them to their captions.
            grdControlImpPlano.DataSource = Nothing

            grdViewImpPlano.BestFitColumns()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.GestorEmpresarial, True)
        End Try
    End Sub
    ''' <summary>
    ''' Validates first, then saves each grid row through cadastro.Produtos.PlanoVersaoAntiga,
    ''' giving every row the company and sector chosen in the combos.
    ''' </summary>
    Sub ImportarPlanos()
        Try
            Dim lstPlanoImp As New List(Of GwOffice.Models.gw_planoreceita)
            Dim SetorFinanceiro As Enuns.SetorFinanceiro

            If Not ValidacaoCampos() Then Exit Sub


            ' Casts the DataSource back to the list type, which relies on ObterArquivo having
            ' bound a List of gw_planoreceita.
            lstPlanoImp = grdControlImpPlano.DataSource

            ' The form is enabled again after the success message, or when an error is caught.
            Me.Enabled = False


            ' Creates the shared object on demand, as ObterArquivo also does, so the import works
            ' whichever method ran first.
            If IsNothing(cadastro.Produtos.PlanoVersaoAntiga) Then cadastro.Produtos.PlanoVersaoAntiga = New GwCadastro.cls_plano_conta



            For Each pla As GwOffice.Models.gw_planoreceita In lstPlanoImp


                ' The same company and sector are stamped on every row, overwriting whatever the
                ' CSV supplied for them.
                pla.idloja = cboEmpresa.SelectedItem
                pla.setor_financeiro = cboSetorFincanceiro.SelectedItem

                ' Maps the sector text to the enum passed to Gravar. Singular and plural spellings
                ' both match, and the RECEITAS and DESPESAS items added in CarregarInformacoes
                ' always fall into one of the first two cases.
                Select Case pla.setor_financeiro
                    Case "DESPESAS", "DESPESA"
                        SetorFinanceiro = Enuns.SetorFinanceiro.DESPESAS
                    Case "RECEITAS", "RECEITA"
                        SetorFinanceiro = Enuns.SetorFinanceiro.Receita
                    Case Else
                End Select


                ' Each of the four levels has its accents stripped with the same option set before
                ' saving. 9999 and "USUARIO MASTER" are passed unchanged for every row.
                cadastro.Produtos.PlanoVersaoAntiga.Gravar(utilitarios.RemoveAcentuacao(pla.plano1, False, True, 0L, True, True, False, False, False), utilitarios.RemoveAcentuacao(pla.plano2, False, True, 0L, True, True, False, False, False), utilitarios.RemoveAcentuacao(pla.plano3, False, True, 0L, True, True, False, False, False), utilitarios.RemoveAcentuacao(pla.plano4, False, True, 0L, True, True, False, False, False), SetorFinanceiro, 9999L, "USUARIO MASTER", pla.idloja)

            Next


            MessageBox.Show("Cadastro concluido com sucesso!", "GW", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2)

            Me.Enabled = True
        Catch ex As Exception
            Me.Enabled = True
            utilitarios.GravaErroGeral(ex, ModuloSistema.GestorEmpresarial, True)
        End Try
    End Sub
    ''' <summary>
    ''' Has no Try of its own, so a failure while listing companies is caught and logged by
    ''' FormLoad's handler.
    ''' </summary>
    Sub CarregarInformacoes()

        cboSetorFincanceiro.Properties.Items.Clear()
        cboEmpresa.Properties.Items.Clear()

        Dim dtLoj As DataTable = licenca.ListagemEmpresas()


        cboSetorFincanceiro.Properties.Items.Add("RECEITAS")
        cboSetorFincanceiro.Properties.Items.Add("DESPESAS")

        ' Adds one entry per company row, holding its idloja value, which ImportarPlanos copies
        ' into each plan.
        For i = 0 To dtLoj.Rows.Count - 1
            cboEmpresa.Properties.Items.Add(dtLoj.Rows(i)("idloja"))
        Next

    End Sub
    Sub ObterModelo()

        Try
            ' Writes the embedded template to the Temp folder under the startup path, deleting any
            ' earlier copy first, then opens it with the program associated with .xlsx. Errors
            ' here are shown in a message box instead of being logged.
            Dim b = My.Resources.modeloPlanoContas
            If File.Exists(Application.StartupPath & "\Temp\modeloPlanoContas.xlsx") Then
                File.Delete(Application.StartupPath & "\Temp\modeloPlanoContas.xlsx")
            End If
            File.WriteAllBytes(Application.StartupPath & "\Temp\modeloPlanoContas.xlsx", b)
            Process.Start((Application.StartupPath & "\Temp\modeloPlanoContas.xlsx"))
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
    Sub ObterArquivo()

        Try
            ' Created here because the same object's TrataArquivoCSVPlanoContas parses the chosen
            ' file.
            If IsNothing(cadastro.Produtos.PlanoVersaoAntiga) Then cadastro.Produtos.PlanoVersaoAntiga = New GwCadastro.cls_plano_conta

            ' Clears the previous rows first, so cancelling the dialog leaves the grid empty.
            LimpaForm()

            If IsNothing(ofd) Then ofd = New OpenFileDialog()

            ofd.Filter = "Arquivo (.csv)|*.csv"
            ofd.FilterIndex = 1
            ofd.CheckFileExists = True
            ofd.CheckPathExists = True
            ofd.RestoreDirectory = True


            If ofd.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                ' The returned collection becomes the DataSource that ValidacaoCampos and
                ' ImportarPlanos later read back.
                grdControlImpPlano.DataSource = cadastro.Produtos.PlanoVersaoAntiga.TrataArquivoCSVPlanoContas(ofd.FileName)
                grdViewImpPlano.BestFitColumns()
            End If
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.GestorEmpresarial, True)
        End Try


    End Sub
#End Region


#Region "Estaticos"

    Sub Importar()
        ImportarPlanos()
    End Sub
    Sub Fechar()
        ' Hide keeps the instance alive, so the grid rows and ofd are still there if the form is
        ' shown again.
        Me.Hide()
    End Sub
    ''' <summary>
    ''' Checks in order that the grid has rows, a company is chosen, a sector is chosen, and every
    ''' row has plano1 and plano2. The first failure shows its message and returns False, so one
    ''' problem is reported per attempt. Levels 3 and 4 may be empty. An exception is logged and
    ''' also returns False, which stops ImportarPlanos.
    ''' </summary>
    Function ValidacaoCampos() As Boolean

        Try
            Dim lstPlanosImportado As New List(Of GwOffice.Models.gw_planoreceita)

            If grdViewImpPlano.RowCount <= 0 Then
                MessageBox.Show("Nenhum plano informado!", "GW", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If

            If cboEmpresa.EditValue = Nothing Then
                MessageBox.Show("Selecione a empresa!", "GW", MessageBoxButtons.OK, MessageBoxIcon.Error)
                cboEmpresa.Focus()
                Return False
            End If

            If cboSetorFincanceiro.SelectedItem = Nothing Then
                MessageBox.Show("Selecione o setor financeiro!", "GW", MessageBoxButtons.OK, MessageBoxIcon.Error)
                cboSetorFincanceiro.Focus()
                Return False
            End If


            lstPlanosImportado = grdControlImpPlano.DataSource

            For Each plano As GwOffice.Models.gw_planoreceita In lstPlanosImportado
                ' VB string equality treats a Nothing string as equal to "", so missing and blank
                ' levels are both rejected.
                If plano.plano1 = "" Then
                    MessageBox.Show("Plano 1 não preenchido!", "GW", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If
                If plano.plano2 = "" Then
                    MessageBox.Show("Plano 2 não preenchido!", "GW", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If
            Next

            Return True

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.GestorEmpresarial, True)
            Return False
        End Try

    End Function

#End Region

#Region "Eventos"

    Private Sub btnObterArquivo_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnObterArquivo.ItemClick
        ObterArquivo()
    End Sub
    Private Sub btnFechar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFechar.ItemClick
        Fechar()
    End Sub
    Private Sub btnBaixaModelo_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnBaixaModelo.ItemClick
        ObterModelo()
    End Sub

    Private Sub btnImporta_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnImporta.ItemClick
        Importar()
    End Sub
    ''' <summary>
    ''' F5 goes through Importar and the same validation as the import button.
    ''' </summary>
    Private Sub frm_importacao_plano_contas_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Fechar()
        If e.KeyCode = Keys.F3 Then ObterArquivo()
        If e.KeyCode = Keys.F5 Then Importar()
        If e.KeyCode = Keys.F7 Then ObterModelo()


    End Sub
    Private Sub frm_importacao_plano_contas_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        FormLoad()
    End Sub

#End Region


End Class
