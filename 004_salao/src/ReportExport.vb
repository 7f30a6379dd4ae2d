''' <summary>
''' Export of a filled report to a file, as ordemservicoe does when it saves a service order.
''' </summary>
Module ReportExport

    ''' <summary>
    ''' Writes the report, with the data given to SetDataSource, as a PDF file. A relative name
    ''' lands in the working folder.
    ''' </summary>
    Public Sub ExportToPDF(ByVal report As CrystalDecisions.CrystalReports.Engine.ReportDocument, ByVal fileName As String)
        report.ExportToDisk(CrystalDecisions.Shared.ExportFormatType.PortableDocFormat, fileName)
    End Sub
End Module
