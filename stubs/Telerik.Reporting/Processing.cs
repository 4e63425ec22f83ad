// Stand-in for the reporting library's processing and rendering: a plain report processor that
// takes a report's rows, filters and expressions, lays its sections out on pages and writes them
// as PDF through PDFsharp (fonts from Debian's fonts-dejavu-core).
using System;
using System.Collections;
using System.Collections.Generic;
using System.Data;
using System.Globalization;
using System.IO;
using System.Linq;
using PdfSharp.Drawing;
using PdfSharp.Fonts;
using PdfSharp.Pdf;
using Telerik.Reporting.Drawing;
using Telerik.Reporting.Drawing.Shapes;

namespace Telerik.Reporting.Processing
{
    /// <summary>A processed text box: the sender of ItemDataBound; its Text is what is rendered.</summary>
    public class TextBox
    {
        public string Text { get; set; }
    }

    public class RenderingResult
    {
        internal RenderingResult(byte[] documentBytes) { DocumentBytes = documentBytes; }

        public byte[] DocumentBytes { get; }
    }

    public class ReportProcessor
    {
        public RenderingResult RenderReport(string format, IReportDocument reportDocument, Hashtable deviceInfo)
        {
            // Only PDF is rendered and deviceInfo is ignored in this stub, unlike the library's
            // ReportProcessor, which renders many formats (such as XLSX, DOCX and images) and
            // reads device settings.
            if (!string.Equals(format, "PDF", StringComparison.OrdinalIgnoreCase))
                throw new NotSupportedException("Only PDF rendering is supported: " + format);
            return new RenderingResult(PdfOutput.Write(new ReportLayout((Report)reportDocument).Process()));
        }
    }

    internal class ItemOutput
    {
        public double X, Y, Width, Height, FontSize;
        public bool Bold;
        public HorizontalAlign Align;
        public string Text;
        public List<string> Lines;          // null for a line shape
        public double LineHeight;
    }

    internal class PageOutput
    {
        public double Width, Height;
        public List<ItemOutput> Items = new List<ItemOutput>();
    }

    /// <summary>Lays a report out on pages: sections top-down at their heights, a new page when one would not fit.</summary>
    internal class ReportLayout
    {
        private class Band
        {
            public double Height;
            public List<ItemOutput> Items;
        }

        private class Page
        {
            public List<Band> Bands = new List<Band>();
            public List<DataRow> Rows = new List<DataRow>();
        }

        private readonly Report report;
        private readonly XGraphics measure;
        private readonly List<Page> pages = new List<Page>();
        private readonly double pageWidth, pageHeight, left, top, limit;
        private readonly PageHeaderSection pageHeader;
        private readonly PageFooterSection pageFooter;
        private List<DataRow> rows;
        private Page page;
        private double y;

        public ReportLayout(Report report)
        {
            this.report = report;
            PdfOutput.UseDejaVuFonts();
            measure = XGraphics.CreateMeasureContext(new XSize(2000, 2000), XGraphicsUnit.Point, XPageDirection.Downwards);
            // Letter paper, the one the reports use.
            pageWidth = report.PageSettings.Landscape ? 792 : 612;
            // PaperKind is never read, so every page is Letter-sized here, unlike the library,
            // which sizes pages from the report's paper settings.
            pageHeight = report.PageSettings.Landscape ? 612 : 792;
            left = report.PageSettings.Margins.Left.ToPoints();
            top = report.PageSettings.Margins.Top.ToPoints();
            pageHeader = report.Items.OfType<PageHeaderSection>().FirstOrDefault();
            pageFooter = report.Items.OfType<PageFooterSection>().FirstOrDefault();
            limit = pageHeight - report.PageSettings.Margins.Bottom.ToPoints() - (pageFooter == null ? 0 : pageFooter.Height.ToPoints());
        }

