''' <summary>
''' SERVIDOR is 0, so an unset variable means SERVIDOR, not LOCAL.
''' Every kind names the MySQL/MariaDB server of Gwconfig.ini [SERVIDOR]; the names after LOCAL are the
''' ones the parts pass (appended, so SERVIDOR and LOCAL keep their numbers).
''' </summary>
Public Enum TipoConexaoBancoDados
    SERVIDOR
    LOCAL
    BD_LOCAL
    bdNuvem
    Belnonex
    BrAdmin
    Central
    Cliente
    CMD
    ConexaoGW
    ConexaoGwAdm
    ConexaoPublica
    ConexaoRemota
    ConexaoSIM
    ConexaoSqlServer
    ConGeral
    CONTROLESIS
    DADOS
    DadosCadastro
    DadosProvedor
    deskphoneiSystem
    EVRAFEN
    EVRAFEN_PRINCIPAL
    Firebird
    GestorDePedidos
    gw_penduras
    GWACESSO
    GwCliente
    GwServer
    GWSQL
    GwWeb
    Inicial
    KEEP
    LEITURA
    LocalBancoDados
    LocalComLoja
    LocalSqlServer
    login
    MariaDB
    Matriz
    MYSQL
    MYSQL_DIRETO
    MYSQL_GW
    MYSQL_INTERNET
    Mysql_Local
    MYSQLCOMANDA
    MYSQLDIRETO
    MysqlLocal
    NAO_DEFINIDO
    Nenhum
    Padrao
    PadraoGW
    PDV_CENTRAL
    PrincipalGw_Mysql
    PrincipalRemoto
    Remota
    Remoto
    RemotoProgresso
    ServidorLocal
    SQLSERVER
    stLocal
    TipoMysql
    TipoServidor
    Venda
    VendasLocal
    WampMysql
    WEB
    Normal
End Enum
