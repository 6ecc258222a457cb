/*
 * Reads purchase-entry data for a store from MySQL tables through the utilitarios helper, and
 * reports purchase totals, the product lines of one entry or the latest purchase of a product.
 * GwCompras holds a store id and three shared holder objects (Fornecedor, NotaFiscal, Produto).
 * The parameterless ObtemDadosUltimaCompraProduto reads its inputs from _idLoja and
 * Produto.CodigoProduto and writes its results into all three holders, so callers either set those
 * first or use the overload that sets them and returns Fornecedor. Every query keeps only rows
 * with excluido=0 and finalizado=1.
 */
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Linq;
using System.Data;
using GwEnum;

namespace GwCompras
{
    public class GwCompras
    {
        #region Variavéis locais

        /// <summary>
        /// Used only by the latest-purchase lookup, to load the license and switch it to the store
        /// in _idLoja.
        /// </summary>
        GwLicenca.Gw.Licenca licenca;
        /// <summary>
        /// Runs every query and formats dates for MySQL.
        /// </summary>
        CytaRio.Funcoes utilitarios;
        /// <summary>
        /// Result holders filled by ObtemDadosUltimaCompraProduto; the same instances are reused
        /// across calls, so a lookup that finds no row leaves the values from an earlier hit in
        /// place.
        /// </summary>
        public cls_fornecedor Fornecedor;
        public cls_dados_nota_fiscal NotaFiscal;
        public cls_produto Produto;
        /// <summary>
        /// Store id read by the parameterless lookup, which rejects values of zero or below; the
        /// other public methods take the store id as a parameter and do not read it.
        /// </summary>
        int _idLoja;

        #endregion

        #region Funções/Subrotinas

        /// <summary>
        /// All collaborators are created here, so Produto, Fornecedor and NotaFiscal are never null
        /// right after construction.
        /// </summary>
        public GwCompras()
        {
            licenca = new GwLicenca.Gw.Licenca();
            utilitarios = new CytaRio.Funcoes();
            Fornecedor = new cls_fornecedor();
            NotaFiscal = new cls_dados_nota_fiscal();
            Produto = new cls_produto();
        }

        #endregion

        #region Funções/Subrotinas Publicas

        public int IdLoja
        {
            get { return _idLoja; }
            set { _idLoja = value; }
        }

        /// <summary>
        /// Creates and configures only the collaborators that are currently null; an existing
        /// licenca or utilitarios is kept without calling ObterDadosLicenca or ObterConfigServidor
        /// again.
        /// </summary>
        public void Inicializar()
        {
            try
            {
                if (Information.IsNothing(licenca))
                {
                    licenca = new GwLicenca.Gw.Licenca();
                    licenca.ObterDadosLicenca();
                }

                if (Information.IsNothing(utilitarios))
                {
                    utilitarios = new CytaRio.Funcoes();
                    utilitarios.ObterConfigServidor();
                }
            }
            catch (Exception ex)
            {
                throw ex;
            }
        }

        /// <summary>
        /// Obtem o total de compras
        /// </summary>
        public decimal GetComprasTotal(Int64 idloja, DateTime dataInicial, DateTime dataFinal)
        {
            try
            {
                DataTable rs;
                Inicializar();
                // Sums total_nfe over the store's entries whose data_base lies in the inclusive
                // range dataInicial to dataFinal, with both dates passed through FormataDataMysql.
                rs = utilitarios.RealizaConecaoMysqlDataTable("select " + "sum(total_nfe) " + "as " + "total " + "from gw_compras_entrada " + "where excluido=0 and idloja='" + Conversions.ToString(idloja) + "' and finalizado=1 and data_base>='" + utilitarios.FormataDataMysql(dataInicial) + "' and data_base<='" + utilitarios.FormataDataMysql(dataFinal) + "'", CytaRio.TipoConexaoBancoDados.Normal, "", "evrafen");

                // An aggregate without GROUP BY still returns one row, holding NULL when nothing
                // matches; both that NULL and an empty table map to 0, so a period with no
                // finalized entries gives 0 rather than an error.
                if (rs.Rows.Count == 0)
                {
                    return 0;
                }
                else if (Information.IsDBNull(rs.Rows[0]["total"]))
                {
                    return 0;
                }
                else
                {
                    return Convert.ToDecimal(rs.Rows[0]["total"]);
                }
            }
            catch (Exception ex)
            {
                throw ex;
            }
        }

