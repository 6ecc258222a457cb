namespace GwCompras.Enuns
{
    /// <summary>
    /// Which purchase items GetComprasTotal sums by their bonificada flag.
    /// </summary>
    public enum ComprasStatusCompraBonificada
    {
        Todas = 0,
        Bonificada = 1,
        NaoBonificada = 2
    }

    /// <summary>
    /// The search that GetCompras runs.
    /// </summary>
    public enum FiltroCompras
    {
        NumeroCtrl = 0
    }
}
