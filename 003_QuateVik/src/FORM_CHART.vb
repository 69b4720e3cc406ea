''' <summary>
''' Sales charts. Form_ADMIN (Form_ADMIN.SalesReport.vb) fills the labels and the points of the series
''' "Tickets" (Chart1) and "Ventas" (Chart2) before showing it.
''' </summary>
Public Class FORM_CHART

End Class
