' Sets up the sale tables in a local MariaDB database, then checks three sale helpers on one
' Funcoes object: MesaMontaSqlMesaCartao against seeded rows of a grouped card,
' LocalizacaoDentroDaZonaDeEntrega against a square zone, and FormataTextoRodapeCupomFiscal
' against a one-row table. PreparaTabelas must run first in the card test, because it writes the
' server settings that ObterConfigServidor loads into the same object the queries then use. Random
' store, card and group numbers keep rows from earlier runs out of the sums.
Imports MySql.Data.MySqlClient
Imports Xunit

' The sale helpers of CytaRio.Funcoes: a grouped card's items (MariaDB of .ci/run, database evrafen), the
' delivery zone test and the fiscal receipt's footer.
Public Class FuncoesVendasTests

    ''' <summary>
    ''' xUnit builds the class again for each test, so each test gets its own Funcoes and must load
    ''' its own server settings.
    ''' </summary>
    Private ReadOnly utilitarios As New CytaRio.Funcoes

    Private Sub PreparaTabelas()
        ' Overwrites the whole settings file, so any other section in it is lost.
        IO.File.WriteAllText("C:\EvraFen\Gwconfig.ini", "[SERVIDOR]" & vbCrLf & "SERVER=127.0.0.1" & vbCrLf & "PORTA=3306" & vbCrLf)
        utilitarios.ObterConfigServidor()
        ' Connects without a default database because evrafen may not exist yet; the password
        ' comes from the settings just read.
        Using c As New MySqlConnection("server=127.0.0.1;port=3306;user id=root;password=" & utilitarios.SenhaMysql & ";SslMode=None")
            c.Open()
            ' IF NOT EXISTS on tables and columns makes a rerun harmless and adds missing columns
            ' to tables left by older runs.
            For Each comando In {"CREATE DATABASE IF NOT EXISTS evrafen",
                             "CREATE TABLE IF NOT EXISTS evrafen.gw_cartaoagrupado (id INT AUTO_INCREMENT PRIMARY KEY) ENGINE=MyISAM",
                             "ALTER TABLE evrafen.gw_cartaoagrupado ADD COLUMN IF NOT EXISTS numero BIGINT, ADD COLUMN IF NOT EXISTS cartao BIGINT, ADD COLUMN IF NOT EXISTS numero_pedido BIGINT DEFAULT 0",
                             "CREATE TABLE IF NOT EXISTS evrafen.gw_vendas (id INT AUTO_INCREMENT PRIMARY KEY) ENGINE=MyISAM",
                             "ALTER TABLE evrafen.gw_vendas ADD COLUMN IF NOT EXISTS idloja BIGINT, ADD COLUMN IF NOT EXISTS mesa BIGINT, ADD COLUMN IF NOT EXISTS numero_pedido BIGINT, " &
                             "ADD COLUMN IF NOT EXISTS excluido INT DEFAULT 0, ADD COLUMN IF NOT EXISTS baixa INT DEFAULT 0, ADD COLUMN IF NOT EXISTS fechada INT DEFAULT 0, ADD COLUMN IF NOT EXISTS total DECIMAL(15,2) DEFAULT 0"}
                Using cmd As New MySqlCommand(comando, c)
                    cmd.ExecuteNonQuery()
                End Using
            Next
        End Using
    End Sub

    <Fact>
    Public Sub CartaoAgrupadoTrazOsItensAbertosDosDoisCartoes()
        PreparaTabelas()
        Dim r As New Random()
        ' outro is the group's second card; both cards share the random group number.
        Dim loja As Long = 70000 + r.Next(0, 9999), cartao As Long = 500000 + r.Next(0, 99999), outro As Long = cartao + 1, grupo As Long = r.Next(1, 999999)
        utilitarios.ExecutaConsulta("INSERT INTO gw_cartaoagrupado (numero,cartao) VALUES (@g,@a),(@g,@b)",
                                    {New MySqlParameter("@g", grupo), New MySqlParameter("@a", cartao), New MySqlParameter("@b", outro)})
        ' Of these five rows, only 10 (card a, order 11) and 20 (card b, order 12) are open: 40 is
        ' deleted, 80 is paid off, and 160 sits on card b+7, which is outside the group.
        utilitarios.ExecutaConsulta("INSERT INTO gw_vendas (idloja,mesa,numero_pedido,excluido,baixa,total) VALUES " &
                                    "(@l,@a,11,0,0,10),(@l,@b,12,0,0,20),(@l,@a,11,1,0,40),(@l,@b,9,0,1,80),(@l,@b+7,13,0,0,160)",
                                    {New MySqlParameter("@l", loja), New MySqlParameter("@a", cartao), New MySqlParameter("@b", outro)})

        Dim filtro As String = utilitarios.MesaMontaSqlMesaCartao(CytaRio.OpcaoConsultaVendasEnum.AguardandoSerPaga, loja, cartao, False, True, False, "")
        Dim dt As DataTable = utilitarios.RealizaConecaoMysqlDataTable("select sum(total) as total from gw_vendas where " & filtro)

        ' 10 + 20 = 30.
        Assert.Equal(30D, CDec(dt.Rows(0)("total")))
        Assert.Equal(cartao & "," & outro, utilitarios.MesaMontaSqlMesaCartao(CytaRio.OpcaoConsultaVendasEnum.SOMENTE_AGRUPADOS_POR_VIRGULA, loja, cartao))
        ' Order 9 belongs to the paid-off row, so it is left out.
        Assert.Equal("11,12", utilitarios.MesaMontaSqlMesaCartao(CytaRio.OpcaoConsultaVendasEnum.SOMENTO_NUMERO_PEDIDOS_POR_VIRGULA, loja, cartao))
        ' Card 0 makes the filter builder throw rather than return a filter.
        Assert.Throws(Of Exception)(Function() utilitarios.MesaMontaSqlMesaCartao(CytaRio.OpcaoConsultaVendasEnum.AguardandoSerPaga, loja, 0))
    End Sub

    <Fact>
    Public Sub PontoDentroEForaDaZonaDeEntrega()
        ' A square around (-23.55, -46.65), written with decimal commas as the map form saves it.
        Dim area As String = "-23,50|-46,70@-23,50|-46,60@-23,60|-46,60@-23,60|-46,70"

        ' The point lies midway on both axes, inside the square.
        Assert.True(utilitarios.LocalizacaoDentroDaZonaDeEntrega(-23.55, -46.65, area))
        ' -23.45 is north of the square's -23.50 edge.
        Assert.False(utilitarios.LocalizacaoDentroDaZonaDeEntrega(-23.45, -46.65, area))
        ' -46.55 is east of the square's -46.60 edge.
        Assert.False(utilitarios.LocalizacaoDentroDaZonaDeEntrega(-23.55, -46.55, area))
        ' A zone of two points and an empty trailing entry encloses nothing, so even the centre is
        ' outside.
        Assert.False(utilitarios.LocalizacaoDentroDaZonaDeEntrega(-23.55, -46.65, "-23,50|-46,70@-23,60|-46,60@"))
    End Sub

    <Fact>
    Public Sub RodapeDoCupomLevaMesaPedidoImpostoEMensagens()
        Dim dados As New DataTable
        dados.Columns.Add("mesa")
        dados.Columns.Add("numero_pedido")
        dados.Rows.Add("15", "321")

        Dim texto As String = utilitarios.FormataTextoRodapeCupomFiscal(CytaRio.ModuloVendaEnum.MESA, CytaRio.EmissorFiscalEnum.SAT, dados,
                                                                        "Trib aprox R$ 1,50", "VOLTE SEMPRE", DBNull.Value, "")

        ' The footer joins table, order, tax text and message in that order, with vbNewLine and no
        ' trailing break.
        Assert.Equal("MESA: 15" & vbNewLine & "PEDIDO: 321" & vbNewLine & "Trib aprox R$ 1,50" & vbNewLine & "VOLTE SEMPRE", texto)
    End Sub
End Class
