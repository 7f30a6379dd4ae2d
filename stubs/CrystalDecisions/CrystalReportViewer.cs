// Stand-in for Crystal Reports' CrystalDecisions.Windows.Forms viewer: no report is rendered; the
// data of its ReportSource (the report's data source, or the object itself) is shown in a grid.
using System.Data;
using System.Windows.Forms;
using CrystalDecisions.CrystalReports.Engine;

namespace CrystalDecisions.Windows.Forms
{
    public class CrystalReportViewer : UserControl
    {
        private readonly DataGridView grid = new DataGridView();
        private object reportSource;

        public CrystalReportViewer()
        {
            grid.Dock = DockStyle.Fill;
            grid.ReadOnly = true;
            grid.AllowUserToAddRows = false;
            grid.AllowUserToDeleteRows = false;
            grid.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells;
            Controls.Add(grid);
        }

        public int ActiveViewIndex { get; set; }

        public string SelectionFormula { get; set; }

        public string ViewTimeSelectionFormula { get; set; }

        /// <summary>A report (its data is shown) or a data source shown as it is.</summary>
        public object ReportSource
        {
            get { return reportSource; }
            set
            {
                reportSource = value;
                var report = value as ReportDocument;
                object data = report != null ? report.DataSource : value;
                var set = data as DataSet;
                grid.DataSource = null;
                grid.DataMember = set != null && set.Tables.Count > 0 ? set.Tables[0].TableName : "";
                grid.DataSource = data;
            }
        }
    }
}
