/*
 * Defines a Telerik report that lists SalesPersonID, TerritoryID, Bonus and ModifiedDate, with one
 * detail band per row. The constructor builds every section through InitializeComponent and then
 * fills the dataset bound as DataSource, so the Fields expressions have rows when the report
 * renders. The first page shows the report header's title and captions. Later pages repeat the
 * captions in the page header. Each page footer shows the current time, the page count and a Bonus
 * total.
 */
namespace ClassLibrary1
{
    using System;
    using System.Data;
    using System.Drawing;
    using System.Drawing.Printing;
    using Telerik.Reporting;
    using Telerik.Reporting.Drawing;
    
    /// <summary>
    /// Summary description for EmailReport.
    /// </summary>
    public class EmailReport : Telerik.Reporting.Report
    {
        /// <summary>
        /// pageHeader skips the first page, where reportHeader already shows the captions, so
        /// captions appear once per page.
        /// </summary>
        private Telerik.Reporting.PageHeaderSection pageHeader;
        private Telerik.Reporting.TextBox reportNameTextBox;
        /// <summary>
        /// Caption and data boxes share four column left edges at 0.05, 4.14, 8.23 and 12.31 cm,
        /// each 4.03 cm wide. Since 0.05 + 4.03 = 4.08, a 0.05 cm gap is left before the next
        /// column. Moving a column means moving its caption here, its copy in reportHeader and its
        /// data box together.
        /// </summary>
        private Telerik.Reporting.TextBox salesPersonIDCaptionTextBox;
        private Telerik.Reporting.TextBox territoryIDCaptionTextBox;
        private Telerik.Reporting.TextBox bonusCaptionTextBox;
        private Telerik.Reporting.TextBox modifiedDateCaptionTextBox;
        private Telerik.Reporting.PageFooterSection pageFooter;
        private Telerik.Reporting.TextBox currentTimeTextBox;
        /// <summary>
        /// Evaluated per page, giving text such as 2 of 5.
        /// </summary>
        private Telerik.Reporting.TextBox pageInfoTextBox;
        private Telerik.Reporting.ReportHeaderSection reportHeader;
        private Telerik.Reporting.TextBox titleTextBox;
        private Telerik.Reporting.TextBox salesPersonIDCaptionTextBox1;
        private Telerik.Reporting.TextBox territoryIDCaptionTextBox1;
        private Telerik.Reporting.TextBox bonusCaptionTextBox1;
        private Telerik.Reporting.TextBox modifiedDateCaptionTextBox1;
        /// <summary>
        /// Repeated once per row; at 4.04 cm tall it holds the data row plus shape1 below it.
        /// </summary>
        private Telerik.Reporting.DetailSection detail;
        private Telerik.Reporting.TextBox territoryIDDataTextBox;
        private Telerik.Reporting.TextBox bonusDataTextBox;
        private Telerik.Reporting.TextBox modifiedDateDataTextBox;
        private ClassLibrary1.AdventureWorksDataSet adventureWorksDataSet;
        private ClassLibrary1.AdventureWorksDataSetTableAdapters.AdventureWorksDataSetTableAdapter adventureWorksDataSetTableAdapter1;
        private Telerik.Reporting.TextBox salesPersonIDDataTextBox;

        /// <summary>
        /// Builds the layout first, then loads rows; the Fill needs the adapter and dataset that
        /// InitializeComponent creates.
        /// </summary>
        public EmailReport()
        {
            InitializeComponent();

            try
            {
                // ClearBeforeFill is true, so each Fill replaces the table's rows rather than
                // appending to them.
                this.adventureWorksDataSetTableAdapter1.Fill(this.adventureWorksDataSet.AdventureWorksDataSetTable);
            }
            catch (System.Exception ex)
            {
                // A failed load is written to debug output and handed on to the caller, so it is
                // never rendered as a report without rows.
                System.Diagnostics.Debug.WriteLine(ex.Message);
                // A bare throw keeps the original stack trace.
                throw;
            }
        }
               
