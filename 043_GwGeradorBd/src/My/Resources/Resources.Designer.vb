' My.Resources of GwGeradorBd: the two images that its forms show, missing from the project, as blank placeholders.
Namespace My.Resources

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources

        ''' <summary>The logo on frm_gerador (blank placeholder).</summary>
        Friend ReadOnly Property logo_garçom_01() As System.Drawing.Bitmap
            Get
                Return New System.Drawing.Bitmap(1, 1)
            End Get
        End Property

        ''' <summary>The background of frm_splash (blank placeholder).</summary>
        Friend ReadOnly Property splashExe() As System.Drawing.Bitmap
            Get
                Return New System.Drawing.Bitmap(1, 1)
            End Get
        End Property

    End Module

End Namespace
