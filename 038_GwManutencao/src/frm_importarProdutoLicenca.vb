' Imports a store's products from a licence key. The save button runs
' InserirProdutosImportadosProvedor, which validates the key, loads the licence and asks for
' confirmation. It then has gerenciadorWeb download the records for the licence's codigo.
' Optionally, AlterarId rewrites IDLOJA in every local table from that codigo to licenca's IdLoja.
' The licence loaded into licencaImportacaoProdutos is shared state that AlterarId reads, so
' AlterarId must run after GetLicenca has filled it.
Imports GwCadastro
Imports GwFormularios
Imports GwEnum
Imports GwFiscal
Imports System.Security.Cryptography
Imports System.Drawing.Imaging
Imports GwLicenca


Imports GwLicenca.Gw.Licenca
Imports GwGerenciadorWeb
Public Class frm_importarProdutoLicenca

    Private gerenciadorWeb As New cls_gerenciador
    ''' <summary>
    ''' Filled by GetLicenca; its row 0 supplies nome_fantasia for the prompt and codigo for both
    ''' the download and the IDLOJA rewrite.
    ''' </summary>
    Private licencaImportacaoProdutos As New GwLicenca.Gw.Licenca

    Private listTable As New DataTable
    Dim list As New List(Of String)
    Dim stgDescricao As String = ""
    Dim Prbvisible As Boolean

    Public Sub Fechar()

        ' Closes the form, then hides the wait panel and clears the key so nothing from the last
        ' import remains.
        Close()
        PrbAguarde.Hide()

        txtChaveLoja.Text = ""

    End Sub

    Sub InserirProdutosImportadosProvedor()

        Try

            If Not Validacao() Then
                Exit Sub
            End If

            licencaImportacaoProdutos.GetLicenca(txtChaveLoja.Text)

            ' An empty result means the key matched no licence, so the import stops before
            ' anything is downloaded.
            If licencaImportacaoProdutos.DtDadosLicenca.Rows.Count <= 0 Then
                MessageBox.Show("Licença não encotrada, verifique a chave de licença", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If


            ' No is the default button, so pressing Enter cancels instead of importing.
            If MessageBox.Show("Você confirma a importação do cardapio do cliente: " & vbCrLf & licencaImportacaoProdutos.DtDadosLicenca.Rows(0)("nome_fantasia") & " ?", "Gw", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then
                Exit Sub
            End If

            PrbLoad("Download...", True)
            gerenciadorWeb.DownLoadCadastros(licencaImportacaoProdutos.DtDadosLicenca.Rows(0)("codigo"))

            ' Asked only after the download, since the rewrite targets rows whose IDLOJA equals
            ' the downloaded codigo.
            If MessageBox.Show("Deseja altera o IDLOJA para: " & licenca.Cliente.Item(0).DadosFiscais.IdLoja & " ?", "Gw", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                AlterarId()
            End If

            MessageBox.Show("Importação concluída com sucesso!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            Fechar()

        Catch ex As Exception

            funcoesLocais.GravaErros(ex)

        End Try


    End Sub

    Sub AlterarId()

        Try

            ' Every table in the local evrafen schema is listed so each one can be updated.
            listTable = utilitarios.RealizaConecaoMysqlDataTable("SHOW TABLES FROM EVRAFEN", CytaRio.TipoConexaoBancoDados.Local, "", "evrafen")

            If licencaImportacaoProdutos.DtDadosLicenca.Rows(0)("codigo") = Nothing Then

            Else

                For i = 0 To listTable.Rows.Count - 1

                    Try

                        ' Lets the form repaint the progress text between per-table updates.
                        Application.DoEvents()

                        ' Backticks in the table name are doubled so it stays quoted. For example,
                        ' with codigo 42 and IdLoja 7, rows holding IDLOJA=42 become 7. If a table
                        ' fails, its exception is swallowed and the loop moves on.
                        utilitarios.RealizaConecaoMysqlDataTable("UPDATE `" & listTable.Rows(i).ItemArray(0).ToString.Replace("`", "``") & "` SET IDLOJA=" & licenca.Cliente.Item(0).DadosFiscais.IdLoja & " WHERE IDLOJA=" & CLng(licencaImportacaoProdutos.DtDadosLicenca.Rows(0)("codigo")), CytaRio.TipoConexaoBancoDados.Local, "", "evrafen")

                        PrbLoad("Atualizando IDLOJA, TABELA " + listTable.Rows(i).ItemArray(0).ToString.ToUpper, True)

                    Catch ex As Exception

                    End Try

                Next

            End If


        Catch ex As Exception

            funcoesLocais.GravaErros(ex)

        End Try

    End Sub

    ''' <summary>
    ''' The parameters shadow the fields of the same names, so those fields are left unchanged.
    ''' </summary>
    Sub PrbLoad(ByVal stgDescricao As Object, ByVal Prbvisible As Object)

        PrbAguarde.Visible = Prbvisible
        PrbAguarde.Caption = "Por favor aguarde!"
        PrbAguarde.Description = stgDescricao

    End Sub

    Function Validacao() As Boolean

        Try

            If String.IsNullOrEmpty(txtChaveLoja.Text) Then

                MessageBox.Show("Favor inserir Chave Cliente.", "GW", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtChaveLoja.Focus()

                Return False

            End If

            Return True

        Catch ex As Exception
            ' After the error is logged, the function ends without a Return and so yields False,
            ' which cancels the import.
            funcoesLocais.GravaErros(ex)
        End Try
    End Function

    Private Sub btn_Fechar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btn_Fechar.ItemClick
        Fechar()
    End Sub

    Private Sub btnSave_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSave.ItemClick
        InserirProdutosImportadosProvedor()
    End Sub
End Class