         /// <summary>
        /// Required method for telerik Reporting designer support - do not modify
        /// the contents of this method with the code editor.
        /// </summary>
        private void InitializeComponent()
        {     
            Telerik.Reporting.Drawing.StyleRule styleRule1 = new Telerik.Reporting.Drawing.StyleRule();
            Telerik.Reporting.Drawing.StyleRule styleRule2 = new Telerik.Reporting.Drawing.StyleRule();
            Telerik.Reporting.Drawing.StyleRule styleRule3 = new Telerik.Reporting.Drawing.StyleRule();
            Telerik.Reporting.Drawing.StyleRule styleRule4 = new Telerik.Reporting.Drawing.StyleRule();

            this.pageHeader = new Telerik.Reporting.PageHeaderSection();
            this.reportNameTextBox = new Telerik.Reporting.TextBox();
            this.salesPersonIDCaptionTextBox = new Telerik.Reporting.TextBox();
            this.territoryIDCaptionTextBox = new Telerik.Reporting.TextBox();
            this.bonusCaptionTextBox = new Telerik.Reporting.TextBox();
            this.modifiedDateCaptionTextBox = new Telerik.Reporting.TextBox();
            this.pageFooter = new Telerik.Reporting.PageFooterSection();
            this.currentTimeTextBox = new Telerik.Reporting.TextBox();
            this.pageInfoTextBox = new Telerik.Reporting.TextBox();
            this.textBox1 = new Telerik.Reporting.TextBox();
            this.reportHeader = new Telerik.Reporting.ReportHeaderSection();
            this.titleTextBox = new Telerik.Reporting.TextBox();
            this.salesPersonIDCaptionTextBox1 = new Telerik.Reporting.TextBox();
            this.territoryIDCaptionTextBox1 = new Telerik.Reporting.TextBox();
            this.bonusCaptionTextBox1 = new Telerik.Reporting.TextBox();
            this.modifiedDateCaptionTextBox1 = new Telerik.Reporting.TextBox();
            this.detail = new Telerik.Reporting.DetailSection();
            this.salesPersonIDDataTextBox = new Telerik.Reporting.TextBox();
            this.territoryIDDataTextBox = new Telerik.Reporting.TextBox();
            this.bonusDataTextBox = new Telerik.Reporting.TextBox();
            this.modifiedDateDataTextBox = new Telerik.Reporting.TextBox();
            this.adventureWorksDataSet = new ClassLibrary1.AdventureWorksDataSet();
            this.adventureWorksDataSetTableAdapter1 = new ClassLibrary1.AdventureWorksDataSetTableAdapters.AdventureWorksDataSetTableAdapter();
            this.shape1 = new Telerik.Reporting.Shape();
            ((System.ComponentModel.ISupportInitialize)(this.adventureWorksDataSet)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this)).BeginInit();
            // 
            // pageHeader
            // 
            this.pageHeader.Height = new Telerik.Reporting.Drawing.Unit(1.3587301969528198, Telerik.Reporting.Drawing.UnitType.Cm);
            this.pageHeader.Items.AddRange(new Telerik.Reporting.ReportItemBase[] {
            this.reportNameTextBox,
            this.salesPersonIDCaptionTextBox,
            this.territoryIDCaptionTextBox,
            this.bonusCaptionTextBox,
            this.modifiedDateCaptionTextBox});
            this.pageHeader.Name = "pageHeader";
            this.pageHeader.PrintOnFirstPage = false;
            // 
            // reportNameTextBox
            // 
            this.reportNameTextBox.Location = new Telerik.Reporting.Drawing.PointU(new Telerik.Reporting.Drawing.Unit(0.05291005223989487, Telerik.Reporting.Drawing.UnitType.Cm), new Telerik.Reporting.Drawing.Unit(0.05291005223989487, Telerik.Reporting.Drawing.UnitType.Cm));
            this.reportNameTextBox.Name = "reportNameTextBox";
            this.reportNameTextBox.Size = new Telerik.Reporting.Drawing.SizeU(new Telerik.Reporting.Drawing.Unit(16.296297073364258, Telerik.Reporting.Drawing.UnitType.Cm), new Telerik.Reporting.Drawing.Unit(0.6000000238418579, Telerik.Reporting.Drawing.UnitType.Cm));
            this.reportNameTextBox.StyleName = "PageInfo";
            this.reportNameTextBox.Value = "EmailReport";
            // 
            // salesPersonIDCaptionTextBox
            // 
            this.salesPersonIDCaptionTextBox.Location = new Telerik.Reporting.Drawing.PointU(new Telerik.Reporting.Drawing.Unit(0.05291005223989487, Telerik.Reporting.Drawing.UnitType.Cm), new Telerik.Reporting.Drawing.Unit(0.7058201432228088, Telerik.Reporting.Drawing.UnitType.Cm));
            this.salesPersonIDCaptionTextBox.Name = "salesPersonIDCaptionTextBox";
            this.salesPersonIDCaptionTextBox.Size = new Telerik.Reporting.Drawing.SizeU(new Telerik.Reporting.Drawing.Unit(4.034391403198242, Telerik.Reporting.Drawing.UnitType.Cm), new Telerik.Reporting.Drawing.Unit(0.6000000238418579, Telerik.Reporting.Drawing.UnitType.Cm));
            this.salesPersonIDCaptionTextBox.StyleName = "Caption";
            this.salesPersonIDCaptionTextBox.Value = "SalesPersonID";
            // 
            // territoryIDCaptionTextBox
            // 
            this.territoryIDCaptionTextBox.Location = new Telerik.Reporting.Drawing.PointU(new Telerik.Reporting.Drawing.Unit(4.140211582183838, Telerik.Reporting.Drawing.UnitType.Cm), new Telerik.Reporting.Drawing.Unit(0.7058201432228088, Telerik.Reporting.Drawing.UnitType.Cm));
            this.territoryIDCaptionTextBox.Name = "territoryIDCaptionTextBox";
            this.territoryIDCaptionTextBox.Size = new Telerik.Reporting.Drawing.SizeU(new Telerik.Reporting.Drawing.Unit(4.034391403198242, Telerik.Reporting.Drawing.UnitType.Cm), new Telerik.Reporting.Drawing.Unit(0.6000000238418579, Telerik.Reporting.Drawing.UnitType.Cm));
            this.territoryIDCaptionTextBox.StyleName = "Caption";
            this.territoryIDCaptionTextBox.Value = "TerritoryID";
            // 
            // bonusCaptionTextBox
            // 
            this.bonusCaptionTextBox.Location = new Telerik.Reporting.Drawing.PointU(new Telerik.Reporting.Drawing.Unit(8.227513313293457, Telerik.Reporting.Drawing.UnitType.Cm), new Telerik.Reporting.Drawing.Unit(0.7058201432228088, Telerik.Reporting.Drawing.UnitType.Cm));
            this.bonusCaptionTextBox.Name = "bonusCaptionTextBox";
            this.bonusCaptionTextBox.Size = new Telerik.Reporting.Drawing.SizeU(new Telerik.Reporting.Drawing.Unit(4.034391403198242, Telerik.Reporting.Drawing.UnitType.Cm), new Telerik.Reporting.Drawing.Unit(0.6000000238418579, Telerik.Reporting.Drawing.UnitType.Cm));
            this.bonusCaptionTextBox.StyleName = "Caption";
            this.bonusCaptionTextBox.Value = "Bonus";
            // 
            // modifiedDateCaptionTextBox
            // 
            this.modifiedDateCaptionTextBox.Location = new Telerik.Reporting.Drawing.PointU(new Telerik.Reporting.Drawing.Unit(12.314815521240234, Telerik.Reporting.Drawing.UnitType.Cm), new Telerik.Reporting.Drawing.Unit(0.7058201432228088, Telerik.Reporting.Drawing.UnitType.Cm));
            this.modifiedDateCaptionTextBox.Name = "modifiedDateCaptionTextBox";
            this.modifiedDateCaptionTextBox.Size = new Telerik.Reporting.Drawing.SizeU(new Telerik.Reporting.Drawing.Unit(4.034391403198242, Telerik.Reporting.Drawing.UnitType.Cm), new Telerik.Reporting.Drawing.Unit(0.6000000238418579, Telerik.Reporting.Drawing.UnitType.Cm));
            this.modifiedDateCaptionTextBox.StyleName = "Caption";
            this.modifiedDateCaptionTextBox.Value = "ModifiedDate";
            // 
            // pageFooter
            // 
            this.pageFooter.Height = new Telerik.Reporting.Drawing.Unit(0.7142857313156128, Telerik.Reporting.Drawing.UnitType.Cm);
            this.pageFooter.Items.AddRange(new Telerik.Reporting.ReportItemBase[] {
            this.currentTimeTextBox,
            this.pageInfoTextBox,
            this.textBox1});
            this.pageFooter.Name = "pageFooter";
            // 
            // currentTimeTextBox
            // 
            this.currentTimeTextBox.Location = new Telerik.Reporting.Drawing.PointU(new Telerik.Reporting.Drawing.Unit(0.05291005223989487, Telerik.Reporting.Drawing.UnitType.Cm), new Telerik.Reporting.Drawing.Unit(0.05291005223989487, Telerik.Reporting.Drawing.UnitType.Cm));
            this.currentTimeTextBox.Name = "currentTimeTextBox";
            this.currentTimeTextBox.Size = new Telerik.Reporting.Drawing.SizeU(new Telerik.Reporting.Drawing.Unit(3.020634889602661, Telerik.Reporting.Drawing.UnitType.Cm), new Telerik.Reporting.Drawing.Unit(0.6000000238418579, Telerik.Reporting.Drawing.UnitType.Cm));
            this.currentTimeTextBox.StyleName = "PageInfo";
            this.currentTimeTextBox.Value = "=NOW()";
            // 
            // pageInfoTextBox
            // 
            this.pageInfoTextBox.Location = new Telerik.Reporting.Drawing.PointU(new Telerik.Reporting.Drawing.Unit(3.126655101776123, Telerik.Reporting.Drawing.UnitType.Cm), new Telerik.Reporting.Drawing.Unit(0.05291005223989487, Telerik.Reporting.Drawing.UnitType.Cm));
            this.pageInfoTextBox.Name = "pageInfoTextBox";
            this.pageInfoTextBox.Size = new Telerik.Reporting.Drawing.SizeU(new Telerik.Reporting.Drawing.Unit(6.4202351570129395, Telerik.Reporting.Drawing.UnitType.Cm), new Telerik.Reporting.Drawing.Unit(0.6000000238418579, Telerik.Reporting.Drawing.UnitType.Cm));
            this.pageInfoTextBox.Style.Font.Style = System.Drawing.FontStyle.Regular;
            this.pageInfoTextBox.Style.TextAlign = Telerik.Reporting.Drawing.HorizontalAlign.Right;
            this.pageInfoTextBox.StyleName = "PageInfo";
            this.pageInfoTextBox.Value = "=PageNumber + \' of \' + PageCount";
            // 
            // textBox1
            // 
            this.textBox1.Location = new Telerik.Reporting.Drawing.PointU(new Telerik.Reporting.Drawing.Unit(9.600000381469727, Telerik.Reporting.Drawing.UnitType.Cm), new Telerik.Reporting.Drawing.Unit(0.02655513770878315, Telerik.Reporting.Drawing.UnitType.Cm));
            this.textBox1.Name = "textBox1";
            this.textBox1.Size = new Telerik.Reporting.Drawing.SizeU(new Telerik.Reporting.Drawing.Unit(6.1735453605651855, Telerik.Reporting.Drawing.UnitType.Cm), new Telerik.Reporting.Drawing.Unit(0.6000000238418579, Telerik.Reporting.Drawing.UnitType.Cm));
            this.textBox1.StyleName = "PageInfo";
            this.textBox1.Value = "=Sum(Fields.Bonus)";
            // 
            // reportHeader
            // 
            this.reportHeader.Height = new Telerik.Reporting.Drawing.Unit(2.705820083618164, Telerik.Reporting.Drawing.UnitType.Cm);
            this.reportHeader.Items.AddRange(new Telerik.Reporting.ReportItemBase[] {
            this.titleTextBox,
            this.salesPersonIDCaptionTextBox1,
            this.territoryIDCaptionTextBox1,
            this.bonusCaptionTextBox1,
            this.modifiedDateCaptionTextBox1});
            this.reportHeader.Name = "reportHeader";
            // 
            // titleTextBox
            // 
            this.titleTextBox.Name = "titleTextBox";
            this.titleTextBox.Size = new Telerik.Reporting.Drawing.SizeU(new Telerik.Reporting.Drawing.Unit(16.402116775512695, Telerik.Reporting.Drawing.UnitType.Cm), new Telerik.Reporting.Drawing.Unit(2D, Telerik.Reporting.Drawing.UnitType.Cm));
            this.titleTextBox.StyleName = "Title";
            this.titleTextBox.Value = "EmailReport";
            // 
            // salesPersonIDCaptionTextBox1
            // 
            this.salesPersonIDCaptionTextBox1.Location = new Telerik.Reporting.Drawing.PointU(new Telerik.Reporting.Drawing.Unit(0.05291005223989487, Telerik.Reporting.Drawing.UnitType.Cm), new Telerik.Reporting.Drawing.Unit(2.052910089492798, Telerik.Reporting.Drawing.UnitType.Cm));
            this.salesPersonIDCaptionTextBox1.Name = "salesPersonIDCaptionTextBox1";
            this.salesPersonIDCaptionTextBox1.Size = new Telerik.Reporting.Drawing.SizeU(new Telerik.Reporting.Drawing.Unit(4.034391403198242, Telerik.Reporting.Drawing.UnitType.Cm), new Telerik.Reporting.Drawing.Unit(0.6000000238418579, Telerik.Reporting.Drawing.UnitType.Cm));
            this.salesPersonIDCaptionTextBox1.StyleName = "Caption";
            this.salesPersonIDCaptionTextBox1.Value = "SalesPersonID";
            // 
            // territoryIDCaptionTextBox1
            // 
            this.territoryIDCaptionTextBox1.Location = new Telerik.Reporting.Drawing.PointU(new Telerik.Reporting.Drawing.Unit(4.140211582183838, Telerik.Reporting.Drawing.UnitType.Cm), new Telerik.Reporting.Drawing.Unit(2.052910089492798, Telerik.Reporting.Drawing.UnitType.Cm));
            this.territoryIDCaptionTextBox1.Name = "territoryIDCaptionTextBox1";
            this.territoryIDCaptionTextBox1.Size = new Telerik.Reporting.Drawing.SizeU(new Telerik.Reporting.Drawing.Unit(4.034391403198242, Telerik.Reporting.Drawing.UnitType.Cm), new Telerik.Reporting.Drawing.Unit(0.6000000238418579, Telerik.Reporting.Drawing.UnitType.Cm));
            this.territoryIDCaptionTextBox1.StyleName = "Caption";
            this.territoryIDCaptionTextBox1.Value = "TerritoryID";
            // 
            // bonusCaptionTextBox1
            // 
            this.bonusCaptionTextBox1.Location = new Telerik.Reporting.Drawing.PointU(new Telerik.Reporting.Drawing.Unit(8.227513313293457, Telerik.Reporting.Drawing.UnitType.Cm), new Telerik.Reporting.Drawing.Unit(2.052910089492798, Telerik.Reporting.Drawing.UnitType.Cm));
            this.bonusCaptionTextBox1.Name = "bonusCaptionTextBox1";
            this.bonusCaptionTextBox1.Size = new Telerik.Reporting.Drawing.SizeU(new Telerik.Reporting.Drawing.Unit(4.034391403198242, Telerik.Reporting.Drawing.UnitType.Cm), new Telerik.Reporting.Drawing.Unit(0.6000000238418579, Telerik.Reporting.Drawing.UnitType.Cm));
            this.bonusCaptionTextBox1.StyleName = "Caption";
            this.bonusCaptionTextBox1.Value = "Bonus";
            // 
            // modifiedDateCaptionTextBox1
            // 
            this.modifiedDateCaptionTextBox1.Location = new Telerik.Reporting.Drawing.PointU(new Telerik.Reporting.Drawing.Unit(12.314815521240234, Telerik.Reporting.Drawing.UnitType.Cm), new Telerik.Reporting.Drawing.Unit(2.052910089492798, Telerik.Reporting.Drawing.UnitType.Cm));
            this.modifiedDateCaptionTextBox1.Name = "modifiedDateCaptionTextBox1";
            this.modifiedDateCaptionTextBox1.Size = new Telerik.Reporting.Drawing.SizeU(new Telerik.Reporting.Drawing.Unit(4.034391403198242, Telerik.Reporting.Drawing.UnitType.Cm), new Telerik.Reporting.Drawing.Unit(0.6000000238418579, Telerik.Reporting.Drawing.UnitType.Cm));
            this.modifiedDateCaptionTextBox1.StyleName = "Caption";
            this.modifiedDateCaptionTextBox1.Value = "ModifiedDate";
            // 
            // detail
            // 
            this.detail.Height = new Telerik.Reporting.Drawing.Unit(4.035449504852295, Telerik.Reporting.Drawing.UnitType.Cm);
            this.detail.Items.AddRange(new Telerik.Reporting.ReportItemBase[] {
            this.salesPersonIDDataTextBox,
            this.territoryIDDataTextBox,
            this.bonusDataTextBox,
            this.modifiedDateDataTextBox,
            this.shape1});
            this.detail.Name = "detail";
            // 
            // salesPersonIDDataTextBox
            // 
            this.salesPersonIDDataTextBox.Location = new Telerik.Reporting.Drawing.PointU(new Telerik.Reporting.Drawing.Unit(0.05291005223989487, Telerik.Reporting.Drawing.UnitType.Cm), new Telerik.Reporting.Drawing.Unit(0.05291005223989487, Telerik.Reporting.Drawing.UnitType.Cm));
            this.salesPersonIDDataTextBox.Name = "salesPersonIDDataTextBox";
            this.salesPersonIDDataTextBox.Size = new Telerik.Reporting.Drawing.SizeU(new Telerik.Reporting.Drawing.Unit(4.034391403198242, Telerik.Reporting.Drawing.UnitType.Cm), new Telerik.Reporting.Drawing.Unit(0.6000000238418579, Telerik.Reporting.Drawing.UnitType.Cm));
            this.salesPersonIDDataTextBox.StyleName = "Data";
            this.salesPersonIDDataTextBox.Value = "=Fields.SalesPersonID";
            // 
            // territoryIDDataTextBox
            // 
            this.territoryIDDataTextBox.Location = new Telerik.Reporting.Drawing.PointU(new Telerik.Reporting.Drawing.Unit(4.140211582183838, Telerik.Reporting.Drawing.UnitType.Cm), new Telerik.Reporting.Drawing.Unit(0.05291005223989487, Telerik.Reporting.Drawing.UnitType.Cm));
            this.territoryIDDataTextBox.Name = "territoryIDDataTextBox";
            this.territoryIDDataTextBox.Size = new Telerik.Reporting.Drawing.SizeU(new Telerik.Reporting.Drawing.Unit(4.034391403198242, Telerik.Reporting.Drawing.UnitType.Cm), new Telerik.Reporting.Drawing.Unit(0.6000000238418579, Telerik.Reporting.Drawing.UnitType.Cm));
            this.territoryIDDataTextBox.StyleName = "Data";
            this.territoryIDDataTextBox.Value = "=Fields.TerritoryID";
            // 
            // bonusDataTextBox
            // 
            this.bonusDataTextBox.Location = new Telerik.Reporting.Drawing.PointU(new Telerik.Reporting.Drawing.Unit(8.227513313293457, Telerik.Reporting.Drawing.UnitType.Cm), new Telerik.Reporting.Drawing.Unit(0.05291005223989487, Telerik.Reporting.Drawing.UnitType.Cm));
            this.bonusDataTextBox.Name = "bonusDataTextBox";
            this.bonusDataTextBox.Size = new Telerik.Reporting.Drawing.SizeU(new Telerik.Reporting.Drawing.Unit(4.034391403198242, Telerik.Reporting.Drawing.UnitType.Cm), new Telerik.Reporting.Drawing.Unit(0.6000000238418579, Telerik.Reporting.Drawing.UnitType.Cm));
            this.bonusDataTextBox.StyleName = "Data";
            this.bonusDataTextBox.Value = "=Fields.Bonus";
            // 
            // modifiedDateDataTextBox
            // 
            this.modifiedDateDataTextBox.Format = "{0:d}";
            this.modifiedDateDataTextBox.Location = new Telerik.Reporting.Drawing.PointU(new Telerik.Reporting.Drawing.Unit(12.314815521240234, Telerik.Reporting.Drawing.UnitType.Cm), new Telerik.Reporting.Drawing.Unit(0.05291005223989487, Telerik.Reporting.Drawing.UnitType.Cm));
            this.modifiedDateDataTextBox.Name = "modifiedDateDataTextBox";
            this.modifiedDateDataTextBox.Size = new Telerik.Reporting.Drawing.SizeU(new Telerik.Reporting.Drawing.Unit(4.034391403198242, Telerik.Reporting.Drawing.UnitType.Cm), new Telerik.Reporting.Drawing.Unit(0.6000000238418579, Telerik.Reporting.Drawing.UnitType.Cm));
            this.modifiedDateDataTextBox.StyleName = "Data";
            this.modifiedDateDataTextBox.Value = "=Fields.ModifiedDate";
            // 
            // adventureWorksDataSet
            // 
            this.adventureWorksDataSet.DataSetName = "AdventureWorksDataSet";
            this.adventureWorksDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema;
            // 
            // adventureWorksDataSetTableAdapter1
            // 
            this.adventureWorksDataSetTableAdapter1.ClearBeforeFill = true;
            // 
            // shape1
            // 
            this.shape1.Location = new Telerik.Reporting.Drawing.PointU(new Telerik.Reporting.Drawing.Unit(0.42645490169525146, Telerik.Reporting.Drawing.UnitType.Cm), new Telerik.Reporting.Drawing.Unit(0.7060205340385437, Telerik.Reporting.Drawing.UnitType.Cm));
            this.shape1.Name = "shape1";
            this.shape1.ShapeType = new Telerik.Reporting.Drawing.Shapes.LineShape(Telerik.Reporting.Drawing.Shapes.LineDirection.EW);
            this.shape1.Size = new Telerik.Reporting.Drawing.SizeU(new Telerik.Reporting.Drawing.Unit(15.347089767456055, Telerik.Reporting.Drawing.UnitType.Cm), new Telerik.Reporting.Drawing.Unit(0.3735448420047760, Telerik.Reporting.Drawing.UnitType.Cm));
            // 
            // EmailReport
            // 
            this.DataSource = this.adventureWorksDataSet;
            this.Items.AddRange(new Telerik.Reporting.ReportItemBase[] {
            this.pageHeader,
            this.pageFooter,
            this.reportHeader,
            this.detail});