        public List<PageOutput> Process()
        {
            rows = ReportRows();
            // Each filter's Operator is ignored: rows are kept when the invariant-culture strings
            // of both evaluated values are equal. The library, by contrast, applies the operator
            // to the typed values.
            foreach (var filter in report.Filters)
                rows = rows.Where(r => AreEqual(Evaluate(filter.Expression, r, -1), Evaluate(filter.Value, r, -1))).ToList();

            // Only the first group is laid out, as a single group over all rows; further groups
            // are ignored, unlike the library, which groups rows by expression and nests every
            // group.
            var group = report.Groups.FirstOrDefault();
            NewPage();
            Place(report.Items.OfType<ReportHeaderSection>().FirstOrDefault(), rows.FirstOrDefault(), null);
            Place(group?.GroupHeader, rows.FirstOrDefault(), null);
            var detail = report.Items.OfType<DetailSection>().FirstOrDefault();
            foreach (var row in rows)
                Place(detail, row, group != null && group.GroupHeader != null && group.GroupHeader.PrintOnEveryPage ? group.GroupHeader : null);
            Place(group?.GroupFooter, rows.LastOrDefault(), null);

            var output = new List<PageOutput>();
            for (int i = 0; i < pages.Count; i++)
            {
                var pageOutput = new PageOutput { Width = pageWidth, Height = pageHeight };
                if (pageHeader != null && (i > 0 || pageHeader.PrintOnFirstPage))
                    pageOutput.Items.AddRange(ProcessSection(pageHeader, null, top, i).Items);
                foreach (var band in pages[i].Bands)
                    pageOutput.Items.AddRange(band.Items);
                if (pageFooter != null)
                    pageOutput.Items.AddRange(ProcessSection(pageFooter, null, limit, i).Items);
                output.Add(pageOutput);
            }
            return output;
        }

        private List<DataRow> ReportRows()
        {
            var table = report.DataSource as DataTable;
            var dataSet = report.DataSource as DataSet;
            if (dataSet != null && dataSet.Tables.Count > 0) table = dataSet.Tables[0];
            if (table == null) return new List<DataRow>();
            return table.Rows.Cast<DataRow>().Where(r => r.RowState != DataRowState.Deleted).ToList();
        }

        private void NewPage()
        {
            page = new Page();
            pages.Add(page);
            y = top;
            if (pageHeader != null && (pages.Count > 1 || pageHeader.PrintOnFirstPage))
                y += pageHeader.Height.ToPoints();
        }

        /// <summary>Places one section; on a new page, repeatHeader is placed first.</summary>
        private void Place(SectionBase section, DataRow row, SectionBase repeatHeader)
        {
            if (section == null || !section.Style.Visible) return;
            var band = ProcessSection(section, row, 0, -1);
            if (y + band.Height > limit && page.Bands.Count > 0)
            {
                NewPage();
                Place(repeatHeader, row, null);
            }
            foreach (var item in band.Items) item.Y += y;
            page.Bands.Add(band);
            if (section is DetailSection) page.Rows.Add(row);
            y += band.Height;
        }

