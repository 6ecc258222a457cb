/*
 * Integration tests for the purchase queries. An xUnit class fixture runs once before the tests:
 * it writes the config file that GwCompras reads for its server, creates the database if needed
 * and adds any missing columns. Each test then inserts rows under a store number of its own, calls
 * a GwCompras method, and checks a total, a listing or an exception message. Dispose removes that
 * store's rows after each test. All SQL goes through Executa, which binds values by position.
 */
using System;
using System.Data;
using System.IO;
using MySql.Data.MySqlClient;
using Xunit;

namespace GwCompras.Tests
{
    // Tests of GwCompras.GwCompras against the MariaDB that .ci/run starts (127.0.0.1:3306 or GW_TESTE_PORTA, root, database evrafen, the
    // one the code names), reached through the Gwconfig.ini that the fixture writes in the working folder, as the
    // programs do. 043 creates gw_compras_entrada without the columns these queries read, and no gw_compras_produto
    // columns: the fixture adds the ones the code uses when they are missing.
    public class ComprasBancoFixture
    {
        public const string Senha = "<senha_do_banco>";
        /// <summary>
        /// The fixture's own connections and the written Gwconfig.ini use this same port, so the
        /// tests and the code under test reach the same server.
        /// </summary>
        static readonly string Porta = Environment.GetEnvironmentVariable("GW_TESTE_PORTA") ?? "3306";

        /// <summary>
        /// The first entry of each array is the table name and the rest are column definitions,
        /// added one at a time by the constructor.
        /// </summary>
        static readonly string[][] Tabelas =
        {
            new[] { "gw_compras_entrada", "idloja INT", "excluido INT DEFAULT 0", "finalizado INT DEFAULT 0", "data_base DATE", "total_nfe DECIMAL(15,2) DEFAULT 0" },
            new[] { "gw_compras_produto", "idloja INT", "excluido INT DEFAULT 0", "finalizado INT DEFAULT 0", "identradanfe INT", "bonificada INT DEFAULT 0",
                    "vprod DECIMAL(15,2) DEFAULT 0", "vUnCom DECIMAL(15,4) DEFAULT 0", "codigo_produto VARCHAR(30)", "codigo_fornecedor INT",
                    "fantasia VARCHAR(100)", "CNPJ VARCHAR(20)", "data_base DATE" }
        };

        public ComprasBancoFixture()
        {
            // This is a fixed path, holding only the server and the port, and it must exist before
            // any GwCompras call.
            File.WriteAllText(@"C:\EvraFen\Gwconfig.ini", "[SERVIDOR]\r\nSERVER=127.0.0.1\r\nPORTA=" + Porta + "\r\n");
            // An empty database name connects without selecting one, because the database may not
            // exist yet.
            Executa("CREATE DATABASE IF NOT EXISTS evrafen", "");
            foreach (var t in Tabelas)
            {
                // The table starts with only its key so the loop below can add every column; IF
                // NOT EXISTS on both statements lets reruns against an existing schema pass
                // unchanged.
                Executa("CREATE TABLE IF NOT EXISTS `" + t[0] + "` (id BIGINT AUTO_INCREMENT PRIMARY KEY)", "evrafen");
                for (int i = 1; i < t.Length; i++)
                    Executa("ALTER TABLE `" + t[0] + "` ADD COLUMN IF NOT EXISTS " + t[i], "evrafen");
            }
        }

        public static DataTable Executa(string sql, string banco, params object[] parametros)
        {
            using (var c = new MySqlConnection("server=127.0.0.1;port=" + Porta + ";user id=root;password=" + Senha + ";SslMode=None" + (banco == "" ? "" : ";database=" + banco)))
            {
                c.Open();
                using (var cmd = new MySqlCommand(sql, c))
                {
                    for (int i = 0; i < parametros.Length; i++) cmd.Parameters.AddWithValue("@p" + i, parametros[i]);
                    var dt = new DataTable();
                    using (var da = new MySqlDataAdapter(cmd)) da.Fill(dt);
                    return dt;
                }
            }
        }
    }

    /// <summary>
    /// xUnit shares one fixture across the class but builds a new instance of this class for each
    /// test, so _loja, _compras and Dispose are per test.
    /// </summary>
    public class ComprasTests : IClassFixture<ComprasBancoFixture>, IDisposable
    {
        // A store number of its own for each test, so that parallel runs and earlier rows do not mix in.
        readonly int _loja = 49000 + new Random().Next(0, 999);
        readonly GwCompras _compras = new GwCompras();

        public void Dispose()
        {
            ComprasBancoFixture.Executa("DELETE FROM gw_compras_entrada WHERE idloja=@p0", "evrafen", _loja);
            ComprasBancoFixture.Executa("DELETE FROM gw_compras_produto WHERE idloja=@p0", "evrafen", _loja);
        }

        /// <summary>
        /// The default flags, finalised and not deleted, give a row that the totals should count.
        /// </summary>
        void Entrada(int loja, string data, decimal total, int finalizado = 1, int excluido = 0) =>
            ComprasBancoFixture.Executa("INSERT INTO gw_compras_entrada (idloja,data_base,total_nfe,finalizado,excluido) VALUES (@p0,@p1,@p2,@p3,@p4)", "evrafen", loja, data, total, finalizado, excluido);

