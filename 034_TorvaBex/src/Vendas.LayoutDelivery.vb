' Builds the plain-text delivery receipt sections and item lines for the Vendas class as strings
' with embedded tags such as <ce>, <e>, <n> and </linha_simples>, and checks the local database
' for open sales. The two header builders read only the first row of a delivery DataTable. Both
' append whatever IfoodObterNomeLoja returns for that row's order number. FormataLinhaImpressao
' turns one product into a fixed-width line chosen by a layout name. Every public method calls
' Inicializar first and rethrows any failure as a plain Exception that carries only the original
' message.
Imports GwCadastro
Imports MireVel
Imports GwEnum
Imports GwEstoque
Imports GwFiscal
Imports GwLicenca
Imports GwUtilGarConfiguracao
Imports CytaRio
Imports GwUtilNFeNFCe
Imports GwValetDLL
Imports Newtonsoft.Json
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports GwKdsDll
Imports RestSharp
Imports DevExpress.XtraCharts
Imports Ionic.Zip
Imports GwTef
Imports GwVendas

Partial Public Class Vendas

    ''' <summary>
    ''' Builds the fuller delivery header: store identity from the licence, order and customer data
    ''' from row 0, then integration identifiers. It throws if dtDados has no rows.
    ''' </summary>
    Public Function DeliveryCabecalhoLayout2(dtDados As DataTable) As String
        Try
            Inicializar()

            Dim layout As String = ""

            ' Loads the licence data only when no client is cached, so the Cliente(0) reads below
            ' have an entry.
            If licenca.Cliente.Count <= 0 Then
                licenca.ObterDadosLicenca()
            End If

            ' The store name, address, phone and admin email all come from the first licensed
            ' client, not from dtDados.
            layout = "<ce><e>" + licenca.Cliente(0).DadosFiscais.Fantasia + "</e></ce>" & vbCrLf
            layout += "<ce>" + licenca.Cliente(0).Endereco.Endereco + ", " + licenca.Cliente(0).Endereco.Numero + "-" + licenca.Cliente(0).Endereco.Bairro + "</ce>" & vbCrLf
            layout += "<ce>Tel: (" + licenca.Cliente(0).DadosFiscais.DddFixo + ") " + licenca.Cliente(0).DadosFiscais.TelefoneFixo + "</ce>" & vbCrLf
            layout += "<ce>" + licenca.Cliente(0).DadosFiscais.EmailAdm + "</ce>" & vbCrLf & vbCrLf

            ' A non-empty integracao_fantasia switches the title to the integration name. The same
            ' test at the end decides whether integration identifiers are printed.
            If dtDados.Rows(0).Item("integracao_fantasia") <> "" Then
                layout += "<ce><e>INTEGRACAO " & dtDados.Rows(0).Item("integracao_fantasia") & "</e></ce>" & vbCrLf
            Else
                layout += "===<e>Expedicao de Delivery</e>===" & vbCrLf
            End If

            ' The store-name text is appended exactly as returned, with no line break added here.
            layout += IfoodObterNomeLoja(dtDados.Rows(0).Item("numero_pedido"))

            If Not String.IsNullOrEmpty(dtDados.Rows(0).Item("delivery_zona")) Then
                layout += vbCrLf & "<e>" & dtDados.Rows(0).Item("delivery_zona") & "</e>" & vbCrLf
            End If

            ' Unlike DeliveryCabecalhoLayout1, the control number and the attendant share one line
            ' here.
            layout += "<n><a>Ctrl: " & dtDados.Rows(0).Item("numero_controle_delivery") & "</n></a>" & "  " + "Atendente: " & dtDados.Rows(0).Item("nome_atendente") & vbCrLf

            ' The pickup and scheduled banners are checked independently, so an order flagged both
            ' ways prints both three-line blocks.
            If dtDados.Rows(0).Item("retirada_balcao") = 1 Then
                layout += "<ce><e>**********</e></ce>" & vbCrLf
                layout += "<ce><e>CLIENTE RETIRA</e></ce>" & vbCrLf
                layout += "<ce><e>**********</e></ce>" & vbCrLf
            End If

            If dtDados.Rows(0).Item("agendado") = 1 Then
                layout += "<ce><e>**********</e></ce>" & vbCrLf
                layout += "<ce><e>AGENDADO</e></ce>" & vbCrLf
                layout += "<ce><e>**********</e></ce>" & vbCrLf
            End If

            ' datahora_pedido must convert with CDate. It is split here into a date part and a
            ' separate hour:minute part.
            layout += "Data: " + CDate(dtDados.Rows(0).Item("datahora_pedido")).ToString("dd/MM/yyyy") + " Hora: " + CDate(dtDados.Rows(0).Item("datahora_pedido")).ToString("HH:mm") & vbCrLf
            layout += "Previsão: <e>" + CDate(dtDados.Rows(0).Item("previsao_entrega")).ToString("dd/MM/yyyy HH:mm") + "</e>" & vbCrLf
            layout += "<e>Cliente:</e> " & dtDados.Rows(0).Item("nome_completo_cliente") & vbCrLf
            layout += "Telefone: " & dtDados.Rows(0).Item("ddd") & " " & dtDados.Rows(0).Item("telefone") & vbCrLf
            ' The whole address goes on one line, and " - complemento" is added only when
            ' complemento_endereco is non-empty. obs_endereco is not printed in this layout.
            layout += "<n>" & dtDados.Rows(0).Item("endereco") & " , " & dtDados.Rows(0).Item("endereco_numero") & IIf(String.IsNullOrEmpty(dtDados.Rows(0).Item("complemento_endereco")), "", " - " & dtDados.Rows(0).Item("complemento_endereco")) & " - " & dtDados.Rows(0).Item("bairro") & " - " & dtDados.Rows(0).Item("cidade") & "</n>" & vbCrLf
            layout += "Anotacao: <e>" & dtDados.Rows(0).Item("anotacao") & "</e>" & vbCrLf
            layout += "Cpf/Cnpj: " & dtDados.Rows(0).Item("cpf_cnpj") & vbCrLf

            If dtDados.Rows(0).Item("integracao_fantasia") <> "" Then
                layout += "Localizador: <e>" & dtDados.Rows(0).Item("integracao_localizador") & "</e>" & vbCrLf
                layout += "Nº Pedido: <e>" & dtDados.Rows(0).Item("integracao_numero_pedido") & "</e>" & vbCrLf

                ' The collection code line is optional even for integrated orders. The locator and
                ' order number lines are always written.
                If Not String.IsNullOrEmpty(dtDados.Rows(0).Item("integracao_codigo_coleta")) Then
                    layout += "Nº Coleta: <e>" & dtDados.Rows(0).Item("integracao_codigo_coleta") & "</e>" & vbCrLf
                End If
            End If

            ' This header closes with a single separator tag, while DeliveryCabecalhoLayout1
            ' closes with a double one.
            layout += "</linha_simples>" & vbCrLf

            Return layout

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Builds the compact delivery header from row 0 only. It uses no licence data, so it prints no
    ''' store block.
    ''' </summary>
    Public Function DeliveryCabecalhoLayout1(dtDados As DataTable) As String
        Try
            Inicializar()

            Dim layout As String = ""

            layout = "<e>Expedição de Delivery</e>" & vbCrLf

            layout += IfoodObterNomeLoja(dtDados.Rows(0).Item("numero_pedido"))

            If Not String.IsNullOrEmpty(dtDados.Rows(0).Item("delivery_zona")) Then
                layout += vbCrLf & "<e>" & dtDados.Rows(0).Item("delivery_zona") & "</e>" & vbCrLf
            End If

            ' Here the control number stands alone and is followed by the launch sector, which
            ' DeliveryCabecalhoLayout2 omits.
            layout += "Ctrl: <n><a>" & dtDados.Rows(0).Item("numero_controle_delivery") & "</n></a>" & vbCrLf
            layout += "Setor " & dtDados.Rows(0).Item("setor_lancamento") & vbCrLf

            ' In this layout the integration identifiers come before the pickup and scheduled
            ' banners instead of after the customer data.
            If dtDados.Rows(0).Item("integracao_fantasia") <> "" Then
                layout += "Localizador: <e>" & dtDados.Rows(0).Item("integracao_localizador") & "</e>" & vbCrLf
                layout += "Nº Pedido: <e>" & dtDados.Rows(0).Item("integracao_numero_pedido") & "</e>" & vbCrLf

                If Not String.IsNullOrEmpty(dtDados.Rows(0).Item("integracao_codigo_coleta")) Then
                    layout += "Nº Coleta: <e>" & dtDados.Rows(0).Item("integracao_codigo_coleta") & "</e>" & vbCrLf
                End If
            End If

            If dtDados.Rows(0).Item("retirada_balcao") = 1 Then
                layout += "<ce><e>**********</e></ce>" & vbCrLf
                layout += "<ce><e>CLIENTE RETIRA</e></ce>" & vbCrLf
                layout += "<ce><e>**********</e></ce>" & vbCrLf
            End If

            If dtDados.Rows(0).Item("agendado") = 1 Then
                layout += "<ce><e>**********</e></ce>" & vbCrLf
                layout += "<ce><e>AGENDADO</e></ce>" & vbCrLf
                layout += "<ce><e>**********</e></ce>" & vbCrLf
            End If

            ' The order time prints as a single date-and-time value, unlike the split fields in
            ' DeliveryCabecalhoLayout2.
            layout += "Atendente: " & dtDados.Rows(0).Item("nome_atendente") & vbCrLf
            layout += "H.Pedido: " + CDate(dtDados.Rows(0).Item("datahora_pedido")).ToString("dd/MM/yyyy HH:mm") + vbCrLf
            layout += "Previsão: <e>" + CDate(dtDados.Rows(0).Item("previsao_entrega")).ToString("dd/MM/yyyy HH:mm") + "</e>" & vbCrLf
            layout += "Cliente: " & dtDados.Rows(0).Item("nome_completo_cliente") & vbCrLf
            layout += "Telefone: " & dtDados.Rows(0).Item("ddd") & " " & dtDados.Rows(0).Item("telefone") & vbCrLf
            ' The address is broken into labelled lines, and each label is printed even when its
            ' value is empty.
            layout += "Endereco: " & dtDados.Rows(0).Item("endereco") & " " & dtDados.Rows(0).Item("endereco_numero") & vbCrLf
            layout += "Complemento: " & dtDados.Rows(0).Item("complemento_endereco") & vbCrLf
            layout += "Referencia: " & dtDados.Rows(0).Item("obs_endereco") & vbCrLf
            layout += "Bairro: " & dtDados.Rows(0).Item("bairro") & vbCrLf
            layout += "Cidade: " & dtDados.Rows(0).Item("cidade") & vbCrLf
            layout += "Anotacao: <e>" & dtDados.Rows(0).Item("anotacao") & "</e>" & vbCrLf
            layout += "Cpf/Cnpj: <e>" & dtDados.Rows(0).Item("cpf_cnpj") & "</e>" & vbCrLf
            ' A double separator tag ends this header.
            layout += "</linha_dupla>" & vbCrLf

            Return layout

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Formats one product as a receipt line. The layout name picks the column scheme, and
    ''' qtdColunasFonteAlta sizes only the default and LAYOUT1 columns.
    ''' </summary>
    Public Function FormataLinhaImpressao(descricaoProduto As String, valorUnitario As Decimal, quantidade As String, total As Decimal, Optional layoutImpressao As String = "", Optional incluirLinhaSeparadora As Boolean = True, Optional qtdColunas As Integer = 48, Optional qtdColunasFonteAlta As Integer = 24, Optional prdKilo As Boolean = False) As String
        Try
            Inicializar()

            Dim tamDesc As Integer = 0
            Dim tamValorUnitario As Integer = 0
            Dim tamQtd As Integer = 0
            Dim tamTotal As Integer = 0
            Dim linhaFinal As New String("")
            Dim restoDescricao As New String("")
            ' Assigning the division to an Integer rounds it, so the default 24 gives 8 and each
            ' numeric column is 8 wide.
            Dim tamInt As Integer = qtdColunasFonteAlta / 3

            ' Kilo products have their quantity reformatted with three decimals before any layout
            ' uses it.
            If prdKilo = True Then
                quantidade = utilitarios.FormataMoedaBrasil(quantidade, True, 3)
            End If

            If layoutImpressao = "" Then
                ' Default layout: the description is cut to 23 characters and padded to 24. Each
                ' numeric field is cut to 7 characters and right-aligned in 8. With the defaults,
                ' quantity "2" becomes seven spaces plus "2", and the line is 48 columns.
                linhaFinal = Mid(descricaoProduto, 1, qtdColunasFonteAlta - 1) &
                           Space(qtdColunasFonteAlta - Len(Mid(descricaoProduto, 1, qtdColunasFonteAlta - 1))) &
                           Space(tamInt - Len(Mid(utilitarios.FormataMoedaBrasil(valorUnitario, True, 2), 1, tamInt - 1))) & Mid(utilitarios.FormataMoedaBrasil(valorUnitario, True, 2), 1, tamInt - 1) &
                           Space(tamInt - Len(Mid(quantidade, 1, tamInt - 1))) & Mid(quantidade, 1, tamInt - 1) &
                           Space(tamInt - Len(Mid(utilitarios.FormataMoedaBrasil(total, True, 2), 1, tamInt - 1))) & Mid(utilitarios.FormataMoedaBrasil(total, True, 2), 1, tamInt - 1) & vbCrLf
            Else
                Select Case layoutImpressao
                    Case "LAYOUT1"
                        ' LAYOUT1 is identical to the default branch taken for an empty layout
                        ' name.
                        linhaFinal = Mid(descricaoProduto, 1, qtdColunasFonteAlta - 1) &
                                   Space(qtdColunasFonteAlta - Len(Mid(descricaoProduto, 1, qtdColunasFonteAlta - 1))) &
                                   Space(tamInt - Len(Mid(utilitarios.FormataMoedaBrasil(valorUnitario, True, 2), 1, tamInt - 1))) & Mid(utilitarios.FormataMoedaBrasil(valorUnitario, True, 2), 1, tamInt - 1) &
                                   Space(tamInt - Len(Mid(quantidade, 1, tamInt - 1))) & Mid(quantidade, 1, tamInt - 1) &
                                   Space(tamInt - Len(Mid(utilitarios.FormataMoedaBrasil(total, True, 2), 1, tamInt - 1))) & Mid(utilitarios.FormataMoedaBrasil(total, True, 2), 1, tamInt - 1) & vbCrLf
                    Case "LAYOUT2"
                        ' LAYOUT2 uses fixed widths whatever the column parameters: quantity is
                        ' left-aligned in 8, the description is cut to 23 and padded to 24, and
                        ' unit and total prices are right-aligned in 8 each, for 48 columns.
                        linhaFinal = Mid(quantidade, 1, 7) &
                                   Space(8 - Len(Mid(quantidade, 1, 7))) &
                                   Mid(descricaoProduto, 1, 23) &
                                   Space(24 - Len(Mid(descricaoProduto, 1, 23))) &
                                   Space(8 - Len(Mid(utilitarios.FormataMoedaBrasil(valorUnitario, True, 2), 1, 7))) & Mid(utilitarios.FormataMoedaBrasil(valorUnitario, True, 2), 1, 7) &
                                   Space(8 - Len(Mid(utilitarios.FormataMoedaBrasil(total, True, 2), 1, 7))) & Mid(utilitarios.FormataMoedaBrasil(total, True, 2), 1, 7) & vbCrLf
                    Case "LAYOUT3"
                        ' LAYOUT3 starts with the same 48-column line as LAYOUT2.
                        linhaFinal = Mid(quantidade, 1, 7) &
                                   Space(8 - Len(Mid(quantidade, 1, 7))) &
                                   Mid(descricaoProduto, 1, 23) &
                                   Space(24 - Len(Mid(descricaoProduto, 1, 23))) &
                                   Space(8 - Len(Mid(utilitarios.FormataMoedaBrasil(valorUnitario, True, 2), 1, 7))) & Mid(utilitarios.FormataMoedaBrasil(valorUnitario, True, 2), 1, 7) &
                                   Space(8 - Len(Mid(utilitarios.FormataMoedaBrasil(total, True, 2), 1, 7))) & Mid(utilitarios.FormataMoedaBrasil(total, True, 2), 1, 7) & vbCrLf

                        ' Characters 24 to 123 of the description go on an extra line. Mid returns
                        ' an empty string for shorter descriptions, so no extra line is added, and
                        ' anything past 123 characters is dropped.
                        restoDescricao = Mid(descricaoProduto, 24, 100)

                        If Not String.IsNullOrEmpty(restoDescricao) Then
                            linhaFinal += restoDescricao + vbCrLf
                        End If

                        ' The separator flag is honoured only by LAYOUT3 and LAYOUT4. The other
                        ' branches ignore it.
                        If incluirLinhaSeparadora = True Then
                            linhaFinal += "</linha_simples>" + vbCrLf
                        End If
                    Case "LAYOUT4"
                        ' LAYOUT4 prints no prices. The quantity, cut to 7 characters and padded
                        ' to 8, is followed by the full, untruncated description, both tagged.
                        linhaFinal = "<e>" + Mid(quantidade, 1, 7) + "</e>" +
                                   Space(8 - Len(Mid(quantidade, 1, 7))) +
                                   "<e>" + descricaoProduto + "</e>" + vbCrLf

                        If incluirLinhaSeparadora = True Then
                            linhaFinal += "</linha_simples>" + vbCrLf
                        End If
                End Select
            End If

            ' An unrecognised layout name matches no Case, so the empty string set at the start is
            ' returned.
            Return linhaFinal
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Reports whether at least one open sale exists for the licensed store, optionally limited to
    ''' one module. Licence data must already be loaded, because this method reads Cliente(0)
    ''' without checking it.
    ''' </summary>
    Public Function VerificaMovimentoEmAberto(Optional modulo As OpcaoModulosMovimentoCaixa = OpcaoModulosMovimentoCaixa.TODOS) As Boolean
        Try
            Inicializar()

            Dim dt As New DataTable
            Dim moduloSQL As String = String.Empty

            Select Case modulo
                Case OpcaoModulosMovimentoCaixa.MESA
                    moduloSQL = " AND modulo = 'MESA'"
                Case OpcaoModulosMovimentoCaixa.CARTAO
                    moduloSQL = " AND modulo = 'CARTAO'"
                Case OpcaoModulosMovimentoCaixa.BALCAO
                    moduloSQL = " AND modulo = 'BALCAO'"
                Case OpcaoModulosMovimentoCaixa.DELIVERY
                    moduloSQL = " AND modulo = 'DELIVERY'"
                Case Else
                    moduloSQL = String.Empty
            End Select

            ' AND binds tighter than OR, so the query matches finalized, unsettled, non-deleted
            ' sales or unsettled sales that are deleted but waiting. The second module filter ANDs
            ' onto the waiting branch only. LIMIT 0,01 fetches at most one row, because only
            ' existence matters.
            dt = utilitarios.RealizaConecaoMysqlDataTable("SELECT id FROM gw_vendas WHERE excluido=0 AND idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' AND baixa=0 AND pedido_finalizado=1" & moduloSQL &
                                                                          " OR (baixa=0 AND excluido=1 AND espera=1 AND idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "')" & moduloSQL & " LIMIT 0,01", CytaRio.TipoConexaoBancoDados.LOCAL, "", "evrafen")

            ' One returned row is enough to report an open movement.
            If dt.Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

End Class
