''' <summary>
''' SERVIDOR is 0, so an unassigned connection type means SERVIDOR.
''' The names after LOCAL are the ones GwCadastro's callers pass; CytaRio.TipoConexaoBancoDados holds them all.
''' </summary>
Public Enum TipoConexaoBancoDados
    SERVIDOR
    LOCAL
    BD_LOCAL
    CMD
    ConexaoPublica
    CONTROLESIS
    DADOS
    deskphoneiSystem
    EVRAFEN
    Firebird
    GWSQL
    Inicial
    LocalBancoDados
    login
    MariaDB
    MYSQL
    MYSQL_DIRETO
    Mysql_Local
    NAO_DEFINIDO
    Nenhum
    Padrao
    Remota
    Remoto
    RemotoProgresso
    SQLSERVER
    VendasLocal
    WEB
End Enum
