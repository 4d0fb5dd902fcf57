' Stand-in for Crystal Reports (CrystalDecisions.Shared): the export and print option types the program uses.
Namespace CrystalDecisions.Shared

    ''' <summary>
    ''' Crystal Reports defines many more export formats; only these two exist here.
    ''' </summary>
    Public Enum ExportFormatType
        NoFormat = 0
        PortableDocFormat = 5
    End Enum

    Public Enum PaperOrientation
        DefaultPaperOrientation = 0
        Portrait = 1
        Landscape = 2
    End Enum

    Public Enum AreaSectionKind
        GroupHeader = 3
    End Enum

    Public Class ExportOptions
        Public Property FormatOptions As Object
    End Class

    Public Class ExcelFormatOptions
        Public Property ExcelUseConstantColumnWidth As Boolean
        Public Property ExcelAreaGroupNumber As Integer
        Public Property ExcelAreaType As AreaSectionKind
    End Class

    Public Class RequestContext
    End Class

End Namespace
