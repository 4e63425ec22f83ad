Namespace ClassLibrary1.Tests
    ''' <summary>Renders a report to PDF as callers do and reads its text back with pdftotext (pages split by form feeds).</summary>
    Friend Module PdfText
        ''' <summary>
        ''' Renders with no device info, as callers outside the tests do, and returns whatever
        ''' pdftotext prints to standard output.
        ''' </summary>
        Function Render(ByVal report As Telerik.Reporting.Report) As String
            Dim result As Telerik.Reporting.Processing.RenderingResult = New Telerik.Reporting.Processing.ReportProcessor().RenderReport("PDF", report, Nothing)
            ' pdftotext needs a file path to read from, so the PDF bytes go to a temp file, and
            ' the trailing "-" argument sends the text to standard output.
            Dim path As String = System.IO.Path.GetTempFileName()
            Try
                System.IO.File.WriteAllBytes(path, result.DocumentBytes)
                Using process As System.Diagnostics.Process = System.Diagnostics.Process.Start(New System.Diagnostics.ProcessStartInfo("pdftotext", "-raw """ & path & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
                    ' The output is read to its end before WaitForExit, so the child can't block
                    ' on a full pipe.
                    Dim text As String = process.StandardOutput.ReadToEnd()
                    process.WaitForExit()
                    Return text
                End Using
            Finally
                ' Runs even when writing or the process fails, so no temp file is left behind.
                System.IO.File.Delete(path)
            End Try
        End Function
    End Module
End Namespace
