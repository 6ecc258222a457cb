' My.Resources of GwSat: the logo that frm_gerenciador shows, missing from the project, as a blank placeholder.
Namespace My.Resources

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources

        ''' <summary>The logo on frm_gerenciador (blank placeholder).</summary>
        Friend ReadOnly Property logo_gw() As System.Drawing.Bitmap
            Get
                Return New System.Drawing.Bitmap(1, 1)
            End Get
        End Property

    End Module

End Namespace