        void Item(int entrada, string produto, decimal vprod, int bonificada = 0, int finalizado = 1, int excluido = 0) =>
            ComprasBancoFixture.Executa("INSERT INTO gw_compras_produto (idloja,identradanfe,codigo_produto,vprod,vUnCom,bonificada,finalizado,excluido,fantasia,CNPJ,codigo_fornecedor,data_base) " +
                                        "VALUES (@p0,@p1,@p2,@p3,@p3,@p4,@p5,@p6,'DISTRIBUIDORA TESTE','12345678000199',77,'2026-12-01')", "evrafen", _loja, entrada, produto, vprod, bonificada, finalizado, excluido);

        [Fact]
        public void TotalDeComprasDaLojaNoPeriodo()
        {
            Entrada(_loja, "2026-12-01", 100.50m);
            Entrada(_loja, "2026-12-14", 200.25m);
            Entrada(_loja, "2026-11-30", 999m);                 // before the period
            Entrada(_loja, "2026-12-15", 999m);                 // after it
            Entrada(_loja, "2026-12-05", 999m, finalizado: 0);  // not finalised
            Entrada(_loja, "2026-12-05", 999m, excluido: 1);    // deleted
            Entrada(_loja + 1000, "2026-12-05", 999m);          // another store
            try
            {
                // Only the first two rows count: 100.50 + 200.25 = 300.75. Each of the other rows
                // carries 999, so any of them leaking in changes the sum. Both ends of the period
                // are inclusive.
                Assert.Equal(300.75m, _compras.GetComprasTotal(_loja, new DateTime(2026, 12, 1), new DateTime(2026, 12, 14)));
            }
            finally
            {
                // That row lies outside _loja, so Dispose would not remove it; finally removes it
                // even when the assertion fails.
                ComprasBancoFixture.Executa("DELETE FROM gw_compras_entrada WHERE idloja=@p0", "evrafen", _loja + 1000);
            }
        }

        [Fact]
        public void PeriodoSemComprasTotalizaZero()
        {
            Entrada(_loja, "2026-10-10", 50m);
            // The only row lies outside the period, and the expected result is 0 rather than an
            // exception.
            Assert.Equal(0m, _compras.GetComprasTotal(_loja, new DateTime(2026, 12, 1), new DateTime(2026, 12, 31)));
        }

        [Fact]
        public void TotalDaNotaSeparaItensBonificados()
        {
            Item(501, "10", 30m);
            Item(501, "11", 12.5m, bonificada: 1);
            Item(501, "12", 99m, finalizado: 0);
            Item(502, "10", 99m);

            // The unfinalised 99 and the item of note 502 are left out, so Todas is 30 + 12.5 =
            // 42.5, Bonificada is 12.5 and NaoBonificada is 30.
            Assert.Equal(42.5m, _compras.GetComprasTotal(_loja, 501, Enuns.ComprasStatusCompraBonificada.Todas));
            Assert.Equal(12.5m, _compras.GetComprasTotal(_loja, 501, Enuns.ComprasStatusCompraBonificada.Bonificada));
            Assert.Equal(30m, _compras.GetComprasTotal(_loja, 501, Enuns.ComprasStatusCompraBonificada.NaoBonificada));
        }

        [Fact]
        public void ListagemDasComprasPeloNumeroDeControle()
        {
            Item(601, "20", 10m);
            Item(601, "21", 20m);
            Item(601, "22", 30m, excluido: 1);
            Item(602, "23", 40m);

            // The dates passed are today's, yet the items are still found, so this filter does not
            // restrict by date.
            DataTable dt = _compras.GetCompras(_loja, Enuns.FiltroCompras.NumeroCtrl, "601", DateTime.Today, DateTime.Today);

            // The deleted item 22 and item 23 of note 602 are left out.
            Assert.Equal(2, dt.Rows.Count);
            Assert.Equal("21", dt.Rows[0]["codigo_produto"].ToString()); // newest first
            Assert.Equal("20", dt.Rows[1]["codigo_produto"].ToString());
        }

        [Fact]
        public void NumeroDeControleNaoNumericoERecusado()
        {
            // The input carries non-digits and is refused with this message.
            var ex = Assert.ThrowsAny<Exception>(() => _compras.GetCompras(_loja, Enuns.FiltroCompras.NumeroCtrl, "1 or 1=1", DateTime.Today, DateTime.Today));
            Assert.Equal("Nº Ctrl inválido!", ex.Message);
        }

        // The last purchase of a product is read only after the licence data: with no Gwlicenca.gws (never written here)
        // the look-up stops with the code's own message and leaves the supplier as it was.
        [Fact]
        public void UltimaCompraDoProdutoFicaAtrasDaLicenca()
        {
            Item(701, "30", 8.9m);

            var ex = Assert.ThrowsAny<Exception>(() => _compras.ObtemDadosUltimaCompraProduto(_loja, 30));

            Assert.Contains("licença", ex.Message);
            Assert.Null(_compras.Fornecedor.Cnpj);
            // The product code is already set when the licence check stops the call, while the
            // supplier stays empty.
            Assert.Equal(30m, _compras.Produto.CodigoProduto);
        }

        [Fact]
        public void UltimaCompraSemLojaERecusadaAntesDaLicenca()
        {
            var ex = Assert.ThrowsAny<Exception>(() => _compras.ObtemDadosUltimaCompraProduto(0, 30));
            Assert.Equal("Id da empresa não foi informado!", ex.Message);
        }
    }
}
