/*
 * Writes the PDF bytes to a temporary file, runs pdftotext on it, returns the text that pdftotext
 * writes to standard output, and deletes the file afterwards.
 */
using System.Diagnostics;
using System.IO;

namespace EmailCSharp.Tests
{
    /// <summary>Reads a PDF's text with pdftotext (pages split by form feeds).</summary>
    internal static class PdfText
    {
        public static string Read(byte[] pdf)
        {
            string path = Path.GetTempFileName();
            try
            {
                File.WriteAllBytes(path, pdf);
                // "-raw" keeps text in content-stream order, and "-" sends the output to standard
                // output.
                var start = new ProcessStartInfo("pdftotext", "-raw \"" + path + "\" -") { UseShellExecute = false, RedirectStandardOutput = true };
                using (var process = Process.Start(start))
                {
                    // Standard output is read to the end before WaitForExit, so a full pipe buffer
                    // cannot block both processes.
                    string text = process.StandardOutput.ReadToEnd();
                    process.WaitForExit();
                    return text;
                }
            }
            finally
            {
                File.Delete(path);
            }
        }
    }
}
