/*
 * Renders the report class to PDF in-process and checks the extracted text of each page; pages are
 * separated by the form feeds that pdftotext writes. The report's constructor loads its data, so
 * every test here needs the database that start.sh seeds. The failure test constructs the report
 * in a separate AppDomain, because a domain reads its configuration file only when it is created.
 * That domain gets a temporary copy of the configuration with the database port changed.
 */
using System;
using System.IO;
using ClassLibrary1;
using Telerik.Reporting.Processing;
using Xunit;

namespace EmailCSharp.Tests
{
    // Needs the seeded database that start.sh loads from AdventureWorks.sql.
    public class EmailReportTests
    {
        private static string[] RenderPages()
        {
            var result = new ReportProcessor().RenderReport("PDF", new EmailReport(), null);
            // The split on form feeds gives one element per page, plus whatever follows the last
            // form feed.
            return PdfText.Read(result.DocumentBytes).Split('\f');
        }

        [Fact]
        public void ShowsEveryRowAndSumsBonusPerPage()
        {
            string[] pages = RenderPages();

            // ToString("d") uses the current culture's short date pattern, which matches how the
            // report formats dates in the current culture.
            Assert.Contains("275 2 4100.00 " + new DateTime(2026, 1, 15).ToString("d"), pages[0]);
            Assert.Contains("278 6 500.00 " + new DateTime(2026, 4, 10).ToString("d"), pages[0]);
            // "1 of 2" is the page footer's numbering, so the rows must span exactly two pages.
            Assert.Contains("1 of 2", pages[0]);
            Assert.Contains("9100.00", pages[0]);
            Assert.Contains("280 1 5000.00 " + new DateTime(2026, 6, 30).ToString("d"), pages[1]);
            Assert.Contains("11700.00", pages[1]);
        }

        [Fact]
        public void CaptionsShowOncePerPage()
        {
            string[] pages = RenderPages();

            foreach (string page in new[] { pages[0], pages[1] })
            {
                // Assert.Single needs exactly one matching line, so the captions may appear once
                // on each page but never twice.
                Assert.Single(page.Split('\n'), line => line == "SalesPersonID TerritoryID Bonus ModifiedDate");
                Assert.Single(page.Split('\n'), line => line == "EmailReport");
            }
        }

        [Fact]
        public void AFailedLoadReachesTheCaller()
        {
            // The same configuration, with the database on a port where nothing listens.
            AppDomainSetup setup = AppDomain.CurrentDomain.SetupInformation;
            string config = Path.GetTempFileName();
            // Only the port differs in the copy, so the database connection fails while every
            // other setting stays valid.
            File.WriteAllText(config, File.ReadAllText(setup.ConfigurationFile).Replace("Port=5432", "Port=1"));
            setup.ConfigurationFile = config;
            AppDomain domain = AppDomain.CreateDomain("unreachable", null, setup);
            try
            {
                // DoCallBack runs the static CreateReport inside the new domain. An exception
                // thrown there is carried back into this domain and caught by ThrowsAny.
                Assert.ThrowsAny<Exception>(() => domain.DoCallBack(CreateReport));
            }
            finally
            {
                // The domain is unloaded before its configuration file is deleted.
                AppDomain.Unload(domain);
                File.Delete(config);
            }
        }

        private static void CreateReport()
        {
            new EmailReport();
        }
    }
}