        /// <summary>Processes a section's items at the given top; pageIndex is -1 for sections outside the page header and footer.</summary>
        private Band ProcessSection(SectionBase section, DataRow row, double bandTop, int pageIndex)
        {
            var band = new Band { Height = section.Height.ToPoints(), Items = new List<ItemOutput>() };
            foreach (var item in section.Items.OfType<ReportItem>())
            {
                var output = new ItemOutput
                {
                    X = left + item.Location.X.ToPoints(),
                    Y = bandTop + item.Location.Y.ToPoints(),
                    Width = item.Size.Width.ToPoints(),
                    Height = item.Size.Height.ToPoints(),
                };
                var textBox = item as Reporting.TextBox;
                if (textBox != null)
                {
                    var processed = new TextBox { Text = Format(textBox.Format, Evaluate(textBox.Value, row, pageIndex)) };
                    textBox.OnItemDataBound(processed);
                    // Only the first matching rule's font size and bold flag are used here;
                    // colors, background, italic and vertical alignment are never applied, whereas
                    // the library applies the whole style.
                    var rule = report.StyleSheet.FirstOrDefault(r => r.Selectors.OfType<StyleSelector>().Any(s => s.StyleName == item.StyleName));
                    output.FontSize = rule != null && rule.Style.Font.Size.Value > 0 ? rule.Style.Font.Size.ToPoints() : 10;
                    output.Bold = (rule != null && rule.Style.Font.Bold) || item.Style.Font.Bold;
                    output.Align = item.Style.TextAlign;
                    var font = PdfOutput.Font(output);
                    output.LineHeight = font.GetHeight();
                    output.Text = processed.Text ?? "";
                    output.Lines = Wrap(output.Text, font, output.Width);
                    output.Height = Math.Max(output.Height, output.Lines.Count * output.LineHeight);
                }
                else if (!((item as Shape)?.ShapeType is LineShape))
                {
                    continue;
                }
                band.Items.Add(output);
                band.Height = Math.Max(band.Height, output.Y - bandTop + output.Height);
            }
            return band;
        }

        /// <summary>Breaks text into lines that fit the width: at spaces, or inside a word longer than a line.</summary>
        private List<string> Wrap(string text, XFont font, double width)
        {
            var lines = new List<string>();
            foreach (var paragraph in text.Split('\n'))
            {
                string line = "";
                foreach (var word in paragraph.Split(' '))
                {
                    string candidate = line.Length == 0 ? word : line + " " + word;
                    if (measure.MeasureString(candidate, font).Width <= width) { line = candidate; continue; }
                    if (line.Length > 0) lines.Add(line);
                    line = word;
                    while (line.Length > 1 && measure.MeasureString(line, font).Width > width)
                    {
                        int fit = line.Length - 1;
                        while (fit > 1 && measure.MeasureString(line.Substring(0, fit), font).Width > width) fit--;
                        lines.Add(line.Substring(0, fit));
                        line = line.Substring(fit);
                    }
                }
                lines.Add(line);
            }
            return lines;
        }

        private static string Format(string format, object value)
        {
            if (value == null) return "";
            return string.IsNullOrEmpty(format) ? Convert.ToString(value, CultureInfo.CurrentCulture) : string.Format(CultureInfo.CurrentCulture, format, value);
        }

        private static bool AreEqual(object a, object b)
        {
            if (a == null || b == null) return a == null && b == null;
            return Convert.ToString(a, CultureInfo.InvariantCulture) == Convert.ToString(b, CultureInfo.InvariantCulture);
        }

        /// <summary>
        /// An expression: plain text, or "=" and terms joined by "+" (their texts concatenated): 'text',
        /// Fields.X, Parameters.X, NOW(), PageNumber, PageCount, Sum(Fields.X) over the page's rows
        /// (over all rows outside the page header and footer).
        /// </summary>
        private object Evaluate(string expression, DataRow row, int pageIndex)
        {
            if (expression == null || !expression.StartsWith("=")) return expression;
            var terms = SplitTerms(expression.Substring(1));
            if (terms.Count == 1) return Term(terms[0], row, pageIndex);
            return string.Concat(terms.Select(t => Convert.ToString(Term(t, row, pageIndex), CultureInfo.CurrentCulture)));
        }

        private static List<string> SplitTerms(string expression)
        {
            var terms = new List<string>();
            bool quoted = false;
            int start = 0;
            for (int i = 0; i < expression.Length; i++)
            {
                if (expression[i] == '\'') quoted = !quoted;
                else if (expression[i] == '+' && !quoted)
                {
                    terms.Add(expression.Substring(start, i - start));
                    start = i + 1;
                }
            }
            terms.Add(expression.Substring(start));
            return terms;
        }

