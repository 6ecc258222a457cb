' Lists, cancels and manifests fiscal documents for a store, mostly by building MySQL statements
' over gw_fiscal, gw_caixa_detalha_acumulado, gw_nfe_emitidas_contra and gw_nota_referenciado and
' running them through utilitarios.RealizaConecaoMysqlDataTable on the LOCAL connection. Free-text
' values go through EscapaSql before they are concatenated, while numeric ids and formatted dates
' are concatenated directly. Several methods replace the shared DFe field with a new cls_dfe_acbr
' for one store, so DFe refers to whichever store was used last. The batch routines loop over
' stores or notes and handle each failure inside the loop, so one bad row does not stop the rest.
' Dialogs are shown modally, and values are read from the form after ShowDialog returns.
Imports System.Text.RegularExpressions
Imports Newtonsoft.Json
Imports ACBrLib.Core.DFe
Imports ACBrLib.NFe
Imports GwEnum
Imports NFe.Classes.Informacoes.Identificacao.Tipos
Imports GwFiscal.Extenssoes
Imports System.Linq
Imports NFe.Utils
Imports NFe.Classes.Informacoes.Identificacao
Imports ACBrLib.Core
Imports GwFiscal.DFe.Tipos

Namespace Emissor
    Partial Public Class Funcoes

        ''' <summary>
        ''' Doubles backslashes first, then single quotes, so the quotes added in the second step
        ''' are not escaped again; for example a'b\c becomes a''b\\c. Nothing becomes an empty
        ''' string, so callers can concatenate the result without checking.
        ''' </summary>
        Private Shared Function EscapaSql(valor As String) As String
            If valor Is Nothing Then Return ""
            Return valor.Replace("\", "\\").Replace("'", "''")
        End Function

        ''' <summary>
        ''' Marks one gw_fiscal row as cancelled by id. It sets excluido=1 and status='CANCELADO' in
        ''' the same statement, and it stores the moment of cancellation twice: once as date-time
        ''' and once as date only.
        ''' </summary>
        Private Sub SetCupomFiscalCancelado(idRegstro As Long, codigoOperador As Long, nomeOperador As String, dataHoraCancelamento As Date, motivo As String, numeroCancelamento As String, chaveDfe As String, caminhoServidor As String)
            Try

                utilitarios.RealizaConecaoMysqlDataTable("update gw_fiscal set cancelamento_codigo_operador='" & codigoOperador & "',cancelamento_nome_operador='" & EscapaSql(nomeOperador) & "',cancelamento_datahora='" & utilitarios.FormataDataHoraMysql(dataHoraCancelamento) & "',cancelamento_data='" & utilitarios.FormataDataMysql(dataHoraCancelamento) & "',cancelamento_motivo='" & EscapaSql(motivo) & "',excluido=1,cancelamento_nCFe='" & EscapaSql(numeroCancelamento) & "',cancelamento_chCanc='" & EscapaSql(chaveDfe) & "',cancelamento_caminho_servidor='" & EscapaSql(caminhoServidor) & "',status='CANCELADO' where id='" & idRegstro & "'", CytaRio.TipoConexaoBancoDados.LOCAL, "", "evrafen")

            Catch ex As Exception
                Throw ex
            End Try
        End Sub


        ''' <summary>
        ''' Replaces the shared DFe with a new instance for idloja before reading the certificate
        ''' data, so after this call DFe belongs to that store.
        ''' </summary>
        Public Function GetInfoCertificado(idloja As Long) As InfoCertificado
            Try
                Inicializar()
                DFe = New cls_dfe_acbr(idloja)
                Return DFe.GetInfoCertificado
            Catch ex As Exception
                Throw ex
            End Try
        End Function


        ''' <summary>
        ''' Prepares Sat with the parsed XML of the fiscal document for a store and order number. It
        ''' does not return a value; callers read Sat afterwards.
        ''' </summary>
        Public Sub CarregaClasseCupom(idloja As Long, numeroPedido As Long, Optional classePadrao As Boolean = False)
            Try

                Inicializar()
                utilitarios.ObterConfigServidor()
                If idloja <= 0 Then Throw New Exception("Id da loja inválido!")
                If numeroPedido <= 0 Then Throw New Exception("Numero do pedido inválido!")
                ' Makes sure the temp folder exists before the cached XML file for the key is
                ' probed and deleted below.
                If Not System.IO.Directory.Exists("C:\EvraFen\Temp") Then System.IO.Directory.CreateDirectory("C:\EvraFen\Temp")

                Dim resultado As DataTable
                resultado = utilitarios.RealizaConecaoMysqlDataTable("select emissor,chave_nfe_nfce,caminho_servidor from gw_fiscal where idloja='" & idloja & "' and numero_pedido='" & numeroPedido & "'", CytaRio.TipoConexaoBancoDados.LOCAL, "", "evrafen")
                ' Only the first matching row is used if several rows share the store and order
                ' number.
                If resultado.Rows.Count = 0 Then Throw New Exception("Documento fiscal não encontrado!")

                ' Removes any XML already cached in the temp folder under this document key, so
                ' stale content for that key is not left behind.
                If System.IO.File.Exists("C:\EvraFen\Temp\" & resultado.Rows(0).Item("chave_nfe_nfce") & ".xml") Then System.IO.File.Delete("C:\EvraFen\Temp\" & resultado.Rows(0).Item("chave_nfe_nfce") & ".xml")

                ' SAT and NFCE documents are deserialized from the server path stored in
                ' caminho_servidor. NFE and NFS rows match a case but do nothing, so Sat keeps
                ' whatever it held before.
                Select Case resultado.Rows(0).Item("emissor")
                    Case "SAT"
                        Sat.DeserializaXml(utilitarios.CaminhoCompletoServidorWamp & resultado.Rows(0).Item("caminho_servidor"), TipoEmissorSistema.SAT, StatusOperacao.EMITIDO, TipoArquivoCupomFiscalEnum.ARQUIVO, False)
                        ' Only SAT checks the item count after parsing; an NFCE with no items
                        ' passes through.
                        If Sat.XmlSat.informacao.detalhes.Count <= 0 Then Throw New Exception("Nenhum item no cupom fiscal")
                    Case "NFE"
                    Case "NFS"
                    Case "NFCE"
                        ' classePadrao is forwarded only for NFCE; the SAT branch always passes
                        ' False.
                        Sat.DeserializaXml(utilitarios.CaminhoCompletoServidorWamp & resultado.Rows(0).Item("caminho_servidor"), TipoEmissorSistema.NFCE, StatusOperacao.EMITIDO, TipoArquivoCupomFiscalEnum.ARQUIVO, classePadrao)
                End Select

            Catch ex As Exception
                Throw ex
            End Try
        End Sub

        ''' <summary>
        ''' Abre Form Pesquisa Fiscal
        ''' </summary>
        ''' <param name="idLoja"></param>
        ''' <param name="codigoOperador"></param>
        ''' <param name="nomeOperador"></param>
        ''' <returns></returns>
        Public Function AbrePesquisaFiscal(idLoja As Long,
                                           codigoOperador As Long,
                                           nomeOperador As String) As List(Of GwOffice.Models.gw_caixa_detalha_acumulado)
            Try
                ' The form is created only once and then reused, so idLoja, codigoOperador and
                ' nomeOperador take effect only on the first call. Later calls show the same
                ' instance with its first arguments.
                If IsNothing(formPesquisaFiscal) Then
                    formPesquisaFiscal = New frm_pequisa_fiscal(idLoja, codigoOperador, nomeOperador)
                End If

                formPesquisaFiscal.ShowDialog()
                ' resultadoCaixa is read after the modal dialog closes, so it holds whatever the
                ' form left there when the user closed it.
                Return formPesquisaFiscal.resultadoCaixa

            Catch ex As Exception
                Throw
            End Try
        End Function

        ''' <summary>
        ''' Retono listagem fiscal
        ''' </summary>
        ''' <param name="emissor"></param>
        ''' <param name="filtro"></param>
        ''' <param name="idLoja"></param>
        ''' <param name="dataInicial"></param>
        ''' <param name="dataFinal"></param>
        ''' <returns></returns>
        Public Function GetListagemFiscal(emissor As Enuns.DFeModeloDocumento,
                                           filtro As Enuns.OpcaoFiltroFiscal,
                                           idLoja As Long,
                                           dataInicial As Date,
                                           dataFinal As Date,
                                           Optional nomeOperador As String = "") As List(Of GwOffice.Models.gw_fiscal)
            Try

                Dim sql As String = ""
                Dim resultado As DataTable
                Dim listaFiscal As New List(Of GwOffice.Models.gw_fiscal)

                Inicializar()
                If idLoja <= 0 Then Throw New Exception("Id da loja inválida!")

                Select Case filtro
                    ' PERIODO is an inclusive range on data_emissor, from dataInicial to
                    ' dataFinal, in ascending order.
                    Case Enuns.OpcaoFiltroFiscal.PERIODO
                        sql = "select * from gw_fiscal where idloja='" & idLoja & "'" &
                                               IIf(emissor.ToString <> "TODOS", " and emissor='" & emissor.ToString & "'", "") &
                                               " and data_emissor>='" & utilitarios.FormataDataMysql(dataInicial) & "' and data_emissor<='" & utilitarios.FormataDataMysql(dataFinal) & "' order by data_emissor asc"


                    ' RESUMO returns one row per operator and data_base, with valor summed. The
                    ' remaining gw_fiscal properties come back empty after deserialization.
                    Case Enuns.OpcaoFiltroFiscal.RESUMO
                        sql = "select nome_operador, data_base, sum(valor) as valor from gw_fiscal where idloja='" & idLoja & "'" &
                                               IIf(emissor.ToString <> "TODOS", " and emissor='" & emissor.ToString & "'", "") &
                                               " and data_emissor>='" & utilitarios.FormataDataMysql(dataInicial) & "' and data_emissor<='" & utilitarios.FormataDataMysql(dataFinal) & "' group by nome_operador, data_base order by data_emissor asc"

                    ' DIARIO uses only dataInicial, as an exact match on data_emissor, and also
                    ' filters on the escaped operator name; dataFinal is ignored here.
                    Case Enuns.OpcaoFiltroFiscal.DIARIO
                        sql = "select * from gw_fiscal where idloja='" & idLoja & "'" &
                                               IIf(emissor.ToString <> "TODOS", " and emissor='" & emissor.ToString & "'", "") &
                                               " and data_emissor='" & utilitarios.FormataDataMysql(dataInicial) & "' and nome_operador='" & EscapaSql(nomeOperador) & "' order by data_emissor asc"

                    ' DETALHA_CAIXA reads gw_caixa_detalha_acumulado by data_base. Its columns
                    ' still land in gw_fiscal objects, and only columns whose names match a
                    ' property survive the JSON mapping below.
                    Case Enuns.OpcaoFiltroFiscal.DETALHA_CAIXA

                        sql = "select * from gw_caixa_detalha_acumulado where idloja='" & idLoja & "'" &
                                              IIf(emissor.ToString <> "TODOS", " and emissor='" & emissor.ToString & "'", "") &
                                              " and data_base>='" & utilitarios.FormataDataMysql(dataInicial) & "' and data_base<='" & utilitarios.FormataDataMysql(dataFinal) & "' order by data_base asc"
                    ' Keeps gw_fiscal rows whose numero_pedido does not appear anywhere in
                    ' gw_vendas_acumulado, within the data_base range, newest id first.
                    Case Enuns.OpcaoFiltroFiscal.NAO_EXISTE_VENDAS
                        sql = "Select * From gw_fiscal Where idloja='" & idLoja & "' AND numero_pedido Not In (Select numero_pedido FROM gw_vendas_acumulado ) And data_base >='" & utilitarios.FormataDataMysql(dataInicial) & "' AND data_base <='" & utilitarios.FormataDataMysql(dataFinal) & "'" &
                       IIf(emissor.ToString <> "TODOS", " AND emissor='" & emissor.ToString & "'", "") & " ORDER BY id DESC "

                End Select

                resultado = utilitarios.RealizaConecaoMysqlDataTable(sql, CytaRio.TipoConexaoBancoDados.LOCAL, "", "evrafen")

                ' Serializes the DataTable into a JSON array of row objects and then deserializes
                ' it, which maps columns onto properties by name. Json.NET ignores columns with no
                ' matching property under its default settings.
                Dim strJson As String = JsonConvert.SerializeObject(resultado, Formatting.Indented)

                listaFiscal = JsonConvert.DeserializeObject(Of List(Of GwOffice.Models.gw_fiscal))(strJson)

                Return listaFiscal

            Catch ex As Exception
                Throw
            End Try
        End Function

        ''' <summary>
        ''' Retono DataTable listagem fiscal
        ''' </summary>
        ''' <param name="emissor"></param>
        ''' <param name="filtro"></param>
        ''' <param name="idLoja"></param>
        ''' <param name="dataInicial"></param>
        ''' <param name="dataFinal"></param>
        ''' <returns></returns>
        Public Function GetListagemFiscal(emissor As Enuns.DFeModeloDocumento,
                                           filtro As Enuns.OpcaoFiltroFiscal,
                                           idLoja As Long,
                                           dataInicial As Date,
                                           dataFinal As Date,
                                           Optional nomeOperador As String = "",
                                           Optional dt As DataTable = Nothing) As DataTable

            Dim sql As String = ""

            If idLoja <= 0 Then Throw New Exception("Id da loja inválida!")

            Inicializar()

            Select Case filtro
                Case Enuns.OpcaoFiltroFiscal.DETALHA_CAIXA

                    sql = "select * from gw_caixa_detalha_acumulado where idloja='" & idLoja & "'" &
                                          IIf(emissor.ToString <> "TODOS", " and emissor='" & emissor.ToString & "'", "") &
                                          " and data_base>='" & utilitarios.FormataDataMysql(dataInicial) & "' and data_base<='" & utilitarios.FormataDataMysql(dataFinal) & "' order by data_base asc"
            End Select

            Return utilitarios.RealizaConecaoMysqlDataTable(sql, CytaRio.TipoConexaoBancoDados.LOCAL, "", "evrafen")

        End Function

        ''' <summary>
        ''' Retono DataTable listagem fiscal
        ''' </summary>
        ''' <param name="chave"></param>
        ''' <param name="idloja"></param>
        ''' <param name="numeroControle"></param>
        ''' <returns></returns>
        Public Function ConsultaEmissorChave(chave As String,
                                           idloja As Long,
                                           numeroControle As Long) As DataTable
            Dim sql As String = ""

            sql = "select chave_nfe from gw_nota_referenciado where excluido=0 and idloja='" & idloja & "' and chave_nfe='" & EscapaSql(chave) & "' and numero_controle='" & numeroControle & "'"

            Return utilitarios.RealizaConecaoMysqlDataTable(sql, CytaRio.TipoConexaoBancoDados.LOCAL, "", "evrafen")

        End Function

        ''' <summary>
        ''' Retorna datable de notas emitidas fornecedor
        ''' </summary>
        ''' <param name="idloja"></param>
        ''' <param name="status"></param>
        ''' <param name="dataInicial"></param>
        ''' <param name="dataFinal"></param>
        ''' <returns></returns>
        Public Function GetListagemNotasEmitidas(idloja As Long, status As Enuns.NfeStatusOperacao, dataInicial As Date, dataFinal As Date) As DataTable
            Try
                Dim msg As String = ""
                Dim sql As String = ""

                Inicializar()

                ' Widens the range to whole days: whatever time dataInicial carries becomes
                ' 00:00:00, and dataFinal becomes 23:59:59. A range starting at 14:30 and ending
                ' at 09:00 therefore covers both full days.
                dataInicial = Convert.ToDateTime(dataInicial.Date.Day & "/" & dataInicial.Month & "/" & dataInicial.Year & " 00:00:00")

                dataFinal = Convert.ToDateTime(dataFinal.Date.Day & "/" & dataFinal.Date.Month & "/" & dataFinal.Date.Year & " 23:59:59")

                Select Case status
                    ' BAIXADA maps to the stored status 'NAO REALIZADA', not to the baixa column.
                    Case Enuns.NfeStatusOperacao.BAIXADA
                        sql = "select * from gw_nfe_emitidas_contra where idloja='" & idloja & "' and status='NAO REALIZADA' and data_emissao>='" & utilitarios.FormataDataHoraMysql(dataInicial) & "' and data_emissao<='" & utilitarios.FormataDataHoraMysql(dataFinal) & "' and situacao='AUTORIZADA' order by data_emissao desc"
                    Case Enuns.NfeStatusOperacao.DESCONHECIMENTO
                        sql = "select * from gw_nfe_emitidas_contra where idloja='" & idloja & "' and status='DESCONHECIMENTO' and data_emissao>='" & utilitarios.FormataDataHoraMysql(dataInicial) & "' and data_emissao<='" & utilitarios.FormataDataHoraMysql(dataFinal) & "' and situacao='AUTORIZADA' order by data_emissao desc"
                    Case Enuns.NfeStatusOperacao.CONFIRMADA
                        sql = "select * from gw_nfe_emitidas_contra where idloja='" & idloja & "' and status='CONFIRMADO' and data_emissao>='" & utilitarios.FormataDataHoraMysql(dataInicial) & "' and data_emissao<='" & utilitarios.FormataDataHoraMysql(dataFinal) & "' and situacao='AUTORIZADA' order by data_emissao desc"
                    ' CANCELADO filters on situacao='CANCELADA' with any status. TODAS applies no
                    ' situacao filter, and every other case requires situacao='AUTORIZADA'.
                    Case Enuns.NfeStatusOperacao.CANCELADO
                        sql = "select * from gw_nfe_emitidas_contra where idloja='" & idloja & "' and data_emissao>='" & utilitarios.FormataDataHoraMysql(dataInicial) & "' and data_emissao<='" & utilitarios.FormataDataHoraMysql(dataFinal) & "' and situacao='CANCELADA' order by data_emissao desc"
                    Case Enuns.NfeStatusOperacao.CIENCIA
                        sql = "select * from gw_nfe_emitidas_contra where idloja='" & idloja & "' and status='CIENCIA' and data_emissao>='" & utilitarios.FormataDataHoraMysql(dataInicial) & "' and data_emissao<='" & utilitarios.FormataDataHoraMysql(dataFinal) & "' and situacao='AUTORIZADA' order by data_emissao desc"
                    ' AFATURAR and FATURADO both take CIENCIA notes and differ only by baixa, 0 or
                    ' 1. BaixaNotaFiscal sets baixa=1, which moves a note from the first list to
                    ' the second.
                    Case Enuns.NfeStatusOperacao.AFATURAR
                        sql = "select * from gw_nfe_emitidas_contra where idloja='" & idloja & "' and status='CIENCIA' and baixa=0 and data_emissao>='" & utilitarios.FormataDataHoraMysql(dataInicial) & "' and data_emissao<='" & utilitarios.FormataDataHoraMysql(dataFinal) & "' and situacao='AUTORIZADA' order by data_emissao desc"
                    Case Enuns.NfeStatusOperacao.FATURADO
                        sql = "select * from gw_nfe_emitidas_contra where idloja='" & idloja & "' and status='CIENCIA' and baixa=1 and data_emissao>='" & utilitarios.FormataDataHoraMysql(dataInicial) & "' and data_emissao<='" & utilitarios.FormataDataHoraMysql(dataFinal) & "' and situacao='AUTORIZADA' order by data_emissao desc"
                    Case Enuns.NfeStatusOperacao.DISPONIVEIS
                        sql = "select * from gw_nfe_emitidas_contra where idloja='" & idloja & "' and status='DISPONIVEL' and data_emissao>='" & utilitarios.FormataDataHoraMysql(dataInicial) & "' and data_emissao<='" & utilitarios.FormataDataHoraMysql(dataFinal) & "' and situacao='AUTORIZADA' order by data_emissao desc"
                    Case Enuns.NfeStatusOperacao.PENDENTES
                        sql = "select * from gw_nfe_emitidas_contra where idloja='" & idloja & "' and status='PENDENTE' and data_emissao>='" & utilitarios.FormataDataHoraMysql(dataInicial) & "' and data_emissao<='" & utilitarios.FormataDataHoraMysql(dataFinal) & "' and situacao='AUTORIZADA' order by data_emissao desc"
                    Case Enuns.NfeStatusOperacao.TODAS
                        sql = "select * from gw_nfe_emitidas_contra where idloja='" & idloja & "' and data_emissao>='" & utilitarios.FormataDataHoraMysql(dataInicial) & "' and data_emissao<='" & utilitarios.FormataDataHoraMysql(dataFinal) & "' order by data_emissao desc"
                    Case Enuns.NfeStatusOperacao.TODASAUTORIZADAS
                        sql = "select * from gw_nfe_emitidas_contra where idloja='" & idloja & "' and data_emissao>='" & utilitarios.FormataDataHoraMysql(dataInicial) & "' and data_emissao<='" & utilitarios.FormataDataHoraMysql(dataFinal) & "' and situacao='AUTORIZADA' order by data_emissao desc"

                End Select

                Return utilitarios.RealizaConecaoMysqlDataTable(sql, CytaRio.TipoConexaoBancoDados.LOCAL, "", "evrafen")

            Catch ex As Exception
                Throw ex
            End Try
        End Function

        ''' <summary>
        ''' A new form is built on every call, then closed and released after the dialog returns, so
        ''' no state carries over between calls, unlike AbrePesquisaFiscal.
        ''' </summary>
        Public Sub AbreFormManifestacao(idloja As Long, codigoOperador As Long, nomeOperador As String)
            Try

                formNfeManifestacao = New frm_nfe_manifestacao(codigoOperador, nomeOperador, idloja)
                formNfeManifestacao.ShowDialog()
                formNfeManifestacao.Close()
                formNfeManifestacao = Nothing

            Catch ex As Exception
                Throw ex
            End Try
        End Sub

        ''' <summary>
        ''' Runs for every store whose mirevel row has a non-empty certificate password and
        ''' certificate path.
        ''' </summary>
        Public Sub GetNotasEmitidasContraCnpj()
            Try

                Inicializar()

                Dim dt As DataTable

                dt = utilitarios.RealizaConecaoMysqlDataTable("Select idloja from mirevel where certificado_senha<>'' and caminho_certificado<>''", CytaRio.TipoConexaoBancoDados.LOCAL, "", "evrafen")

                For i As Long = 0 To dt.Rows.Count - 1
                    Try

                        ' Each store gets its own DFe. A failure is logged through GravaErroGeral
                        ' and the loop moves on to the next store.
                        DFe = New cls_dfe_acbr(CLng(dt.Rows(i).Item("idloja")))
                        DFe.GetNotasEmitidasContraCnpj()

                    Catch ex As Exception
                        utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, False)
                    Finally
                        ' Finalizar runs whether the call succeeded or failed. DFe is then
                        ' cleared, so after the loop DFe is Nothing.
                        If DFe IsNot Nothing Then DFe.Finalizar()
                        DFe = Nothing
                    End Try
                Next

            Catch ex As Exception
                Throw ex
            End Try

        End Sub

        ''' <summary>
        ''' Realiza carregamento XML para ser lançado manifesto
        ''' </summary>
        Public Function CarregaDfe(caminhoXml As String, idloja As Long) As ACBrNFe
            Try
                Dim nomeArquivo As String = ""

                If String.IsNullOrEmpty(caminhoXml) Then Throw New Exception("Caminho inválido!")

                ' An existing DFe is kept as it is, so when one is already set, idloja is ignored
                ' and the earlier store's instance loads the file.
                If IsNothing(DFe) Then
                    DFe = New cls_dfe_acbr(idloja)
                End If

                Inicializar()

                ' A GUID file name keeps concurrent or repeated downloads from overwriting each
                ' other in the Temp folder under the application startup path.
                nomeArquivo = utilitarios.GetGuid() & ".xml"

                Dim caminhoLocal As String = Application.StartupPath & "\Temp\" & nomeArquivo

                utilitarios.DownLoadArquivo(caminhoXml, caminhoLocal)

                ' The inner Finally deletes the downloaded copy both after a successful load and
                ' when CarregaClasseDfe throws.
                Try
                    Return DFe.CarregaClasseDfe(caminhoLocal)
                Finally
                    If System.IO.File.Exists(caminhoLocal) Then System.IO.File.Delete(caminhoLocal)
                End Try

            Catch ex As Exception
                Throw ex
            End Try
        End Function

        ''' <summary>
        ''' Imprime DANFE
        ''' </summary>
        ''' <param name="caminhoXml"></param>
        ''' <param name="idloja"></param>
        Public Sub ImpressaoNFe(caminhoXml As String, idloja As Long)
            Try

                ' A fresh DFe is built for the store on each print. Inicializar is not called on
                ' this path.
                DFe = New cls_dfe_acbr(idloja)
                DFe.ImpressaoNFe(caminhoXml)

            Catch ex As Exception
                Throw ex
            End Try
        End Sub

        Public Function AbreListagemNfeXmlDisponivel(codigoOperador As Long,
                                                     nomeOperador As String,
                                                     idloja As Long) As String
            Try
                Dim caminhoNota As String = ""
                formNfeManifestacaoConfirmadas = New frm_nfe_manifestacao_confirmadas(codigoOperador, nomeOperador, idloja)
                formNfeManifestacaoConfirmadas.ShowDialog()
                ' The chosen path is read before Close and before the reference is released. It
                ' stays whatever the form left there if the user closed the form without choosing.
                caminhoNota = formNfeManifestacaoConfirmadas.caminhoNota
                formNfeManifestacaoConfirmadas.Close()
                formNfeManifestacaoConfirmadas = Nothing
                Return caminhoNota

            Catch ex As Exception
                Throw ex
            End Try
        End Function

        ''' <summary>
        ''' Realiza evento de manifestação
        ''' </summary>
        ''' <param name="idLojaEvento">Loja emissora</param>
        ''' <param name="evento">Tipo de manifestação</param>
        ''' <param name="chave">Chave do XML do fornecedor</param>
        ''' <param name="codigoOperador"></param>
        ''' <param name="nomeOperador"></param>
        Public Sub SetEventoManifestacao(idLojaEvento As Long, evento As TipoEventoNFe, chave As String, codigoOperador As Long, nomeOperador As String, Optional motivo As String = "")
            Try

                ' DFe is replaced for the store before Inicializar runs. The evento, the key, the
                ' operator and the optional motivo are passed on unchanged.
                DFe = New cls_dfe_acbr(idLojaEvento)
                Inicializar()
                DFe.SetEventoManifestacao(evento, chave, codigoOperador, nomeOperador, motivo)

            Catch ex As Exception
                Throw ex
            End Try
        End Sub

        ''' <summary>
        ''' Força download XML pendente em nfe recidas
        ''' </summary>
        Public Sub XmlPendenteFornecedor()

            Try
                Inicializar()
                ' Takes every CIENCIA note whose file is still PENDENTE, with no situacao or age
                ' filter, unlike NFeDownloadNotasPendentes.
                Dim dt As DataTable = utilitarios.RealizaConecaoMysqlDataTable("select idloja,chave from gw_nfe_emitidas_contra where status='CIENCIA' and status_arquivo='PENDENTE'", CytaRio.TipoConexaoBancoDados.LOCAL, "", "evrafen")

                For i As Long = 0 To dt.Rows.Count - 1
                    Try

                        ' DFe is set to the row's store before DownloadXml runs, and it is not
                        ' finalized afterwards, so the last row's instance stays in the field.
                        DFe = New cls_dfe_acbr(CLng(dt.Rows(i).Item("idloja")))
                        DownloadXml(dt.Rows(i).Item("chave"), dt.Rows(i).Item("idloja"))

                    Catch ex As Exception
                        ' Failures are logged per row and the loop continues with the next note.
                        utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
                    End Try
                Next
            Catch ex As Exception
                Throw ex
            End Try

        End Sub

        ''' <summary>
        ''' Marks the note as invoiced by setting baixa=1, with the current MySQL date-time and the
        ''' operator. The update matches on chave alone, so every row with that key is changed,
        ''' whatever its store.
        ''' </summary>
        Public Sub BaixaNotaFiscal(chaveNfe As String, codigoOperador As Long, nomeOperador As String)
            Try
                Inicializar()
                If String.IsNullOrEmpty(chaveNfe) Then Throw New Exception("Chave informada inválida!")

                utilitarios.RealizaConecaoMysqlDataTable("update gw_nfe_emitidas_contra set baixa=1,baixa_datahora='" & utilitarios.ObterDataHoraPadraoMysql & "',baixa_codigo_operador='" & codigoOperador & "',baixa_nome_operador='" & EscapaSql(nomeOperador) & "' where chave='" & EscapaSql(chaveNfe) & "'", CytaRio.TipoConexaoBancoDados.LOCAL, "", "evrafen")

            Catch ex As Exception
                Throw ex
            End Try
        End Sub

        ''' <summary>
        ''' Realiza download de notas pendentes manifestadas como ciência
        ''' </summary>
        Public Sub NFeDownloadNotasPendentes()
            Try

                Inicializar()
                Dim resultado As DataTable
                Dim msg As String = ""

                'Busca todas as notas que estão com status 'CIENCIA' e que ainda estão pendentes de download de arquivos.
                Try

                    ' Limits the download to authorized CIENCIA notes with a pending file that
                    ' were issued more than an hour before the database server's NOW(), highest id
                    ' first.
                    resultado = utilitarios.RealizaConecaoMysqlDataTable("select chave,idloja from gw_nfe_emitidas_contra where situacao='AUTORIZADA' and status='CIENCIA' and status_arquivo='PENDENTE' AND data_emissao < DATE_SUB(NOW(), INTERVAL 1 HOUR) order by id desc", CytaRio.TipoConexaoBancoDados.LOCAL, "", "evrafen")
                    For i As Long = 0 To resultado.Rows.Count - 1
                        Try
                            ' A failure on one note is swallowed with no log entry. A failure in
                            ' the query itself is also swallowed by the surrounding Try, so this
                            ' method only throws if Inicializar throws.
                            DownloadXml(resultado.Rows(i).Item("chave"), resultado.Rows(i).Item("idloja"))
                        Catch ex2 As Exception
                        End Try
                    Next
                Catch ex As Exception

                End Try

            Catch ex As Exception
                Throw ex
            End Try
        End Sub


    End Class
End Namespace
