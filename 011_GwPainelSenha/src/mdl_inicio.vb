' The program's start and the objects that frm_gerenciador shares: the licence, the configuration and the sales engine.
Public Module mdl_inicio

    Public licenca As New GwLicenca.Gw.Licenca
    Public configuracao As New MireVel.Configuracao.Funcoes
    Private _vendas As TorvaBex.Vendas

    ''' <summary>The sales engine, made at its first use: its construction reads the licence, which the form checks first.</summary>
    Public Property vendas As TorvaBex.Vendas
        Get
            If _vendas Is Nothing Then _vendas = New TorvaBex.Vendas
            Return _vendas
        End Get
        Set(value As TorvaBex.Vendas)
            _vendas = value
        End Set
    End Property

    <STAThread()>
    Public Sub Main()
        Application.EnableVisualStyles()
        Application.SetCompatibleTextRenderingDefault(False)
        Application.Run(New frm_gerenciador)
    End Sub

End Module
