' Looks up a CNPJ's registration for a chosen state and returns the response to the caller through
' the public dadosEmpresa field. When the form is first shown, NovoFormLoad loads the licence
' data, fills the state list and clears the inputs. Pressing Enter in the CNPJ box or clicking the
' consult button runs ConsultaCnpj, which validates the input and then calls the fiscal query. The
' form is hidden rather than closed, so the caller can still read dadosEmpresa afterwards.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Public Class frm_consulta_cnpj
    Dim util As New CytaRio.Funcoes
    Dim fiscal As New GwFiscal.Emissor.Funcoes
    Dim licenca As New GwLicenca.Gw.Licenca
    Public dadosEmpresa As New ACBrLib.Core.DFe.ConsultaCadastroResposta
    Public idloja As Integer
    Sub Fechar()
        Me.Hide()
    End Sub
    Public Sub NovoFormLoad()
        Try
            ' Licence data must load first, because CarregaEstados and NovaConsulta read
            ' licenca.Cliente(0); a positive idloja switches the company data before they do.
            licenca.ObterDadosLicenca()
            If idloja > 0 Then licenca.AlteraDadosEmpresa(idloja)
            CarregaEstados()
            NovaConsulta()
            cboEstado.Select()
        Catch ex As Exception
            util.GravaErroGeral(ex, 0, True)
        End Try
    End Sub
    Private Sub NovaConsulta()
        Try
            cboEstado.Text = licenca.Cliente(0).Endereco.Estado
            ' A new query starts with an empty response, so no earlier result is left for the
            ' caller to pick up.
            dadosEmpresa = New ACBrLib.Core.DFe.ConsultaCadastroResposta
            txtCnpj.Text = ""
            txtResultado.Text = ""
            cboEstado.Focus()
        Catch ex As Exception
            util.GravaErroGeral(ex, 0, True)
        End Try
    End Sub
    Sub CarregaEstados()
        Try
            cboEstado.Properties.Items.Clear()
            Dim dt As DataTable = util.GetListaEstadosTexto
            For linha = 0 To dt.Rows.Count - 1
                cboEstado.Properties.Items.Add(dt.Rows(linha).Item("sigla"))
            Next
            cboEstado.Text = licenca.Cliente(0).Endereco.Estado
        Catch ex As Exception
            util.GravaErroGeral(ex, 0, True)
        End Try
    End Sub
    Sub ConsultaCnpj()
        Try
            ' Validacao also returns False when it throws, because the function then ends without
            ' a Return.
            If Validacao() = True Then
                ' The form stays disabled during the query, and the KeyDown handler ignores
                ' shortcuts while Enabled is False.
                Enabled = False
                Text = "Consultando aguarde..."
                ' The store id sent to the query comes from the licence's fiscal data, not from
                ' the idloja field.
                Dim res As ACBrLib.Core.DFe.ConsultaCadastroResposta = fiscal.GetConsultarCnpj(cboEstado.Text, Trim(txtCnpj.Text), CLng(licenca.Cliente(0).DadosFiscais.IdLoja))
                dadosEmpresa = res
                txtResultado.Text = res.Resposta
                Text = "Consulta de Cnpj"
                Enabled = True
            End If
        Catch ex As Exception
            ' On failure the form is re-enabled and the response and result text are cleared, so a
            ' partial result is never returned.
            Text = "Consulta de Cnpj"
            Enabled = True
            dadosEmpresa = New ACBrLib.Core.DFe.ConsultaCadastroResposta
            txtResultado.Text = ""
            util.GravaErroGeral(ex, 0, True)
        End Try
    End Sub
    Private Function Validacao() As Boolean
        Try
            If String.IsNullOrEmpty(Trim(txtCnpj.Text)) = True Then
                MessageBox.Show("Necessário informar o cnpj!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtCnpj.Focus()
                Return False
            ElseIf util.ValidacaoCPFCNPJ(txtCnpj.Text) = False Then
                MessageBox.Show("Cnpj inválido!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtCnpj.Focus()
                Return False
            Else
                Return True
            End If
        Catch ex As Exception
            util.GravaErroGeral(ex, 0, True)
        End Try
    End Function

    Private Sub frm_consulta_cnpj_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        NovoFormLoad()
    End Sub

    Private Sub frm_consulta_cnpj_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If Enabled Then
            If e.KeyCode = Keys.F3 Then
                NovaConsulta()
            End If
            If e.KeyCode = Keys.F5 Then
                Fechar()
            End If
            If e.KeyCode = Keys.Escape Then
                ' Escape empties the result before hiding, while F5 hides and keeps it.
                dadosEmpresa = New ACBrLib.Core.DFe.ConsultaCadastroResposta
                Fechar()
            End If
        End If
    End Sub

    Private Sub txtCnpj_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCnpj.KeyPress
        e.KeyChar = util.SomenteNumeros(e)
    End Sub

    Private Sub txtCnpj_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCnpj.KeyDown
        If e.KeyCode = Keys.Enter Then
            ConsultaCnpj()
        End If
    End Sub

    Private Sub btnConsulta_Click(sender As Object, e As EventArgs) Handles btnConsulta.Click
        ConsultaCnpj()
    End Sub

    Private Sub btnVoltar_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnVoltar.ItemClick
        dadosEmpresa = New ACBrLib.Core.DFe.ConsultaCadastroResposta
        Fechar()
    End Sub

    Private Sub btnNovo_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnNovo.ItemClick
        NovaConsulta()
    End Sub

    Private Sub btnConfirma_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnConfirma.ItemClick
        ' Confirming hides the form without resetting dadosEmpresa, so the caller gets the last
        ' successful response.
        Fechar()
    End Sub

End Class
