' Moves sales data into newer tables. The NF-e routine copies each emitted note's XML file into a
' store/year/month folder on the server, records the note as an authorised fiscal document and
' replaces its stored provider path with a download path. The deleted-products routine rebuilds
' the excluded entries in gw_vendas_acumulado from gw_produtos_excluidos. The last two routines
' write and test a 'VERSAO NOVA' marker in gw_modulacao. All of them share the _ocorrencia message
' text and the licenca company data, which is switched per store, and every SQL string is built by
' concatenation through EscapaSql.
Imports System.IO
Imports CytaRio
Imports CytaRio.Funcoes
Imports System.Math

Partial Public Class Vendas

	Public Sub ModulacaoNfeEmitidas()
		Try
			Dim caminho As String = ""
			Dim dt As DataTable
			Inicializar()
			' Problems with single rows are appended to _ocorrencia, one per line, so a bad row
			' does not stop the run.
			_ocorrencia = ""
			dt = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_nota_identificacao where excluido=0 and caminho_provedor<>'' order by id asc", TipoConexaoBancoDados.Local, "", "evrafen")

			Dim caminhoServer As String
			For i As Long = 0 To dt.Rows.Count - 1
				Try
					' Maps the web-relative provider path into the local web root; "a/b" becomes
					' "C:\EvraFen\GwServer\wamp\www\a\b".
					caminho = "C:\EvraFen\GwServer\wamp\www\" + Replace(dt.Rows(i)("caminho_provedor"), "/", "\")
					If Directory.Exists(caminho) Then
						If File.Exists(caminho + "\" & dt.Rows(i)("chNFe") & "-nfe.xml") Then
							' The month is not zero-padded, so month 3 gives the folder "3" rather
							' than "03".
							caminhoServer = "GwFiscal\Emissao\" & dt.Rows(i)("idloja") & "\" & CDate(dt.Rows(i)("dhRecbto")).Year & "\" & CDate(dt.Rows(i)("dhRecbto")).Month & "\"
							utilitarios.SalvaArquivoParaServidor(caminhoServer, caminho + "\" & dt.Rows(i)("chNFe") & "-nfe.xml")
							' Reuses the same folder prefix plus the XML file name, so the
							' download path points at the file just uploaded; it keeps backslashes
							' here.
							caminhoServer = "/GwApiPdv/api/util/download/?arquivo=" + caminhoServer & dt.Rows(i)("chNFe") & "-nfe.xml"
							' Loads the row's store so that the Fantasia and RazaoSocial passed
							' below belong to that store.
							licenca.AlteraDadosEmpresa(dt.Rows(i)("idloja"))
							utilitarios.FiscalGravaDadosFiscal(dt.Rows(i)("idloja"), licenca.Cliente(0).DadosFiscais.Fantasia, licenca.Cliente(0).DadosFiscais.RazaoSocial, dt.Rows(i)("numero_caixa"),
																dt.Rows(i)("numero_orcamento"), dt.Rows(i)("numero_orcamento"), dt.Rows(i)("codigo_operador"), dt.Rows(i)("nome_operador"), dt.Rows(i)("dhRecbto"), dt.Rows(i)("dhRecbto"),
																EmissorFiscalEnum.GWWEB, dt.Rows(i)("numero_serie"), dt.Rows(i)("numero_nota"), "", dt.Rows(i)("total"), StatusOperacaoEnum.Autorizado, dt.Rows(i)("chNFe"), caminhoServer, dt.Rows(i)("nProt"), dt.Rows(i)("digVal"),
																HambienteTrabalhoEnum.Producao, "", ModuloVendaEnum.Resturante, 0, 0, "", "")
							' Overwrites caminho_provedor with the download path in forward
							' slashes, while the fiscal record above received the backslash form.
							utilitarios.RealizaConecaoMysqlDataTable("update gw_nota_identificacao set caminho_provedor='" + EscapaSql(Replace(caminhoServer, "\", "/")) + "' where id='" & EscapaSql(dt.Rows(i)("id")) & "'", TipoConexaoBancoDados.Local, "", "evrafen")
						Else
							_ocorrencia += vbCrLf + "Arquivo não encontrado: " + caminho + "\" & dt.Rows(i)("chNFe") & "-nfe.xml"
						End If
					Else
						_ocorrencia += vbCrLf + "Diretório não encontrado: " + caminho
					End If
				Catch ex As Exception
					' This inner catch records the failure of one row and moves on to the next
					' row.
					_ocorrencia += vbCrLf + ex.Message
				End Try
			Next

		Catch ex As Exception
			Throw ex
		End Try
	End Sub

	''' <summary>
	''' Filters by store and cash opening only when both arguments are above zero; otherwise every
	''' deleted product is processed.
	''' </summary>
	Public Sub ProdutoExcluidosModulacao(Optional ByVal idlojaModulacao As Long = 0, Optional ByVal numeroFechamentoModulacao As Long = 0)
		Try
			' licenca is created only when absent, but its data is reloaded on every call.
			If IsNothing(licenca) Then licenca = New GwLicenca.Gw.Licenca
			licenca.ObterDadosLicenca()

			Dim dtExcluidos, dtVenda, dtCorrigido As DataTable
			If idlojaModulacao > 0 And numeroFechamentoModulacao > 0 Then
				' The GROUP BY yields one row per store, order and opening key, and each key
				' drives one delete-and-rebuild pass below.
				dtExcluidos = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_produtos_excluidos where idloja='" & idlojaModulacao & "' and numero_abertura='" & numeroFechamentoModulacao & "' group by idloja,numero_pedido,numero_abertura", TipoConexaoBancoDados.Local, "", "evrafen")
			Else
				dtExcluidos = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_produtos_excluidos group by idloja,numero_pedido,numero_abertura", TipoConexaoBancoDados.Local, "", "evrafen")
			End If

			For i As Long = 0 To dtExcluidos.Rows.Count - 1
				' Overwrites _ocorrencia with progress text, for example "Modulando produtos
				' excluídos 2 de 10".
				_ocorrencia = "Modulando produtos excluídos " & (i + 1) & " de " & dtExcluidos.Rows.Count
				' Clears earlier rebuilt excluded entries for this key first, so running the
				' routine again does not duplicate them.
				utilitarios.RealizaConecaoMysqlDataTable("delete from gw_vendas_acumulado where excluido=1 And idloja='" & EscapaSql(dtExcluidos.Rows(i)("idloja")) & "' and numero_pedido='" & EscapaSql(dtExcluidos.Rows(i)("numero_pedido")) & "' and numero_abertura_caixa='" & EscapaSql(dtExcluidos.Rows(i)("numero_abertura")) & "'", TipoConexaoBancoDados.Local, "", "evrafen")
				dtVenda = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_produtos_excluidos where idloja='" & EscapaSql(dtExcluidos.Rows(i)("idloja")) & "' and numero_pedido='" & EscapaSql(dtExcluidos.Rows(i)("numero_pedido")) & "' and numero_abertura='" & EscapaSql(dtExcluidos.Rows(i)("numero_abertura")) & "'", TipoConexaoBancoDados.Local, "", "evrafen")
				For j As Long = 0 To dtVenda.Rows.Count - 1
					' Switches company data only when the store changes, so the fantasia and razao
					' written below match the row's store.
					If licenca.Cliente(0).DadosFiscais.IdLoja <> dtVenda.Rows(j)("idloja") Then
						licenca.AlteraDadosEmpresa(dtVenda.Rows(j)("idloja"))
					End If
					utilitarios.RealizaConecaoMysqlDataTable("insert into gw_vendas_acumulado (excluido,idloja,codigo_produto,numero_pedido,numero_abertura_caixa) values ('1','" & EscapaSql(dtVenda.Rows(j)("idloja")) & "','" & EscapaSql(dtVenda.Rows(j)("codigo_produto")) & "','" & EscapaSql(dtVenda.Rows(j)("numero_pedido")) & "','" & EscapaSql(dtVenda.Rows(j)("numero_abertura")) & "')", TipoConexaoBancoDados.Local, "", "evrafen")
					' The newest matching id is the row inserted just above, because each insert
					' is followed at once by its own update, even when the same product appears
					' twice in an order.
					dtCorrigido = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_vendas_acumulado where excluido=1 and idloja='" & EscapaSql(dtVenda.Rows(j)("idloja")) & "' and numero_pedido='" & EscapaSql(dtVenda.Rows(j)("numero_pedido")) & "' and codigo_produto='" & EscapaSql(dtVenda.Rows(j)("codigo_produto")) & "' and numero_abertura_caixa='" & EscapaSql(dtVenda.Rows(j)("numero_abertura")) & "' order by id desc limit 1", TipoConexaoBancoDados.Local, "", "evrafen")
					If dtCorrigido.Rows.Count > 0 Then
						' Several columns come from one source: numero_caixa also fills
						' setor_lancamento and both terminal columns, and total fills subtotal,
						' total and total_com_servico. qtd is written with 4 decimals and also as
						' raw text.
						utilitarios.RealizaConecaoMysqlDataTable("update gw_vendas_acumulado set numero_caixa='" & EscapaSql(dtVenda.Rows(j)("numero_caixa")) & "',fantasia='" _
																 & EscapaSql(licenca.Cliente(0).DadosFiscais.Fantasia) & "',razao='" & EscapaSql(licenca.Cliente(0).DadosFiscais.RazaoSocial) & "',codigo_operador='" & EscapaSql(dtVenda.Rows(j)("codigo_operador")) &
																 "',nome_operador='" & EscapaSql(dtVenda.Rows(j)("nome_operador")) & "',codigo_atendente='" & EscapaSql(dtVenda.Rows(j)("cod_gerente")) & "',nome_gerente='" & EscapaSql(dtVenda.Rows(j)("nome_gerente")) &
																 "',setor_lancamento='" & EscapaSql(dtVenda.Rows(j)("numero_caixa")) & "',modulo='" & EscapaSql(dtVenda.Rows(j)("modulo")) & "',periodo='" & EscapaSql(dtVenda.Rows(j)("periodo")) &
																 "',numero_terminal_lancamento='" & EscapaSql(dtVenda.Rows(j)("numero_caixa")) & "',datahora_pedido='" & utilitarios.FormataDataHoraMysql(CDate(dtVenda.Rows(j)("datahora"))) &
																 "',datahora_base_abertura='" & utilitarios.FormataDataHoraMysql(CDate(dtVenda.Rows(j)("data_base"))) &
																 "',data_base_abertura='" & utilitarios.FormataDataMysql(CDate(dtVenda.Rows(j)("data_base"))) & "',datahora_exclusao='" & utilitarios.FormataDataHoraMysql(CDate(dtVenda.Rows(j)("dataexcluido"))) &
																 "',motivo_exclusao='" & EscapaSql(dtVenda.Rows(j)("motivo")) & "',descricao_produto='" & EscapaSql(dtVenda.Rows(j)("descricao_produto")) & "',valor_unitario='" & utilitarios.FormataMoedaMysql(dtVenda.Rows(j)("unitario"), 2, True) &
																 "',quantidade='" & utilitarios.FormataMoedaMysql(dtVenda.Rows(j)("qtd"), 4, True) & "',subtotal='" & utilitarios.FormataMoedaMysql(dtVenda.Rows(j)("total"), 2, True) & "',total='" & utilitarios.FormataMoedaMysql(dtVenda.Rows(j)("total"), 2, True) & "',total_com_servico='" & utilitarios.FormataMoedaMysql(dtVenda.Rows(j)("total"), 2, True) &
																 "',quantidade_texto='" & EscapaSql(dtVenda.Rows(j)("qtd")) & "',codigo_operador_exclusao='" & EscapaSql(dtVenda.Rows(j)("codigo_operador")) & "',nome_operador_exclusao='" & EscapaSql(dtVenda.Rows(j)("nome_operador")) &
																 "',codigo_gerente_exclusao='" & EscapaSql(dtVenda.Rows(j)("cod_gerente")) & "',nome_gerente_exclusao='" & EscapaSql(dtVenda.Rows(j)("nome_gerente")) & "',numero_terminal_exclusao='" & EscapaSql(dtVenda.Rows(j)("numero_caixa")) & "',mesa='" & EscapaSql(dtVenda.Rows(j)("mesa")) & "',pedido_finalizado=1 where id='" & EscapaSql(dtCorrigido.Rows(0)("id")) & "'", TipoConexaoBancoDados.Local, "", "evrafen")
					End If
				Next
			Next
		Catch ex As Exception
			Throw ex
		End Try
	End Sub

	''' <summary>
	''' Nothing and DBNull become an empty string; otherwise backslashes and quotes are doubled, so
	''' O'Neil\x becomes O''Neil\\x.
	''' </summary>
	Private Function EscapaSql(ByVal valor As Object) As String
		If valor Is Nothing OrElse IsDBNull(valor) Then Return ""
		Return CStr(valor).Replace("\", "\\").Replace("'", "''")
	End Function

	''' <summary>
	''' True if any marker row exists; the pendente column is not checked.
	''' </summary>
	Public Function VerificaModulacaoRealizada() As Boolean
		Try
			Dim dtModulacao As DataTable
			dtModulacao = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_modulacao where setor='VERSAO NOVA'", TipoConexaoBancoDados.Local, "", "evrafen")
			If dtModulacao.Rows.Count > 0 Then
				Return True
			Else
				Return False
			End If
		Catch ex As Exception
			Throw ex
		End Try
	End Function

	Public Sub GravaModulacao()
		Try
			Inicializar()
			' Inserts without checking for an existing marker, so repeated calls add more rows,
			' which does not change VerificaModulacaoRealizada's count test.
			utilitarios.RealizaConecaoMysqlDataTable("insert into gw_modulacao (setor,pendente) values ('VERSAO NOVA','" & 1 & "')", TipoConexaoBancoDados.Local, "", "evrafen")
		Catch ex As Exception
			Throw ex
		End Try
	End Sub

End Class
