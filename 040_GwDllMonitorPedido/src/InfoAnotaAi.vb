' Groups one order's data as plain settable properties: identifiers, timestamps, delivery type,
' merchant, customer, address, amounts, and lists of payments, items and discounts.
Imports System.Collections.Generic

Public Class InfoAnotaAi
    Public Property menu_version As Integer
    Public Property id As String
    Public Property check As CheckAnotaAi
    Public Property shortReference As Int64
    Public Property createdAt As DateTime
    Public Property type As tipoEntregaAnotaAi
    Public Property time_max As DateTime
    Public Property merchant As Merchant
    ''' <summary>
    ''' The list properties start as Nothing until assigned, so callers must check them before
    ''' iterating.
    ''' </summary>
    Public Property payments As List(Of Payment)
    Public Property customer As Customer
    Public Property deliveryAddress As Address
    Public Property items As List(Of Item)
    Public Property total As Double
    Public Property deliveryFee As Double
    Public Property discounts As List(Of Discount)
End Class
