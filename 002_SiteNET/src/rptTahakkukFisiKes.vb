''' <summary>
''' The report the screens fill; its layout was a report designer file, which is not rebuilt.
''' </summary>
Public Class rptTahakkukFisiKes
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class
