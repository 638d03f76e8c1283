Imports System.ComponentModel
Imports RapportTrans
Imports Xunit

Public Class CrystalReport1Tests
    <Fact>
    Public Sub CreateReportBuildsANewReportInTheContainerWithTheLayoutsSections()
        Dim container As New Container
        Dim cached As New CachedCrystalReport1
        ' The wrapper goes into a container first so the created report can be checked against
        ' that same container below.
        container.Add(cached)
        Dim report As CrystalReport1 = Assert.IsType(Of CrystalReport1)(cached.CreateReport())
        ' Each CreateReport call builds a new report, so two calls give different objects.
        Assert.NotSame(report, cached.CreateReport())
        Assert.Same(container, report.Container)
        ' The stub engine reads these names from the embedded layout resource, one section per
        ' line.
        Assert.Equal({"ReportHeader", "PageHeader", "Details", "ReportFooter", "PageFooter"},
            {report.Section1.Name, report.Section2.Name, report.Section3.Name, report.Section4.Name, report.Section5.Name})
    End Sub
End Class
