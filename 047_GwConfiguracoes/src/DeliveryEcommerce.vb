' Holds a store's weekly delivery schedule and its per-distance delivery fee table, and persists
' both in MySQL through the shared query helpers. The first class mirrors a single
' gw_mobile_empresas_config row chosen by DadosEmpresa.IdLoja. CarregarConfiguracao copies that
' row into private fields, the properties let a screen edit them, and Gravar writes every schedule
' field back, creating the row first if none exists. The second class manages rows of
' gw_config_delivery_km, each a km range with a value. Its Gravar appends a range after Validacao
' checks that the range lies beyond every active one, ExcluirKM soft-deletes the newest active
' row, and CarregaListagemGrid lists the active rows ordered by km_final.
Imports GwEnum
Imports MySql.Data.MySqlClient
''' <summary>
''' Each weekday has a Boolean open flag, a Boolean break flag and four TimeSpans. An instance keeps
''' the type defaults (False and TimeSpan.Zero) until CarregarConfiguracao finds a row or a caller
''' sets the properties, so calling Gravar on a fresh instance writes those defaults.
''' </summary>
Public Class cls_configuracao_delivery_ecommerce
    ''' <summary>
    ''' The day flags map to the columns domingo through sabado as 1 for True and 0 for False. On
    ''' load, any stored value other than 1 reads back as False.
    ''' </summary>
    Private _domingo As Boolean
    Private _segunda As Boolean
    Private _terca As Boolean
    Private _quarta As Boolean
    Private _quinta As Boolean
    Private _sexta As Boolean
    Private _sabado As Boolean

    ''' <summary>
    ''' The break flags map to dom_intervalo through sab_intervalo with the same 1/0 encoding as the
    ''' day flags.
    ''' </summary>
    Private _domIntervalo As Boolean
    Private _segIntervalo As Boolean
    Private _terIntervalo As Boolean
    Private _quaIntervalo As Boolean
    Private _quiIntervalo As Boolean
    Private _sexIntervalo As Boolean
    Private _sabIntervalo As Boolean

    ''' <summary>
    ''' Each day's four times map to &lt;prefix&gt;_abertura, _fechamento, _intervalo_abertura and
    ''' _intervalo_fechamento. They are written with TimeSpan.ToString, so 8h30 goes out as
    ''' '08:30:00', and read back with TimeSpan.Parse. Nothing in this class checks that closing
    ''' follows opening or that the break lies inside those hours.
    ''' </summary>
    Private _domAbertura As TimeSpan
    Private _domFechamento As TimeSpan
    Private _domIntervaloAbertura As TimeSpan
    Private _domIntervaloFechamento As TimeSpan

    Private _segAbertura As TimeSpan
    Private _segFechamento As TimeSpan
    Private _segIntervaloAbertura As TimeSpan
    Private _segIntervaloFechamento As TimeSpan

    Private _terAbertura As TimeSpan
    Private _terFechamento As TimeSpan
    Private _terIntervaloAbertura As TimeSpan
    Private _terIntervaloFechamento As TimeSpan

    Private _quaAbertura As TimeSpan
    Private _quaFechamento As TimeSpan
    Private _quaIntervaloAbertura As TimeSpan
    Private _quaIntervaloFechamento As TimeSpan

    Private _quiAbertura As TimeSpan
    Private _quiFechamento As TimeSpan
    Private _quiIntervaloAbertura As TimeSpan
    Private _quiIntervaloFechamento As TimeSpan

    Private _sexAbertura As TimeSpan
    Private _sexFechamento As TimeSpan
    Private _sexIntervaloAbertura As TimeSpan
    Private _sexIntervaloFechamento As TimeSpan

    Private _sabAbertura As TimeSpan
    Private _sabFechamento As TimeSpan
    Private _sabIntervaloAbertura As TimeSpan
    Private _sabIntervaloFechamento As TimeSpan


    ''' <summary>
    ''' _idLoja is only filled from the saved or loaded row. Both Gravar and CarregarConfiguracao
    ''' choose their row by DadosEmpresa.IdLoja, so setting Idloja does not change which row they
    ''' read or write.
    ''' </summary>
    Private _idLoja As Long

    Public Property Idloja() As Long
        Get
            Return _idLoja
        End Get
        Set(value As Long)
            _idLoja = value
        End Set
    End Property
    Public Property SabIntervaloFechamento() As TimeSpan
        Get
            Return _sabIntervaloFechamento
        End Get
        Set(value As TimeSpan)
            _sabIntervaloFechamento = value
        End Set
    End Property
    Public Property SabIntervaloAbertura() As TimeSpan
        Get
            Return _sabIntervaloAbertura
        End Get
        Set(value As TimeSpan)
            _sabIntervaloAbertura = value
        End Set
    End Property
    Public Property SabFechamento() As TimeSpan
        Get
            Return _sabFechamento
        End Get
        Set(value As TimeSpan)
            _sabFechamento = value
        End Set
    End Property
    Public Property SabAbertura() As TimeSpan
        Get
            Return _sabAbertura
        End Get
        Set(value As TimeSpan)
            _sabAbertura = value
        End Set
    End Property
    Public Property SexIntervaloFechamento() As TimeSpan
        Get
            Return _sexIntervaloFechamento
        End Get
        Set(value As TimeSpan)
            _sexIntervaloFechamento = value
        End Set
    End Property
    Public Property SexIntervaloAbertura() As TimeSpan
        Get
            Return _sexIntervaloAbertura
        End Get
        Set(value As TimeSpan)
            _sexIntervaloAbertura = value
        End Set
    End Property
    ''' <summary>
    ''' Reads and writes _sexFechamento, the value that Gravar saves to sex_fechamento.
    ''' </summary>
    Public Property SexFehamento() As TimeSpan
        Get
            Return _sexFechamento
        End Get
        Set(value As TimeSpan)
            _sexFechamento = value
        End Set
    End Property
    Public Property SexAbertura() As TimeSpan
        Get
            Return _sexAbertura
        End Get
        Set(value As TimeSpan)
            _sexAbertura = value
        End Set
    End Property
    Public Property QuiIntervaloFechamento() As TimeSpan
        Get
            Return _quiIntervaloFechamento
        End Get
        Set(value As TimeSpan)
            _quiIntervaloFechamento = value
        End Set
    End Property
    Public Property QuiIntervaloAbertura() As TimeSpan
        Get
            Return _quiIntervaloAbertura
        End Get
        Set(value As TimeSpan)
            _quiIntervaloAbertura = value
        End Set
    End Property
    Public Property QuiFechamento() As TimeSpan
        Get
            Return _quiFechamento
        End Get
        Set(value As TimeSpan)
            _quiFechamento = value
        End Set
    End Property
    Public Property QuiAbertura() As TimeSpan
        Get
            Return _quiAbertura
        End Get
        Set(value As TimeSpan)
            _quiAbertura = value
        End Set
    End Property
    Public Property QuaIntervaloFechamento() As TimeSpan
        Get
            Return _quaIntervaloFechamento
        End Get
        Set(value As TimeSpan)
            _quaIntervaloFechamento = value
        End Set
    End Property
    Public Property QuaIntervaloAbertura() As TimeSpan
        Get
            Return _quaIntervaloAbertura
        End Get
        Set(value As TimeSpan)
            _quaIntervaloAbertura = value
        End Set
    End Property
    Public Property QuaFechamento() As TimeSpan
        Get
            Return _quaFechamento
        End Get
        Set(value As TimeSpan)
            _quaFechamento = value
        End Set
    End Property
    Public Property QuaAbertura() As TimeSpan
        Get
            Return _quaAbertura
        End Get
        Set(value As TimeSpan)
            _quaAbertura = value
        End Set
    End Property
    Public Property TerIntervaloFechamento() As TimeSpan
        Get
            Return _terIntervaloFechamento
        End Get
        Set(value As TimeSpan)
            _terIntervaloFechamento = value
        End Set
    End Property
    Public Property TerIntervaloAbertura() As TimeSpan
        Get
            Return _terIntervaloAbertura
        End Get
        Set(value As TimeSpan)
            _terIntervaloAbertura = value
        End Set
    End Property
    Public Property TerFechamento() As TimeSpan
        Get
            Return _terFechamento
        End Get
        Set(value As TimeSpan)
            _terFechamento = value
        End Set
    End Property
    Public Property TerAbertura() As TimeSpan
        Get
            Return _terAbertura
        End Get
        Set(value As TimeSpan)
            _terAbertura = value
        End Set
    End Property
    Public Property SegIntervaloFechamento() As TimeSpan
        Get
            Return _segIntervaloFechamento
        End Get
        Set(value As TimeSpan)
            _segIntervaloFechamento = value
        End Set
    End Property
    Public Property SegIntervaloAbertura() As TimeSpan
        Get
            Return _segIntervaloAbertura
        End Get
        Set(value As TimeSpan)
            _segIntervaloAbertura = value
        End Set
    End Property
    Public Property SegFechamento() As TimeSpan
        Get
            Return _segFechamento
        End Get
        Set(value As TimeSpan)
            _segFechamento = value
        End Set
    End Property
    Public Property SegAbertura() As TimeSpan
        Get
            Return _segAbertura
        End Get
        Set(value As TimeSpan)
            _segAbertura = value
        End Set
    End Property
    Public Property DomIntervaloFechamento() As TimeSpan
        Get
            Return _domIntervaloFechamento
        End Get
        Set(value As TimeSpan)
            _domIntervaloFechamento = value
        End Set
    End Property
    Public Property DomIntervaloAbertura() As TimeSpan
        Get
            Return _domIntervaloAbertura
        End Get
        Set(value As TimeSpan)
            _domIntervaloAbertura = value
        End Set
    End Property
    Public Property DomFechamento() As TimeSpan
        Get
            Return _domFechamento
        End Get
        Set(value As TimeSpan)
            _domFechamento = value
        End Set
    End Property
    Public Property DomAbertura() As TimeSpan
        Get
            Return _domAbertura
        End Get
        Set(value As TimeSpan)
            _domAbertura = value
        End Set
    End Property
    ''' <summary>
    ''' Break flags are stored independently of the break times. A False flag does not clear the
    ''' times, and Gravar still writes them.
    ''' </summary>
    Public Property SabIntervalo() As Boolean
        Get
            Return _sabIntervalo
        End Get
        Set(value As Boolean)
            _sabIntervalo = value
        End Set
    End Property

    Public Property SexIntervalo() As Boolean
        Get
            Return _sexIntervalo
        End Get
        Set(value As Boolean)
            _sexIntervalo = value
        End Set
    End Property
    Public Property QuiIntervalo() As Boolean
        Get
            Return _quiIntervalo
        End Get
        Set(value As Boolean)
            _quiIntervalo = value
        End Set
    End Property
    Public Property QuaIntervalo() As Boolean
        Get
            Return _quaIntervalo
        End Get
        Set(value As Boolean)
            _quaIntervalo = value
        End Set
    End Property
    Public Property TerIntervalo() As Boolean
        Get
            Return _terIntervalo
        End Get
        Set(value As Boolean)
            _terIntervalo = value
        End Set
    End Property
    Public Property SegIntervalo() As Boolean
        Get
            Return _segIntervalo
        End Get
        Set(value As Boolean)
            _segIntervalo = value
        End Set
    End Property
    Public Property DomIntervalo() As Boolean
        Get
            Return _domIntervalo
        End Get
        Set(value As Boolean)
            _domIntervalo = value
        End Set
    End Property
    ''' <summary>
    ''' Day flags are stored independently of the day's times: Gravar writes all four times for a
    ''' day even when its flag is False.
    ''' </summary>
    Public Property Sabado() As Boolean
        Get
            Return _sabado
        End Get
        Set(value As Boolean)
            _sabado = value
        End Set
    End Property

    Public Property Sexta() As Boolean
        Get
            Return _sexta
        End Get
        Set(value As Boolean)
            _sexta = value
        End Set
    End Property
    Public Property Quinta() As Boolean
        Get
            Return _quinta
        End Get
        Set(value As Boolean)
            _quinta = value
        End Set
    End Property
    Public Property Quarta() As Boolean
        Get
            Return _quarta
        End Get
        Set(value As Boolean)
            _quarta = value
        End Set
    End Property
    Public Property Terca() As Boolean
        Get
            Return _terca
        End Get
        Set(value As Boolean)
            _terca = value
        End Set
    End Property
    Public Property Segunda() As Boolean
        Get
            Return _segunda
        End Get
        Set(value As Boolean)
            _segunda = value
        End Set
    End Property
    Public Property Domingo() As Boolean
        Get
            Return _domingo
        End Get
        Set(value As Boolean)
            _domingo = value
        End Set
    End Property

    ''' <summary>
    ''' Upserts the schedule for the current store. It reads the config row for DadosEmpresa.IdLoja,
    ''' creates the row if it is absent, and then issues one UPDATE that overwrites all 14 flag
    ''' columns and all 28 time columns on that row's id.
    ''' </summary>
    Public Sub Gravar()
        Try
            Dim dtRetorno As New DataTable
            ' Every query in this class passes the same connection arguments, so the lookup, the
            ' insert and the update all go to the same Local database.
            dtRetorno = UtilitariosDll.RealizaConecaoMysqlDataTable(String.Format("SELECT * FROM gw_mobile_empresas_config WHERE idloja={0}", DadosEmpresa.IdLoja), CytaRio.TipoConexaoBancoDados.Local, "", "evrafen")
            ' When the result is empty, the method inserts a minimal row holding only idloja and
            ' an empty cartao_SELLERID, leaving the other columns to their table defaults. It then
            ' reads the row again to get its id.
            If dtRetorno.Rows.Count <= 0 Then
                UtilitariosDll.RealizaConecaoMysqlDataTable("insert into gw_mobile_empresas_config (idloja,cartao_SELLERID) values ('" & DadosEmpresa.IdLoja & "','" & "')", CytaRio.TipoConexaoBancoDados.Local, "", "evrafen")
                dtRetorno = UtilitariosDll.RealizaConecaoMysqlDataTable(String.Format("SELECT * FROM gw_mobile_empresas_config WHERE idloja={0}", DadosEmpresa.IdLoja), CytaRio.TipoConexaoBancoDados.Local, "", "evrafen")
                ' If the re-read still finds no row, the insert is treated as failed and nothing
                ' is updated.
                If dtRetorno.Rows.Count <= 0 Then
                    Throw New Exception("Não foi possível gravar os dados local!")
                End If
            End If

            ' Reached either with the original row or with the one just inserted. If several rows
            ' match idloja, only Rows(0) is updated.
            If dtRetorno.Rows.Count > 0 Then
                ' _idLoja is set before the UPDATE runs, so it holds the store id even if the
                ' UPDATE then throws.
                Me._idLoja = DadosEmpresa.IdLoja
                ' Builds the SET list by concatenation. IIf turns each Boolean into 1 or 0, and
                ' each TimeSpan becomes quoted ToString text; for example, a Tuesday break from
                ' 12:00 to 13:30 yields
                ' ter_intervalo_abertura='12:00:00',ter_intervalo_fechamento='13:30:00'. The WHERE
                ' clause targets the row's id, not idloja.
                UtilitariosDll.RealizaConecaoMysqlDataTable("UPDATE gw_mobile_empresas_config SET " &
                                                       String.Format("domingo={0}", IIf(_domingo, 1, 0)) &
                                                       String.Format(",segunda={0}", IIf(_segunda, 1, 0)) &
                                                       String.Format(",terca={0}", IIf(_terca, 1, 0)) &
                                                       String.Format(",quarta={0}", IIf(_quarta, 1, 0)) &
                                                       String.Format(",quinta={0}", IIf(_quinta, 1, 0)) &
                                                       String.Format(",sexta={0}", IIf(_sexta, 1, 0)) &
                                                       String.Format(",sabado={0}", IIf(_sabado, 1, 0)) &
                                                       String.Format(",dom_intervalo={0}", IIf(_domIntervalo, 1, 0)) &
                                                       String.Format(",seg_intervalo={0}", IIf(_segIntervalo, 1, 0)) &
                                                       String.Format(",ter_intervalo={0}", IIf(_terIntervalo, 1, 0)) &
                                                       String.Format(",qua_intervalo={0}", IIf(_quaIntervalo, 1, 0)) &
                                                       String.Format(",qui_intervalo={0}", IIf(_quiIntervalo, 1, 0)) &
                                                       String.Format(",sex_intervalo={0}", IIf(_sexIntervalo, 1, 0)) &
                                                       String.Format(",sab_intervalo={0}", IIf(_sabIntervalo, 1, 0)) &
                                                       String.Format(",dom_abertura='{0}'", Me._domAbertura.ToString) &
                                                       String.Format(",dom_fechamento='{0}'", Me._domFechamento.ToString) &
                                                       String.Format(",dom_intervalo_abertura='{0}'", Me._domIntervaloAbertura.ToString()) &
                                                       String.Format(",dom_intervalo_fechamento='{0}'", Me._domIntervaloFechamento.ToString) &
                                                       String.Format(",seg_abertura='{0}'", Me._segAbertura.ToString) &
                                                       String.Format(",seg_fechamento='{0}'", Me._segFechamento.ToString) &
                                                       String.Format(",seg_intervalo_abertura='{0}'", Me._segIntervaloAbertura.ToString()) &
                                                       String.Format(",seg_intervalo_fechamento='{0}'", Me._segIntervaloFechamento.ToString) &
                                                       String.Format(",ter_abertura='{0}'", Me._terAbertura.ToString) &
                                                       String.Format(",ter_fechamento='{0}'", Me._terFechamento.ToString) &
                                                       String.Format(",ter_intervalo_abertura='{0}'", Me._terIntervaloAbertura.ToString()) &
                                                       String.Format(",ter_intervalo_fechamento='{0}'", Me._terIntervaloFechamento.ToString) &
                                                       String.Format(",qua_abertura='{0}'", Me._quaAbertura.ToString) &
                                                       String.Format(",qua_fechamento='{0}'", Me._quaFechamento.ToString) &
                                                       String.Format(",qua_intervalo_abertura='{0}'", Me._quaIntervaloAbertura.ToString()) &
                                                       String.Format(",qua_intervalo_fechamento='{0}'", Me._quaIntervaloFechamento.ToString) &
                                                       String.Format(",qui_abertura='{0}'", Me._quiAbertura.ToString) &
                                                       String.Format(",qui_fechamento='{0}'", Me._quiFechamento.ToString) &
                                                       String.Format(",qui_intervalo_abertura='{0}'", Me._quiIntervaloAbertura.ToString()) &
                                                       String.Format(",qui_intervalo_fechamento='{0}'", Me._quiIntervaloFechamento.ToString) &
                                                       String.Format(",sex_abertura='{0}'", Me._sexAbertura.ToString) &
                                                       String.Format(",sex_fechamento='{0}'", Me._sexFechamento.ToString) &
                                                       String.Format(",sex_intervalo_abertura='{0}'", Me._sexIntervaloAbertura.ToString()) &
                                                       String.Format(",sex_intervalo_fechamento='{0}'", Me._sexIntervaloFechamento.ToString) &
                                                       String.Format(",sab_abertura='{0}'", Me._sabAbertura.ToString) &
                                                       String.Format(",sab_fechamento='{0}'", Me._sabFechamento.ToString) &
                                                       String.Format(",sab_intervalo_abertura='{0}'", Me._sabIntervaloAbertura.ToString()) &
                                                       String.Format(",sab_intervalo_fechamento='{0}' WHERE id={1}", Me._sabIntervaloFechamento.ToString(), dtRetorno.Rows(0)("id")), CytaRio.TipoConexaoBancoDados.Local, "", "evrafen")
            End If
        Catch ex As Exception
            ' Rethrows the same exception object, so callers see the original message whether it
            ' came from a query or from the failed-insert check.
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Loads the current store's row into the fields and returns True. It returns False, with the
    ''' fields untouched, only when no row exists for DadosEmpresa.IdLoja; query and conversion
    ''' errors propagate instead of returning False.
    ''' </summary>
    Public Function CarregarConfiguracao() As Boolean
        Try
            Dim dtRetorno As New DataTable
            dtRetorno = UtilitariosDll.RealizaConecaoMysqlDataTable(String.Format("SELECT * FROM gw_mobile_empresas_config WHERE idloja={0}", DadosEmpresa.IdLoja), CytaRio.TipoConexaoBancoDados.Local, "", "evrafen")
            If dtRetorno.Rows.Count > 0 Then
                ' Each flag becomes True only when its column equals 1, so 0, 2 or any other
                ' number reads as False, and a later Gravar stores it back as 0.
                Me._domingo = dtRetorno.Rows(0)("domingo") = 1
                Me._segunda = dtRetorno.Rows(0)("segunda") = 1
                Me._terca = dtRetorno.Rows(0)("terca") = 1
                Me._quarta = dtRetorno.Rows(0)("quarta") = 1
                Me._quinta = dtRetorno.Rows(0)("quinta") = 1
                Me._sexta = dtRetorno.Rows(0)("sexta") = 1
                Me._sabado = dtRetorno.Rows(0)("sabado") = 1
                Me._domIntervalo = dtRetorno.Rows(0)("dom_intervalo") = 1
                Me._segIntervalo = dtRetorno.Rows(0)("seg_intervalo") = 1
                Me._terIntervalo = dtRetorno.Rows(0)("ter_intervalo") = 1
                Me._quaIntervalo = dtRetorno.Rows(0)("qua_intervalo") = 1
                Me._quiIntervalo = dtRetorno.Rows(0)("qui_intervalo") = 1
                Me._sexIntervalo = dtRetorno.Rows(0)("sex_intervalo") = 1
                Me._sabIntervalo = dtRetorno.Rows(0)("sab_intervalo") = 1
                ' Times are converted through their string form, so a stored 18:00:00 becomes a
                ' TimeSpan of 18 hours. Text that TimeSpan.Parse rejects throws and stops the load
                ' partway, leaving the earlier fields already overwritten.
                Me._domAbertura = TimeSpan.Parse(dtRetorno.Rows(0)("dom_abertura").ToString())
                Me._domFechamento = TimeSpan.Parse(dtRetorno.Rows(0)("dom_fechamento").ToString())
                Me._domIntervaloAbertura = TimeSpan.Parse(dtRetorno.Rows(0)("dom_intervalo_abertura").ToString())
                Me._domIntervaloFechamento = TimeSpan.Parse(dtRetorno.Rows(0)("dom_intervalo_fechamento").ToString())
                Me._segAbertura = TimeSpan.Parse(dtRetorno.Rows(0)("seg_abertura").ToString())
                Me._segFechamento = TimeSpan.Parse(dtRetorno.Rows(0)("seg_fechamento").ToString())
                Me._segIntervaloAbertura = TimeSpan.Parse(dtRetorno.Rows(0)("seg_intervalo_abertura").ToString())
                Me._segIntervaloFechamento = TimeSpan.Parse(dtRetorno.Rows(0)("seg_intervalo_fechamento").ToString())
                Me._terAbertura = TimeSpan.Parse(dtRetorno.Rows(0)("ter_abertura").ToString())
                Me._terFechamento = TimeSpan.Parse(dtRetorno.Rows(0)("ter_fechamento").ToString())
                Me._terIntervaloAbertura = TimeSpan.Parse(dtRetorno.Rows(0)("ter_intervalo_abertura").ToString())
                Me._terIntervaloFechamento = TimeSpan.Parse(dtRetorno.Rows(0)("ter_intervalo_fechamento").ToString())
                Me._quaAbertura = TimeSpan.Parse(dtRetorno.Rows(0)("qua_abertura").ToString())
                Me._quaFechamento = TimeSpan.Parse(dtRetorno.Rows(0)("qua_fechamento").ToString())
                Me._quaIntervaloAbertura = TimeSpan.Parse(dtRetorno.Rows(0)("qua_intervalo_abertura").ToString())
                Me._quaIntervaloFechamento = TimeSpan.Parse(dtRetorno.Rows(0)("qua_intervalo_fechamento").ToString())
                Me._quiAbertura = TimeSpan.Parse(dtRetorno.Rows(0)("qui_abertura").ToString())
                Me._quiFechamento = TimeSpan.Parse(dtRetorno.Rows(0)("qui_fechamento").ToString())
                Me._quiIntervaloAbertura = TimeSpan.Parse(dtRetorno.Rows(0)("qui_intervalo_abertura").ToString())
                Me._quiIntervaloFechamento = TimeSpan.Parse(dtRetorno.Rows(0)("qui_intervalo_fechamento").ToString())
                Me._sexAbertura = TimeSpan.Parse(dtRetorno.Rows(0)("sex_abertura").ToString())
                Me._sexFechamento = TimeSpan.Parse(dtRetorno.Rows(0)("sex_fechamento").ToString())
                Me._sexIntervaloAbertura = TimeSpan.Parse(dtRetorno.Rows(0)("sex_intervalo_abertura").ToString())
                Me._sexIntervaloFechamento = TimeSpan.Parse(dtRetorno.Rows(0)("sex_intervalo_fechamento").ToString())
                Me._sabAbertura = TimeSpan.Parse(dtRetorno.Rows(0)("sab_abertura").ToString())
                Me._sabFechamento = TimeSpan.Parse(dtRetorno.Rows(0)("sab_fechamento").ToString())
                Me._sabIntervaloAbertura = TimeSpan.Parse(dtRetorno.Rows(0)("sab_intervalo_abertura").ToString())
                Me._sabIntervaloFechamento = TimeSpan.Parse(dtRetorno.Rows(0)("sab_intervalo_fechamento").ToString())
                ' idloja is assigned last, so _idLoja changes only when every column before it
                ' converted successfully.
                Me._idLoja = dtRetorno.Rows(0)("idloja")

                Return True
            End If
        Catch ex As Exception
            ' Because errors are rethrown here, the False return below is reached only for an
            ' empty result.
            Throw ex
        End Try

        Return False
    End Function
End Class

''' <summary>
''' Represents one delivery fee band: a kilometre range plus the value charged for it. The methods
''' always work on DadosEmpresa's store and find the rows they need themselves.
''' </summary>
Public Class cls_configuracao_delivery_km
    ''' <summary>
    ''' _kmInicial and _kmFinal are saved to km_inicio and km_final formatted with 4 decimal places,
    ''' and _valor is saved to valor.
    ''' </summary>
    Private _kmInicial As Double
    Private _kmFinal As Double
    Private _valor As Double
    Private _id As Double
    Public Property Valor() As Double
        Get
            Return _valor
        End Get
        Set(value As Double)
            _valor = value
        End Set
    End Property
    Public Property KmFinal() As Double
        Get
            Return _kmFinal
        End Get
        Set(value As Double)
            _kmFinal = value
        End Set
    End Property
    Public Property KmInicial() As Double
        Get
            Return _kmInicial
        End Get
        Set(value As Double)
            _kmInicial = value
        End Set
    End Property
    Public Property Id() As Double
        Get
            Return _id
        End Get
        Set(value As Double)
            _id = value
        End Set
    End Property
    ''' <summary>
    ''' Adds a band in three steps. First, Validacao rejects a band that overlaps an active one.
    ''' Next, an INSERT stores the store, till number and km range. Finally, the newest active row
    ''' for that store and till is re-read for its id, and an UPDATE fills in the company names,
    ''' operator, timestamp and value. If the final step fails, the inserted row keeps only the
    ''' range.
    ''' </summary>
    Public Sub Gravar()
        Try
            Dim dt As New DataTable
            ' UtilitariosDll must exist before Validacao and the INSERT run, because both call its
            ' FormataMoedaMysql, so it is created here if it is still Nothing.
            If IsNothing(UtilitariosDll) Then UtilitariosDll = New CytaRio.Funcoes
            Validacao()
            ' _kmInicial is formatted with FormataMoedaMysql(value, 4, True), exactly as Validacao
            ' formats it, so the overlap check and the stored start use the same text.
            UtilitariosGlobal.RealizaConecaoMysqlDataTable(
                "insert into gw_config_delivery_km " &
                "(idloja,numero_caixa,km_inicio,km_final) " &
                "values " &
                "('" & DadosEmpresa.IdLoja & "', '" & DadosEmpresa.NumeroCaixa & "', '" & UtilitariosDll.FormataMoedaMysql(_kmInicial, 4, True) & "', '" & UtilitariosDll.FormataMoedaMysql(_kmFinal, 4, True) & "')")

            ' Takes the highest id among the active rows for this store and till, and treats that
            ' row as the one just inserted. The clause limit 0,1 returns at most one row.
            dt = UtilitariosGlobal.RealizaConecaoMysqlDataTable("select id from gw_config_delivery_km where excluido=0 and idloja='" & DadosEmpresa.IdLoja & "' and numero_caixa='" & DadosEmpresa.NumeroCaixa & "' order by id desc limit 0,1")
            If dt.Rows.Count <= 0 Then
                Throw New Exception("Registro não encontrado!")
            End If
            ' Text fields go through MySqlHelper.EscapeString, with Nothing replaced by an empty
            ' string. valor is formatted by UtilitariosGlobal's FormataMoedaMysql without the
            ' extra arguments used for the km values.
            UtilitariosGlobal.RealizaConecaoMysqlDataTable(
                "update gw_config_delivery_km set " &
                "fantasia='" & MySqlHelper.EscapeString(If(DadosEmpresa.Fantasia, "")) & "', " &
                "razao='" & MySqlHelper.EscapeString(If(DadosEmpresa.RazaoSocial, "")) & "', " &
                "codigo_operador='" & Usuario.Codigo & "', " &
                "nome_operador='" & MySqlHelper.EscapeString(If(Usuario.NomeCompleto, "")) & "', " &
                "datahora='" & UtilitariosGlobal.ObterDataHoraPadraoMysql() & "', " &
                "valor='" & UtilitariosGlobal.FormataMoedaMysql(_valor) & "' " &
                "where id='" & dt.Rows(0)("id") & "'")

        Catch ex As Exception
            ' Wraps any error in a new plain Exception that carries only the message, so callers
            ' can rely on Message, such as 'Intervalo ja cadastrado!', but not on the exception
            ' type.
            Throw New Exception(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Throws when any active row of the store has a km_final at or above the new _kmInicial, which
    ''' forces each new band to start after the end of every existing one. For example, with 0–5
    ''' saved, a band starting at 5 is rejected and one starting at 5.0001 is accepted. This check
    ''' does not filter by numero_caixa.
    ''' </summary>
    Private Sub Validacao()
        Try
            Dim dt As New DataTable
            dt = UtilitariosGlobal.RealizaConecaoMysqlDataTable("select id from gw_config_delivery_km where excluido=0 And idloja='" & DadosEmpresa.IdLoja & "' and km_final >= '" & UtilitariosDll.FormataMoedaMysql(_kmInicial, 4, True) & "'")
            If dt.Rows.Count > 0 Then
                Throw New Exception("Intervalo ja cadastrado!")
            End If
        Catch ex As Exception
            ' Any exception raised here, including the duplicate-range one, reaches Gravar as a
            ' new Exception with the same message, and Gravar wraps it again the same way.
            Throw New Exception(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Soft-deletes only the active band of the store with the highest id, setting excluido=1 and
    ''' stamping the operator and time. Repeated calls therefore remove bands newest first.
    ''' </summary>
    Public Sub ExcluirKM()
        Try
            Dim dt As New DataTable
            ' This lookup filters by store only, not by numero_caixa, so it can select a band that
            ' was added from another till of the same store.
            dt = UtilitariosGlobal.RealizaConecaoMysqlDataTable("select id from gw_config_delivery_km where excluido=0 and idloja='" & DadosEmpresa.IdLoja & "' order by id desc limit 0,1")
            If dt.Rows.Count <= 0 Then
                Throw New Exception("Não foi possível selecionar o registro!")
            End If
            ' The WHERE clause repeats idloja and excluido=0 alongside the id, so a row already
            ' excluded since the select is left unchanged.
            UtilitariosGlobal.RealizaConecaoMysqlDataTable("update gw_config_delivery_km set " &
                "excluido=1, " &
                "codigo_operador='" & Usuario.Codigo & "', " &
                "nome_operador='" & MySqlHelper.EscapeString(If(Usuario.NomeCompleto, "")) & "', " &
                "datahora='" & UtilitariosGlobal.ObterDataHoraPadraoMysql() & "' " &
                "where idloja='" & DadosEmpresa.IdLoja & "' and excluido=0 and id='" & dt.Rows(0)("id") & "'")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Returns every column of the store's active bands, sorted by km_final ascending so the
    ''' nearest distance comes first; any error is rethrown as a plain Exception carrying the same
    ''' message.
    ''' </summary>
    Public Function CarregaListagemGrid() As DataTable
        Try
            Return UtilitariosGlobal.RealizaConecaoMysqlDataTable("select * from gw_config_delivery_km where excluido=0 and idloja='" & DadosEmpresa.IdLoja & "' order by km_final asc")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

End Class
