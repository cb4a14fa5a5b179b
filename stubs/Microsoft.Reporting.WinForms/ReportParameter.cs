// Stand-in for the report viewer's ReportParameter: a named parameter with its values, as the project's
// report screens build them (name and one value).
using System.Collections.Specialized;

namespace Microsoft.Reporting.WinForms
{
    public sealed class ReportParameter
    {
        public ReportParameter(string name, string value)
        {
            Name = name;
            Values = new StringCollection { value };
        }

        public string Name { get; private set; }

        public StringCollection Values { get; private set; }
    }
}