        private object Term(string term, DataRow row, int pageIndex)
        {
            term = term.Trim();
            if (term.Length >= 2 && term.StartsWith("'") && term.EndsWith("'")) return term.Substring(1, term.Length - 2);
            if (term == "PageNumber") return pageIndex + 1;
            if (term == "PageCount") return pages.Count;
            if (term.Equals("NOW()", StringComparison.OrdinalIgnoreCase)) return DateTime.Now;
            if (term.StartsWith("Fields."))
            {
                if (row == null) return null;
                var value = row[term.Substring("Fields.".Length)];
                return value == DBNull.Value ? null : value;
            }
            if (term.StartsWith("Parameters."))
                return report.ReportParameters[term.Substring("Parameters.".Length)]?.Value;
            if (term.StartsWith("Sum(", StringComparison.OrdinalIgnoreCase) && term.EndsWith(")"))
            {
                string inner = term.Substring(4, term.Length - 5);
                decimal sum = 0;
                foreach (var r in pageIndex < 0 ? rows : pages[pageIndex].Rows)
                {
                    var value = Term(inner, r, pageIndex);
                    if (value != null) sum += Convert.ToDecimal(value, CultureInfo.InvariantCulture);
                }
                return sum;
            }
            // Any term outside this small set throws, unlike the library's expression engine,
            // which also supports operators, conditions and many more functions.
            throw new NotSupportedException("Expression not supported: " + term);
        }
    }

    /// <summary>Writes laid-out pages as PDF through PDFsharp.</summary>
    internal static class PdfOutput
    {
        private static readonly object FontLock = new object();

        public static void UseDejaVuFonts()
        {
            lock (FontLock)
            {
                if (GlobalFontSettings.FontResolver == null) GlobalFontSettings.FontResolver = new DejaVuFontResolver();
            }
        }

        public static XFont Font(ItemOutput item)
        {
            // Every item is drawn in DejaVu Sans, whatever font name the report sets, and italic,
            // underline and strikeout are not drawn; the library uses the fonts and styles the
            // report requests.
            return new XFont("DejaVu Sans", item.FontSize, item.Bold ? XFontStyleEx.Bold : XFontStyleEx.Regular);
        }

        public static byte[] Write(List<PageOutput> pages)
        {
            var document = new PdfDocument();
            foreach (var pageOutput in pages)
            {
                var pdfPage = document.AddPage();
                pdfPage.Width = XUnit.FromPoint(pageOutput.Width);
                pdfPage.Height = XUnit.FromPoint(pageOutput.Height);
                using (var graphics = XGraphics.FromPdfPage(pdfPage))
                {
                    foreach (var item in pageOutput.Items)
                    {
                        if (item.Lines == null)
                        {
                            graphics.DrawLine(XPens.Black, item.X, item.Y + item.Height / 2, item.X + item.Width, item.Y + item.Height / 2);
                            continue;
                        }
                        var font = Font(item);
                        for (int i = 0; i < item.Lines.Count; i++)
                        {
                            double x = item.X;
                            if (item.Align == HorizontalAlign.Right)
                                x += item.Width - graphics.MeasureString(item.Lines[i], font).Width;
                            graphics.DrawString(item.Lines[i], font, XBrushes.Black, x, item.Y + i * item.LineHeight, XStringFormats.TopLeft);
                        }
                    }
                }
            }
            using (var stream = new MemoryStream())
            {
                document.Save(stream);
                return stream.ToArray();
            }
        }

        /// <summary>Every family maps to DejaVu Sans (bold or regular).</summary>
        private class DejaVuFontResolver : IFontResolver
        {
            public FontResolverInfo ResolveTypeface(string familyName, bool isBold, bool isItalic)
            {
                return new FontResolverInfo(isBold ? "DejaVuSans-Bold" : "DejaVuSans");
            }

            public byte[] GetFont(string faceName)
            {
                return File.ReadAllBytes("/usr/share/fonts/truetype/dejavu/" + faceName + ".ttf");
            }
        }
    }
}
