/*
 * Renders the report shown in the page's report viewer to PDF and emails it as an attachment when
 * the button is clicked. Empty subject and body boxes are filled with default text first, and the
 * SMTP host is read from the SmtpServer app setting.
 */
using System;
using System.Linq;
using System.Web;
using System.Web.UI;
using System.Web.UI.WebControls;
using Telerik.Reporting.Processing;
using Telerik.Reporting;
using System.Net.Mail;
using System.IO;
using Report = Telerik.Reporting.Report;


namespace EmailCSharp
{
    public partial class _Default: System.Web.UI.Page
    {
        protected void Page_Load(object sender, EventArgs e)
        {

        }
        private void MailReport(Report report, string from, string to, string subject, string body)
        {
            //---- export to PDF ------//
            ReportProcessor processor = new ReportProcessor();
            // The whole PDF is rendered into memory as one byte array.
            RenderingResult result = processor.RenderReport("PDF", report, null);

            //---- create the attachment -----//
            using (MemoryStream stream = new MemoryStream(result.DocumentBytes))
            {
                stream.Position = 0;
                // The stream must stay open until Send, so the message and client live inside its
                // using block.
                Attachment attachment = new Attachment(stream, report.Name + ".pdf");

                //---- create the message -----//
                // Disposing the message disposes its attachment too.
                using (MailMessage message = new MailMessage(from, to, subject, body))
                {
                    message.Attachments.Add(attachment);

                    //---- send the message -----//
                    String smtpServer = System.Configuration.ConfigurationManager.AppSettings["SmtpServer"];
                    using (SmtpClient smtp = new SmtpClient(smtpServer))
                    {
                        // Sending blocks, and any SMTP failure throws out of the click handler, so
                        // the success label is not set.
                        smtp.Send(message);
                    }
                }
            }
        }

        protected void Button1_Click(object sender, EventArgs e)
        {
            // A recipient that fails the validators sends nothing, also when the browser did not
            // check it; the page then shows the validators' messages.
            if (!Page.IsValid)
            {
                return;
            }

            if (TextBox2.Text == "")
            {
                // The default is written back into the box, so the user sees the subject that was
                // used.
                TextBox2.Text = "Report Generated at:" + DateTime.Now.ToString();
            }
            if (TextBox3.Text == "")
            {
                TextBox3.Text = "report is exported and attached to the message";
            }

            // The cast throws if the viewer holds anything other than a Report.
            Report report = (Report)ReportViewer1.Report;
            MailReport(report, "sender@mail.example", TextBox1.Text, TextBox2.Text, TextBox3.Text);
            Label4.Text = "The email has been sent successfully";
        }
    }


}
