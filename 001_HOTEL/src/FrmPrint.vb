' The shared Crystal preview window: the report code sets CrystalReportViewer1.ReportSource and refreshes it.
Public Class FrmPrint
End Class
