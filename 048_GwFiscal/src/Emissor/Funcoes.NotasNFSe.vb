' Queries and updates NFSe notes in gw_nfse_notas and gw_nfse_notas_manutencao, emails an issued
' NFSe, and cancels fiscal receipts by sending each gw_fiscal row down a path chosen by its
' emissor column. Every public method here calls Inicializar before touching the database. Queries
' are built by concatenation, with text values passed through EscapaSql. Issuing and cancelling an
' NFSe both store a fresh cls_nfse in the NFSe field, built from a cls_fiscal_parametro and a GUID
' file name. Maintenance notes keep one row per store, client and month: NFSeGravarNotaManutencao
' creates or fills an ungenerated row, and NFSeSetGeradoManutencao or NFSeSetManutencaoErro later
' marks it generated.
Imports System.Data.OleDb
Imports CytaRio
Imports ACBrLib.NFe
Imports ACBrLib.Core.DFe
Imports ACBrLib.Core
Imports ACBrLib.NFe.DAe
Imports GwEnum
Imports MireVel.Configuracao
Imports GwLicenca
Imports GwOffice.Startup
Imports GwOffice.Models
Imports ACBrLib.NFSe
Imports GwEnum.Enuns


Namespace Emissor


Partial Public Class Funcoes

#If DUPLICADO Then
    ''' <summary>
    ''' Compiled only when the DUPLICADO symbol is defined. Otherwise calls in this file reach the
    ''' shared EscapaSql in the listing part of Funcoes, which turns Nothing into "", while this
    ''' version returns Nothing and "" unchanged.
    ''' </summary>
    Private Function EscapaSql(ByVal valor As String) As String
        If String.IsNullOrEmpty(valor) Then Return valor
        Return valor.Replace("\", "\\").Replace("'", "''")
    End Function
#End If

    ''' <summary>
    ''' Fetches the note by control number and downloads its PDF to Temp. It then looks up the
    ''' client's first contact email and either sends the message straight through SMTP or opens the
    ''' email dialog with the attachment and text filled in.
    ''' </summary>
    Public Sub EnviaEmail(ByVal IdLojaSelecao As Integer, ByVal numeroCtrl As Integer, ByVal codigoOperador As Integer, ByVal nomeOperador As String, Optional ByVal enviarDireto As Boolean = False)
        Try
            Me.Inicializar()

            ' A GUID name keeps PDFs from separate sends apart in Temp.
            Dim nomeArquivo As String = utilitarios.GetGuid() + ".pdf"
            Dim listaAnexo As New List(Of GwEnum.Requisicoes.Arquivos)
            Dim msg As String = ""
            Dim email As String = ""

            ' With the "Nº CTRL" filter the two dates are ignored. notaGerada True requires
            ' gerado=1, and exibirCancelados True also returns cancelled notes. numeroCtrl becomes
            ' the text criterion, so control 42 matches numero_controle='42'.
            Dim dtNota As DataTable = GetNFSeNotas(IdLojaSelecao, numeroCtrl, Date.Now, Date.Now, "Nº CTRL", True, True)

            If dtNota.Rows.Count = 0 Then
                Throw New Exception("Não foi possível selecionar a nota fiscal!")
            End If

            ' The body uses vbNewLine breaks and includes the note's prefeitura link plus the
            ' fantasy and corporate names of the licence's first client.
            msg = "Olá" + vbNewLine + "Em anexo o arquivo <b>pdf e o link da nota fiscal emitida</b>" + vbNewLine + vbNewLine + _
                vbNewLine + "Segue abaixo link da nota fiscal junto à prefeitura." + vbNewLine + vbNewLine + _
                dtNota.Rows(0)!link_nota.ToString + vbNewLine + vbNewLine + _
                "Ficamos à disposição para sanar quaisquer duvida." + vbNewLine + vbNewLine + _
                Me.licenca.Cliente(0).DadosFiscais.Fantasia + vbNewLine + _
                Me.licenca.Cliente(0).DadosFiscais.RazaoSocial + vbNewLine


            Me.utilitarios.DownLoadArquivo(Me.utilitarios.CaminhoCompletoServidorWamp + dtNota.Rows(0)!caminho_pdf.ToString(), Application.StartupPath + "\Temp\" + nomeArquivo)

            listaAnexo.Add(New GwEnum.Requisicoes.Arquivos() With {
                .caminhoArquivo = Application.StartupPath + "\Temp\" + nomeArquivo
            })

            ' A failed contact lookup is swallowed, so email stays "". The direct send then has no
            ' recipient, and the dialog opens with an empty address.
            Try
                Me.cadastro.Cliente.IdLoja = IdLojaSelecao
                Dim lista As List(Of gw_contatos_gerais) = Me.cadastro.Cliente.CarregaContatoManutencao(dtNota.Rows(0)!tomador_codigo_cliente.ToString())
                If Not IsNothing(lista) Then
                    If lista.Count > 0 Then
                        email = lista(0).email
                    End If
                End If
            Catch ex As Exception

            End Try

            If (enviarDireto) Then
                ' Line breaks become <br> only for the direct send. The dialog path receives msg
                ' with vbNewLine breaks.
                Dim msgLoja As String = Replace(msg, vbNewLine, "<br>")

                ' The sender account is read for the store in _idLoja, which can differ from
                ' IdLojaSelecao used to find the note.
                Dim dtEmail As DataTable = Me.utilitarios.RealizaConecaoMysqlDataTable("select * from gw_email_configuracao where idloja='" + Me._idLoja.ToString() + "'", TipoConexaoBancoDados.Mysql, "", "evrafen")

                If dtEmail.Rows.Count = 0 Then
                    Throw New Exception("Email de envio não configurado!")
                End If

                ' The configured address is passed twice, in the from position and next to the
                ' password. The password is stored encrypted and is decrypted here just before the
                ' send.
                Me.utilitarios.EnviaEmail(dtEmail.Rows(0)!email.ToString(), email, "Nota Fiscal NFSe nº: " + dtNota.Rows(0)!numero_nfse.ToString(), _
                                   msgLoja, dtEmail.Rows(0)!smtp.ToString(), dtEmail.Rows(0)!porta, dtEmail.Rows(0)!email.ToString(), utilitarios.Descriptografa(dtEmail.Rows(0)!senha.ToString(), "CHAVE_DESCRIPTOGRAFIA"), listaAnexo, False, "")

            Else
                Me.utilitarios.AbreEmail(IdLojaSelecao, codigoOperador, nomeOperador, listaAnexo, GwEnum.Enuns.Email.Anexo, msg, email, "Nota Fiscal NFSe nº: " + dtNota.Rows(0)!numero_nfse.ToString())
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' opcaoFiltro picks the column and match style. The tomador names and operator use a LIKE
    ''' substring match on criterio, while CNPJ/CPF, control number and NFSe number need an exact
    ''' match. Extra columns give excluidotexto as SIM or NÃO and the cancellation time as
    ''' dd/mm/yyyy hh:mm:ss, or "" for notes that are not cancelled.
    ''' </summary>
    Public Function GetNFSeNotas(ByVal idLoja As Integer, ByVal criterio As String, ByVal dataInicial As Date, ByVal dataFinal As Date, ByVal opcaoFiltro As String, Optional ByVal notaGerada As Boolean = True, Optional exibirCancelados As Boolean = False) As DataTable
        Try

            Dim criterioSql As String = ""
            ' Leaving out the excluido=0 prefix when exibirCancelados is True returns cancelled
            ' and active notes together.
            Dim excluido As String = IIf(exibirCancelados, "", "excluido=0 and ")
            Dim camposNota As String = "*,if(excluido=1,'SIM','NÃO') as excluidotexto,convert(if(excluido=1,date_format(cancelamento_data_hora,'%d/%m/%Y %H:%i:%s'),''),char) as cancelamento_data_hora_texto"

            Me.Inicializar()

            Select Case opcaoFiltro
                Case "DATA EMISSÃO"
                    ' Both date ends are inclusive and are compared as dates formatted by
                    ' FormataDataMysql.
                    criterioSql = excluido + "idloja='" + idLoja.ToString() + "'" + IIf(notaGerada, " and gerado=1", " and gerado=0") + " and data_emissao>='" + utilitarios.FormataDataMysql(dataInicial) + "' and data_emissao<='" + utilitarios.FormataDataMysql(dataFinal) + "'"

                Case "FANTASIA TOMADOR"
                    criterioSql = excluido + "idloja='" + idLoja.ToString() + "'" + IIf(notaGerada, " and gerado=1", " and gerado=0") + " and tomador_fantasia like '%" + EscapaSql(criterio) + "%'"

                Case "RAZÃO SOCIAL TOMADOR"
                    criterioSql = excluido + "idloja='" + idLoja.ToString() + "'" + IIf(notaGerada, " and gerado=1", " and gerado=0") + " and tomador_razao_social like '%" + EscapaSql(criterio) + "%'"

                Case "CNPF/CPF TOMADOR"
                    criterioSql = excluido + "idloja='" + idLoja.ToString() + "'" + IIf(notaGerada, " and gerado=1", " and gerado=0") + " and tomador_cnpj_cpf ='" + EscapaSql(criterio) + "'"

                Case "Nº CTRL"
                    criterioSql = excluido + "idloja='" + idLoja.ToString() + "'" + IIf(notaGerada, " and gerado=1", " and gerado=0") + " and numero_controle ='" + EscapaSql(criterio) + "'"

                Case "Nº NFSe"
                    criterioSql = excluido + "idloja='" + idLoja.ToString() + "'" + IIf(notaGerada, " and gerado=1", " and gerado=0") + " and numero_nfse ='" + EscapaSql(criterio) + "'"

                Case "OPERADOR"
                    criterioSql = excluido + "idloja='" + idLoja.ToString() + "'" + IIf(notaGerada, " and gerado=1", " and gerado=0") + " and nome_operador like '%" + EscapaSql(criterio) + "%'"
            End Select

            Return utilitarios.RealizaConecaoMysqlDataTable("Select " + camposNota + " from gw_nfse_notas where " + criterioSql + " order by data_emissao desc", TipoConexaoBancoDados.Mysql, "", "evrafen")

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' numeroControle is passed as a MySQL parameter instead of being concatenated. The default
    ''' notaGerada False matches only ungenerated notes, newest id first.
    ''' </summary>
    Public Function GetNFSeNotas(ByVal idLoja As Integer, ByVal numeroControle As Integer, Optional ByVal notaGerada As Boolean = False) As DataTable
        Try
            Me.Inicializar()

            Return utilitarios.ExecutaConsulta("select * from gw_nfse_notas where excluido=0 and idloja='" + idLoja.ToString() + "'" + IIf(notaGerada, " and gerado=1", " and gerado=0") + " and numero_controle=@numero_controle order by id desc", {New MySql.Data.MySqlClient.MySqlParameter("@numero_controle", numeroControle)}, "", "evrafen")

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' mes_ano is compared as text, so mesAno must have the stored form, e.g. "03/&lt;year&gt;" as
    ''' NFSeVerificaNotaEmitida builds it.
    ''' </summary>
    Public Function GetNFSeNotasManutencao(ByVal idLoja As Integer, ByVal mesAno As String, ByVal gerado As Boolean) As DataTable
        Try
            Me.Inicializar()

            Return utilitarios.RealizaConecaoMysqlDataTable("select * from gw_nfse_notas_manutencao where idloja='" + idLoja.ToString() + "'" + IIf(gerado, " and gerado=1 ", " and gerado=0 ") + " and mes_ano='" + EscapaSql(mesAno) + "' order by id asc", TipoConexaoBancoDados.Mysql, "", "evrafen")

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Returns every non-cancelled note of the store. With the default, only ungenerated ones are
    ''' returned.
    ''' </summary>
    Public Function GetNFSeNotas(ByVal idLoja As Integer, Optional ByVal notaGerada As Boolean = False) As DataTable
        Try
            Me.Inicializar()

            Return utilitarios.RealizaConecaoMysqlDataTable("select * from gw_nfse_notas where excluido=0 and idloja='" + idLoja.ToString() + "'" + IIf(notaGerada, " and gerado=1", " and gerado=0") + " order by id desc", TipoConexaoBancoDados.Mysql, "", "evrafen")

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' gerado is set to 1 even on error, so the row leaves the ungenerated set. A later
    ''' NFSeGravarNotaManutencao for the same client and month then inserts a new row. Accents are
    ''' removed from the message before escaping.
    ''' </summary>
    Public Sub NFSeSetManutencaoErro(ByVal idLoja As Integer, ByVal codigoCliente As Long, ByVal mesAno As String, ByVal msgErro As String)
        Try
            Me.Inicializar()

            utilitarios.RealizaConecaoMysqlDataTable("update gw_nfse_notas_manutencao set gerado=1,msg_erro='" + EscapaSql(utilitarios.RemoveAcentuacao(msgErro, False, True, 99, False, True, False, False, False)) + "' where idloja='" + idLoja.ToString() + "' and codigo_cliente='" + codigoCliente.ToString() + "' and mes_ano='" + EscapaSql(mesAno) + "'", TipoConexaoBancoDados.Mysql, "", "evrafen")

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Marks every matching row of the store, client and month as generated and stamps data_geracao
    ''' with the current MySQL date and time.
    ''' </summary>
    Public Sub NFSeSetGeradoManutencao(ByVal idLoja As Integer, ByVal codigoCliente As Long, ByVal mesAno As String)
        Try
            Me.Inicializar()

            utilitarios.RealizaConecaoMysqlDataTable("update gw_nfse_notas_manutencao set gerado=1,data_geracao='" + utilitarios.ObterDataHoraPadraoMysql() + "' where idloja='" + idLoja.ToString() + "' and codigo_cliente='" + codigoCliente.ToString() + "' and mes_ano='" + EscapaSql(mesAno) + "'", TipoConexaoBancoDados.Mysql, "", "evrafen")

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Public Sub NFSeGravarNotaManutencao(ByVal idLoja As Integer, ByVal codigoCliente As Long, ByVal fantasia As String, ByVal razao As String, ByVal dataBase As Date, ByVal mesAno As String, ByVal valor As Decimal, ByVal codigoOperador As Integer, ByVal nomeOperador As String, ByVal codigoServico As String)
        Try
            Me.Inicializar()

            ' Looks for the ungenerated row of this client, month and store. Calling twice before
            ' generation updates the same row instead of adding another. If several match, the
            ' first one returned is used.
            Dim dtReg As DataTable = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_nfse_notas_manutencao where gerado=0 and codigo_cliente='" + codigoCliente.ToString() + "' and mes_ano='" + EscapaSql(mesAno) + "' and idloja='" + idLoja.ToString() + "'", TipoConexaoBancoDados.Mysql, "", "evrafen")

            If (dtReg.Rows.Count = 0) Then
                ' When none exists, a bare row is inserted and selected again to learn its id,
                ' because the insert call here gives no id back.
                Me.utilitarios.RealizaConecaoMysqlDataTable("insert into gw_nfse_notas_manutencao (codigo_cliente,mes_ano,idloja) values ('" + codigoCliente.ToString() + "','" + EscapaSql(mesAno) + "','" + idLoja.ToString() + "')", TipoConexaoBancoDados.Mysql, "", "evrafen")
                dtReg = Me.utilitarios.RealizaConecaoMysqlDataTable("select id from gw_nfse_notas_manutencao where gerado=0 and codigo_cliente='" + codigoCliente.ToString() + "' and mes_ano='" + EscapaSql(mesAno) + "' and idloja='" + idLoja.ToString() + "'", TipoConexaoBancoDados.Mysql, "", "evrafen")
            End If


            ' Stops if the row still cannot be read after the insert.
            If (dtReg.Rows.Count = 0) Then
                Throw New Exception("Erro ao gravar a nota de manutenção.")
            End If

            ' Fills every field on the chosen row by id. valor is formatted to two decimals by
            ' FormataMoedaMysql, and dataBase goes into data_emissao.
            Me.utilitarios.RealizaConecaoMysqlDataTable("update gw_nfse_notas_manutencao set fantasia='" + EscapaSql(fantasia) + "',razao='" + EscapaSql(razao) + "',data_emissao='" + utilitarios.FormataDataMysql(dataBase) + "',valor='" + utilitarios.FormataMoedaMysql(valor, 2, True) + "',data_hora='" + utilitarios.ObterDataHoraPadraoMysql() + "',codigo_operador='" + codigoOperador.ToString() + "',nome_operador='" + EscapaSql(nomeOperador) + "',codigo_servico='" + EscapaSql(codigoServico) + "' where id='" + dtReg.Rows(0)!id.ToString() + "'", TipoConexaoBancoDados.Mysql, "", "evrafen")

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Public Function NFSeVerificaNotaEmitida(ByVal idLoja As Integer, ByVal dataBase As Date, ByVal codigoCliente As Long) As Boolean
        Try
            Me.Inicializar()

            ' The month is zero-padded on the left, so month 3 gives "03/<year>". This must match
            ' mes_ano in gw_nfse_notas. Only generated, non-cancelled MANUTENCAO notes for the
            ' client count.
            Dim mesAno As String = utilitarios.PreencheValorComCaracter(dataBase.Month, "0", 2, PosicaoConteudo.Esquerda) & "/" & dataBase.Year
            Dim dt As DataTable = Me.utilitarios.RealizaConecaoMysqlDataTable("select id from gw_nfse_notas where excluido=0 And gerado=1 And idloja='" + idLoja.ToString() + "' and setor_venda='MANUTENCAO' and mes_ano='" + mesAno + "' and tomador_codigo_cliente='" + codigoCliente.ToString() + "'", TipoConexaoBancoDados.Mysql, "", "evrafen")

            'Caso nota exista retorna true
            If (dt.Rows.Count > 0) Then
                Return True
            End If

            Return False

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function NFSeGravar(ByVal idLoja As Long, ByVal codigoOperador As Integer, ByVal nomeOperador As String, ByVal numCtrl As Long, ByVal numSerieRps As Integer, ByVal numRps As Integer, ByVal dataEmissao As Date, ByVal codigoCliente As Long, ByVal codigoServico As Long, ByVal descricao As String, ByVal valorNFSe As Decimal, ByVal setorReferenciaEnum As SetorReferencia, ByVal mesAno As Date) As Long
        Try
            Me.Inicializar()

            Dim nomeArquivo As String = utilitarios.GetGuid()
            Dim parametro As New cls_fiscal_parametro()
            parametro.CodigoOperador = codigoOperador
            parametro.NomeOperador = nomeOperador
            parametro.NfeNumero = numCtrl
            ' A new cls_nfse is kept in NFSe for each call. Its parameter carries only the
            ' operator and control number, and the GUID gives its working file name.
            Me.NFSe = New cls_nfse(parametro, nomeArquivo)

            ' Gravar's result is returned unchanged as this method's Long.
            Return Me.NFSe.Gravar(idLoja, codigoOperador, nomeOperador, numCtrl, numSerieRps, numRps, dataEmissao, codigoCliente, codigoServico, descricao, 0, setorReferenciaEnum, valorNFSe, mesAno)

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function NFSeGetSerieNumero(ByVal idLoja As Long, ByVal isSerie As Boolean) As Integer
        Try
            Me.Inicializar()

            Dim dt As DataTable

            ' The numero column is aliased to serie, so both branches read the same column name
            ' below.
            If isSerie Then
                dt = utilitarios.RealizaConecaoMysqlDataTable("select id,serie from gw_nfse_serie where idloja='" + idLoja.ToString() + "'", TipoConexaoBancoDados.Mysql, "", "evrafen")
            Else
                dt = utilitarios.RealizaConecaoMysqlDataTable("select id,numero as serie from gw_nfse_numero where idloja='" + idLoja.ToString() + "'", TipoConexaoBancoDados.Mysql, "", "evrafen")
            End If

            ' Only the first row of the store is used. A store with no row yields 0.
            If dt.Rows.Count > 0 Then
                Return dt.Rows(0)!serie
            End If

            Return 0


        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Sub GravarOcorrenciaAqruivoFiscal(ByVal IdRegistro As Long, ByVal Ocorrencia As String)
        Try
            Me.Inicializar()

            ' A zero or negative id or an empty text does nothing, without error.
            If IdRegistro > 0 Then
                If Ocorrencia <> "" Then
                    utilitarios.RealizaConecaoMysqlDataTable(String.Format("UPDATE gw_fiscal SET ocorrencia='{0}' WHERE id='{1}'", EscapaSql(utilitarios.RemoveAcentuacao(Ocorrencia, False, True, 0, False, False, False, False, False)), IdRegistro), TipoConexaoBancoDados.Mysql, "", "evrafen")
                End If
            End If

        Catch ex As Exception
            ' Only the message is kept when rethrowing, so the original exception type and stack
            ' trace are lost to callers.
            Throw New Exception(ex.Message)
        End Try
    End Sub

    Public Sub CancelamentoCupomFiscal(ByVal idlojaCanc As Long, ByVal numeroPedido As String, ByVal motivo As String, ByVal codigoOperador As Long, ByVal nomeOperador As String, Optional ByVal paramemtroAd As String = "")
        Try
            Dim dtNota As DataTable
            Dim idlojaPedido() As String
            Dim retorno As ACBrLib.NFe.CancelamentoNFeResposta
            Dim sqls As String = ""
            If idlojaCanc <= 0 Then
                Throw New Exception("Id da loja inválida!")
            End If

            If String.IsNullOrEmpty(numeroPedido) Then
                Throw New Exception("Numero do pedido inválido!")
            End If

            Me.Inicializar()

            ' numeroPedido may list several orders separated by commas.
            idlojaPedido = Split(numeroPedido, ",")

            For i As Long = 0 To idlojaPedido.Length - 1
                ' For store 5 and "10,11" this builds idloja='5' and numero_pedido='10' or
                ' (idloja='5' and numero_pedido='11'). paramemtroAd is appended unescaped to each
                ' term. AND binds tighter than OR, so the first term without parentheses still
                ' groups as one condition.
                sqls += IIf(String.IsNullOrEmpty(sqls), "idloja='" + idlojaCanc.ToString + "' and numero_pedido='" + EscapaSql(idlojaPedido(i)) + "'" + paramemtroAd, " or (idloja='" + idlojaCanc.ToString + "' and numero_pedido='" + EscapaSql(idlojaPedido(i)) + "'" + paramemtroAd + ")")
            Next

            dtNota = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_fiscal where " + sqls,
                                                              TipoConexaoBancoDados.Mysql, "",
                                                              "evrafen")


            For i As Long = 0 To dtNota.Rows.Count - 1
                ' Lets the UI process messages between cancellations, each of which may wait on a
                ' remote service.
                Application.DoEvents()

                Select Case dtNota.Rows(i)!emissor
                    Case "NFCE", "NFE"
                        ' "CFe" is removed from the stored key before cancelling. The response's
                        ' receipt time, protocol and key are then written by
                        ' SetCupomFiscalCancelado, which sets excluido=1 and status CANCELADO.
                        retorno = Me.SetCancelamentoDFe(Replace(CStr(dtNota.Rows(i)!chave_nfe_nfce), "CFe", ""), motivo)
                        Me.SetCupomFiscalCancelado(dtNota.Rows(i)!id, codigoOperador, nomeOperador, retorno.DhRecbto, motivo, retorno.nProt, retorno.chNFe, "")
                    Case "SAT"
                        ' SAT rows are skipped and left unchanged.
                        Continue For
                    Case "NFSE"
                        ' The row's numero_pedido is used as the NFSe control number, and dig_val
                        ' as the validation code.
                        Me.NFSeCancelamentoNota(idlojaCanc, dtNota.Rows(i)!numero_pedido, dtNota.Rows(i)!dig_val.ToString(), motivo, codigoOperador, nomeOperador)
                    Case Else
                        ' Any other emissor stops the loop. Rows already cancelled in earlier
                        ' iterations stay cancelled.
                        Throw New Exception("Emissor não homologado: " & dtNota.Rows(i)!emissor)
                End Select
            Next

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub NFSeCancelamentoNota(ByVal idLojaCanc As Long, ByVal numeroControle As Integer, ByVal codigoValidacao As String, ByVal motivo As String, ByVal codigoOperador As Long, ByVal nomeOperador As String)
        Try


            ' The GUID .ini name is the working file name given to the cls_nfse built below.
            Dim nomeArquivo As String = utilitarios.GetGuid() + ".ini"

            Me.Inicializar()

            Me.NFSe = New cls_nfse(New cls_fiscal_parametro With {
                    .IdLoja = idLojaCanc,
                    .CodigoOperador = codigoOperador,
                    .NomeOperador = nomeOperador,
                    .NumeroPedido = numeroControle,
                    .CodigoValidacao = codigoValidacao
                }, nomeArquivo)

            ' A False result from cls_nfse is turned into an exception naming the control number,
            ' so callers only need to handle exceptions.
            If Not Me.NFSe.CancelamentoNota(idLojaCanc, numeroControle, motivo, codigoOperador, nomeOperador) Then
                Throw New Exception("Erro no cancelamento da nfse numero: " + numeroControle.ToString())
            End If
        Catch ex As Exception
            Throw ex
        End Try

    End Sub


End Class
End Namespace
