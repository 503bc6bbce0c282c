// Stands in for XAF's reports module (DevExpress.ExpressApp.Reports, DevExpress.Persistent.Base.General)
// and its Windows Forms helpers (DevExpress.ExpressApp.Win.Core, DevExpress.ExpressApp.Utils): the
// report that knows its data type and filter, the filter check, the user prompt and captions.
using System;
using System.ComponentModel;
using System.Text.RegularExpressions;
using System.Windows.Forms;
using DevExpress.XtraReports.UI;
namespace DevExpress.Persistent.Base.General {
	public interface IReportData { }
}
namespace DevExpress.ExpressApp.Reports {
	public class FilterStringChangingEventArgs : CancelEventArgs {
		public FilterStringChangingEventArgs(string newValue) { NewValue = newValue; }
		public string NewValue { get; private set; }
	}
	/// <summary>A report over the objects of DataType, narrowed by FilterString ("[Property] = value").</summary>
	public class XafReport : XtraReport {
		string filterString;
		public string ReportName { get; set; }
		public Type DataType { get; set; }
		public event EventHandler<FilterStringChangingEventArgs> FilterStringChanging;
		/// <summary>A change that a FilterStringChanging handler cancels is not made.</summary>
		public string FilterString {
			get { return filterString; }
			set {
				FilterStringChangingEventArgs e = new FilterStringChangingEventArgs(value);
				if(FilterStringChanging != null) FilterStringChanging(this, e);
				if(!e.Cancel) filterString = value;
			}
		}
	}
	/// <summary>Refuses a filter that names a property the report's data type lacks.</summary>
	public class XafReportFilterValidator {
		static readonly Regex propertyName = new Regex(@"\[([^\]]+)\]");
		public void Attach(XafReport report) {
			if(report != null)
				report.FilterStringChanging += (s, e) => e.Cancel = !IsValid(report.DataType, e.NewValue);
		}
		static bool IsValid(Type type, string filter) {
			if(type == null || string.IsNullOrEmpty(filter)) return true;
			foreach(Match m in propertyName.Matches(filter)) {
				Type t = type;
				foreach(string part in m.Groups[1].Value.Split('.')) {
					PropertyDescriptor p = TypeDescriptor.GetProperties(t).Find(part, false);
					if(p == null) return false;
					t = p.PropertyType;
				}
			}
			return true;
		}
	}
}
namespace DevExpress.ExpressApp.Win.Core {
	/// <summary>Asks the user; DefaultMessaging may be replaced (as tests do).</summary>
	public class Messaging {
		public static Messaging DefaultMessaging { get; set; } = new Messaging();
		public virtual DialogResult GetUserChoice(string message, string caption, MessageBoxButtons buttons) {
			return MessageBox.Show(message, caption, buttons, MessageBoxIcon.Question);
		}
	}
}
namespace DevExpress.ExpressApp.Utils {
	public static class CaptionHelper {
		/// <summary>The text of an item of a localization group; an unknown item gives its own name.</summary>
		public static string GetLocalizedText(string group, string item) {
			return group == "Confirmations" && item == "Save" ? "Báo cáo đã thay đổi. Bạn có muốn lưu không?" : item;
		}
	}
}
