' Stand-in for CrystalDecisions.Shared (SAP Crystal Reports for .NET), which no registry serves here.
' Only the export settings and the request context that the program names.
Namespace CrystalDecisions.[Shared]

    Public Enum ExportDestinationType
        NoDestination = 0
        DiskFile = 1
    End Enum

    Public Enum ExportFormatType
        NoFormat = 0
        CrystalReport = 1
        RichText = 2
        WordForWindows = 3
        Excel = 4
        PortableDocFormat = 5
    End Enum

    ''' <summary>Where and in what form ReportDocument.Export writes.</summary>
    Public Class ExportOptions
        Public Property ExportDestinationType As ExportDestinationType
        Public Property ExportFormatType As ExportFormatType
        Public Property DestinationOptions As Object
    End Class

    ''' <summary>The file an export to disk writes.</summary>
    Public Class DiskFileDestinationOptions
        Public Property DiskFileName As String
    End Class

    ''' <summary>The request a cached report is asked for (only passed through by the program).</summary>
    Public Class RequestContext
    End Class

End Namespace
