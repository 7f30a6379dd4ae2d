// Stand-in for Crystal Reports' CrystalDecisions.CrystalReports.Engine: a report renderer is not rebuilt.
// A report only keeps the data handed to SetDataSource; CrystalReportViewer shows that data in a grid and
// ExportToDisk writes it as a plain PDF list (made by the NuGet package PdfPig).
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Globalization;
using System.IO;
using System.Text;
using CrystalDecisions.Shared;
using UglyToad.PdfPig.Content;
using UglyToad.PdfPig.Core;
using UglyToad.PdfPig.Fonts.Standard14Fonts;
using UglyToad.PdfPig.Writer;

namespace CrystalDecisions.CrystalReports.Engine
{
    /// <summary>A report; keeps the data it is given for a viewer to show.</summary>
    public class ReportDocument : Component
    {
        private ReportDefinition reportDefinition;

        internal object DataSource { get; private set; }

        public ReportDefinition ReportDefinition
        {
            get { return reportDefinition ?? (reportDefinition = new ReportDefinition()); }
        }

        /// <summary>Keeps a DataTable, DataSet or list as the report's data.</summary>
        public void SetDataSource(object dataSource)
        {
            DataSource = dataSource;
        }

        /// <summary>
        /// Writes the report's data (a DataTable, or a DataSet's first table) as a PDF file made by the
        /// NuGet package PdfPig: the report's name, then the column names and one line a row.
        /// </summary>
        public void ExportToDisk(ExportFormatType formatType, string fileName)
        {
            var set = DataSource as DataSet;
            var table = set != null && set.Tables.Count > 0 ? set.Tables[0] : DataSource as DataTable;
            if (table == null)
                throw new InvalidOperationException("The report has no DataTable to export.");
            var lines = new List<string> { GetType().Name, "" };
            var columns = new List<string>();
            foreach (DataColumn column in table.Columns)
                columns.Add(column.ColumnName);
            lines.Add(string.Join(" | ", columns));
            foreach (DataRow row in table.Rows)
                lines.Add(string.Join(" | ", Array.ConvertAll(row.ItemArray, Convert.ToString)));

            var builder = new PdfDocumentBuilder();
            var font = builder.AddStandard14Font(Standard14Font.Helvetica);
            const double fontSize = 9, lineHeight = 12, margin = 40;
            PdfPageBuilder page = null;
            double y = 0;
            foreach (string line in lines)
            {
                if (page == null || y < margin)
                {
                    page = builder.AddPage(PageSize.A4);
                    y = page.PageSize.Height - margin;
                }
                page.AddText(Printable(line), fontSize, new PdfPoint(margin, y), font);
                y -= lineHeight;
            }
            File.WriteAllBytes(fileName, builder.Build());
        }

        // The standard font writes plain ASCII: accents are dropped (ç as c) and other characters become '?'.
        private static string Printable(string text)
        {
            var result = new StringBuilder();
            foreach (char c in text.Normalize(NormalizationForm.FormD))
                if (CharUnicodeInfo.GetUnicodeCategory(c) != UnicodeCategory.NonSpacingMark)
                    result.Append(c >= ' ' && c <= '~' ? c : '?');
            return result.ToString();
        }
    }

    /// <summary>Base of the typed report classes, which override the layout's resource names.</summary>
    public class ReportClass : ReportDocument
    {
        public ReportClass()
        {
        }

        public virtual string ResourceName { get; set; }

        public virtual bool NewGenerator { get; set; }

        public virtual string FullResourceName { get; set; }
    }

    /// <summary>The layout of a report: its sections.</summary>
    public class ReportDefinition
    {
        private readonly Sections sections = new Sections();

        internal ReportDefinition()
        {
        }

        public Sections Sections
        {
            get { return sections; }
        }
    }

    /// <summary>The sections of a layout by position; a section is made on first use.</summary>
    public class Sections
    {
        private readonly List<Section> items = new List<Section>();

        internal Sections()
        {
        }

        public Section this[int index]
        {
            get
            {
                while (items.Count <= index)
                    items.Add(new Section());
                return items[index];
            }
        }
    }

    /// <summary>One section of a layout.</summary>
    public class Section
    {
        internal Section()
        {
        }
    }
}