            this.PageSettings.Landscape = false;
            this.PageSettings.Margins.Bottom = new Telerik.Reporting.Drawing.Unit(2.539682626724243, Telerik.Reporting.Drawing.UnitType.Cm);
            this.PageSettings.Margins.Left = new Telerik.Reporting.Drawing.Unit(2.539682626724243, Telerik.Reporting.Drawing.UnitType.Cm);
            this.PageSettings.Margins.Right = new Telerik.Reporting.Drawing.Unit(2.539682626724243, Telerik.Reporting.Drawing.UnitType.Cm);
            this.PageSettings.Margins.Top = new Telerik.Reporting.Drawing.Unit(2.539682626724243, Telerik.Reporting.Drawing.UnitType.Cm);
            this.PageSettings.PaperKind = System.Drawing.Printing.PaperKind.Letter;
            this.Style.BackgroundColor = System.Drawing.Color.White;
            
            styleRule1.Selectors.AddRange(new Telerik.Reporting.Drawing.ISelector[] {
                        new Telerik.Reporting.Drawing.StyleSelector("Title")});
            styleRule1.Style.Color = System.Drawing.Color.Black;
            styleRule1.Style.Font.Name = "Tahoma";
            styleRule1.Style.Font.Size = new Telerik.Reporting.Drawing.Unit(20D, Telerik.Reporting.Drawing.UnitType.Point);
            styleRule1.Style.Font.Style = System.Drawing.FontStyle.Bold;
            
