Option Strict On
Option Explicit On


Namespace My.Resources
    
    '''<summary>
    '''  Uma classe de recurso de tipo de alta segurança, para pesquisar cadeias de caracteres localizadas etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "16.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module Resources
        
        Private resourceMan As Global.System.Resources.ResourceManager
        
        Private resourceCulture As Global.System.Globalization.CultureInfo
        
        '''<summary>
        '''  Retorna a instância de ResourceManager armazenada em cache usada por essa classe.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("GwConfiguracoes.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property
        
        '''<summary>
        '''  Substitui a propriedade CurrentUICulture do thread atual para todas as
        '''  pesquisas de recursos que usam essa classe de recurso de tipo de alta segurança.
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
        '''  Consulta um recurso adaptado de tipo System.IO.UnmanagedMemoryStream.
        '''</summary>
        Friend ReadOnly Property ALTO_1() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("ALTO_1", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Consulta um recurso adaptado de tipo System.IO.UnmanagedMemoryStream.
        '''</summary>
        Friend ReadOnly Property ALTO_2() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("ALTO_2", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Consulta um recurso adaptado de tipo System.IO.UnmanagedMemoryStream.
        '''</summary>
        Friend ReadOnly Property BAIXO_1() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("BAIXO_1", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Consulta um recurso adaptado de tipo System.IO.UnmanagedMemoryStream.
        '''</summary>
        Friend ReadOnly Property BAIXO_2() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("BAIXO_2", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Consulta um recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property save_32x32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("save_32x32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Consulta um recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property splashExe() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("splashExe", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
