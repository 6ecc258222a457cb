''' <summary>
''' Settings form that shows three stock-related on/off options as checkboxes and saves them back.
''' When the form is shown, NovoFormLoad calls CarregaConfig, which fills the checkboxes; the save
''' button calls Gravar, which copies them into configuracaoDll.Geral and persists them. Loading and
''' saving both catch any exception and pass it to GravaErroGeral instead of letting it propagate.
''' </summary>
Public Class frm_estoque

    Public Sub New()

        ' Chamada exigida pelo Windows Form Designer.
        InitializeComponent()

        ' Adicione todos os inicializadores após a chamada InitializeComponent().
        If IsNothing(configuracaoDll) Then
            ' An instance that already exists is kept rather than replaced.
            configuracaoDll = New MireVel.Configuracao.Funcoes()
        End If
        If IsNothing(UtilitariosDll) Then
            UtilitariosDll = New CytaRio.Funcoes
        End If

    End Sub

    Public Sub NovoFormLoad()

        Try

            CarregaConfig()

        Catch ex As Exception
            UtilitariosDll.GravaErroGeral(ex)
        End Try

    End Sub

    Public Sub CarregaConfig()

        Try

            ' Reloads the configuration so the checkboxes show the stored values.
            configuracaoDll.ObterConfiguracao(0)

            chkHabilitarDestinoSolicitacao.Checked = configuracaoDll.Geral.EstoqueSelecaoDestinoSolicitacao
            chkOcultarUndCompra.Checked = configuracaoDll.Geral.EstoqueOcultaQtdUnCompra
            chkNaoPermitirMesmaLoja.Checked = configuracaoDll.Geral.EstoqueSolicitacaoNaoPermitirMesmaLoja

        Catch ex As Exception
            UtilitariosDll.GravaErroGeral(ex)
        End Try

    End Sub

    Public Sub Gravar()

        Try

            configuracaoDll.Geral.EstoqueSelecaoDestinoSolicitacao = chkHabilitarDestinoSolicitacao.Checked
            configuracaoDll.Geral.EstoqueOcultaQtdUnCompra = chkOcultarUndCompra.Checked
            configuracaoDll.Geral.EstoqueSolicitacaoNaoPermitirMesmaLoja = chkNaoPermitirMesmaLoja.Checked
            ' Saves under the IdLoja of the first licence client; if CLng cannot convert it, the
            ' exception skips the success message.
            configuracaoDll.GravarEstoque(CLng(LicencaGw.Cliente(0).DadosFiscais.IdLoja))

            MessageBox.Show("Operação realizada com sucesso!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Catch ex As Exception
            UtilitariosDll.GravaErroGeral(ex)
        End Try

    End Sub

    Private Sub frm_estoque_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        NovoFormLoad()
    End Sub

    Private Sub btnGravar_Click(sender As Object, e As EventArgs) Handles btnGravar.Click
        Gravar()
    End Sub
End Class
