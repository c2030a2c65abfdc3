// Stand-in for ReportViewer's Microsoft.Reporting.WinForms: only the members PantallaInformes calls.
// The real control renders the .rdlc report; no renderer is rebuilt here: the control holds the
// report's path and data, and RefreshReport checks that the definition is there.
using System.Collections.ObjectModel;
using System.IO;
using System.Windows.Forms;

namespace Microsoft.Reporting.WinForms
{
    public class ReportViewer : Control
    {
        public LocalReport LocalReport { get; } = new LocalReport();

        public void RefreshReport()
        {
            if (!File.Exists(LocalReport.ReportPath))
                throw new FileNotFoundException("No s'ha trobat l'informe", LocalReport.ReportPath);
        }
    }

    public class LocalReport
    {
        public string ReportPath { get; set; }
        public Collection<ReportDataSource> DataSources { get; } = new Collection<ReportDataSource>();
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
