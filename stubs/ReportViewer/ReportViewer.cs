// Plain stand-in of Microsoft's report viewer control (Microsoft.Reporting.WinForms, assembly
// Microsoft.ReportViewer.WinForms), which no registry serves. No report definition (.rdlc) is read:
// the viewer shows each data source's rows in a read-only grid under its name.
using System;
using System.Collections.Generic;
using System.Windows.Forms;

namespace Microsoft.Reporting.WinForms
{
    public class ReportDataSource
    {
        public ReportDataSource() { }

        public ReportDataSource(string name, object value)
        {
            Name = name;
            Value = value;
        }

        public string Name { get; set; }

        /// <summary>The rows: a DataTable, DataView or list, as a grid binds them.</summary>
        public object Value { get; set; }
    }

    public class SubreportProcessingEventArgs : EventArgs
    {
        public IList<ReportDataSource> DataSources { get; } = new List<ReportDataSource>();
    }

    public class DrillthroughEventArgs : EventArgs
    {
        internal DrillthroughEventArgs(LocalReport report) { Report = report; }

        public LocalReport Report { get; }
    }

    public delegate void DrillthroughEventHandler(object sender, DrillthroughEventArgs e);

    public class LocalReport
    {
        public IList<ReportDataSource> DataSources { get; } = new List<ReportDataSource>();

        /// <summary>Kept only; the report definition is not read.</summary>
        public string ReportEmbeddedResource { get; set; }

        public event EventHandler<SubreportProcessingEventArgs> SubreportProcessing;

        /// <summary>The data sources, then those a SubreportProcessing handler adds (raised once).</summary>
        internal List<ReportDataSource> Process()
        {
            var all = new List<ReportDataSource>(DataSources);
            if (SubreportProcessing != null)
            {
                var e = new SubreportProcessingEventArgs();
                SubreportProcessing(this, e);
                all.AddRange(e.DataSources);
            }
            return all;
        }
    }

    public class ReportViewer : UserControl
    {
        private readonly TableLayoutPanel body = new TableLayoutPanel { Dock = DockStyle.Fill, ColumnCount = 1 };

        public ReportViewer()
        {
            LocalReport = new LocalReport();
            Controls.Add(body);
        }

        public LocalReport LocalReport { get; private set; }

        public event DrillthroughEventHandler Drillthrough;

        /// <summary>A new empty LocalReport, and nothing shown.</summary>
        public void Reset()
        {
            LocalReport = new LocalReport();
            ShowSources(new List<ReportDataSource>());
        }

        public void RefreshReport()
        {
            ShowSources(LocalReport.Process());
        }

        private void ShowSources(List<ReportDataSource> sources)
        {
            body.SuspendLayout();
            var old = new Control[body.Controls.Count];
            body.Controls.CopyTo(old, 0);
            body.Controls.Clear();
            foreach (Control c in old) c.Dispose();
            body.RowStyles.Clear();
            body.RowCount = sources.Count * 2;
            foreach (ReportDataSource source in sources)
            {
                body.RowStyles.Add(new RowStyle(SizeType.AutoSize));
                body.RowStyles.Add(new RowStyle(SizeType.Percent, 100f / sources.Count));
                body.Controls.Add(new Label { Text = source.Name, AutoSize = true });
                var grid = new DataGridView
                {
                    Dock = DockStyle.Fill,
                    ReadOnly = true,
                    AllowUserToAddRows = false,
                    AllowUserToDeleteRows = false,
                    DataSource = source.Value
                };
                grid.CellDoubleClick += Grid_CellDoubleClick;
                body.Controls.Add(grid);
            }
            body.ResumeLayout();
        }

        /// <summary>A double-clicked row raises Drillthrough with a fresh report and shows what the handler put into it.</summary>
        private void Grid_CellDoubleClick(object sender, DataGridViewCellEventArgs e)
        {
            if (e.RowIndex < 0 || Drillthrough == null) return;
            var report = new LocalReport();
            Drillthrough(this, new DrillthroughEventArgs(report));
            // Shown after the grid's own event has ended, since showing it disposes that grid.
            BeginInvoke(new Action(() => ShowSources(report.Process())));
        }
    }
}
