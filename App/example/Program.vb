' Renders Report1 or Testing to a PDF file:
'   mono Example.exe Report1 out.pdf [MyParam]
Module Program
    Sub Main(ByVal args As String())
        Dim report As Telerik.Reporting.Report = CType(Activator.CreateInstance(Type.GetType("ClassLibrary1." & args(0) & ", App", True)), Telerik.Reporting.Report)
        If args.Length > 2 Then
            report.ReportParameters("MyParam").Value = args(2)
        End If
        Dim result As Telerik.Reporting.Processing.RenderingResult = New Telerik.Reporting.Processing.ReportProcessor().RenderReport("PDF", report, Nothing)
        System.IO.File.WriteAllBytes(args(1), result.DocumentBytes)
    End Sub
End Module