        /// <summary>
        /// Obtem o total de compras pelo idNFe
        /// </summary>
        public decimal GetComprasTotal(Int64 idloja, Int64 idNFe, Enuns.ComprasStatusCompraBonificada notaBonificada)
        {
            try
            {
                DataTable rs;
                string _temp = "";
                Inicializar();
                // Bonificada keeps rows with bonificada=1, NaoBonificada keeps rows with 0, and
                // Todas adds no filter; any other enum value also leaves _temp empty and so
                // behaves like Todas.
                switch (notaBonificada)
                {
                    case Enuns.ComprasStatusCompraBonificada.Bonificada:
                        {
                            _temp = " and bonificada=1 ";
                            break;
                        }

                    case Enuns.ComprasStatusCompraBonificada.NaoBonificada:
                        {
                            _temp = " and bonificada=0 ";
                            break;
                        }

                    case Enuns.ComprasStatusCompraBonificada.Todas:
                        {
                            _temp = "";
                            break;
                        }
                }

                // Sums vprod over the product lines of the entry whose identradanfe equals idNFe;
                // _temp goes last, and its leading space separates it from the closing quote.
                rs = utilitarios.RealizaConecaoMysqlDataTable("select " + "sum(vprod) " + "as " + "total " + "from gw_compras_produto " + "where excluido=0 and idloja='" + Conversions.ToString(idloja) + "' and finalizado=1 and identradanfe='" + Conversions.ToString(idNFe) + "'" +  _temp, CytaRio.TipoConexaoBancoDados.Normal, "", "evrafen");

                // Same mapping as the period total: no row or a NULL sum gives 0.
                if (rs.Rows.Count == 0)
                {
                    return 0;
                }
                else if (Information.IsDBNull(rs.Rows[0]["total"]))
                {
                    return 0;
                }
                else
                {
                    return Convert.ToDecimal(rs.Rows[0]["total"]);
                }
            }
            catch (Exception ex)
            {
                throw ex;
            }
        }


        /// <summary>
        /// Obtem os dados da última compra desse produto
        /// </summary>
        public cls_fornecedor ObtemDadosUltimaCompraProduto(Int32 idLojaConsulta, Int64 codigoProdutoConsulta)
        {
            try
            {
                // Copies the arguments into the shared state that the parameterless overload
                // reads; they stay set after the call.
                _idLoja = idLojaConsulta;
                Produto.CodigoProduto = codigoProdutoConsulta;
                // The bool result is discarded, so when no purchase exists the returned Fornecedor
                // keeps its previous values, which are the defaults on a new instance.
                ObtemDadosUltimaCompraProduto();
                return Fornecedor;
            }
            catch (Exception ex)
            {
                throw ex;
            }
        }

        /// <summary>
        /// Obtem as compras de acordo com o filtro de pesquisa
        /// </summary>
        public DataTable GetCompras(Int32 idLoja, Enuns.FiltroCompras filtro, string criterio, DateTime dataInicial, DateTime dataFinal)
        {
            DataTable compras = default;

            try
            {
                // Only NumeroCtrl is handled; for any other filtro no case matches and the method
                // returns null.
                switch (filtro)
                {
                    case Enuns.FiltroCompras.NumeroCtrl:
                        {
                            // criterio must pass IsNumeric before it is placed in the query as
                            // identradanfe; rows come back in descending id order.
                            if (!Microsoft.VisualBasic.CompilerServices.Versioned.IsNumeric(criterio)) throw new Exception("Nº Ctrl inválido!");
                            compras = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_compras_produto where excluido=0 and finalizado=1 And idloja='" + Conversions.ToString(idLoja) + "' and identradanfe='" + criterio + "' order by id desc", CytaRio.TipoConexaoBancoDados.Normal, "", "evrafen");
                            break;
                        }
                }
                return compras;
            }
            catch (Exception ex)
            {
                throw ex;
            }
        }

