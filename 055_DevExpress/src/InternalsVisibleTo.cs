// The dashboard view-models of 051 (the library's internal part) call members this assembly shares with it only (SelectStyle ...).
[assembly: System.Runtime.CompilerServices.InternalsVisibleTo("DevExpressDashboardWpfInternal")]
