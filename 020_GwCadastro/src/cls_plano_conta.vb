' Records chart-of-accounts entries with four levels for a store, in a revenue or an expense
' table, and turns a semicolon-separated CSV file into such entries. Gravar calls Inicializar
' first, which lazily builds the license and utility objects that supply the store id, the cash
' register number and the MySQL access. Gravar finds a matching non-deleted row, inserts one if
' none exists and reads it back, then stamps the operator and time on it. Option Compare Text
' makes string comparisons such as the extension check case-insensitive, so ".CSV" passes.
Option Compare Text

Imports GwLicenca.Gw
Imports GwOffice.Models
Imports CytaRio

Public Class cls_plano_conta
    Dim licenca As Licenca
    Dim utilitarios As Funcoes
    Public Sub New()

    End Sub

    ''' <summary>
    ''' Each object is created and loaded only when still Nothing, so repeated calls on one instance
    ''' load nothing again.
    ''' </summary>
    Public Sub Inicializar()
        Try
            If IsNothing(licenca) Then
                licenca = New Licenca
                licenca.ObterDadosLicenca()
            End If
            If IsNothing(utilitarios) Then
                utilitarios = New Funcoes
                utilitarios.ObterConfigServidor()
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Doubles backslashes and single quotes so a value fits inside a single-quoted MySQL literal,
    ''' and Nothing becomes an empty string; for example O'B\x becomes O''B\\x.
    ''' </summary>
    Private Function EscaparSql(valor As String) As String
        Return If(valor, "").Replace("\", "\\").Replace("'", "''")
    End Function

    Public Sub Gravar(plano1 As String, plano2 As String, plano3 As String, plano4 As String, setor As GwEnum.Enuns.SetorFinanceiro,
                      codigoOperador As Long, nomeOperador As String, Optional _idloja As Integer = 0)
        Try
            Inicializar()
            ' A positive id overwrites the store id on the first license client, so later calls on
            ' this instance keep using it.
            If _idloja > 0 Then
                licenca.Cliente(0).DadosFiscais.IdLoja = _idloja
            End If
            ' Receita selects gw_planoreceita; every other sector value selects gw_planodespesa.
            Dim tabela As String = IIf(setor = GwEnum.Enuns.SetorFinanceiro.Receita,
                "gw_planoreceita", "gw_planodespesa")

            Dim dtPlanos As New DataTable
            ' Only levels one and two are required; a missing level three or four is matched and
            ' stored as an empty string.
            If String.IsNullOrEmpty(plano1) Or String.IsNullOrEmpty(plano2) Then
                Throw New Exception("Plano não informado!")
            End If

            ' Escaping must happen before any value is concatenated into the SQL text below.
            plano1 = EscaparSql(plano1)
            plano2 = EscaparSql(plano2)
            plano3 = EscaparSql(plano3)
            plano4 = EscaparSql(plano4)
            nomeOperador = EscaparSql(nomeOperador)

            dtPlanos = utilitarios.RealizaConecaoMysqlDataTable("select * from " & tabela & " where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and plano1='" & plano1 & "' and plano2='" &
                 plano2 & "' and plano3='" &
                 plano3 & "' and plano4='" &
                 plano4 & "'", CytaRio.TipoConexaoBancoDados.MySQL, "", "evrafen")

            ' The insert sets only the store and the four levels, so the row is read back to learn
            ' its id.
            If dtPlanos.Rows.Count <= 0 Then
                utilitarios.RealizaConecaoMysqlDataTable("insert into " & tabela & " (idloja,plano1,plano2,plano3,plano4) values ('" & licenca.Cliente(0).DadosFiscais.IdLoja & "','" & plano1 & "','" & plano2 & "','" & plano3 & "','" & plano4 & "')", CytaRio.TipoConexaoBancoDados.MySQL, "", "evrafen")
                dtPlanos = utilitarios.RealizaConecaoMysqlDataTable("select * from " & tabela & " where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and plano1='" & plano1 & "' and plano2='" &
                 plano2 & "' and plano3='" &
                 plano3 & "' and plano4='" &
                 plano4 & "'", CytaRio.TipoConexaoBancoDados.MySQL, "", "evrafen")

            End If
            ' Still no row after the insert means the write failed.
            If dtPlanos.Rows.Count <= 0 Then

                Throw New Exception("Não foi possível gravar o plano de conta!")
            End If

            ' Only the first matching row is stamped when duplicates exist.
            utilitarios.RealizaConecaoMysqlDataTable("update " & tabela & " set numero_cx='" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "',codigo_operador='" & codigoOperador & "',nome_operador='" & nomeOperador & "',datahora='" & utilitarios.ObterDataHoraPadraoMysql & "' where id='" & dtPlanos.Rows(0).Item("id") & "'", CytaRio.TipoConexaoBancoDados.MySQL, "", "evrafen")

        Catch ex As Exception
            ' The rethrown exception keeps only the message, not the original exception or its
            ' stack trace.
            Throw New Exception(ex.Message)
        End Try



    End Sub

    ''' <summary>
    ''' Entries are always returned as gw_planoreceita, whatever sector they will later be saved
    ''' under.
    ''' </summary>
    Public Function TrataArquivoCSVPlanoContas(caminhoCSVPlano As String) As List(Of gw_planoreceita)
        Try

            Dim lsPlano As New List(Of gw_planoreceita)

            ' Only the utility object is created here, without loading the server configuration.
            If IsNothing(utilitarios) Then
                utilitarios = New Funcoes
            End If

            Dim n As Long = 0
            If Not IO.File.Exists(caminhoCSVPlano) Then
                Throw New Exception("Arquivo inválido!")
            End If
            If IO.Path.GetExtension(caminhoCSVPlano) <> ".csv" Then
                Throw New Exception("Arquivo inválido!")
            End If
            Dim lsLinhas() As String
            Dim lSplin() As String
            ' Lines are split on CR LF, so a file with bare LF line endings arrives as one line.
            lsLinhas = Split(IO.File.ReadAllText(caminhoCSVPlano, System.Text.Encoding.Default), vbNewLine)
            Dim registro As gw_planoreceita
            If lsLinhas.Length <= 0 Then
                Throw New Exception("Nenhum registro encontrado!")
            End If

            For Each psl In lsLinhas

                If n > 1 Then
                    lSplin = Split(psl, ";")
                    registro = New gw_planoreceita
                    ' Columns beyond the fourth are ignored, and a level whose column is missing
                    ' stays unset.
                    For linha As Long = 0 To lSplin.Length - 1
                        Select Case linha
                            Case 0
                                registro.plano1 = utilitarios.RemoveAcentuacao(lSplin(linha), False, True, 100, True, False, False, False, False)

                            Case 1
                                registro.plano2 = utilitarios.RemoveAcentuacao(lSplin(linha), False, True, 100, True, False, False, False, False)

                            Case 2
                                registro.plano3 = utilitarios.RemoveAcentuacao(lSplin(linha), False, True, 100, True, False, False, False, False)

                            Case 3
                                registro.plano4 = utilitarios.RemoveAcentuacao(lSplin(linha), False, True, 100, True, False, False, False, False)

                        End Select

                    Next
                    ' Rows whose first level is empty, such as a blank trailing line, are dropped.
                    If Not String.IsNullOrEmpty(registro.plano1) Then
                        lsPlano.Add(registro)
                    End If
                End If
                If n < lsLinhas.Length Then n += 1
            Next
            Return lsPlano
        Catch ex As Exception
            ' After the error is logged the function returns Nothing instead of a list.
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Office, True)
        End Try

    End Function
End Class
