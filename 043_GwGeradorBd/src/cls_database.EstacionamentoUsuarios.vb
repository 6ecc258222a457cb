' Each public method builds the schema statements for one table and sends them to the evrafen
' database in a single call. The methods share the class field superQuery. Each one appends the
' strings returned by utilitarios.CriaQueryProcedure to it: first a createTable entry, then one
' entry per column, then varcharIncremento entries for chosen columns. Some also append raw ALTER
' TABLE text. The accumulated text then goes to utilitarios.RealizaConecaoMysqlDataTable over
' ConexaoGwAdm. Because superQuery is appended to rather than assigned, any text left from an
' earlier call is sent again with the current method's statements, so the order in which callers
' run these methods matters.
Imports GwEnum.Enuns
Imports CytaRio
Imports MySql.Data.MySqlClient
Imports GwCadastro
Imports System.Net.Mail

Partial Public Class cls_database

    ''' <summary>
    ''' Queues the log table and its columns, then sends the whole batch to ConexaoGwAdm on the
    ''' "evrafen" database.
    ''' </summary>
    Public Sub gw_estacionamento_log()
        ' With On Error Resume Next, a failing step (an entry builder or the final send) is
        ' skipped and the method still returns normally, so the caller gets no exception if the
        ' table was not built.
        On Error Resume Next
        ' The status text is set before anything is queued, so it names this table for as long as
        ' the batch is being prepared and sent.
        _statusTexto = "Tabela Gw GwEstacionamentoLog..."

        ' The createTable entry goes in before any column entry, so in the sent text the table
        ' definition comes ahead of its columns.
        superQuery &= utilitarios.CriaQueryProcedure("gw_estacionamento_log", "", TipoCampoTabela.createTable, 0, "", False)
        ' Only idloja passes 20 as the fourth argument; every other entry in this method passes 0.
        superQuery &= utilitarios.CriaQueryProcedure("gw_estacionamento_log", "idloja", TipoCampoTabela.inteiro, 20, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_estacionamento_log", "razao", TipoCampoTabela.texto, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_estacionamento_log", "fantasia", TipoCampoTabela.texto, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_estacionamento_log", "caixa", TipoCampoTabela.inteiro, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_estacionamento_log", "numero_pedido", TipoCampoTabela.inteiro, 0, "", False)

        superQuery &= utilitarios.CriaQueryProcedure("gw_estacionamento_log", "codigo_operador", TipoCampoTabela.inteiro, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_estacionamento_log", "nome_operador", TipoCampoTabela.texto, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_estacionamento_log", "operacao", TipoCampoTabela.texto, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_estacionamento_log", "ticket_placa", TipoCampoTabela.texto, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_estacionamento_log", "mensagem_erro", TipoCampoTabela.texto, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_estacionamento_log", "json", TipoCampoTabela.textogrande, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_estacionamento_log", "datahora", TipoCampoTabela.datahora, 0, "", False)
        ' numero_pedido, ticket_placa and idloja appear a second time with varcharIncremento,
        ' after every column is queued, so these entries follow the definitions of the columns
        ' they name.
        superQuery &= utilitarios.CriaQueryProcedure("gw_estacionamento_log", "numero_pedido", TipoCampoTabela.varcharIncremento, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_estacionamento_log", "ticket_placa", TipoCampoTabela.varcharIncremento, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_estacionamento_log", "idloja", TipoCampoTabela.varcharIncremento, 0, "", False)


        ' superQuery is not emptied after this send, so its text is still there when the next
        ' method appends to it.
        utilitarios.RealizaConecaoMysqlDataTable(superQuery, TipoConexaoBancoDados.ConexaoGwAdm, "", "evrafen")
    End Sub
    ''' <summary>
    ''' The same create, columns, varcharIncremento and send order is used here, and the columns
    ''' shared with gw_estacionamento_log (idloja, razao, fantasia, caixa, operator, operacao,
    ''' numero_pedido, ticket_placa, json, datahora) get the same type arguments as there.
    ''' </summary>
    Public Sub gw_estacionamento()
        On Error Resume Next
        _statusTexto = "Tabela Gw GwEstacionamento..."

        superQuery &= utilitarios.CriaQueryProcedure("gw_estacionamento", "", TipoCampoTabela.createTable, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_estacionamento", "idloja", TipoCampoTabela.inteiro, 20, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_estacionamento", "razao", TipoCampoTabela.texto, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_estacionamento", "fantasia", TipoCampoTabela.texto, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_estacionamento", "caixa", TipoCampoTabela.inteiro, 0, "", False)

        'Definindo atendente e empresa
        superQuery &= utilitarios.CriaQueryProcedure("gw_estacionamento", "codigo_operador", TipoCampoTabela.inteiro, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_estacionamento", "nome_operador", TipoCampoTabela.texto, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_estacionamento", "operacao", TipoCampoTabela.texto, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_estacionamento", "numero_pedido", TipoCampoTabela.inteiro, 0, "", False)

        'Cartão ou id especifico
        superQuery &= utilitarios.CriaQueryProcedure("gw_estacionamento", "mesa_cartao", TipoCampoTabela.inteiro, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_estacionamento", "modulo", TipoCampoTabela.texto, 0, "", False)

        'Definindo informações do cliente
        superQuery &= utilitarios.CriaQueryProcedure("gw_estacionamento", "codigo_cliente", TipoCampoTabela.inteiro, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_estacionamento", "nome_cliente_completo", TipoCampoTabela.texto, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_estacionamento", "cpf_cnpj", TipoCampoTabela.texto, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_estacionamento", "email", TipoCampoTabela.texto, 0, "", False)

        'Código ou Placa Ticket
        superQuery &= utilitarios.CriaQueryProcedure("gw_estacionamento", "ticket_placa", TipoCampoTabela.texto, 0, "", False)

        ' solicitar_veiculo passes an empty string as the fifth argument, whereas finalizado,
        ' calculado and excluido below pass 0.
        superQuery &= utilitarios.CriaQueryProcedure("gw_estacionamento", "solicitar_veiculo", TipoCampoTabela.booleano, 0, "", False)

        'Definindo informações do convenio
        superQuery &= utilitarios.CriaQueryProcedure("gw_estacionamento", "id_convenio", TipoCampoTabela.texto, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_estacionamento", "nome_convenio", TipoCampoTabela.texto, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_estacionamento", "datahora_entrada", TipoCampoTabela.datahora, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_estacionamento", "datahora_saida", TipoCampoTabela.datahora, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_estacionamento", "datahora_tolerancia", TipoCampoTabela.datahora, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_estacionamento", "permanencia_limite_data", TipoCampoTabela.datahora, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_estacionamento", "permanencia_minutos", TipoCampoTabela.inteiro, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_estacionamento", "datahora", TipoCampoTabela.datahora, 0, "", False)


        ' forma_pagamento uses textogrande, the same type as the json column, not the plain texto
        ' used by the other text columns.
        superQuery &= utilitarios.CriaQueryProcedure("gw_estacionamento", "forma_pagamento", TipoCampoTabela.textogrande, 0, "", False)

        superQuery &= utilitarios.CriaQueryProcedure("gw_estacionamento", "valor_subtotal", TipoCampoTabela.decimais, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_estacionamento", "desconto", TipoCampoTabela.decimais, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_estacionamento", "valor_total", TipoCampoTabela.decimais, 0, "", False)
        ' finalizado, calculado and excluido are the booleano columns that pass 0 rather than an
        ' empty string as the fifth argument.
        superQuery &= utilitarios.CriaQueryProcedure("gw_estacionamento", "finalizado", TipoCampoTabela.booleano, 0, 0, False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_estacionamento", "calculado", TipoCampoTabela.booleano, 0, 0, False)

        superQuery &= utilitarios.CriaQueryProcedure("gw_estacionamento", "excluido", TipoCampoTabela.booleano, 0, 0, False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_estacionamento", "datahora_excluido", TipoCampoTabela.datahora, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_estacionamento", "codigo_gerente", TipoCampoTabela.inteiro, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_estacionamento", "nome_gerente", TipoCampoTabela.texto, 0, "", False)

        superQuery &= utilitarios.CriaQueryProcedure("gw_estacionamento", "json", TipoCampoTabela.textogrande, 0, "", False)
        ' pendente_exportacao is the only entry in this table passing 1 as the fourth argument,
        ' with 0 as the fifth; gw_estacionamento_convenios uses the same pair, while gw_usuarios
        ' and gw_perfil_novo pass 1 and 1.
        superQuery &= utilitarios.CriaQueryProcedure("gw_estacionamento", "pendente_exportacao", TipoCampoTabela.booleano, 1, 0, False)

        ' Seven varcharIncremento entries follow, each naming a column queued above, including the
        ' inteiro column mesa_cartao and the booleano columns finalizado and solicitar_veiculo.
        superQuery &= utilitarios.CriaQueryProcedure("gw_estacionamento", "numero_pedido", TipoCampoTabela.varcharIncremento, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_estacionamento", "ticket_placa", TipoCampoTabela.varcharIncremento, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_estacionamento", "idloja", TipoCampoTabela.varcharIncremento, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_estacionamento", "modulo", TipoCampoTabela.varcharIncremento, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_estacionamento", "mesa_cartao", TipoCampoTabela.varcharIncremento, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_estacionamento", "finalizado", TipoCampoTabela.varcharIncremento, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_estacionamento", "solicitar_veiculo", TipoCampoTabela.varcharIncremento, 0, "", False)

        ' Everything in superQuery is sent here, including any text it held when this method
        ' started. For example, if the log method ran just before, its statements are sent a
        ' second time ahead of these.
        utilitarios.RealizaConecaoMysqlDataTable(superQuery, TipoConexaoBancoDados.ConexaoGwAdm, "", "evrafen")
    End Sub
    Public Sub gw_estacionamento_convenios()
        On Error Resume Next
        _statusTexto = "Tabela Gw GwEstacionamentoConvênios..."

        ' The table name is kept in a local, so every entry below targets the same table and
        ' renaming it needs one change.
        Dim tabela As String = "gw_estacionamento_convenios"

        superQuery &= utilitarios.CriaQueryProcedure(tabela, "", TipoCampoTabela.createTable, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure(tabela, "idloja", TipoCampoTabela.inteiro, 20, "", False)
        superQuery &= utilitarios.CriaQueryProcedure(tabela, "razao", TipoCampoTabela.texto, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure(tabela, "fantasia", TipoCampoTabela.texto, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure(tabela, "codigo_operador", TipoCampoTabela.inteiro, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure(tabela, "nome_operador", TipoCampoTabela.texto, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure(tabela, "tolerancia", TipoCampoTabela.texto, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure(tabela, "datahora", TipoCampoTabela.datahora, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure(tabela, "excluido", TipoCampoTabela.booleano, 0, 0, False)
        superQuery &= utilitarios.CriaQueryProcedure(tabela, "datahora_excluido", TipoCampoTabela.datahora, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure(tabela, "nome", TipoCampoTabela.texto, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure(tabela, "id_convenio", TipoCampoTabela.texto, 0, "", False)
        ' id_estacionamento is typed texto but passes 0 rather than an empty string as the fifth
        ' argument.
        superQuery &= utilitarios.CriaQueryProcedure(tabela, "id_estacionamento", TipoCampoTabela.texto, 0, 0, False)
        superQuery &= utilitarios.CriaQueryProcedure(tabela, "id_cliente", TipoCampoTabela.texto, 0, "", False)

        'manter desconto
        superQuery &= utilitarios.CriaQueryProcedure(tabela, "manter_desconto", TipoCampoTabela.booleano, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure(tabela, "tipo", TipoCampoTabela.texto, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure(tabela, "porcentagem", TipoCampoTabela.decimais, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure(tabela, "pendente_exportacao", TipoCampoTabela.booleano, 1, 0, False)


        ' In this table only idloja and id_convenio get varcharIncremento entries.
        superQuery &= utilitarios.CriaQueryProcedure(tabela, "idloja", TipoCampoTabela.varcharIncremento, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure(tabela, "id_convenio", TipoCampoTabela.varcharIncremento, 0, "", False)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, TipoConexaoBancoDados.ConexaoGwAdm, "", "evrafen")
    End Sub

    ''' <summary>
    ''' Unlike the parking tables, this method also executes a CREATE TABLE statement at once, and
    ''' its column changes are raw ALTER TABLE text rather than CriaQueryProcedure output.
    ''' </summary>
    Public Sub GwComprasProdutosNota()
        On Error Resume Next
        _statusTexto = "Tabela Gw GwComprasProdutosNota..."

        superQuery &= utilitarios.CriaQueryProcedure("gw_compras_produto", "", TipoCampoTabela.createTable, 0, "", False)
        ' This runs immediately on localConexao with _idLojaBd, not over ConexaoGwAdm, and before
        ' the queued batch is sent. The table starts with only an auto-increment bigint id primary
        ' key, and _modeloBancoDados is placed between the column list and DEFAULT CHARSET=utf8.
        ' If this call fails, On Error Resume Next moves on to the queued statements.
        utilitarios.RealizaConecaoMysqlDataTable("CREATE TABLE gw_compras_produto(id bigint(20) NOT NULL AUTO_INCREMENT primary key) " & _modeloBancoDados & " DEFAULT CHARSET=utf8;", localConexao, _idLojaBd, "evrafen")

        ' MODIFY changes the type of an existing column, so infAdProd and nFCI must already exist
        ' in gw_compras_produto; neither is created in this method.
        superQuery &= "ALTER TABLE gw_compras_produto MODIFY infAdProd text;"
        superQuery &= "ALTER TABLE gw_compras_produto MODIFY nFCI text;"

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, TipoConexaoBancoDados.ConexaoGwAdm, "", "evrafen")
        ' Emptying superQuery after the send keeps these statements out of the batch of whichever
        ' method appends to it next.
        superQuery = ""

    End Sub

    ''' <summary>
    ''' Queues the export flag and the deletion-operator columns for gw_usuarios, sends them, and
    ''' then empties the shared batch.
    ''' </summary>
    Public Sub GwUsuarios()
        On Error Resume Next
        _statusTexto = "Tabela Gw Usuarios..."

        superQuery &= utilitarios.CriaQueryProcedure("gw_usuarios", "", TipoCampoTabela.createTable, 0, "", False)
        ' Here pendente_exportacao passes 1 and 1, where gw_estacionamento and
        ' gw_estacionamento_convenios pass 1 and 0.
        superQuery &= utilitarios.CriaQueryProcedure("gw_usuarios", "pendente_exportacao", TipoCampoTabela.booleano, 1, 1, False)


        superQuery &= utilitarios.CriaQueryProcedure("gw_usuarios", "codigo_operador_exclusao", TipoCampoTabela.booleano, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_usuarios", "nome_operador_exclusao", TipoCampoTabela.texto, 0, "", False)


        ' pendente_exportacao is the only column of this table given a varcharIncremento entry.
        superQuery &= utilitarios.CriaQueryProcedure("gw_usuarios", "pendente_exportacao", TipoCampoTabela.varcharIncremento, 0, "", False)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, TipoConexaoBancoDados.ConexaoGwAdm, "", "evrafen")
        superQuery = ""
    End Sub

    ''' <summary>
    ''' Queues the export flag and perfil_enum for gw_perfil_novo, redefines five permission columns
    ''' with raw MODIFY statements, adds the varcharIncremento entries, then sends and empties the
    ''' batch.
    ''' </summary>
    Public Sub GwPerfil()
        On Error Resume Next
        _statusTexto = "Tabela Gw Perfil..."

        superQuery &= utilitarios.CriaQueryProcedure("gw_perfil_novo", "", TipoCampoTabela.createTable, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_perfil_novo", "pendente_exportacao", TipoCampoTabela.booleano, 1, 1, False)
        ' perfil_enum is a texto column queued with 100 as the fourth argument, where most texto
        ' columns in this class pass 0.
        superQuery &= utilitarios.CriaQueryProcedure("gw_perfil_novo", "perfil_enum", TipoCampoTabela.texto, 100, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_perfil_novo", "perfil_enum", TipoCampoTabela.texto, 100, "", False)

        ' Each MODIFY needs its column to exist already and replaces the column's definition with
        ' int(1) NOT NULL DEFAULT 0, so an insert that leaves out visualizar, gravar, editar,
        ' excluir or registro_excluido stores 0 there.
        superQuery &= "ALTER TABLE gw_perfil_novo MODIFY visualizar int(1) not null DEFAULT 0;"
        superQuery &= "ALTER TABLE gw_perfil_novo MODIFY gravar int(1) not null DEFAULT 0;"
        superQuery &= "ALTER TABLE gw_perfil_novo MODIFY editar int(1) not null DEFAULT 0;"
        superQuery &= "ALTER TABLE gw_perfil_novo MODIFY excluir int(1) not null DEFAULT 0;"
        superQuery &= "ALTER TABLE gw_perfil_novo MODIFY registro_excluido int(1) not null DEFAULT 0;"

        ' The varcharIncremento entries come after the MODIFY statements, so in the sent text they
        ' follow the column changes.
        superQuery &= utilitarios.CriaQueryProcedure("gw_perfil_novo", "pendente_exportacao", TipoCampoTabela.varcharIncremento, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_perfil_novo", "perfil_enum", TipoCampoTabela.varcharIncremento, 0, "", False)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, TipoConexaoBancoDados.ConexaoGwAdm, "", "evrafen")
        ' Clearing the batch here means the next method starts from an empty superQuery, as after
        ' GwUsuarios.
        superQuery = ""
    End Sub

End Class
