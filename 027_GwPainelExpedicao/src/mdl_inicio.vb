' The program's start and the objects that frm_gerenciador shares: the licence, the configuration, the operators'
' login, the sales engine and the helpers.
Public Module mdl_inicio

    Public utilitarios As New CytaRio.Funcoes
    Public licenca As New GwLicenca.Gw.Licenca
    Public configuracao As New MireVel.Configuracao.Funcoes
    Private _cadastro As GwCadastro.Operacoes

    ''' <summary>The registrations (the operators' login), made at their first use, after the licence check, as the engine.</summary>
    Public Property cadastro As GwCadastro.Operacoes
        Get
            If _cadastro Is Nothing Then _cadastro = New GwCadastro.Operacoes
            Return _cadastro
        End Get
        Set(value As GwCadastro.Operacoes)
            _cadastro = value
        End Set
    End Property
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
