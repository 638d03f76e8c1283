' Plain stand-in for the commercial report engine: only the members that src/CrystalReport1.vb
' uses. It renders nothing. A report's layout is read from the resource named by ResourceName, as
' the engine would, but in the plainest form, one section name a line, not the engine's own format.
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.IO

Namespace CrystalReports.Engine
    Public Class ReportDocument
        Inherits Component
    End Class

    Public Class ReportClass
        Inherits ReportDocument

        Private _reportDefinition As ReportDefinition

        Public Overridable Property ResourceName() As String

        ''' <summary>
        ''' The layout, read the first time it is asked for from the resource named by ResourceName,
        ''' embedded beside the report class's namespace.
        ''' </summary>
        Public ReadOnly Property ReportDefinition() As ReportDefinition
            Get
                If _reportDefinition Is Nothing Then
                    _reportDefinition = New ReportDefinition
                    Using reader As New StreamReader(Me.GetType().Assembly.GetManifestResourceStream(Me.GetType(), ResourceName))
                        Do While reader.Peek() >= 0
                            _reportDefinition.Sections.Add(New Section With {.Name = reader.ReadLine()})
                        Loop
                    End Using
                End If
                Return _reportDefinition
            End Get
        End Property
    End Class

    Public Class ReportDefinition
        Public ReadOnly Sections As New List(Of Section)
    End Class

    Public Class Section
        Public Name As String
    End Class
End Namespace

Namespace ReportSource
    Public Interface ICachedReport
        Property IsCacheable() As Boolean
        Property ShareDBLogonInfo() As Boolean
        Property CacheTimeOut() As TimeSpan
        Function CreateReport() As CrystalReports.Engine.ReportDocument
        Function GetCustomizedCacheKey(ByVal request As [Shared].RequestContext) As String
    End Interface

    Public Class CachedReportConstants
        Public Shared ReadOnly DEFAULT_TIMEOUT As TimeSpan = TimeSpan.FromHours(1)
    End Class
End Namespace

Namespace [Shared]
    Public Class ExportOptions
    End Class

    Public Class RequestContext
    End Class
End Namespace
