Imports System.Web
Namespace ClassLibrary1
''' <summary>
''' Telerik report over the AdventureWorks dataset, with four columns per row: ProductID,
''' ProductNumber, Color and Name.
''' </summary>
Public Class Testing
    Inherits Telerik.Reporting.Report

    ''' <summary>
    ''' Runs once for each detail row as its name box is bound. At that point sender's Text already
    ''' holds the evaluated =Fields.Name value, and only this row's processing item is changed.
    ''' </summary>
    Private Sub nameDataTextBox_ItemDataBound(ByVal sender As Object, ByVal e As System.EventArgs) Handles nameDataTextBox.ItemDataBound
        Dim httpContext As System.Web.HttpContext = System.Web.HttpContext.Current
        ' HttpContext.Current is Nothing outside an ASP.NET request, and then the name is left as
        ' plain text.
        If Not (httpContext Is Nothing) Then
            Dim op As String = httpContext.Request.QueryString("optype")
            Dim exportFormat As String = httpContext.Request.QueryString("ExportFormat")
            ' A missing query value comes back as Nothing, which matches neither test, so the text
            ' stays unchanged.
            If (op = "Report") OrElse (op = "Export" AndAlso exportFormat = "MHTML") Then
                ' TryCast yields Nothing for any sender that is not a processing TextBox, so such
                ' calls are ignored instead of failing.
                Dim sendingTextBox As Telerik.Reporting.Processing.TextBox = TryCast(sender, Telerik.Reporting.Processing.TextBox)
                If Not (sendingTextBox Is Nothing) Then
                    ' The product name is URL-encoded so spaces or '&' in it stay inside the q
                    ' parameter. The box text becomes raw anchor markup, which is why it is only
                    ' set for the web report view or an MHTML export.
                    sendingTextBox.Text = String.Format("<a href='http://www.google.com/search?q={0}' type='text/html'>Check in Google</a>", HttpUtility.UrlEncode(sendingTextBox.Text))
                End If
            End If
        End If
    End Sub


    ''' <summary>
    ''' InitializeComponent must run before Fill, because it creates both the dataset and the table
    ''' adapter that Fill uses.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
        Try
            ' A failed fill is written to debug output and handed on to the caller, so the report
            ' is never built with an empty table.
            Me.AdventureWorksDataSetTableAdapter1.Fill(Me.AdventureWorksDataSet.AdventureWorksDataSetTable)

        Catch ex As System.Exception
            System.Diagnostics.Debug.WriteLine(ex.Message)
            ' A bare Throw rethrows the original exception with its stack trace intact.
            Throw
        End Try
    End Sub

    Private Sub InitializeComponent()
        Dim styleRule1 As Telerik.Reporting.Drawing.StyleRule = New Telerik.Reporting.Drawing.StyleRule()
        Dim styleRule2 As Telerik.Reporting.Drawing.StyleRule = New Telerik.Reporting.Drawing.StyleRule()
        Dim styleRule3 As Telerik.Reporting.Drawing.StyleRule = New Telerik.Reporting.Drawing.StyleRule()
        Dim styleRule4 As Telerik.Reporting.Drawing.StyleRule = New Telerik.Reporting.Drawing.StyleRule()
        Me.pageHeader = New Telerik.Reporting.PageHeaderSection()
        Me.reportNameTextBox = New Telerik.Reporting.TextBox()
        Me.productIDCaptionTextBox = New Telerik.Reporting.TextBox()
        Me.productNumberCaptionTextBox = New Telerik.Reporting.TextBox()
        Me.colorCaptionTextBox = New Telerik.Reporting.TextBox()
        Me.nameCaptionTextBox = New Telerik.Reporting.TextBox()
        Me.pageFooter = New Telerik.Reporting.PageFooterSection()
        Me.currentTimeTextBox = New Telerik.Reporting.TextBox()
        Me.pageInfoTextBox = New Telerik.Reporting.TextBox()
        Me.reportHeader = New Telerik.Reporting.ReportHeaderSection()
        Me.titleTextBox = New Telerik.Reporting.TextBox()
        Me.productIDCaptionTextBox1 = New Telerik.Reporting.TextBox()
        Me.productNumberCaptionTextBox1 = New Telerik.Reporting.TextBox()
        Me.colorCaptionTextBox1 = New Telerik.Reporting.TextBox()
        Me.nameCaptionTextBox1 = New Telerik.Reporting.TextBox()
        Me.detail = New Telerik.Reporting.DetailSection()
        Me.productIDDataTextBox = New Telerik.Reporting.TextBox()
        Me.productNumberDataTextBox = New Telerik.Reporting.TextBox()
        Me.colorDataTextBox = New Telerik.Reporting.TextBox()
        Me.nameDataTextBox = New Telerik.Reporting.TextBox()
        Me.AdventureWorksDataSet = New ClassLibrary1.AdventureWorksDataSet()
        Me.AdventureWorksDataSetTableAdapter1 = New ClassLibrary1.AdventureWorksDataSetTableAdapters.AdventureWorksDataSetTableAdapter()
        CType(Me.AdventureWorksDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'pageHeader
        '
        Me.pageHeader.Height = New Telerik.Reporting.Drawing.Unit(1.3587301969528198R, Telerik.Reporting.Drawing.UnitType.Cm)
        Me.pageHeader.Items.AddRange(New Telerik.Reporting.ReportItemBase() {Me.reportNameTextBox, Me.productIDCaptionTextBox, Me.productNumberCaptionTextBox, Me.colorCaptionTextBox, Me.nameCaptionTextBox})
        Me.pageHeader.Name = "pageHeader"
        Me.pageHeader.PrintOnFirstPage = False
        '
        'reportNameTextBox
        '
        Me.reportNameTextBox.Location = New Telerik.Reporting.Drawing.PointU(New Telerik.Reporting.Drawing.Unit(0.05291005223989487R, Telerik.Reporting.Drawing.UnitType.Cm), New Telerik.Reporting.Drawing.Unit(0.05291005223989487R, Telerik.Reporting.Drawing.UnitType.Cm))
        Me.reportNameTextBox.Name = "reportNameTextBox"
        Me.reportNameTextBox.Size = New Telerik.Reporting.Drawing.SizeU(New Telerik.Reporting.Drawing.Unit(16.296297073364258R, Telerik.Reporting.Drawing.UnitType.Cm), New Telerik.Reporting.Drawing.Unit(0.6000000238418579R, Telerik.Reporting.Drawing.UnitType.Cm))
        Me.reportNameTextBox.StyleName = "PageInfo"
        Me.reportNameTextBox.Value = "Testing"
        '
        'productIDCaptionTextBox
        '
        Me.productIDCaptionTextBox.Location = New Telerik.Reporting.Drawing.PointU(New Telerik.Reporting.Drawing.Unit(0.05291005223989487R, Telerik.Reporting.Drawing.UnitType.Cm), New Telerik.Reporting.Drawing.Unit(0.7058201432228088R, Telerik.Reporting.Drawing.UnitType.Cm))
        Me.productIDCaptionTextBox.Name = "productIDCaptionTextBox"
        Me.productIDCaptionTextBox.Size = New Telerik.Reporting.Drawing.SizeU(New Telerik.Reporting.Drawing.Unit(4.034391403198242R, Telerik.Reporting.Drawing.UnitType.Cm), New Telerik.Reporting.Drawing.Unit(0.6000000238418579R, Telerik.Reporting.Drawing.UnitType.Cm))
        Me.productIDCaptionTextBox.StyleName = "Caption"
        Me.productIDCaptionTextBox.Value = "ProductID"
        '
        'productNumberCaptionTextBox
        '
        Me.productNumberCaptionTextBox.Location = New Telerik.Reporting.Drawing.PointU(New Telerik.Reporting.Drawing.Unit(4.140211582183838R, Telerik.Reporting.Drawing.UnitType.Cm), New Telerik.Reporting.Drawing.Unit(0.7058201432228088R, Telerik.Reporting.Drawing.UnitType.Cm))
        Me.productNumberCaptionTextBox.Name = "productNumberCaptionTextBox"
        Me.productNumberCaptionTextBox.Size = New Telerik.Reporting.Drawing.SizeU(New Telerik.Reporting.Drawing.Unit(4.034391403198242R, Telerik.Reporting.Drawing.UnitType.Cm), New Telerik.Reporting.Drawing.Unit(0.6000000238418579R, Telerik.Reporting.Drawing.UnitType.Cm))
        Me.productNumberCaptionTextBox.StyleName = "Caption"
        Me.productNumberCaptionTextBox.Value = "ProductNumber"
        '
        'colorCaptionTextBox
        '
        Me.colorCaptionTextBox.Location = New Telerik.Reporting.Drawing.PointU(New Telerik.Reporting.Drawing.Unit(8.227513313293457R, Telerik.Reporting.Drawing.UnitType.Cm), New Telerik.Reporting.Drawing.Unit(0.7058201432228088R, Telerik.Reporting.Drawing.UnitType.Cm))
        Me.colorCaptionTextBox.Name = "colorCaptionTextBox"
        Me.colorCaptionTextBox.Size = New Telerik.Reporting.Drawing.SizeU(New Telerik.Reporting.Drawing.Unit(4.034391403198242R, Telerik.Reporting.Drawing.UnitType.Cm), New Telerik.Reporting.Drawing.Unit(0.6000000238418579R, Telerik.Reporting.Drawing.UnitType.Cm))
        Me.colorCaptionTextBox.StyleName = "Caption"
        Me.colorCaptionTextBox.Value = "Color"
        '
        'nameCaptionTextBox
        '
        Me.nameCaptionTextBox.Location = New Telerik.Reporting.Drawing.PointU(New Telerik.Reporting.Drawing.Unit(12.314815521240234R, Telerik.Reporting.Drawing.UnitType.Cm), New Telerik.Reporting.Drawing.Unit(0.7058201432228088R, Telerik.Reporting.Drawing.UnitType.Cm))
        Me.nameCaptionTextBox.Name = "nameCaptionTextBox"
        Me.nameCaptionTextBox.Size = New Telerik.Reporting.Drawing.SizeU(New Telerik.Reporting.Drawing.Unit(4.034391403198242R, Telerik.Reporting.Drawing.UnitType.Cm), New Telerik.Reporting.Drawing.Unit(0.6000000238418579R, Telerik.Reporting.Drawing.UnitType.Cm))
        Me.nameCaptionTextBox.StyleName = "Caption"
        Me.nameCaptionTextBox.Value = "Name"
        '
        'pageFooter
        '
        Me.pageFooter.Height = New Telerik.Reporting.Drawing.Unit(0.7142857313156128R, Telerik.Reporting.Drawing.UnitType.Cm)
        Me.pageFooter.Items.AddRange(New Telerik.Reporting.ReportItemBase() {Me.currentTimeTextBox, Me.pageInfoTextBox})
        Me.pageFooter.Name = "pageFooter"
        '
        'currentTimeTextBox
        '
        Me.currentTimeTextBox.Location = New Telerik.Reporting.Drawing.PointU(New Telerik.Reporting.Drawing.Unit(0.05291005223989487R, Telerik.Reporting.Drawing.UnitType.Cm), New Telerik.Reporting.Drawing.Unit(0.05291005223989487R, Telerik.Reporting.Drawing.UnitType.Cm))
        Me.currentTimeTextBox.Name = "currentTimeTextBox"
        Me.currentTimeTextBox.Size = New Telerik.Reporting.Drawing.SizeU(New Telerik.Reporting.Drawing.Unit(8.12169361114502R, Telerik.Reporting.Drawing.UnitType.Cm), New Telerik.Reporting.Drawing.Unit(0.6000000238418579R, Telerik.Reporting.Drawing.UnitType.Cm))
        Me.currentTimeTextBox.StyleName = "PageInfo"
        Me.currentTimeTextBox.Value = "=NOW()"
        '
        'pageInfoTextBox
        '
        Me.pageInfoTextBox.Location = New Telerik.Reporting.Drawing.PointU(New Telerik.Reporting.Drawing.Unit(8.227513313293457R, Telerik.Reporting.Drawing.UnitType.Cm), New Telerik.Reporting.Drawing.Unit(0.05291005223989487R, Telerik.Reporting.Drawing.UnitType.Cm))
        Me.pageInfoTextBox.Name = "pageInfoTextBox"
        Me.pageInfoTextBox.Size = New Telerik.Reporting.Drawing.SizeU(New Telerik.Reporting.Drawing.Unit(8.12169361114502R, Telerik.Reporting.Drawing.UnitType.Cm), New Telerik.Reporting.Drawing.Unit(0.6000000238418579R, Telerik.Reporting.Drawing.UnitType.Cm))
        Me.pageInfoTextBox.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Right
        Me.pageInfoTextBox.StyleName = "PageInfo"
        Me.pageInfoTextBox.Value = "=PageNumber + ' of ' + PageCount"
        '
        'reportHeader
        '
        Me.reportHeader.Height = New Telerik.Reporting.Drawing.Unit(2.705820083618164R, Telerik.Reporting.Drawing.UnitType.Cm)
        Me.reportHeader.Items.AddRange(New Telerik.Reporting.ReportItemBase() {Me.titleTextBox, Me.productIDCaptionTextBox1, Me.productNumberCaptionTextBox1, Me.colorCaptionTextBox1, Me.nameCaptionTextBox1})
        Me.reportHeader.Name = "reportHeader"
        '
        'titleTextBox
        '
        Me.titleTextBox.Name = "titleTextBox"
        Me.titleTextBox.Size = New Telerik.Reporting.Drawing.SizeU(New Telerik.Reporting.Drawing.Unit(16.402116775512695R, Telerik.Reporting.Drawing.UnitType.Cm), New Telerik.Reporting.Drawing.Unit(2.0R, Telerik.Reporting.Drawing.UnitType.Cm))
        Me.titleTextBox.StyleName = "Title"
        Me.titleTextBox.Value = "Testing"
        '
        'productIDCaptionTextBox1
        '
        Me.productIDCaptionTextBox1.Location = New Telerik.Reporting.Drawing.PointU(New Telerik.Reporting.Drawing.Unit(0.05291005223989487R, Telerik.Reporting.Drawing.UnitType.Cm), New Telerik.Reporting.Drawing.Unit(2.052910089492798R, Telerik.Reporting.Drawing.UnitType.Cm))
        Me.productIDCaptionTextBox1.Name = "productIDCaptionTextBox1"
        Me.productIDCaptionTextBox1.Size = New Telerik.Reporting.Drawing.SizeU(New Telerik.Reporting.Drawing.Unit(4.034391403198242R, Telerik.Reporting.Drawing.UnitType.Cm), New Telerik.Reporting.Drawing.Unit(0.6000000238418579R, Telerik.Reporting.Drawing.UnitType.Cm))
        Me.productIDCaptionTextBox1.StyleName = "Caption"
        Me.productIDCaptionTextBox1.Value = "ProductID"
        '
        'productNumberCaptionTextBox1
        '
        Me.productNumberCaptionTextBox1.Location = New Telerik.Reporting.Drawing.PointU(New Telerik.Reporting.Drawing.Unit(4.140211582183838R, Telerik.Reporting.Drawing.UnitType.Cm), New Telerik.Reporting.Drawing.Unit(2.052910089492798R, Telerik.Reporting.Drawing.UnitType.Cm))
        Me.productNumberCaptionTextBox1.Name = "productNumberCaptionTextBox1"
        Me.productNumberCaptionTextBox1.Size = New Telerik.Reporting.Drawing.SizeU(New Telerik.Reporting.Drawing.Unit(4.034391403198242R, Telerik.Reporting.Drawing.UnitType.Cm), New Telerik.Reporting.Drawing.Unit(0.6000000238418579R, Telerik.Reporting.Drawing.UnitType.Cm))
        Me.productNumberCaptionTextBox1.StyleName = "Caption"
        Me.productNumberCaptionTextBox1.Value = "ProductNumber"
        '
        'colorCaptionTextBox1
        '
        Me.colorCaptionTextBox1.Location = New Telerik.Reporting.Drawing.PointU(New Telerik.Reporting.Drawing.Unit(8.227513313293457R, Telerik.Reporting.Drawing.UnitType.Cm), New Telerik.Reporting.Drawing.Unit(2.052910089492798R, Telerik.Reporting.Drawing.UnitType.Cm))
        Me.colorCaptionTextBox1.Name = "colorCaptionTextBox1"
        Me.colorCaptionTextBox1.Size = New Telerik.Reporting.Drawing.SizeU(New Telerik.Reporting.Drawing.Unit(4.034391403198242R, Telerik.Reporting.Drawing.UnitType.Cm), New Telerik.Reporting.Drawing.Unit(0.6000000238418579R, Telerik.Reporting.Drawing.UnitType.Cm))
        Me.colorCaptionTextBox1.StyleName = "Caption"
        Me.colorCaptionTextBox1.Value = "Color"
        '
        'nameCaptionTextBox1
        '
        Me.nameCaptionTextBox1.Location = New Telerik.Reporting.Drawing.PointU(New Telerik.Reporting.Drawing.Unit(12.314815521240234R, Telerik.Reporting.Drawing.UnitType.Cm), New Telerik.Reporting.Drawing.Unit(2.052910089492798R, Telerik.Reporting.Drawing.UnitType.Cm))
        Me.nameCaptionTextBox1.Name = "nameCaptionTextBox1"
        Me.nameCaptionTextBox1.Size = New Telerik.Reporting.Drawing.SizeU(New Telerik.Reporting.Drawing.Unit(4.034391403198242R, Telerik.Reporting.Drawing.UnitType.Cm), New Telerik.Reporting.Drawing.Unit(0.6000000238418579R, Telerik.Reporting.Drawing.UnitType.Cm))
        Me.nameCaptionTextBox1.StyleName = "Caption"
        Me.nameCaptionTextBox1.Value = "Name"
        '
        'detail
        '
        Me.detail.Height = New Telerik.Reporting.Drawing.Unit(0.7142857313156128R, Telerik.Reporting.Drawing.UnitType.Cm)
        Me.detail.Items.AddRange(New Telerik.Reporting.ReportItemBase() {Me.productIDDataTextBox, Me.productNumberDataTextBox, Me.colorDataTextBox, Me.nameDataTextBox})
        Me.detail.Name = "detail"
        '
        'productIDDataTextBox
        '
        Me.productIDDataTextBox.Location = New Telerik.Reporting.Drawing.PointU(New Telerik.Reporting.Drawing.Unit(0.05291005223989487R, Telerik.Reporting.Drawing.UnitType.Cm), New Telerik.Reporting.Drawing.Unit(0.05291005223989487R, Telerik.Reporting.Drawing.UnitType.Cm))
        Me.productIDDataTextBox.Name = "productIDDataTextBox"
        Me.productIDDataTextBox.Size = New Telerik.Reporting.Drawing.SizeU(New Telerik.Reporting.Drawing.Unit(4.034391403198242R, Telerik.Reporting.Drawing.UnitType.Cm), New Telerik.Reporting.Drawing.Unit(0.6000000238418579R, Telerik.Reporting.Drawing.UnitType.Cm))
        Me.productIDDataTextBox.StyleName = "Data"
        Me.productIDDataTextBox.Value = "=Fields.ProductID"
        '
        'productNumberDataTextBox
        '
        Me.productNumberDataTextBox.Location = New Telerik.Reporting.Drawing.PointU(New Telerik.Reporting.Drawing.Unit(4.140211582183838R, Telerik.Reporting.Drawing.UnitType.Cm), New Telerik.Reporting.Drawing.Unit(0.05291005223989487R, Telerik.Reporting.Drawing.UnitType.Cm))
        Me.productNumberDataTextBox.Name = "productNumberDataTextBox"
        Me.productNumberDataTextBox.Size = New Telerik.Reporting.Drawing.SizeU(New Telerik.Reporting.Drawing.Unit(4.034391403198242R, Telerik.Reporting.Drawing.UnitType.Cm), New Telerik.Reporting.Drawing.Unit(0.6000000238418579R, Telerik.Reporting.Drawing.UnitType.Cm))
        Me.productNumberDataTextBox.StyleName = "Data"
        Me.productNumberDataTextBox.Value = "=Fields.ProductNumber"
        '
        'colorDataTextBox
        '
        Me.colorDataTextBox.Location = New Telerik.Reporting.Drawing.PointU(New Telerik.Reporting.Drawing.Unit(8.227513313293457R, Telerik.Reporting.Drawing.UnitType.Cm), New Telerik.Reporting.Drawing.Unit(0.05291005223989487R, Telerik.Reporting.Drawing.UnitType.Cm))
        Me.colorDataTextBox.Name = "colorDataTextBox"
        Me.colorDataTextBox.Size = New Telerik.Reporting.Drawing.SizeU(New Telerik.Reporting.Drawing.Unit(4.034391403198242R, Telerik.Reporting.Drawing.UnitType.Cm), New Telerik.Reporting.Drawing.Unit(0.6000000238418579R, Telerik.Reporting.Drawing.UnitType.Cm))
        Me.colorDataTextBox.StyleName = "Data"
        Me.colorDataTextBox.Value = "=Fields.Color"
        '
        'nameDataTextBox
        '
        Me.nameDataTextBox.Location = New Telerik.Reporting.Drawing.PointU(New Telerik.Reporting.Drawing.Unit(12.314815521240234R, Telerik.Reporting.Drawing.UnitType.Cm), New Telerik.Reporting.Drawing.Unit(0.05291005223989487R, Telerik.Reporting.Drawing.UnitType.Cm))
        Me.nameDataTextBox.Name = "nameDataTextBox"
        Me.nameDataTextBox.Size = New Telerik.Reporting.Drawing.SizeU(New Telerik.Reporting.Drawing.Unit(4.034391403198242R, Telerik.Reporting.Drawing.UnitType.Cm), New Telerik.Reporting.Drawing.Unit(0.6000000238418579R, Telerik.Reporting.Drawing.UnitType.Cm))
        Me.nameDataTextBox.StyleName = "Data"
        Me.nameDataTextBox.Value = "=Fields.Name"
        '
        'AdventureWorksDataSet
        '
        Me.AdventureWorksDataSet.DataSetName = "AdventureWorksDataSet"
        Me.AdventureWorksDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'AdventureWorksDataSetTableAdapter1
        '
        Me.AdventureWorksDataSetTableAdapter1.ClearBeforeFill = True
        '
        'Testing
        '
        Me.DataSource = Me.AdventureWorksDataSet
        Me.Items.AddRange(New Telerik.Reporting.ReportItemBase() {Me.pageHeader, Me.pageFooter, Me.reportHeader, Me.detail})
        Me.PageSettings.Landscape = False
        Me.PageSettings.Margins.Bottom = New Telerik.Reporting.Drawing.Unit(2.539682626724243R, Telerik.Reporting.Drawing.UnitType.Cm)
        Me.PageSettings.Margins.Left = New Telerik.Reporting.Drawing.Unit(2.539682626724243R, Telerik.Reporting.Drawing.UnitType.Cm)
        Me.PageSettings.Margins.Right = New Telerik.Reporting.Drawing.Unit(2.539682626724243R, Telerik.Reporting.Drawing.UnitType.Cm)
        Me.PageSettings.Margins.Top = New Telerik.Reporting.Drawing.Unit(2.539682626724243R, Telerik.Reporting.Drawing.UnitType.Cm)
        Me.PageSettings.PaperKind = System.Drawing.Printing.PaperKind.Letter
        Me.Style.BackgroundColor = System.Drawing.Color.White
        styleRule1.Selectors.AddRange(New Telerik.Reporting.Drawing.ISelector() {New Telerik.Reporting.Drawing.StyleSelector("Title")})
        styleRule1.Style.Color = System.Drawing.Color.Black
        styleRule1.Style.Font.Name = "Tahoma"
        styleRule1.Style.Font.Size = New Telerik.Reporting.Drawing.Unit(20.0R, Telerik.Reporting.Drawing.UnitType.Point)
        styleRule1.Style.Font.Style = System.Drawing.FontStyle.Bold
        styleRule2.Selectors.AddRange(New Telerik.Reporting.Drawing.ISelector() {New Telerik.Reporting.Drawing.StyleSelector("Caption")})
        styleRule2.Style.Color = System.Drawing.Color.Black
        styleRule2.Style.Font.Name = "Tahoma"
        styleRule2.Style.Font.Size = New Telerik.Reporting.Drawing.Unit(11.0R, Telerik.Reporting.Drawing.UnitType.Point)
        styleRule2.Style.Font.Style = System.Drawing.FontStyle.Regular
        styleRule2.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        styleRule3.Selectors.AddRange(New Telerik.Reporting.Drawing.ISelector() {New Telerik.Reporting.Drawing.StyleSelector("Data")})
        styleRule3.Style.Font.Name = "Tahoma"
        styleRule3.Style.Font.Size = New Telerik.Reporting.Drawing.Unit(11.0R, Telerik.Reporting.Drawing.UnitType.Point)
        styleRule3.Style.Font.Style = System.Drawing.FontStyle.Regular
        styleRule3.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        styleRule4.Selectors.AddRange(New Telerik.Reporting.Drawing.ISelector() {New Telerik.Reporting.Drawing.StyleSelector("PageInfo")})
        styleRule4.Style.Font.Name = "Tahoma"
        styleRule4.Style.Font.Size = New Telerik.Reporting.Drawing.Unit(11.0R, Telerik.Reporting.Drawing.UnitType.Point)
        styleRule4.Style.Font.Style = System.Drawing.FontStyle.Regular
        styleRule4.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle
        Me.StyleSheet.AddRange(New Telerik.Reporting.Drawing.StyleRule() {styleRule1, styleRule2, styleRule3, styleRule4})
        Me.Width = New Telerik.Reporting.Drawing.Unit(16.402116775512695R, Telerik.Reporting.Drawing.UnitType.Cm)
        CType(Me.AdventureWorksDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    ''' <summary>
    ''' Skipped on page one, where reportHeader already shows the title and its own copy of the
    ''' captions; this header repeats the captions on later pages.
    ''' </summary>
    Friend WithEvents pageHeader As Telerik.Reporting.PageHeaderSection
    Friend WithEvents reportNameTextBox As Telerik.Reporting.TextBox
    Friend WithEvents productIDCaptionTextBox As Telerik.Reporting.TextBox
    Friend WithEvents productNumberCaptionTextBox As Telerik.Reporting.TextBox
    Friend WithEvents colorCaptionTextBox As Telerik.Reporting.TextBox
    Friend WithEvents nameCaptionTextBox As Telerik.Reporting.TextBox
    ''' <summary>
    ''' Holds the time printed at render and a "PageNumber of PageCount" label.
    ''' </summary>
    Friend WithEvents pageFooter As Telerik.Reporting.PageFooterSection
    Friend WithEvents currentTimeTextBox As Telerik.Reporting.TextBox
    Friend WithEvents pageInfoTextBox As Telerik.Reporting.TextBox
    Friend WithEvents reportHeader As Telerik.Reporting.ReportHeaderSection
    Friend WithEvents titleTextBox As Telerik.Reporting.TextBox
    Friend WithEvents productIDCaptionTextBox1 As Telerik.Reporting.TextBox
    Friend WithEvents productNumberCaptionTextBox1 As Telerik.Reporting.TextBox
    Friend WithEvents colorCaptionTextBox1 As Telerik.Reporting.TextBox
    Friend WithEvents nameCaptionTextBox1 As Telerik.Reporting.TextBox
    Friend WithEvents detail As Telerik.Reporting.DetailSection
    Friend WithEvents productIDDataTextBox As Telerik.Reporting.TextBox
    Friend WithEvents productNumberDataTextBox As Telerik.Reporting.TextBox
    Friend WithEvents colorDataTextBox As Telerik.Reporting.TextBox
    ''' <summary>
    ''' WithEvents is what lets the Handles clause attach nameDataTextBox_ItemDataBound.
    ''' </summary>
    Friend WithEvents nameDataTextBox As Telerik.Reporting.TextBox
    ''' <summary>
    ''' Serves as the report's DataSource. The adapter has ClearBeforeFill set, so each Fill
    ''' replaces the table's rows instead of appending to them.
    ''' </summary>
    Friend WithEvents AdventureWorksDataSet As ClassLibrary1.AdventureWorksDataSet
    Friend WithEvents AdventureWorksDataSetTableAdapter1 As ClassLibrary1.AdventureWorksDataSetTableAdapters.AdventureWorksDataSetTableAdapter
End Class
End Namespace
