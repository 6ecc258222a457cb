Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "16.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module Resources
        
        Private resourceMan As Global.System.Resources.ResourceManager
        
        Private resourceCulture As Global.System.Globalization.CultureInfo
        
        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("GwVendas.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property
        
        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property
        
        '''<summary>
        '''  The project's images are missing from the tree: each image not found gives this blank (transparent) placeholder.
        '''</summary>
        Private Function ImagemEmBranco() As System.Drawing.Bitmap
            Return New System.Drawing.Bitmap(16, 16)
        End Function
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _0Maior_exp() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_0Maior_exp", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property adicionar_obs() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("adicionar_obs", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property adicionar_obs2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("adicionar_obs2", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property AdicionarPadrao32x32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("AdicionarPadrao32x32", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property agrupamentoBranco50x50() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("agrupamentoBranco50x50", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property AgruparPadrao32x32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("AgruparPadrao32x32", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property apagarAzul40() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("apagarAzul40", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Apagues() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Apagues", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property atualizarPadrao32x32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("atualizarPadrao32x32", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property autoAtendimentoSenha50x50() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("autoAtendimentoSenha50x50", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property BackSpace32x32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BackSpace32x32", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property BackSpace40x40() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BackSpace40x40", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property BalcaoTecladoDisabled() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BalcaoTecladoDisabled", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property BalcaoTouchDisabled() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BalcaoTouchDisabled", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property barra_exp() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("barra_exp", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property barra_invertida_exp() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("barra_invertida_exp", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property barra_titulo_exp() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("barra_titulo_exp", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property BarraAmarelo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BarraAmarelo", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property BarraAzul() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BarraAzul", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property BarraAzulNew() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BarraAzulNew", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property BarraVerde() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BarraVerde", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property BarraVermelha() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BarraVermelha", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property bg_base_Exportado() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bg_base_Exportado", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property bg_total_exportado() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bg_total_exportado", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property bg_total_exportado_r1_c1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bg_total_exportado_r1_c1", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property bg_total_exportado_r1_c2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bg_total_exportado_r1_c2", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property BilheteiroDisabled() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BilheteiroDisabled", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property BloquearCartaoPadrao32x32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BloquearCartaoPadrao32x32", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property BloquearPessoaPadrao32x32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BloquearPessoaPadrao32x32", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property bloqueioCartao50x50() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bloqueioCartao50x50", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property btn_mapa() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btn_mapa", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property btn_scroll_down30x30() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btn_scroll_down30x30", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property btn_scroll_down39x39() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btn_scroll_down39x39", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property btn_scroll_up30x30() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btn_scroll_up30x30", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property btn_scroll_up39x39() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btn_scroll_up39x39", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property btn_status_abertas_ativo_exportado() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btn_status_abertas_ativo_exportado", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property btn_status_abertas_exportado() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btn_status_abertas_exportado", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property btn_status_agrupada_ativo_exportado() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btn_status_agrupada_ativo_exportado", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property btn_status_agrupada_exportado() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btn_status_agrupada_exportado", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property btn_status_bloqueada_ativo_exportado() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btn_status_bloqueada_ativo_exportado", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property btn_status_bloqueada_exportado() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btn_status_bloqueada_exportado", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property btn_status_em_aberta_exportado() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btn_status_em_aberta_exportado", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property btn_status_em_fechada_exportado() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btn_status_em_fechada_exportado", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property btn_status_em_ocupada_exportado() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btn_status_em_ocupada_exportado", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property btn_status_fechadas_ativo_exportado() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btn_status_fechadas_ativo_exportado", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property btn_status_mapa_salao_ocupado() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btn_status_mapa_salao_ocupado", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property btn_status_mapa_salao_ocupado_ativo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btn_status_mapa_salao_ocupado_ativo", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property btn_status_ocupadas_ativo_exportado() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btn_status_ocupadas_ativo_exportado", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property btnDel30() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btnDel30", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property btnMais() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btnMais", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property btnMais30() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btnMais30", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property btnMenos() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btnMenos", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property btnMenos16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btnMenos16", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property btnMenos30() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btnMenos30", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property btnMenos30Traco() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btnMenos30Traco", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property BuscaBtn32x32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BuscaBtn32x32", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property CadastroClientePadrao32x32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("CadastroClientePadrao32x32", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property cadeadoAberto40x40() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("cadeadoAberto40x40", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property CadeadoAbertoPadrao32x32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("CadeadoAbertoPadrao32x32", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property CadeadoFechadoPadrao32x32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("CadeadoFechadoPadrao32x32", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property caixa40x40() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("caixa40x40", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property CaixaPadrao16x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("CaixaPadrao16x16", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property CaixaPadrao32x32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("CaixaPadrao32x32", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property calc_carrega() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("calc_carrega", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property calc_close() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("calc_close", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property calc_divisao() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("calc_divisao", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property calc_divisao_ativo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("calc_divisao_ativo", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property calc_help() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("calc_help", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property calc_igual() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("calc_igual", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property calc_igual_ativo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("calc_igual_ativo", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property calc_limpa() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("calc_limpa", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property calc_multiplica() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("calc_multiplica", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property calc_multiplica_ativo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("calc_multiplica_ativo", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property calc_porcentagem() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("calc_porcentagem", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property calc_porcentagem_ativo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("calc_porcentagem_ativo", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property calc_print() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("calc_print", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property calc_soma() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("calc_soma", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property calc_soma_ativo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("calc_soma_ativo", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property calc_subtrai() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("calc_subtrai", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property calc_subtrai_ativo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("calc_subtrai_ativo", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property calc_virgula() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("calc_virgula", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property calc0() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("calc0", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property calc01() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("calc01", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property calc02() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("calc02", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property calc03() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("calc03", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property calc04() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("calc04", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property calc05() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("calc05", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property calc06() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("calc06", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property calc07() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("calc07", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property calc08() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("calc08", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property calc09() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("calc09", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property calculadora() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("calculadora", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property calculadora40x40() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("calculadora40x40", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property CalculadoraPadrao32x32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("CalculadoraPadrao32x32", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property calculoParcial50x50() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("calculoParcial50x50", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property CalculoParcialPadrao() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("CalculoParcialPadrao", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property CancelarPadrao32x32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("CancelarPadrao32x32", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property CancelarUltimoCupomPadrao32x32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("CancelarUltimoCupomPadrao32x32", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property carrinhoCompraDeselecionado39x39Branco() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("carrinhoCompraDeselecionado39x39Branco", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property carrinhoCompraSelecionado30x30Branco() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("carrinhoCompraSelecionado30x30Branco", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property carrinhoCompraSelecionado39x39Branco() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("carrinhoCompraSelecionado39x39Branco", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property carrinhoDeselecionado30x30Branco() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("carrinhoDeselecionado30x30Branco", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property cartao40x40() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("cartao40x40", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property CartaoTecladoDisabled() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("CartaoTecladoDisabled", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property CartaoTouchDisabled() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("CartaoTouchDisabled", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property chave40x40() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("chave40x40", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property cincoAzul40() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("cincoAzul40", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property clienteBranco50x50() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("clienteBranco50x50", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property CodigoFocused() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("CodigoFocused", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property CodigoFocused175X50() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("CodigoFocused175X50", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property CodigoUnfocused175X50() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("CodigoUnfocused175X50", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property CodigoUnfocused2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("CodigoUnfocused2", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ComServico32x32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ComServico32x32", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property configuracaoSalao50x50() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("configuracaoSalao50x50", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ConfigurarSalaoPadrao32x32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ConfigurarSalaoPadrao32x32", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Confirma40x40() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Confirma40x40", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property confirmacao40x40() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("confirmacao40x40", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ConfirmaCinzaPadrao40x40() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ConfirmaCinzaPadrao40x40", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ConfirmaCizaPadrao32x32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ConfirmaCizaPadrao32x32", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property consultaConsumoBranco50x50() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("consultaConsumoBranco50x50", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ConsumoPadrao32x32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ConsumoPadrao32x32", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ConsutarProdutosPadrao32x32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ConsutarProdutosPadrao32x32", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ContadorDemoedasPadrao32x32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ContadorDemoedasPadrao32x32", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property contadorMoeda50x50() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("contadorMoeda50x50", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ControleDeEsperaPadrao32x32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ControleDeEsperaPadrao32x32", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ControleDeRepiquePadrao32x32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ControleDeRepiquePadrao32x32", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ControleDeSenha32x32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ControleDeSenha32x32", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property controleEspera50x50() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("controleEspera50x50", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property controlePendura() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("controlePendura", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property controleRepiqueBranco50x50() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("controleRepiqueBranco50x50", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property cupomBranco50x50() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("cupomBranco50x50", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property cupons40x40() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("cupons40x40", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property DeletarPadrao32x32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("DeletarPadrao32x32", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property delete() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("delete", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property delete2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("delete2", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property deleteUltimo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("deleteUltimo", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.IO.UnmanagedMemoryStream similar to System.IO.MemoryStream.
        '''</summary>
        Friend ReadOnly Property delivery() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("delivery", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property DeliveryTecladoDisabled() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("DeliveryTecladoDisabled", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property dependente_branco32x32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dependente_branco32x32", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property desagrupar40x40() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("desagrupar40x40", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property desagruparBranco50x50() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("desagruparBranco50x50", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property DesagruparPadrao32x32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("DesagruparPadrao32x32", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property desbloquearLancamentoBranco50x50() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("desbloquearLancamentoBranco50x50", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property DesbloquearLancamentoPadrao32x32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("DesbloquearLancamentoPadrao32x32", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property desconto() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("desconto", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property descontoBranco50x50() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("descontoBranco50x50", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property descontoPadrao32x32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("descontoPadrao32x32", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property desvincular_branco32x32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("desvincular_branco32x32", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property DetalhaMesaBrancoPadrao32x32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("DetalhaMesaBrancoPadrao32x32", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property DetalhesListaPadrao24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("DetalhesListaPadrao24x24", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property DetalhesPedidoPadrao32x32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("DetalhesPedidoPadrao32x32", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property DetalhesPedidoPreenchidoPadrao32x32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("DetalhesPedidoPreenchidoPadrao32x32", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property DetalhesProdutoPreenchidoAzulPadrao32x32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("DetalhesProdutoPreenchidoAzulPadrao32x32", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property DiminuirPadrao32x32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("DiminuirPadrao32x32", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property doisAzul40() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("doisAzul40", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property EditarProdutoEspecialListaPadrao29x29() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("EditarProdutoEspecialListaPadrao29x29", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property EditarProdutoListaPadrao24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("EditarProdutoListaPadrao24x24", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property EditarProdutoPadrao32x32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("EditarProdutoPadrao32x32", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property elevadoAgruparMesa() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("elevadoAgruparMesa", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property elevadoCadastroClientes() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("elevadoCadastroClientes", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property elevadoCadastroDesconto() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("elevadoCadastroDesconto", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property elevadoCadastroFornecedores() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("elevadoCadastroFornecedores", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property elevadoCadastroGrupoSubgrupo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("elevadoCadastroGrupoSubgrupo", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property elevadoCadastroOperador() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("elevadoCadastroOperador", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property elevadoCadastroPerfil() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("elevadoCadastroPerfil", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property elevadoCadastroProdutos() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("elevadoCadastroProdutos", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property elevadoCadastros() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("elevadoCadastros", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property elevadoCadastroSetorImpressao() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("elevadoCadastroSetorImpressao", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property elevadoCadastroUnidades() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("elevadoCadastroUnidades", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property elevadoCaixa() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("elevadoCaixa", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property elevadoCalculadora() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("elevadoCalculadora", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property elevadoCalculoParcial() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("elevadoCalculoParcial", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property elevadoCancelarUltimo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("elevadoCancelarUltimo", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property elevadoCardapioFavorito() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("elevadoCardapioFavorito", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property elevadoCartaoBloqueado() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("elevadoCartaoBloqueado", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property elevadoConta() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("elevadoConta", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property elevadoControleSenha() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("elevadoControleSenha", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property elevadoCupons() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("elevadoCupons", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property elevadoDeletar() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("elevadoDeletar", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property elevadoDesagruparMesa() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("elevadoDesagruparMesa", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property elevadoDesbloquearLancamento() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("elevadoDesbloquearLancamento", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property elevadoDesconto() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("elevadoDesconto", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property elevadoEditaProduto() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("elevadoEditaProduto", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property elevadoEspera() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("elevadoEspera", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property elevadoFormasDeRecebimento() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("elevadoFormasDeRecebimento", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property elevadoImposto() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("elevadoImposto", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property elevadoImprimir() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("elevadoImprimir", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property elevadoMapaConfiguracao() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("elevadoMapaConfiguracao", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property elevadoMapaSalao() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("elevadoMapaSalao", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property elevadoMenufiscal() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("elevadoMenufiscal", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property elevadoMinimizar() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("elevadoMinimizar", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property elevadoMoedas() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("elevadoMoedas", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property elevadoObservacoes() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("elevadoObservacoes", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property elevadoPagamentoRetirada() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("elevadoPagamentoRetirada", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property elevadoPendura() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("elevadoPendura", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property elevadoQuantidadePadrao() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("elevadoQuantidadePadrao", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property elevadoRelatorioCMV() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("elevadoRelatorioCMV", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property elevadoRelatorioCouvert() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("elevadoRelatorioCouvert", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property elevadoRelatorioFaturamento() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("elevadoRelatorioFaturamento", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property elevadoRelatorioInsumo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("elevadoRelatorioInsumo", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property elevadoRelatorioPagamentoRetirada() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("elevadoRelatorioPagamentoRetirada", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property elevadoRelatorioProdutosExcluidos() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("elevadoRelatorioProdutosExcluidos", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property elevadoRelatoriosCadastroDescontos() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("elevadoRelatoriosCadastroDescontos", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property elevadoRelatoriosCortesia() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("elevadoRelatoriosCortesia", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property elevadoRelatoriosCupons() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("elevadoRelatoriosCupons", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property elevadoRelatoriosDesconto() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("elevadoRelatoriosDesconto", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property elevadoRelatoriosformasRecebimento() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("elevadoRelatoriosformasRecebimento", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property elevadoRelatoriosGrupoSubgrupo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("elevadoRelatoriosGrupoSubgrupo", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property elevadoRelatoriosObservacoes() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("elevadoRelatoriosObservacoes", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property elevadoRelatoriosOperadores() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("elevadoRelatoriosOperadores", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property elevadoRelatoriosPendura() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("elevadoRelatoriosPendura", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property elevadoRelatoriosPerfil() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("elevadoRelatoriosPerfil", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property elevadoRelatoriosProdutos() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("elevadoRelatoriosProdutos", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property elevadoRelatoriosProdutosVendidos() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("elevadoRelatoriosProdutosVendidos", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property elevadoRelatoriosSetorImpressao() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("elevadoRelatoriosSetorImpressao", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property elevadoRelatoriosUnidades() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("elevadoRelatoriosUnidades", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property elevadoRelatorioTrocoExtra() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("elevadoRelatorioTrocoExtra", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property elevadoRepique() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("elevadoRepique", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property elevadoResumoComissoes() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("elevadoResumoComissoes", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property elevadoResumoMesaSalao() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("elevadoResumoMesaSalao", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property elevadoResumoMovimento() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("elevadoResumoMovimento", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property elevadoSelecaoModulos() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("elevadoSelecaoModulos", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property elevadoSenha50x50() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("elevadoSenha50x50", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property elevadoTef() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("elevadoTef", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property elevadoTransferencia() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("elevadoTransferencia", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property elevadoTrocoExtra() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("elevadoTrocoExtra", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property elevadoZerarControles() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("elevadoZerarControles", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property empresa50x50() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("empresa50x50", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Enter_Arredondado() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Enter_Arredondado", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Enter40x40() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Enter40x40", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property espera40x40() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("espera40x40", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ExcçuirProdutoListaPadrao24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ExcçuirProdutoListaPadrao24x24", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property excluir_obs() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("excluir_obs", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ExcluirListaPadrao24x24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ExcluirListaPadrao24x24", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ExcluirObservacaoTelaTecladoPadrao32x32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ExcluirObservacaoTelaTecladoPadrao32x32", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ExpedicaoPadrao32x32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ExpedicaoPadrao32x32", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property favorito50x50() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("favorito50x50", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property fechaContaBranco50x50() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fechaContaBranco50x50", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property fechamentoCaixa50x50() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fechamentoCaixa50x50", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property FecharContaPadrao32x32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("FecharContaPadrao32x32", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property fecharForm40x40() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fecharForm40x40", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property FecharRedondoPadrao32x32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("FecharRedondoPadrao32x32", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property FecharRedondoPadrao40x40() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("FecharRedondoPadrao40x40", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property finalizaPadrao32x32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("finalizaPadrao32x32", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Finalizar() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Finalizar", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property formasRecebimentoBranco50x50() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("formasRecebimentoBranco50x50", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend ReadOnly Property forwardTeste() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("forwardTeste", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property fundo_cx_total() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundo_cx_total", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property fundo_cx_total1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundo_cx_total1", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property fundo_obs() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundo_obs", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property fundo_vendas() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundo_vendas", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property fundoTextBase202() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundoTextBase202", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property fundoTextBaseFocus() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundoTextBaseFocus", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property FundoTextFocus230x20() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("FundoTextFocus230x20", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property FundoTextFocus230x30() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("FundoTextFocus230x30", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property FundoTextSemFocus230x20() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("FundoTextSemFocus230x20", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property FundoTextSemFocus230x30() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("FundoTextSemFocus230x30", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property FundoTextSemFocusArredondado230x30() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("FundoTextSemFocusArredondado230x30", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property fundoVendas() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundoVendas", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property fundoVendas2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundoVendas2", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property belnonex40x40() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("belnonex40x40", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property gaveta40x40() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("gaveta40x40", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property gavetaDinheiroBranco50x50() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("gavetaDinheiroBranco50x50", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property geracaoCartaoBranco50x50() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("geracaoCartaoBranco50x50", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property GerarCartaoPadrao32x32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("GerarCartaoPadrao32x32", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property graficoPizza50x50() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("graficoPizza50x50", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property grupoFiscalBranco50x50() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("grupoFiscalBranco50x50", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property grupoSubGrupoBranco50x50() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("grupoSubGrupoBranco50x50", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property historicoBinaPadrao32x32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("historicoBinaPadrao32x32", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property HoraPadrao16x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("HoraPadrao16x16", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icone_mapa_mesas32x32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icone_mapa_mesas32x32", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icons8_average_80() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icons8_average_80", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icons8_calculator_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icons8-calculator-32", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icons8_cash_register_30() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icons8_cash_register_30", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icons8_checkmark_30() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icons8_checkmark_30", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icons8_checkmark_48() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icons8_checkmark_48", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icons8_investment_portfolio_30() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icons8_investment_portfolio_30", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icons8_investment_portfolio_48() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icons8_investment_portfolio_48", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icons8_qr_code_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icons8_qr_code_32", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icons8_receive_cash_80() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icons8-receive-cash-80", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icons8_search_30() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icons8_search_30", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property impressao40Col40x40() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("impressao40Col40x40", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property impressora40x40() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("impressora40x40", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ImprimirCinzaPadrao40x40() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ImprimirCinzaPadrao40x40", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ImprimirPadrao32x32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ImprimirPadrao32x32", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property line7() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("line7", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property line8() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("line8", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property linha_vermelha_menu() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("linha_vermelha_menu", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property LinhaUltraBoockpng() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("LinhaUltraBoockpng", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property logo_garçom_01() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("logo_garçom_01", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property logo_gw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("logo_gw", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property logoGw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("logoGw", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property lupa6() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("lupa6", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property maisDeSelecionadoBranco30x30() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("maisDeSelecionadoBranco30x30", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property maisSelecionadoBranco30x30() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("maisSelecionadoBranco30x30", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Manobrista() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Manobrista", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property mapa_mesa_aberta() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mapa_mesa_aberta", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property mapa_mesa_agrupada() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mapa_mesa_agrupada", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property mapa_mesa_bloqueada() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mapa_mesa_bloqueada", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property mapa_mesa_fechada() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mapa_mesa_fechada", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property mapa_mesa_ocupada() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mapa_mesa_ocupada", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property mapa_status_em_aberto() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mapa_status_em_aberto", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property mapaSalaoBranco50x50() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mapaSalaoBranco50x50", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property maquinaCartaoTef() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("maquinaCartaoTef", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property maquinaCartaoTef50x50() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("maquinaCartaoTef50x50", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property MaximizarPadrao32x32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MaximizarPadrao32x32", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property MaximizarPadrao40x40() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MaximizarPadrao40x40", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Menu() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Menu", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property menuFiscal40x40() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("menuFiscal40x40", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property menuFiscal50x50() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("menuFiscal50x50", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property MenufiscalPadrao32x32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MenufiscalPadrao32x32", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property MenuPadrao32x32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MenuPadrao32x32", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property mesa40x40() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mesa40x40", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property mesaAberta16x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mesaAberta16x16", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property mesaAberta48x48() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mesaAberta48x48", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property MesaTecladoDisable() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MesaTecladoDisable", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property MesaTouchDisabled() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MesaTouchDisabled", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property MicroTerminalPadrao32x32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MicroTerminalPadrao32x32", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property minimizarPadraoCinza32x32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("minimizarPadraoCinza32x32", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ModuloMesaTeclado() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ModuloMesaTeclado", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ModuloMesaTouch() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ModuloMesaTouch", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property moeda40x40() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("moeda40x40", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property MontarPizzaPadrao32x32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MontarPizzaPadrao32x32", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property MostarCinzaPadrao32x32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MostarCinzaPadrao32x32", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property MostarMapaCinzaPadrao40x40() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MostarMapaCinzaPadrao40x40", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property motoBranca32x32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("motoBranca32x32", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ncmBranco50x50() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ncmBranco50x50", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property NewcardapioFavorito() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("NewcardapioFavorito", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property NewkeyboardAtivado() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("NewkeyboardAtivado", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property NewkeyboardAtivado2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("NewkeyboardAtivado2", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property NewkeyboardAtivadoVerde() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("NewkeyboardAtivadoVerde", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property NewkeyboardAtivadoVerde2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("NewkeyboardAtivadoVerde2", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property NewkeyboardDesativado() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("NewkeyboardDesativado", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property NewSelecaoModulo01() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("NewSelecaoModulo01", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property noveAzul40() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("noveAzul40", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property novo40x40() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("novo40x40", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property novoPadrao32x32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("novoPadrao32x32", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property obrigatorioDeSelecionadoBranco30x30() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("obrigatorioDeSelecionadoBranco30x30", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property obrigatorioSelecionadoBranco30x30() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("obrigatorioSelecionadoBranco30x30", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property observacaoBranco50x50() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("observacaoBranco50x50", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ObservacaoPadrao32x32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ObservacaoPadrao32x32", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property OcultarCizaPadrao32x32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("OcultarCizaPadrao32x32", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property OcultarMapaCinzaPadrao40x40() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("OcultarMapaCinzaPadrao40x40", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property oitoAzul40() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("oitoAzul40", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property OperadorPadrao16x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("OperadorPadrao16x16", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property pagamento40x40() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pagamento40x40", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property pagamento40x40_claro() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pagamento40x40_claro", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property pagamentoRetirada50x50() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pagamentoRetirada50x50", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PagamentoRetiradaPadrao32x32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PagamentoRetiradaPadrao32x32", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Parking() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Parking", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PedidoPadrao32x32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PedidoPadrao32x32", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property penduraBranco50x50() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("penduraBranco50x50", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PenduraPadrao32x32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PenduraPadrao32x32", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property perfilBranco50x50() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("perfilBranco50x50", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property pizza40x40() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pizza40x40", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property posicao40x40() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("posicao40x40", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property previaMovimento50x50() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("previaMovimento50x50", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property procuraPadrao32x32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("procuraPadrao32x32", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ProcurarClientePadrao32x32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ProcurarClientePadrao32x32", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property produtosBranco50x50() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("produtosBranco50x50", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property qrCodeBranco() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("qrCodeBranco", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property QuantidadePadrao32x32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("QuantidadePadrao32x32", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property quartoAzul40() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("quartoAzul40", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property quatroAzulForte40() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("quatroAzulForte40", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property QuntidadeMaisPadrao30x30() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("QuntidadeMaisPadrao30x30", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property QuntidadeMenosPadrao30x30() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("QuntidadeMenosPadrao30x30", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property RecebimentoPadrao() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("RecebimentoPadrao", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property reimpressao40x40() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("reimpressao40x40", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ReimprimirCinzaPadrao40x40() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ReimprimirCinzaPadrao40x40", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property reimprimirFechamento50x50() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("reimprimirFechamento50x50", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ReimprimirFechamentoPadrao32x32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ReimprimirFechamentoPadrao32x32", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property RemoverUltimoPadrao32x32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("RemoverUltimoPadrao32x32", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property RepetirPedidoPadrao32x32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("RepetirPedidoPadrao32x32", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property repique40x40() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("repique40x40", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property resumoComissoes50x50() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("resumoComissoes50x50", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ResumoDeComissaoPadrao32x32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ResumoDeComissaoPadrao32x32", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ResumoDeMovimentoPadrao32x32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ResumoDeMovimentoPadrao32x32", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property resumoMovimentoBranco50x50() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("resumoMovimentoBranco50x50", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ResumoSalao32x32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ResumoSalao32x32", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property seisAzul40() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("seisAzul40", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property selecaoModulo50x50() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("selecaoModulo50x50", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property SelecaoModuloPadraoBranco32x32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SelecaoModuloPadraoBranco32x32", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property SelecaoModuloTecadoDelivery() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SelecaoModuloTecadoDelivery", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property SelecaoModulotecladoBalcao() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SelecaoModulotecladoBalcao", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property SelecaoModuloTecladoBilheteria() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SelecaoModuloTecladoBilheteria", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property SelecaoModuloTecladoCartao() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SelecaoModuloTecladoCartao", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property SelecaoModuloTecladoMesa() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SelecaoModuloTecladoMesa", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property SelecaoModuloTouchBalcao() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SelecaoModuloTouchBalcao", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property SelecaoModuloTouchCartao() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SelecaoModuloTouchCartao", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property SelecaoModuloTouchMesa() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SelecaoModuloTouchMesa", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property semImpressao() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("semImpressao", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property semImpressao32x32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("semImpressao32x32", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property SemServico32x32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SemServico32x32", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property SenhaFocused() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SenhaFocused", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property SenhaFocused175X50() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SenhaFocused175X50", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property SenhaUnfocused() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SenhaUnfocused", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property SenhaUnfocused175X50() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SenhaUnfocused175X50", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ServidorEmRedePadrao16x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ServidorEmRedePadrao16x16", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ServidorPadrao16x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ServidorPadrao16x16", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property seta_direita_39x39() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("seta_direita_39x39", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property seta_direita_39x39bmp() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("seta_direita_39x39bmp", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property seta_esquerda_39x39() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("seta_esquerda_39x39", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property SetaComboPadrao16x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SetaComboPadrao16x16", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property setaDireita39x39Branca() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("setaDireita39x39Branca", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property setaEsquerda39x39Branca() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("setaEsquerda39x39Branca", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property seteAzul40() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("seteAzul40", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property setorImpressaoBranco50x50() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("setorImpressaoBranco50x50", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property sms40x40() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sms40x40", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property smsBranco50x50() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("smsBranco50x50", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property SmsCinzaPadrao40x40() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SmsCinzaPadrao40x40", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property smsPadrao32x32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("smsPadrao32x32", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property splash_gw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("splash_gw", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property splashExe() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("splashExe", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property tasklist_16x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("tasklist_16x16", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property tasklist_32x32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("tasklist_32x32", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property TecladoAzulEscuroPadrao80x80() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("TecladoAzulEscuroPadrao80x80", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property TecladoAzulPadrao50x50() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("TecladoAzulPadrao50x50", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property TecladoVerdeClaroPadrao80x80() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("TecladoVerdeClaroPadrao80x80", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property TecladoVerdeEscuroPadrao80x80() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("TecladoVerdeEscuroPadrao80x80", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property TituloDesconto() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("TituloDesconto", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property TouchAzulPadrao50x50() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("TouchAzulPadrao50x50", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property TouchAzulPadrao80x80() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("TouchAzulPadrao80x80", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property transferenciaBranco50x50() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("transferenciaBranco50x50", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property TransferenciaPadrao32x32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("TransferenciaPadrao32x32", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property TransferirTodosPadrao32x32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("TransferirTodosPadrao32x32", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property tresAzul40() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("tresAzul40", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property troco40x40() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("troco40x40", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property trocoExtraBranco50x50() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("trocoExtraBranco50x50", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property TrocoExtraPadrao32x32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("TrocoExtraPadrao32x32", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property trocoExtraTransparente50x50() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("trocoExtraTransparente50x50", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property umAzul40() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("umAzul40", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property umAzul96() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("umAzul96", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property umAzulClaro40() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("umAzulClaro40", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property unidadeMedicaBranco50x50() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("unidadeMedicaBranco50x50", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property usuarioBranco50x50() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("usuarioBranco50x50", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property validacaoCartaoBranco50x50() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("validacaoCartaoBranco50x50", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ValidarCartaoPadrao32x32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ValidarCartaoPadrao32x32", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property virgulaAzul40() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("virgulaAzul40", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property VisualizarCuponsPadrao32x32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("VisualizarCuponsPadrao32x32", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Voltar40x40() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Voltar40x40", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property wifiConexao16x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("wifiConexao16x16", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property zeraNumeroControleDelivery() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("zeraNumeroControleDelivery", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property zerarNumeroControleTerminal50x50() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("zerarNumeroControleTerminal50x50", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property zerarSenhaBalcaoBranco50x50() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("zerarSenhaBalcaoBranco50x50", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ZerarSenhaBalcaoPadrao32x32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ZerarSenhaBalcaoPadrao32x32", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property zeroAzul40() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("zeroAzul40", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ZeroComBorda() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ZeroComBorda", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
    End Module
End Namespace
