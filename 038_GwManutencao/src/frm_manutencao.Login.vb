Imports CytaRio

Partial Public Class frm_manutencao

    ''' <summary>
    ''' The operator's login, which Shown runs while the form is still hidden (Load) and disabled: GwCadastro's operator
    ''' login (Operadores.AbreTelaLogin) for the licence's store. The tool serves technical support, and every action it
    ''' records is done as operator 9999 "USUARIO MASTER", so only the day's master operator opens it; anyone else, or
    ''' closing the login, closes the tool.
    ''' </summary>
    Public Sub LoginAcesso()
        Try
            Try
                If licenca.Cliente.Count = 0 Then licenca.ObterDadosLicenca()
            Catch ex As Exception
                utilitarios.GravaErroGeral(ex, ModuloSistema.Manutencao, False)
            End Try

            cadastro.Operadores.IdLoja = If(licenca.Cliente.Count > 0, licenca.Cliente(0).DadosFiscais.IdLoja, 0)
            cadastro.Operadores.ativarBiometria = False
            cadastro.Operadores.AbreTelaLogin()

            If cadastro.Operadores.ConfirmacaoSenha AndAlso cadastro.Operadores.UsuarioMasterAtivo Then
                RepassaOperador()
                Me.Visible = True
                Me.Enabled = True
                Exit Sub
            End If

            If cadastro.Operadores.ConfirmacaoSenha Then
                MessageBox.Show("Acesso negado!" & vbNewLine & "A manutenção é de uso exclusivo do suporte técnico.", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.Manutencao, True)
        End Try
        Me.Close()
    End Sub

    ''' <summary>
    ''' Hands the operator the login confirmed on to the registrations the jobs save through (the product import's products
    ''' and their group/subgroup), as the other programs' logins copy theirs into their engines.
    ''' </summary>
    Public Sub RepassaOperador()
        cadastro.Produtos.CodigoOperadorLogado = cadastro.Operadores.CodigoOperador
        cadastro.Produtos.NomeOperadorLogado = cadastro.Operadores.NomeCompleto
        cadastro.Produtos.GrupoSubgrupo.CodigoOperador = cadastro.Operadores.CodigoOperador
        cadastro.Produtos.GrupoSubgrupo.NomeCompleto = cadastro.Operadores.NomeCompleto
    End Sub

End Class
