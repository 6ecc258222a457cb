' My.Resources of GwManutencao: the model sheets (Resources.resx) that the product, company and chart-of-accounts imports write out for the user.
Namespace My.Resources

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("GwManutencao.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        ''' <summary>The product import's model sheet (modelo.xlsx).</summary>
        Friend ReadOnly Property modelo() As Byte()
            Get
                Return CType(ResourceManager.GetObject("modelo"), Byte())
            End Get
        End Property

        ''' <summary>The company (supplier) import's model sheet.</summary>
        Friend ReadOnly Property modeloCadastroFornecedor() As Byte()
            Get
                Return CType(ResourceManager.GetObject("modeloCadastroFornecedor"), Byte())
            End Get
        End Property

        ''' <summary>The chart-of-accounts import's model sheet.</summary>
        Friend ReadOnly Property modeloPlanoContas() As Byte()
            Get
                Return CType(ResourceManager.GetObject("modeloPlanoContas"), Byte())
            End Get
        End Property

    End Module

End Namespace
