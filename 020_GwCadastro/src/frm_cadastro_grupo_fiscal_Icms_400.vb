Public Class frm_cadastro_grupo_fiscal_Icms_400

    ''' <summary>
    ''' Classe utilitários do sistema - uso em todo o sistema
    ''' </summary>
    ''' <remarks></remarks>
    Dim utilitarios As CytaRio.Funcoes = form_cadastro_grupo_fiscal.utilitarios
    Dim cadastro As Operacoes = form_cadastro_grupo_fiscal.cadastro

    ''' <summary>
    ''' <para>
    ''' Método que inicializa o formulário de cadastro.
    ''' </para>
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub NovoformLoad()
        Try

            'Preenche Cfop
            cmbCfopDentro.Properties.Items.AddRange(cadastro.Produtos.GrupoFiscal.ListaCfopSaida)
            ' Both combos get the same outgoing CFOP list; items are appended without clearing, so
            ' calling this again duplicates them.
            cmbCfopFora.Properties.Items.AddRange(cadastro.Produtos.GrupoFiscal.ListaCfopSaida)

        Catch ex As Exception
            ' Errors are logged and swallowed, so the panel stays open with empty CFOP lists.
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Geral, True)
        End Try
    End Sub

    ''' <summary>
    ''' Shown fires once per instance, so the lists load only once.
    ''' </summary>
    Private Sub frm_cadastro_grupo_fiscal_Icms_400_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        If Me.Visible Then
            NovoformLoad()
        End If
    End Sub
End Class
