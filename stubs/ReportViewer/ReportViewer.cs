// Stand-in for Microsoft's WinForms ReportViewer control (not served for this platform): it shows the rows of the report's data source in a read-only grid, with the columns the report definition lists.
using System.Collections.ObjectModel;
using System.IO;
using System.Linq;
using System.Windows.Forms;
using System.Xml.Linq;

namespace Microsoft.Reporting.WinForms
{
    public class ReportViewer : UserControl
    {
        private readonly DataGridView _grid = new DataGridView { Dock = DockStyle.Fill, ReadOnly = true, AllowUserToAddRows = false, AllowUserToDeleteRows = false };

        public ReportViewer()
        {
            LocalReport = new LocalReport();
            Controls.Add(_grid);
        }

        public LocalReport LocalReport { get; private set; }

        public void RefreshReport()
        {
            var source = LocalReport.DataSources.FirstOrDefault();
            _grid.DataSource = null;
            _grid.Columns.Clear();
            if (source == null)
                return;
            // The data set of the same name in the report definition picks the columns; without a readable definition, every property is shown.
            var fields = LocalReport.ReadFields(source.Name);
            _grid.AutoGenerateColumns = fields.Length == 0;
            foreach (var field in fields)
                _grid.Columns.Add(new DataGridViewTextBoxColumn { DataPropertyName = field, HeaderText = field, Name = field });
            _grid.DataSource = source.Value;
        }
    }

    public class LocalReport
    {
        public LocalReport()
        {
            DataSources = new ReportDataSourceCollection();
        }

        public string ReportPath { get; set; }

        public ReportDataSourceCollection DataSources { get; private set; }

        internal string[] ReadFields(string dataSetName)
        {
            if (string.IsNullOrEmpty(ReportPath) || !File.Exists(ReportPath))
                return new string[0];
            var dataSet = XDocument.Load(ReportPath).Descendants().FirstOrDefault(e => e.Name.LocalName == "DataSet" && (string)e.Attribute("Name") == dataSetName);
            if (dataSet == null)
                return new string[0];
            return dataSet.Descendants().Where(e => e.Name.LocalName == "DataField").Select(e => e.Value).ToArray();
        }
    }

    public class ReportDataSourceCollection : Collection<ReportDataSource>
    {
    }

    public class ReportDataSource
    {
        public ReportDataSource(string name, object value)
        {
            Name = name;
            Value = value;
        }

        public string Name { get; set; }

        public object Value { get; set; }
    }
}
