' Migrates a store's database to a new layout and supports related maintenance: clearing one
' closing's movement rows, importing a table from an XML export, re-enabling closings at the
' provider, and moving iFood sales, transfers and product images. ModulacaoNovaVersao is the
' one-time entry point: it refuses to run when VerificaModulacaoRealizada finds a marker row,
' rebuilds openings, product movements, deleted items and cash details, recalculates each
' closing's values, migrates penduras, clients, iFood sales and menu sectors, and writes the
' marker last through GravaModulacao. Progress and per-item errors go to the shared _ocorrencia
' text, and the work uses the class's shared utilitarios, licenca and cadastro objects.
Imports RestSharp
Imports Newtonsoft.Json
Imports GwCadastro
Imports GwLicenca
Imports CytaRio
Imports System.Xml
Imports GwEnum
Imports GwTef
Imports GwFiscal
Imports GwFormControles
Imports GwValetDLL


Partial Public Class Vendas

    ''' <summary>
    ''' Deletes every row tied to one store and closing from nineteen tables, one statement per
    ''' table. A failing delete stops the sequence and is rethrown, and the tables already cleared
    ''' are not restored by this method.
    ''' </summary>
    Private Sub LimpaMovimentoBaixaFechamento(ByVal idlojaFechamento As Long, ByVal numeroFechamento As Long)
        Try
            utilitarios.RealizaConecaoMysqlDataTable("delete from gw_recebimento_mov where idloja='" & idlojaFechamento & "' and numero_abertura='" & numeroFechamento & "'", 0, "", "evrafen")
            utilitarios.RealizaConecaoMysqlDataTable("delete from gw_produto_mov where idloja='" & idlojaFechamento & "' and numero_abertura='" & numeroFechamento & "'", 0, "", "evrafen")
            utilitarios.RealizaConecaoMysqlDataTable("delete from gw_produtos_excluidos where idloja='" & idlojaFechamento & "' and numero_abertura='" & numeroFechamento & "'", 0, "", "evrafen")
            utilitarios.RealizaConecaoMysqlDataTable("delete from gw_desconto_produto where idloja='" & idlojaFechamento & "' and numero_abertura='" & numeroFechamento & "'", 0, "", "evrafen")
            ' Some tables hold the closing number as numero_fechamento, and gw_penduras_pagas as
            ' numero_fechamento_pago, instead of numero_abertura; the same number is matched in
            ' each.
            utilitarios.RealizaConecaoMysqlDataTable("delete from gw_numeropessoas where idloja='" & idlojaFechamento & "' and numero_fechamento='" & numeroFechamento & "'", 0, "", "evrafen")
            utilitarios.RealizaConecaoMysqlDataTable("delete from gw_fechadas_mesas where idloja='" & idlojaFechamento & "' and numero_abertura='" & numeroFechamento & "'", 0, "", "evrafen")
            utilitarios.RealizaConecaoMysqlDataTable("delete from gw_trans_mesas where idloja='" & idlojaFechamento & "' and numero_abertura='" & numeroFechamento & "'", 0, "", "evrafen")
            utilitarios.RealizaConecaoMysqlDataTable("delete from gw_pagamento_caixa where idloja='" & idlojaFechamento & "' and numero_abertura='" & numeroFechamento & "'", 0, "", "evrafen")
            utilitarios.RealizaConecaoMysqlDataTable("delete from gw_mesa_reaberta where idloja='" & idlojaFechamento & "' and numero_abertura='" & numeroFechamento & "'", 0, "", "evrafen")
            utilitarios.RealizaConecaoMysqlDataTable("delete from gw_penduras where idloja='" & idlojaFechamento & "' and numero_abertura='" & numeroFechamento & "'", 0, "", "evrafen")
            utilitarios.RealizaConecaoMysqlDataTable("delete from gw_penduras_credito where idloja='" & idlojaFechamento & "' and numero_abertura='" & numeroFechamento & "'", 0, "", "evrafen")
            utilitarios.RealizaConecaoMysqlDataTable("delete from gw_preconciliacao where idloja='" & idlojaFechamento & "' and numero_abertura='" & numeroFechamento & "'", 0, "", "evrafen")
            utilitarios.RealizaConecaoMysqlDataTable("delete from gw_controle_repique where idloja='" & idlojaFechamento & "' and numero_abertura='" & numeroFechamento & "'", 0, "", "evrafen")
            utilitarios.RealizaConecaoMysqlDataTable("delete from gw_cortesia where idloja='" & idlojaFechamento & "' and numero_fechamento='" & numeroFechamento & "'", 0, "", "evrafen")
            utilitarios.RealizaConecaoMysqlDataTable("delete from gw_caixa_detalha where idloja='" & idlojaFechamento & "' and numero_fechamento='" & numeroFechamento & "'", 0, "", "evrafen")
            utilitarios.RealizaConecaoMysqlDataTable("delete from gw_teflog where idloja='" & idlojaFechamento & "' and numero_abertura='" & numeroFechamento & "'", 0, "", "evrafen")
            utilitarios.RealizaConecaoMysqlDataTable("delete from gw_penduras_pagas where idloja='" & idlojaFechamento & "' and numero_fechamento_pago='" & numeroFechamento & "'", 0, "", "evrafen")
            utilitarios.RealizaConecaoMysqlDataTable("delete from gw_vendas_movimento_pendente where idloja='" & idlojaFechamento & "' and numero_fechamento='" & numeroFechamento & "'", 0, "", "evrafen")
            utilitarios.RealizaConecaoMysqlDataTable("delete from gw_cartao_recebido where idloja='" & idlojaFechamento & "' and numero_fechamento='" & numeroFechamento & "'", 0, "", "evrafen")
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Reads rows from an XML file laid out as /fechamento/&lt;table&gt;/&lt;row&gt;/&lt;column&gt;
    ''' and inserts each row into the table of the same name. The column list comes from
    ''' utilitarios.ObterCamposTabela, called with "id" as its second argument.
    ''' </summary>
    Private Sub ImportacaoTbAnteriorSistema(ByVal caminhoArquivo As String, ByVal nomeTabela As String)
        Try
            Dim campos As String = utilitarios.ObterCamposTabela(nomeTabela, "id")
            Dim campo As String = ""
            Dim campos_array() As String
            campos_array = Split(campos, ",")
            Dim valores As String = ""
            ' The table name is put before the earlier text, so the newest import appears first in
            ' the log.
            _ocorrencia = "Importando ... " & nomeTabela & vbCrLf & _ocorrencia
            Dim xDoc As New Xml.XmlDocument
            xDoc.Load(caminhoArquivo)
            Dim dbDados As Xml.XmlNodeList
            dbDados = xDoc.GetElementsByTagName(nomeTabela)
            If IsNothing(dbDados) Then Return
            ' A file with no element named after the table imports nothing and returns without
            ' error.
            If dbDados.Count = 0 Then Return
            campos = "(" & campos & ")"
            ' Only columns present as child elements of a row are inserted. For example, with
            ' columns "a,b,c" and a row holding only a and c, the statement is insert into t (a,c)
            ' values ('x','z').
            For Each node As XmlNode In xDoc.SelectNodes("/fechamento/" & nomeTabela & "/*")
                For i = 0 To campos_array.Length - 1
                    Dim field As XmlNode = node.SelectSingleNode(campos_array(i))
                    If Not IsNothing(field) Then
                        ' Escaping matches EscapaSql: backslashes and single quotes are doubled,
                        ' so a'b becomes a''b.
                        Dim textoCampo As String = field.InnerText.Replace("\", "\\").Replace("'", "''")
                        ' The first value gets no separator and later ones are joined by "','", so
                        ' the quotes added around the list below turn every value into a quoted
                        ' literal.
                        valores += IIf(String.IsNullOrEmpty(valores), textoCampo, "','" & textoCampo)
                        campo += IIf(String.IsNullOrEmpty(campo), campos_array(i), "," & campos_array(i))
                    Else
                        Debug.Print("")
                    End If
                Next
                valores = "('" & valores & "')"
                utilitarios.RealizaConecaoMysqlDataTable("insert into " & nomeTabela & " (" & campo & ") values " & valores, 0, "", "evrafen")
                ' Both buffers are reset so that each row becomes its own insert.
                valores = ""
                campo = ""
            Next
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Runs the whole migration in a fixed order. Any failure is rethrown, and steps already
    ''' completed are not rolled back here.
    ''' </summary>
    Public Sub ModulacaoNovaVersao()
        Try
            Inicializar()
            ' The timestamp goes down to milliseconds with the invariant culture, so all backups
            ' of this run share one name that differs from other runs.
            Dim backupModulacao As String = "Backup Automatico Clientes " & Date.Now.ToString("ddMMyyyyHHmmssfff", System.Globalization.CultureInfo.InvariantCulture)

            ' A marker row from an earlier run stops the migration before anything changes.
            If VerificaModulacaoRealizada() Then
                Throw New Exception("Modulação já foi realizada!")
            End If
            _ocorrencia = "Modulando Abertura de caixa...."
            ' For ProdutoExcluidosModulacao, zeros mean every store and opening. The other three
            ' steps receive the same pair.
            AberturaModulacao(0, 0)
            ProdutoMovModulacao(0, 0)
            ProdutoExcluidosModulacao(0, 0)
            CaixaDetalhaModulacao(0, 0)

            ' Grouping gives one row per store and closing, read after the rebuild above, so
            ' values are recalculated on the migrated data.
            Dim dttab As DataTable = utilitarios.RealizaConecaoMysqlDataTable("select idloja,numero_fechamento from gw_abertura_caixa group by idloja,numero_fechamento", 0, "", "evrafen")
            For i = 0 To dttab.Rows.Count - 1
                _ocorrencia = "Editando valores " & i + 1 & " de " & dttab.Rows.Count
                EditaValoresFechamentoImportacaoCaixa(dttab.Rows(i)("idloja"), dttab.Rows(i)("numero_Fechamento"), False)
            Next

            PendurasModulacao(False)

            'CLIENTES
            dttab = utilitarios.RealizaConecaoMysqlDataTable("select idloja from gw_clientes where excluido=0 group by idloja", 0, "", "evrafen")
            _ocorrencia = "Modulando Clientes..."
            ' The three client tables are backed up before any store is integrated.
            utilitarios.BackupIndividualTabela("gw_clientes", backupModulacao)
            utilitarios.BackupIndividualTabela("gw_contatos_gerais", backupModulacao)
            utilitarios.BackupIndividualTabela("gw_clientes_endereco", backupModulacao)
            ' Only stores that have clients with excluido=0 are integrated, once each.
            For i = 0 To dttab.Rows.Count - 1
                cadastro.IntegracaoVersaoAtual(dttab.Rows(i)("idloja"))
            Next

            _ocorrencia = "Modulando Ifood..."
            ' The backup comes first because ModularIfood deletes from gw_vendas_ifood after
            ' copying.
            utilitarios.BackupIndividualTabela("gw_vendas_ifood", backupModulacao)
            ModularIfood()
            ModulacaoSetorCardapio()
            ' The marker is written only after every step succeeds, so a failed run leaves no
            ' marker and can be started again.
            GravaModulacao()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' The licence data is loaded first, so the first client's store id is available to the tablet
    ''' menu-sector routine.
    ''' </summary>
    Public Sub ModulacaoSetorCardapio()
        Try
            If IsNothing(licenca) Then licenca = New Gw.Licenca
            If IsNothing(cadastro) Then cadastro = New Operacoes
            licenca.ObterDadosLicenca()
            cadastro.Produtos.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            cadastro.Produtos.ModulacaoSetorCardapioTablet()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Asks the provider to re-enable a comma-separated list of closings for one store and then
    ''' flags them locally for integration again. For example, "12,13" with store 5 sends two
    ''' entries, both with idloja 5.
    ''' </summary>
    Public Sub ReenvioFechamentoCaixa(ByVal sequenciaFechamentos As String, ByVal idlojaFechamento As Long)
        Try
            Dim arraySequencia() As String
            Dim fechamentoObjt As New GwUtil.Model.FechamentoModel
            Dim client As RestRequest
            Dim retornoObj As New GwEnum.Retorno.Geral
            Inicializar()
            If String.IsNullOrEmpty(sequenciaFechamentos) Then
                Throw New Exception("Sequencia de fechamentos inválidos!")
            End If

            If idlojaFechamento <= 0 Then
                Throw New Exception("Id da loja inválido!")
            End If

            ' Split does not trim, so the pieces are used exactly as given between the commas.
            arraySequencia = Split(sequenciaFechamentos, ",")

            fechamentoObjt.gw_abertura_caixa = New List(Of GwOffice.Models.gw_abertura_caixa)
            For Each sequenciaId In arraySequencia
                fechamentoObjt.gw_abertura_caixa.Add(New GwOffice.Models.gw_abertura_caixa With {.idloja = idlojaFechamento, .numero_fechamento = sequenciaId})
            Next

            client = New RestRequest(Method.POST)
            ' The closings are sent as indented JSON in the POST body.
            client.AddParameter("application/json", JsonConvert.SerializeObject(fechamentoObjt, Newtonsoft.Json.Formatting.Indented), ParameterType.RequestBody)
            Dim response As RestResponse = utilitarios.WebService(Urls.UrlProvedorBase & "/api/SetHabilitaFechamento", client, 0, False)
            ' A status other than 200 raises an error with the response body as its message. A
            ' reply whose status field is not 0 raises an error with its msg. Only when both
            ' checks pass are the local rows changed.
            If Not response.StatusCode = Net.HttpStatusCode.OK Then Throw New Exception(response.Content)

            retornoObj = JsonConvert.DeserializeObject(Of GwEnum.Retorno.Geral)(response.Content)

            If retornoObj.status <> 0 Then
                Throw New Exception(retornoObj.msg)
            End If

            For Each sequenciaId In arraySequencia
                ' The value is escaped the same way as in EscapaSql, because it comes straight
                ' from the caller's string.
                Dim numeroFechamentoTexto As String = CStr(sequenciaId).Replace("\", "\\").Replace("'", "''")
                utilitarios.RealizaConecaoMysqlDataTable("update gw_abertura_caixa set integracao=0 where idloja='" & idlojaFechamento & "' and numero_fechamento='" & numeroFechamentoTexto & "'", 0, "", "evrafen")
            Next
            ' A failure to trigger the web server manager is ignored, so closings that were
            ' already re-enabled are not reported as an error.
            Try
                utilitarios.AcionaGerenciadorWebServidor()
            Catch ex As Exception
            End Try
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Copies the current store's rows from gw_vendas_ifood into gw_vendas_ifood_acumulado, one
    ''' call per row, and then deletes from gw_vendas_ifood. A failure during the copy is rethrown
    ''' before the delete runs.
    ''' </summary>
    Public Sub ModularIfood()
        Try
            Inicializar()
            Dim listaIfoodAcumulado As New List(Of GwOffice.Models.gw_vendas_ifood_acumulado)
            ' The store comes from licenca.Cliente(0), so the licence data must already be loaded
            ' when this runs.
            listaIfoodAcumulado = utilitarios.ConvertDataTableToListObject(Of GwOffice.Models.gw_vendas_ifood_acumulado)(utilitarios.RealizaConecaoMysqlDataTable("SELECT * FROM gw_vendas_ifood where 
                                                                                                                                            idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "'", 0, "", "evrafen"))
            For i = 0 To listaIfoodAcumulado.Count - 1
                utilitarios.RealizaConecaoMysqlDataTable(listaIfoodAcumulado(i), 0, "gw_vendas_ifood_acumulado", 0, "")
            Next
            utilitarios.RealizaConecaoMysqlDataTable("DELETE FROM gw_vendas_ifood", 0, "", "evrafen")
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Rows whose numero_pedido_origem is 0 take their own numero_pedido, and rows that already
    ''' have an origin are left as they are, so a repeated run changes only new zero rows.
    ''' </summary>
    Public Sub ModulaTransferecia()
        Try
            Inicializar()
            utilitarios.RealizaConecaoMysqlDataTable("update gw_trans_mesas set numero_pedido_origem = numero_pedido where numero_pedido_origem =0", 0, "", "evrafen")
            ModulacaoTransferenciaGerenteVirtual()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Public Sub ModulacaoImgProdutos()
        Try
            Dim temImagem As Boolean = False
            Dim caminhoFoto As String = ""
            Inicializar()
            ' Without the source image folder nothing is done, and no product's image path is
            ' changed.
            If Not System.IO.Directory.Exists(System.Windows.Forms.Application.StartupPath & "\GwServer\wamp\www\Gwfuncoes\imagens\produtos") Then Return
            If Not System.IO.Directory.Exists(System.Windows.Forms.Application.StartupPath & "\TempImg") Then System.IO.Directory.CreateDirectory(System.Windows.Forms.Application.StartupPath & "\TempImg")
            If IsNothing(cadastro) Then cadastro = New Operacoes
            Dim dttProduto As DataTable = cadastro.Produtos.CarregaTodosProdutosComImagem
            For i = 0 To dttProduto.Rows.Count - 1
                Try
                    temImagem = False
                    caminhoFoto = ""
                    ' Two file names are accepted, store then code, or code then store; the first
                    ' one found wins. For store 3 and product 45, "345.jpg" is checked before
                    ' "453.jpg". The copy is always named code then store.
                    If System.IO.File.Exists(System.Windows.Forms.Application.StartupPath & "\GwServer\wamp\www\Gwfuncoes\imagens\produtos\" & dttProduto.Rows(i)("idloja") & dttProduto.Rows(i)("codigo") & ".jpg") Then
                        temImagem = True
                        caminhoFoto = System.Windows.Forms.Application.StartupPath & "\GwServer\wamp\www\Gwfuncoes\imagens\produtos\" & dttProduto.Rows(i)("idloja") & dttProduto.Rows(i)("codigo") & ".jpg"
                    ElseIf System.IO.File.Exists(System.Windows.Forms.Application.StartupPath & "\GwServer\wamp\www\Gwfuncoes\imagens\produtos\" & dttProduto.Rows(i)("codigo") & dttProduto.Rows(i)("idloja") & ".jpg") Then
                        temImagem = True
                        caminhoFoto = System.Windows.Forms.Application.StartupPath & "\GwServer\wamp\www\Gwfuncoes\imagens\produtos\" & dttProduto.Rows(i)("codigo") & dttProduto.Rows(i)("idloja") & ".jpg"
                    End If
                    If temImagem Then
                        ' An earlier temporary copy is deleted first, because File.Copy without
                        ' overwrite throws when the target already exists.
                        If System.IO.File.Exists(System.Windows.Forms.Application.StartupPath & "\TempImg\" & dttProduto.Rows(i)("codigo") & dttProduto.Rows(i)("idloja") & ".jpg") Then System.IO.File.Delete(System.Windows.Forms.Application.StartupPath & "\TempImg\" & dttProduto.Rows(i)("codigo") & dttProduto.Rows(i)("idloja") & ".jpg")
                        System.IO.File.Copy(caminhoFoto, System.Windows.Forms.Application.StartupPath & "\TempImg\" & dttProduto.Rows(i)("codigo") & dttProduto.Rows(i)("idloja") & ".jpg")

                        cadastro.Produtos.IdLoja = dttProduto.Rows(i)("idloja")
                        cadastro.Produtos.DadosGerais.CodigoProduto = dttProduto.Rows(i)("codigo")
                        ' The store and product code are set just above, before GravaFotoProduto
                        ' is called.
                        cadastro.Produtos.GravaFotoProduto()
                        utilitarios.RealizaConecaoMysqlDataTable("update gw_produto set caminho_img='imagens/produtos/" & dttProduto.Rows(i)("codigo") & dttProduto.Rows(i)("idloja") & ".jpg' where id='" & dttProduto.Rows(i)("id") & "'", 0, "", "evrafen")
                    Else
                        ' Products with no image file under either name get an empty image path.
                        utilitarios.RealizaConecaoMysqlDataTable("update gw_produto set caminho_img='' where id='" & dttProduto.Rows(i)("id") & "'", 0, "", "evrafen")
                    End If
                Catch ex As Exception
                    ' A failure on one product is logged, and the loop goes on with the next one.
                    _ocorrencia &= vbCrLf & ex.Message
                End Try
            Next
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

End Class
