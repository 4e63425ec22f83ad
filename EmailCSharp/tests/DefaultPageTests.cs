/*
 * End-to-end tests that drive the running web page over HTTP and then read the mail it produced
 * from the mailbox directory's "new" folder. Submit loads the page and posts the form back with
 * every hidden field, as a browser would. ReceivedMail polls for the message whose recipient
 * matches, and Header and Attachment pull single values out of the raw message text. PdfText then
 * turns the attached PDF into text for the content checks. Each test sends to a Guid-based
 * address, so mail left by other tests or runs never matches.
 */
using System;
using System.Collections.Specialized;
using System.IO;
using System.Linq;
using System.Net;
using System.Text;
using System.Text.RegularExpressions;
using System.Threading;
using Xunit;

namespace EmailCSharp.Tests
{
    // Drives the page served by start.sh (EMAIL_PAGE_URL) and reads what the mail server put in MAILBOX_DIR.
    public class DefaultPageTests
    {
        private static readonly string PageUrl = Environment.GetEnvironmentVariable("EMAIL_PAGE_URL") ?? "http://127.0.0.1:8080/_Default.aspx";
        /// <summary>
        /// The fallback climbs five folders up from the test binaries' folder to a sibling
        /// "mailbox" folder.
        /// </summary>
        private static readonly string Mailbox = Environment.GetEnvironmentVariable("MAILBOX_DIR")
            ?? Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../../mailbox");

        /// <summary>GETs the page, then posts the form with its hidden fields as a browser does; returns the answer.</summary>
        private static string Submit(string to, string subject, string body)
        {
            using (var client = new WebClient())
            {
                string page = client.DownloadString(PageUrl);
                var form = new NameValueCollection();
                // The pattern only matches hidden inputs written with double quotes and with
                // attributes in exactly this order: type, name, id, value. Values are HTML-decoded
                // because the page encodes them inside the attribute, and the post must carry
                // their real text.
                foreach (Match hidden in Regex.Matches(page, "<input type=\"hidden\" name=\"([^\"]+)\" id=\"[^\"]+\" value=\"([^\"]*)\""))
                    form.Add(hidden.Groups[1].Value, WebUtility.HtmlDecode(hidden.Groups[2].Value));
                form.Add("TextBox1", to);
                form.Add("TextBox2", subject);
                form.Add("TextBox3", body);
                // The button's name and caption must be in the post for the page to treat the
                // request as a click on that button.
                form.Add("Button1", "Send report");
                // UploadValues sends a form-encoded POST and returns the raw response bytes, which
                // are decoded as UTF-8.
                return Encoding.UTF8.GetString(client.UploadValues(PageUrl, form));
            }
        }

        private static string ReceivedMail(string to)
        {
            // Delivery may lag the page's answer, so this polls 100 times, 100 ms apart, which is
            // about ten seconds before it gives up.
            for (int i = 0; i < 100; i++)
            {
                foreach (string file in Directory.GetFiles(Path.Combine(Mailbox, "new")))
                {
                    string mail = File.ReadAllText(file);
                    // Each file is matched by its X-RcptTo line, so only mail for this test's
                    // unique address is returned.
                    if (mail.Contains("X-RcptTo: " + to)) return mail;
                }
                Thread.Sleep(100);
            }
            throw new Exception("No mail reached " + to);
        }

        private static string Header(string mail, string name)
        {
            // Multiline mode lets ^ match at any line start, and the lazy group with an optional
            // \r drops CRLF endings. A header that is absent gives an empty string, because a
            // failed match's group value is empty.
            return Regex.Match(mail, "^" + name + ": (.*?)\r?$", RegexOptions.Multiline).Groups[1].Value;
        }

        private static byte[] Attachment(string mail, string fileName)
        {
            // The base64 body must follow the filename parameter after exactly one blank line. The
            // capture stops at the first character outside base64 and line breaks, such as the
            // "--" of the next boundary.
            var part = Regex.Match(mail, "filename=" + Regex.Escape(fileName) + "\r?\n\r?\n([A-Za-z0-9+/=\r\n]+)");
            Assert.True(part.Success, "no attachment " + fileName);
            // Line breaks inside the base64 block are removed before decoding.
            return Convert.FromBase64String(part.Groups[1].Value.Replace("\r", "").Replace("\n", ""));
        }

        [Fact]
        public void SendsTheReportAsAPdfAttachment()
        {
            string to = "reader-" + Guid.NewGuid().ToString("N") + "@mail.example";

            string answer = Submit(to, "Monthly bonuses", "The report you asked for.");

            Assert.Contains("The email has been sent successfully", answer);
            string mail = ReceivedMail(to);
            Assert.Equal("sender@mail.example", Header(mail, "From"));
            Assert.Equal(to, Header(mail, "To"));
            Assert.Equal("Monthly bonuses", Header(mail, "Subject"));
            Assert.Contains("The report you asked for.", mail);
            byte[] pdf = Attachment(mail, "EmailReport.pdf");
            // Every PDF begins with the "%PDF" signature.
            Assert.Equal("%PDF", Encoding.ASCII.GetString(pdf, 0, 4));
            string text = PdfText.Read(pdf);
            // pdftotext's raw mode joins the cells of a row with single spaces, so the caption row
            // and a data row can be matched as plain text.
            Assert.Contains("SalesPersonID TerritoryID Bonus ModifiedDate", text);
            Assert.Contains("275 2 4100.00", text);
        }

        [Fact]
        public void EmptySubjectAndBodyGetDefaultsShownOnThePage()
        {
            string to = "reader-" + Guid.NewGuid().ToString("N") + "@mail.example";

            string answer = Submit(to, "", "");

            string mail = ReceivedMail(to);
            string subject = Header(mail, "Subject");
            Assert.StartsWith("Report Generated at:", subject);
            Assert.Contains("report is exported and attached to the message", mail);
            // The page writes the subject it chose back into the subject field's value attribute,
            // and the default body into the textarea.
            Assert.Contains("value=\"" + subject + "\"", answer);
            Assert.Contains("report is exported and attached to the message</textarea>", answer);
        }
    }
}
