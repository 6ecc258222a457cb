' Supplier record type: inherits fornecedoreModel unchanged and adds no members.
Imports GwOffice.Models
Imports GwUtil.Model

Public Class cls_fornecedor_dados : Inherits GwUtil.Model.fornecedoreModel

End Class
