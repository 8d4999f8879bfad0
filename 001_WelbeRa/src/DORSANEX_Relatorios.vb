' Report classes that the report screens create and that no part holds; their layout is the stand-in's (no .rpt exists).
Public Class DORSANEX_008
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

''' <summary>
''' DORSANEX_009, like every class in this file, declares no members, so loading, data sources and
''' export all come from ReportClass.
''' </summary>
Public Class DORSANEX_009
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class DORSANEX_012
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class DORSANEX_013
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class DORSANEX_014
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

''' <summary>
''' ReportClass derives from ReportDocument, so an instance fits wherever RelatorioTabela uses a
''' ReportDocument, such as CrystalReportViewer.ReportSource.
''' </summary>
Public Class DORSANEX_015
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class DORSANEX_016
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class DORSANEX_017
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class DORSANEX_018
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

''' <summary>
''' Each class gets only the implicit public parameterless constructor, so New with no arguments is
''' the one way to create it.
''' </summary>
Public Class DORSANEX_020
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class DORSANEX_021
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class DORSANEX_022
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class DORSANEX_023
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class DORSANEX_024
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

