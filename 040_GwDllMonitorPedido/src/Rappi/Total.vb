' Holds order totals as Double amounts, unlike the Decimal money fields of the other models, plus
' nested Charge and OtherTotals objects.
Imports Newtonsoft.Json
Namespace Rappi
Public Class Total

    Public Property total_products As Double

    Public Property total_discounts As Double

    Public Property total_order As Double

    Public Property total_to_pay As Double

    Public Property discount_by_support As Double

    Public Property charges As Charge

    Public Property other_totals As OtherTotals

End Class
End Namespace