            styleRule2.Selectors.AddRange(new Telerik.Reporting.Drawing.ISelector[] {
                        new Telerik.Reporting.Drawing.StyleSelector("Caption")});
            styleRule2.Style.Color = System.Drawing.Color.Black;
            styleRule2.Style.Font.Name = "Tahoma";
            styleRule2.Style.Font.Size = new Telerik.Reporting.Drawing.Unit(11D, Telerik.Reporting.Drawing.UnitType.Point);
            styleRule2.Style.Font.Style = System.Drawing.FontStyle.Regular;
            styleRule2.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle;
            
            styleRule3.Selectors.AddRange(new Telerik.Reporting.Drawing.ISelector[] {
                        new Telerik.Reporting.Drawing.StyleSelector("Data")});
            styleRule3.Style.Font.Name = "Tahoma";
            styleRule3.Style.Font.Size = new Telerik.Reporting.Drawing.Unit(11D, Telerik.Reporting.Drawing.UnitType.Point);
            styleRule3.Style.Font.Style = System.Drawing.FontStyle.Regular;
            styleRule3.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle;
            
            styleRule4.Selectors.AddRange(new Telerik.Reporting.Drawing.ISelector[] {
                        new Telerik.Reporting.Drawing.StyleSelector("PageInfo")});
            styleRule4.Style.Font.Name = "Tahoma";
            styleRule4.Style.Font.Size = new Telerik.Reporting.Drawing.Unit(11D, Telerik.Reporting.Drawing.UnitType.Point);
            styleRule4.Style.Font.Style = System.Drawing.FontStyle.Regular;
            styleRule4.Style.VerticalAlign = Telerik.Reporting.Drawing.VerticalAlign.Middle;
            
            
            this.StyleSheet.AddRange(new Telerik.Reporting.Drawing.StyleRule[] {
                        styleRule1,
                        styleRule2,
                        styleRule3,
                        styleRule4});
            this.Width = new Telerik.Reporting.Drawing.Unit(16.402116775512695, Telerik.Reporting.Drawing.UnitType.Cm);
            ((System.ComponentModel.ISupportInitialize)(this.adventureWorksDataSet)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this)).EndInit();

        }
        /// <summary>
        /// textBox1 sums Bonus over the rows in scope, shown in the page footer.
        /// </summary>
        private TextBox textBox1;
        /// <summary>
        /// Horizontal rule drawn in every detail band, 0.71 cm down, just below the data boxes.
        /// </summary>
        private Shape shape1;

    }
}