        /// <summary>
        /// Obtém os dados da última compra desse produto
        /// </summary>
        public bool ObtemDadosUltimaCompraProduto()
        {
            try
            {
                // Checks run in this order: store id, license load, switching the license to the
                // store, then product code; the first failure stops the call before any query
                // runs.
                if (_idLoja <= 0) throw new Exception("Id da empresa não foi informado!");
                if (!licenca.ObterDadosLicenca()) throw new Exception("Não foi possível obter os dados da licença!");
                if (!licenca.AlteraDadosEmpresa(_idLoja)) throw new Exception("Não foi possível alterar os dados da licença!");
                if (Produto.CodigoProduto <= 0) throw new Exception("Código do produto não foi informado!");

                DataTable dr = new DataTable();
                // order by id desc limit 0,1 returns only the finalized line with the highest id
                // for this product in this store.
                dr = utilitarios.RealizaConecaoMysqlDataTable("select vUnCom,fantasia,CNPJ,data_base,identradanfe,codigo_fornecedor from gw_compras_produto where excluido=0 and finalizado=1 and idloja='" + Conversions.ToString(_idLoja) + "' and codigo_produto='" + Conversions.ToString(Produto.CodigoProduto) + "' order by id desc limit 0,1", CytaRio.TipoConexaoBancoDados.Normal, "", "evrafen");

                // On a hit, the row is spread across the three holders: supplier fields go to
                // Fornecedor, data_base goes to both Fornecedor.Data and Produto.DataUltimaCompra,
                // vUnCom becomes PrecoUnitario, and identradanfe becomes
                // NotaFiscal.NumeroControle.
                if (dr.Rows.Count > 0)
                {
                    Fornecedor.Cnpj = Conversions.ToString(dr.Rows[0]["CNPJ"]);
                    Fornecedor.CodigoFornecedor = Conversions.ToInteger(dr.Rows[0]["codigo_fornecedor"]);
                    Fornecedor.Fantasia = Conversions.ToString(dr.Rows[0]["fantasia"]);
                    Fornecedor.RazaoSocial = Conversions.ToString(dr.Rows[0]["fantasia"]);
                    Fornecedor.Data = Conversions.ToDate(dr.Rows[0]["data_base"]);
                    Produto.DataUltimaCompra = Conversions.ToDate(dr.Rows[0]["data_base"]);
                    Produto.PrecoUnitario = Conversions.ToDecimal(dr.Rows[0]["vUnCom"]);
                    NotaFiscal.NumeroControle = Conversions.ToInteger(dr.Rows[0]["identradanfe"]);
                    return true;
                }
                else
                {
                    // No row: returns false and leaves all three holders unchanged.
                    return false;
                }
            }
            catch (Exception ex)
            {
                // Every failure, including the validation messages above, is rethrown as a plain
                // Exception that carries only the original message.
                throw new Exception(ex.Message);
            }
        }

        #endregion
    }

    /// <summary>
    /// Supplier data copied from the latest purchase row by
    /// GwCompras.ObtemDadosUltimaCompraProduto.
    /// </summary>
    public class cls_fornecedor
    {
        #region Variaveis locais

        int _codigoFornecedor;
        string _razaoSocial;
        string _fantasia;
        string _cnpj;
        DateTime _data;

        #endregion

        #region Funções/Subrotinas

        public cls_fornecedor()
        {
        }

        #endregion

        #region Funções/subrotinas públicas

        public DateTime Data
        {
            get { return _data; }
            set { _data = value; }
        }


        public string Cnpj
        {
            get { return _cnpj; }
            set { _cnpj = value; }
        }

        public string Fantasia
        {
            get { return _fantasia; }
            set { _fantasia = value; }
        }

        public string RazaoSocial
        {
            get { return _razaoSocial; }
            set { _razaoSocial = value; }
        }

        public int CodigoFornecedor
        {
            get { return _codigoFornecedor; }
            set { _codigoFornecedor = value; }
        }

        #endregion
    }

    /// <summary>
    /// Holds the identradanfe of the latest purchase found, exposed as NumeroControle.
    /// </summary>
    public class cls_dados_nota_fiscal
    {
        #region Variaveis Locais

        int _numeroControle;

        #endregion

        #region Funções/Subrotinas

        public cls_dados_nota_fiscal()
        {
        }

        #endregion

        #region Funções/Subrotinas Públicas

        public int NumeroControle
        {
            get { return _numeroControle; }
            set { _numeroControle = value; }
        }

        #endregion
    }

    /// <summary>
    /// Input and output of the latest-purchase lookup: CodigoProduto is the key the query reads and
    /// must be above zero, and the other two properties are written from the result row.
    /// </summary>
    public class cls_produto
    {
        #region Variaveis Locais

        DateTime _dataUltimaCompra;
        decimal _codigoProduto;
        decimal _precoUnitario;

        #endregion

        #region Funções/Subrotinas

        public cls_produto()
        {
        }

        #endregion

        #region Funções/Subrotinas Públicas

        public decimal PrecoUnitario
        {
            get { return _precoUnitario; }
            set { _precoUnitario = value; }
        }

        /// <summary>
        /// Declared as decimal; the lookup overload assigns an Int64 code, which converts
        /// implicitly.
        /// </summary>
        public decimal CodigoProduto
        {
            get { return _codigoProduto; }
            set { _codigoProduto = value; }
        }

        public DateTime DataUltimaCompra
        {
            get { return _dataUltimaCompra; }
            set { _dataUltimaCompra = value; }
        }

        #endregion

    }
}
