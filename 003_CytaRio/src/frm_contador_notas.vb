Imports DevExpress.XtraEditors
Imports MySql.Data.MySqlClient
Imports DevExpress.XtraLayout
Imports System.Data.SqlClient
Imports GwUtil
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Utils
Imports GwEnum
Imports System.Runtime.InteropServices

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_contador_notas
    Inherits DevExpress.XtraEditors.XtraForm

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

End Class
