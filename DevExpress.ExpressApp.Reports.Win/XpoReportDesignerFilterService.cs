using System.Collections;
using System.ComponentModel;
using System.ComponentModel.Design;
using DevExpress.XtraReports.UI;
namespace DevExpress.ExpressApp.Reports.Win {
    /// <summary>
    /// The designer host's type filter: what the service it replaces gives, less a report's raw
    /// data-source properties, for every report the host shows (subreports too, not only the root
    /// that XpoReportDesigner filters).
    /// </summary>
    public class XpoReportDesignerFilterService : ITypeDescriptorFilterService {
        static readonly string[] hidden = { "DataAdapter", "DataMember", "DataSource", "DataSourceSchema", "XmlDataPath", "DataSourceClassInfo" };
        readonly ITypeDescriptorFilterService inner;
        public XpoReportDesignerFilterService(ITypeDescriptorFilterService inner) {
            this.inner = inner;
        }
        public bool FilterAttributes(IComponent component, IDictionary attributes) {
            return inner == null || inner.FilterAttributes(component, attributes);
        }
        public bool FilterEvents(IComponent component, IDictionary events) {
            return inner == null || inner.FilterEvents(component, events);
        }
        public bool FilterProperties(IComponent component, IDictionary properties) {
            bool cacheable = inner == null || inner.FilterProperties(component, properties);
            if(component is XtraReport)
                foreach(string name in hidden)
                    properties.Remove(name);
            return cacheable;
        }
    }
}
