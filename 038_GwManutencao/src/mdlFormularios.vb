''' <summary>
''' Holds the program's shared objects and starts it: Main creates the registration and sales
''' objects, then runs the maintenance form until it closes, and shows any exception that escapes as
''' a critical message box.
''' </summary>
Module mdlFormularios
    Public form_manutencao As New GwManutencao.frm_manutencao
    Public form_bi_exportacao As GwManutencao.bi_exportacao
    Public licenca As New GwLicenca.Gw.Licenca
    Public utilitarios As New CytaRio.Funcoes

    ''' <summary>
    ''' Nothing until Main assigns it, as vendas is.
    ''' </summary>
    Public cadastro As GwCadastro.Operacoes
    Public funcoesLocais As New cls_funcoes_locais
    Public vendas As TorvaBex.Vendas
    Public form_fechamentos As frm_fechamento_reenvio
    Public form_alteracao_id As frm_alteracao_id_loja
    Public form_importacao_produto As frm_importacao_produtos
    Public form_estoque_manual As frm_estoque_manual
    Public formCopiaBd As frm_copia_bd
    Public ocorrenciaMdlGlobal As String

    Public Sub Main()
        Try
            ' GwCadastro's registrations and the sale engine read the licence file when they are made, and refuse without it.
            cadastro = New GwCadastro.Operacoes
            vendas = New TorvaBex.Vendas
            ' Blocks until the maintenance form closes; errors escaping the form's loop reach the
            ' Catch below.
            Application.Run(form_manutencao)
        Catch ex As Exception
            ' After the message, Main returns and the program ends.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Cydarel")
        End Try
    End Sub

End Module
