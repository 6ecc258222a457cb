' Declares a class that has no members, fields or behavior here.
Imports Newtonsoft
Imports Newtonsoft.Json
Imports System.Windows.Forms
Imports System.Data.SqlClient


Public Class cls_vendas_funcoes


End Class
