Imports System.Web
Imports Xunit

' Needs the seeded database that start.sh loads from AdventureWorks.sql.
Namespace ClassLibrary1.Tests
    Public Class Report1Tests

        <Fact>
        Public Sub ShowsOnlyTheRowsWhoseAddressLine2IsMyParam()
            Dim report As New Report1()
            ' With MyParam set to "Suite 100", only the rows for Bothell and Seattle should be
            ' shown; the rows for Redmond and Portland must be left out.
            report.ReportParameters("MyParam").Value = "Suite 100"

            Dim text As String = PdfText.Render(report)

            ' The header captions and each row's cells are matched as single space-joined lines of
            ' pdftotext output.
            Assert.Contains("AddressID AddressLine2 City", text)
            Assert.Contains("1 Suite 100 Bothell", text)
            Assert.Contains("2 Suite 100 Seattle", text)
            Assert.DoesNotContain("Redmond", text)
            Assert.DoesNotContain("Portland", text)
            ' "1 of 1" is the page footer; the two matching rows fit on one page.
            Assert.Contains("1 of 1", text)
        End Sub

        <Fact>
        Public Sub UnsetMyParamMatchesTheRowWithoutAddressLine2()
            ' An unset MyParam matches only the row with a null AddressLine2, so Portland appears
            ' and the Suite 100 rows don't.
            Dim text As String = PdfText.Render(New Report1())

            Assert.Contains("Portland", text)
            Assert.DoesNotContain("Bothell", text)
        End Sub

        <Fact>
        Public Sub CaptionsRepeatOnEveryPage()
            Dim report As New Report1()
            report.ReportParameters("MyParam").Value = "Suite 100"
            ' The report's DataSource is an AdventureWorksDataSet, so rows can be added to it in
            ' memory before rendering: 40 added plus 2 seeded Suite 100 rows give 42 matches,
            ' enough for a second page.
            Dim table As AdventureWorksDataSet.AdventureWorksDataSetTableDataTable = CType(report.DataSource, AdventureWorksDataSet).AdventureWorksDataSetTable
            For i As Integer = 1 To 40
                table.AddAdventureWorksDataSetTableRow("Suite 100", "Town " & i)
            Next

            ' ChrW(12) is the form feed that pdftotext writes between pages, so pages(1) is the
            ' second page.
            Dim pages As String() = PdfText.Render(report).Split(ChrW(12))

            Assert.Contains("2 of 2", pages(1))
            Assert.Contains("AddressID AddressLine2 City", pages(0))
            Assert.Contains("AddressID AddressLine2 City", pages(1))
            ' The last added row appears on page 2 next to the header, which shows the captions
            ' were printed again there.
            Assert.Contains("Town 40", pages(1))
        End Sub
    End Class

    Public Class TestingTests

        ' Mono's System.Web takes over the configuration of the process that makes an HttpContext, so
        ' each request runs in an AppDomain of its own, and the report is made before the request starts.
        ' The domains stay loaded: after an unload, Mono at times crashes when the next domain starts Npgsql.
        Private Shared Function RenderInRequest(ByVal query As String) As String
            ' The new domain copies the current setup information, so it reads the same
            ' configuration file and connection string.
            Dim domain As AppDomain = AppDomain.CreateDomain("request", Nothing, AppDomain.CurrentDomain.SetupInformation)
            ' DoCallBack runs a shared method that takes no arguments, so the query goes in and
            ' the text comes back through the domain's SetData and GetData.
            domain.SetData("query", query)
            domain.DoCallBack(AddressOf RenderInDomain)
            ' Line feeds are removed so the link markup still matches where pdftotext wraps it.
            Return CStr(domain.GetData("text")).Replace(vbLf, "")
        End Function

        Private Shared Sub RenderInDomain()
            Dim report As New Testing()
            ' The response writes to TextWriter.Null, so nothing is sent anywhere; only the query
            ' string varies between requests.
            HttpContext.Current = New HttpContext(New HttpRequest("", "http://127.0.0.1/", CStr(AppDomain.CurrentDomain.GetData("query"))), New HttpResponse(System.IO.TextWriter.Null))
            AppDomain.CurrentDomain.SetData("text", PdfText.Render(report))
        End Sub

        <Fact>
        Public Sub ReportViewLinksEachNameToASearch()
            Dim text As String = RenderInRequest("optype=Report")

            ' In the Report view the name becomes an anchor whose URL query is form-encoded, so
            ' spaces become "+" and "&" becomes "%26", and the plain name no longer appears.
            Assert.Contains("href='http://www.google.com/search?q=Road+Bike+%26+Co'", text)
            Assert.Contains("Google</a>", text)
            Assert.DoesNotContain("Road Bike & Co", text)
        End Sub

        <Fact>
        Public Sub OutsideARequestNamesStayPlain()
            ' Rendering outside RenderInRequest leaves HttpContext.Current unset, so no link text
            ' such as "Check in" is produced.
            Dim text As String = PdfText.Render(New Testing())

            Assert.Contains("680 FR-R92B-58 Black HL Road Frame", text)
            Assert.Contains("Road Bike & Co", text)
            Assert.DoesNotContain("Check in", text)
        End Sub

        <Fact>
        Public Sub OnlyTheMhtmlExportGetsLinks()
            ' The same request path gives links for an MHTML export but plain names for a PDF
            ' export.
            Assert.Contains("search?q=HL+Road+Frame", RenderInRequest("optype=Export&ExportFormat=MHTML"))

            Dim text As String = RenderInRequest("optype=Export&ExportFormat=PDF")
            Assert.Contains("HL Road Frame", text)
            Assert.DoesNotContain("Check in", text)
        End Sub
    End Class
End Namespace
