namespace DevExpress.ExpressApp.MiddleTier {
    /// <summary>
    /// Order runs from most to least severe (External, for entries about outside calls, last), so a threshold test such as level &lt;= Warning picks
    /// Critical, Error and Warning.
    /// </summary>
    public enum LogLevel {
        Critical,
        Error,
        Warning,
        Info,
        External
    }
}
