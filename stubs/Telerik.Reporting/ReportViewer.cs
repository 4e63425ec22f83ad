// Stand-in for the reporting library's WebForms viewer: a plain control that holds the report set
// in the page markup and shows the processed text of each page as simple HTML.
using System.Globalization;
using System.Web.UI;
using System.Web.UI.WebControls;
using Telerik.Reporting;
using Telerik.Reporting.Processing;

namespace Telerik.ReportViewer.WebForms
{
    public class ReportViewer : WebControl
    {
        public IReportDocument Report { get; set; }

        protected override void RenderContents(HtmlTextWriter writer)
        {
            var report = Report as Report;
            if (report == null) return;
            foreach (var page in new ReportLayout(report).Process())
            {
                writer.Write(string.Format(CultureInfo.InvariantCulture,
                    "<div class=\"report-page\" style=\"position:relative;width:{0}pt;height:{1}pt;border:1px solid #999;margin:8px 0\">", page.Width, page.Height));
                foreach (var item in page.Items)
                {
                    writer.Write(string.Format(CultureInfo.InvariantCulture,
                        "<div style=\"position:absolute;left:{0}pt;top:{1}pt;width:{2}pt;font-size:{3}pt;text-align:{4};{5}\">",
                        item.X, item.Y, item.Width, item.FontSize, item.Align.ToString().ToLowerInvariant(),
                        item.Lines == null ? "height:" + (item.Height / 2).ToString(CultureInfo.InvariantCulture) + "pt;border-bottom:1px solid #000" : item.Bold ? "font-weight:bold" : ""));
                    // The report's text is written as it is: a handler may have set markup (a link) for the web view.
                    writer.Write(item.Text);
                    writer.Write("</div>");
                }
                writer.Write("</div>");
            }
        }
    }
}
