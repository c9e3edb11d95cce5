' The report classes Crystal generated from the .rpt layouts (the layouts are not in the repository).
' Each is a ReportDocument the viewer or printer stand-in takes as it is.
Imports CrystalDecisions.CrystalReports.Engine

Public Class CrystalReportCleanRoom : Inherits ReportDocument : End Class
Public Class ReportDep : Inherits ReportDocument : End Class
Public Class ReportDep2_58 : Inherits ReportDocument : End Class
Public Class ReportDep2_80 : Inherits ReportDocument : End Class
Public Class ReportPictures : Inherits ReportDocument : End Class
Public Class ReportCupon80 : Inherits ReportDocument : End Class
Public Class ReportCupon58 : Inherits ReportDocument : End Class
Public Class sale : Inherits ReportDocument : End Class
Public Class sale2_58 : Inherits ReportDocument : End Class
Public Class sale2_80 : Inherits ReportDocument : End Class
Public Class sale_credit : Inherits ReportDocument : End Class
Public Class ReportReg2 : Inherits ReportDocument : End Class
Public Class CrystalReport_Room_ALL2 : Inherits ReportDocument : End Class
Public Class CrystalReportDays : Inherits ReportDocument : End Class
Public Class ReportSaleVat : Inherits ReportDocument : End Class
