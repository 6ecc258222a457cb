Imports Xunit

' The tests share the database and change the working folder: they run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The settings' set-up: the shared working folder, Gwconfig.ini and schema (tests/Comum/Ambiente.vb), and the settings
''' object as the program holds it after the licence check. Each test uses its own store ids, whose rows it deletes before
''' it starts.
''' </summary>
Public NotInheritable Class AmbienteConfiguracao
    Inherits Ambiente

    Public Sub New()
        MyBase.New("MireVel.Tests")
    End Sub

    ''' <summary>Removes every settings row of the given stores.</summary>
    Public Sub LimpaLojas(ParamArray lojas As Integer())
        For Each loja In lojas
            LimpaLoja(loja, "mirevel", "gw_config_cx", "gw_config_cx_kds_setores", "gw_config_impressor", "gw_nota_configuracao",
                      "gw_lojas_selecao", "mirevel_fintech", "gw_terminal_config", "mirevel_app", "gw_config_delivery_area",
                      "gw_vendas_gerente_telefone")
        Next
    End Sub

    ''' <summary>
    ''' A Configuracao.Funcoes as the program holds it after the licence check: its licence object carries the
    ''' store (and branches) of this PC. The first id is Cliente(0).
    ''' </summary>
    Public Function NovaConfiguracao(numeroCaixa As Integer, ParamArray lojas As Integer()) As MireVel.Configuracao.Funcoes
        Dim configuracao As New MireVel.Configuracao.Funcoes
        For Each loja In lojas
            LicencaDe(configuracao).Cliente.Add(DadosLicenca(loja, numeroCaixa))
        Next
        Return configuracao
    End Function

    Public Shared Function Licenca(configuracao As MireVel.Configuracao.Funcoes) As GwLicenca.Gw.Licenca
        Return LicencaDe(configuracao)
    End Function
End Class
