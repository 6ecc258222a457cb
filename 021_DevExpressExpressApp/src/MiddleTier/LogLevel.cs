namespace DevExpress.ExpressApp.MiddleTier {
    /// <summary>
    /// Order runs from most to least severe, so a threshold test such as level &lt;= Warning picks
    /// Error and Warning.
    /// </summary>
    public enum LogLevel {
        Error,
        Warning,
        Info
    }
}
