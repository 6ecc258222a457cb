' Lets the user pick a product subgroup for the store's digital menu and save it. When the form is
' shown, NovoFormLoad reads the server configuration and license, fills the combo with the store's
' subgroups, then preselects the saved one. Gravar, reached from the toolbar, F5 or Enter, sends
' the typed subgroup to GravaCardapioDigital. Every data call first sets IdLoja on the shared
' GrupoSubgrupo object from the first licensed client. Errors are passed to GravaErroGeral instead
' of propagating.
Option Compare Text

Imports System.ComponentModel
Imports ACBrLib.Core.NFe
Imports ACBrLib.NFe
Imports DevExpress.Office.Utils
Imports DevExpress.Utils.Drawing
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository

Public Class frm_produtos_cardapio_digital


    Dim utilitarios As New CytaRio.Funcoes
    Dim cadastro As New Operacoes
    Dim licenca As New GwLicenca.Gw.Licenca
    Dim configuracao As New MireVel.Configuracao.Funcoes

#Region "Métodos Públicos"

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' The license must load first because both loaders read licenca.Cliente(0). The combo is
    ''' filled before the saved value is assigned to its text.
    ''' </summary>
    Public Sub NovoFormLoad()
        Try
            utilitarios.ObterConfigServidor()

            licenca.ObterDadosLicenca()

            CarregaSubGrupoCombo()

            CarregaSubGrupoCadastrado()
        Catch ex As Exception
            Call utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Geral, True)
        End Try
    End Sub
    ''' <summary>
    ''' Runs the same subgroup query as the combo loader and reads only the
    ''' ecommerce_subgrupo_principal column of the first row. With no rows the combo text is left as
    ''' it was.
    ''' </summary>
    Public Sub CarregaSubGrupoCadastrado()

        Try
            Dim dtConsulta As New DataTable

            'Subgrupo
            cadastro.Produtos.GrupoSubgrupo.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            dtConsulta = cadastro.Produtos.GrupoSubgrupo.CarregaGridGrupoSubgrupo(GwEnum.Enuns.OrdenacaoCadastrosGerais.subgrupoasc, False)

            'Principal
            If dtConsulta.Rows.Count > 0 Then
                cmbSubgrupo.Text = dtConsulta.Rows(0)("ecommerce_subgrupo_principal")

            End If

            cmbSubgrupo.Focus()

        Catch ex As Exception
            Call utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Geral, True)
        End Try

    End Sub
    ''' <summary>
    ''' Clearing the items first keeps entries from doubling, because this runs again each time the
    ''' hidden form is shown.
    ''' </summary>
    Public Sub CarregaSubGrupoCombo()
        Try
            Dim dtConsulta As New DataTable
            cadastro.Produtos.GrupoSubgrupo.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            dtConsulta = cadastro.Produtos.GrupoSubgrupo.CarregaGridGrupoSubgrupo(GwEnum.Enuns.OrdenacaoCadastrosGerais.subgrupoasc, False)

            cmbSubgrupo.Properties.Items.Clear()

            For index As Integer = 0 To dtConsulta.Rows.Count - 1
                cmbSubgrupo.Properties.Items.Add(dtConsulta.Rows(index)("subgrupo"))
            Next

        Catch ex As Exception
            Call utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Geral, True)
        End Try
    End Sub
    Public Sub Fechar()
        ' Hides rather than closes, so the instance is kept and showing it again reloads the data
        ' through the Shown handler.
        Me.Hide()
    End Sub

    Public Sub Gravar()
        Try

            ' Blank or whitespace-only text is rejected before anything is written.
            If Trim(cmbSubgrupo.Text) = "" Then
                MessageBox.Show("SubGrupo inválido!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            cadastro.Produtos.GrupoSubgrupo.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            cadastro.Produtos.GrupoSubgrupo.GravaCardapioDigital(cmbSubgrupo.Text)
            MessageBox.Show("Operação concluída com sucesso!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Information)
            cmbSubgrupo.Focus()
        Catch ex As Exception
            Call utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Geral, True)
        End Try

    End Sub

#End Region

#Region "Eventos Assinados"

    Private Sub frm_produtos_cardapio_digital_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        If Me.Visible = True Then NovoFormLoad()
    End Sub

    Private Sub frm_produtos_cardapio_digital_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        ' While the form is disabled, the F5 and Escape shortcuts do nothing.
        If Me.Enabled = False Then Exit Sub

        If e.KeyCode = Keys.F5 Then
            gravar()
        End If

        If e.KeyCode = Keys.Escape Then
            Fechar()
        End If
    End Sub

    Private Sub btnVoltar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick
        Fechar()
    End Sub

    Private Sub btnGravar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGravar.ItemClick
        gravar()
    End Sub

    Private Sub cmbSubgrupo_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbSubgrupo.KeyDown
        ' Pressing Enter inside the combo saves at once, just like F5.
        If e.KeyCode = Keys.Enter Then
            gravar()
        End If
    End Sub

#End Region

End Class
