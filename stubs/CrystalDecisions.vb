' Stand-in for the Crystal Reports runtime, which can't be had here. It holds only the members
' Form3 uses and draws no report: the viewer is an empty control that keeps its report source.

Namespace Global.CrystalDecisions.Shared
    Public Enum PaperOrientation
        DefaultPaperOrientation
    End Enum

    Public Enum PaperSize
        DefaultPaperSize
    End Enum

    Public Enum PaperSource
        Upper
    End Enum

    Public Enum PrinterDuplex
        [Default]
    End Enum
End Namespace

Namespace Global.CrystalDecisions.CrystalReports.Engine
    Public Class PrintOptions
        Public Property PaperOrientation As CrystalDecisions.Shared.PaperOrientation
        Public Property PaperSize As CrystalDecisions.Shared.PaperSize
        Public Property PaperSource As CrystalDecisions.Shared.PaperSource
        Public Property PrinterDuplex As CrystalDecisions.Shared.PrinterDuplex
    End Class

    Public Class ReportClass
        Public ReadOnly Property PrintOptions As New PrintOptions
    End Class
End Namespace

Namespace Global.CrystalDecisions.Windows.Forms
    Public Class CrystalReportViewer
        Inherits System.Windows.Forms.UserControl

        Public Property ActiveViewIndex As Integer
        Public Property ReportSource As Object
    End Class
End Namespace
