// Stand-in for the reporting library's report definition types: the report, its sections,
// text boxes, shapes, groups, parameters and filters, as the project's reports build them.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing.Printing;
using System.Globalization;
using Telerik.Reporting.Drawing;

namespace Telerik.Reporting
{
    /// <summary>
    /// What a viewer holds. The converter lets page markup name a report type ("Ns.Type, Assembly")
    /// and get an instance of it.
    /// </summary>
    [TypeConverter(typeof(ReportDocumentConverter))]
    public interface IReportDocument
    {
    }

    public class ReportDocumentConverter : TypeConverter
    {
        public override bool CanConvertFrom(ITypeDescriptorContext context, Type sourceType)
        {
            return sourceType == typeof(string) || base.CanConvertFrom(context, sourceType);
        }

        public override object ConvertFrom(ITypeDescriptorContext context, CultureInfo culture, object value)
        {
            string typeName = value as string;
            if (typeName == null) return base.ConvertFrom(context, culture, value);
            return Activator.CreateInstance(Type.GetType(typeName, true));
        }
    }

    public class ReportItemBase
    {
        public string Name { get; set; }
        public Style Style { get; } = new Style();
        public List<ReportItemBase> Items { get; } = new List<ReportItemBase>();
    }

    public class ReportItem : ReportItemBase
    {
        public PointU Location { get; set; }
        public SizeU Size { get; set; }
        public string StyleName { get; set; }
    }

    public class TextBox : ReportItem
    {
        public string Value { get; set; }
        public string Format { get; set; }

        /// <summary>Raised for each processed copy of this box; the sender is a Processing.TextBox.</summary>
        public event EventHandler ItemDataBound;

        internal void OnItemDataBound(Processing.TextBox processed)
        {
            ItemDataBound?.Invoke(processed, EventArgs.Empty);
        }
    }

    public class Shape : ReportItem
    {
        public object ShapeType { get; set; }
    }

    public class SectionBase : ReportItemBase
    {
        public Unit Height { get; set; }
    }

    public class PageHeaderSection : SectionBase
    {
        public bool PrintOnFirstPage { get; set; } = true;
    }

    public class PageFooterSection : SectionBase
    {
    }

    public class ReportHeaderSection : SectionBase
    {
    }

    public class DetailSection : SectionBase
    {
    }

    public class GroupHeaderSection : SectionBase
    {
        public bool PrintOnEveryPage { get; set; }
    }

    public class GroupFooterSection : SectionBase
    {
    }

    /// <summary>A group with no grouping expression: one group over all the report's rows.</summary>
    public class Group
    {
        public GroupHeaderSection GroupHeader { get; set; }
        public GroupFooterSection GroupFooter { get; set; }
    }

    public class ReportParameter
    {
        public string Name { get; set; }
        public object Value { get; set; }
    }

    public class ReportParameterCollection : List<ReportParameter>
    {
        public ReportParameter this[string name]
        {
            get { return Find(p => p.Name == name); }
        }
    }

    public class Margins
    {
        public Unit Top { get; set; }
        public Unit Bottom { get; set; }
        public Unit Left { get; set; }
        public Unit Right { get; set; }
    }

    public class PageSettings
    {
        public bool Landscape { get; set; }
        public PaperKind PaperKind { get; set; } = PaperKind.Letter;
        public Margins Margins { get; } = new Margins();
    }

    public class Report : ReportItemBase, IReportDocument, ISupportInitialize
    {
        private string name;

        /// <summary>A DataSet (its first table's rows are the report's rows) or a DataTable.</summary>
        public object DataSource { get; set; }
        public List<Data.Filter> Filters { get; } = new List<Data.Filter>();
        public List<Group> Groups { get; } = new List<Group>();
        public ReportParameterCollection ReportParameters { get; } = new ReportParameterCollection();
        public PageSettings PageSettings { get; } = new PageSettings();
        public List<StyleRule> StyleSheet { get; } = new List<StyleRule>();
        public Unit Width { get; set; }

        public new string Name
        {
            get { return name ?? GetType().Name; }
            set { name = value; }
        }

        public void BeginInit() { }

        public void EndInit() { }
    }
}

namespace Telerik.Reporting.Data
{
    /// <summary>
    /// Equal is the only operator in this stub, unlike the library's FilterOperator, which also has
    /// NotEqual, LessThan, Like, TopN and other operators.
    /// </summary>
    public enum FilterOperator { Equal }

    public class Filter
    {
        public Filter(string expression, FilterOperator op, string value)
        {
            Expression = expression;
            Operator = op;
            Value = value;
        }

        public string Expression { get; }
        public FilterOperator Operator { get; }
        public string Value { get; }
    }
}
