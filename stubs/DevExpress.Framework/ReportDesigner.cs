// Stands in for the DevExpress report designer (DevExpress.XtraReports.UserDesigner and .Design):
// the designer form with its panel, command handlers and bar layout kept in the registry, the
// component designer base and the new-report wizard, which lays out one column per property.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.ComponentModel.Design;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;
using System.Xml.Linq;
using DevExpress.ExpressApp.Reports;
using DevExpress.XtraBars;
using DevExpress.XtraEditors;
using DevExpress.XtraReports.UI;
using Microsoft.Win32;
namespace DevExpress.XtraReports.UserDesigner {
	public enum ReportState { None, Opened, Changed, Saved }
	public enum ReportCommand { OpenFile, SaveFile, SaveFileAs, NewReport, NewReportWizard }
	public enum CommandVisibility { None, All }
	public interface ICommandHandler {
		void HandleCommand(ReportCommand command, object[] args);
		bool CanHandleCommand(ReportCommand command, ref bool useNextHandler);
	}
	public class DesignerLoadedEventArgs : EventArgs { }
	public delegate void DesignerLoadedEventHandler(object sender, DesignerLoadedEventArgs e);

	/// <summary>
	/// Holds the report being designed. A command goes to the handlers, the last added first,
	/// until one claims it; a hidden command does nothing.
	/// </summary>
	public class XRDesignPanel : Panel {
		const string FileFilter = "Báo cáo (*.repx)|*.repx";
		readonly List<ICommandHandler> handlers = new List<ICommandHandler>();
		readonly Dictionary<ReportCommand, CommandVisibility> visibility = new Dictionary<ReportCommand, CommandVisibility>();
		public XtraReport Report { get; private set; }
		public ReportState ReportState { get; set; }
		public event DesignerLoadedEventHandler DesignerHostLoaded;
		public event Action<ReportCommand> CommandVisibilityChanged;
		public void AddCommandHandler(ICommandHandler handler) { handlers.Add(handler); }
		public void SetCommandVisibility(ReportCommand command, CommandVisibility value) {
			visibility[command] = value;
			if(CommandVisibilityChanged != null) CommandVisibilityChanged(command);
		}
		public CommandVisibility GetCommandVisibility(ReportCommand command) {
			CommandVisibility value;
			return visibility.TryGetValue(command, out value) ? value : CommandVisibility.All;
		}
		public void ExecCommand(ReportCommand command) { ExecCommand(command, new object[0]); }
		public void ExecCommand(ReportCommand command, object[] args) {
			if(GetCommandVisibility(command) == CommandVisibility.None) return;
			for(int i = handlers.Count - 1; i >= 0; i--) {
				bool useNextHandler = true;
				if(handlers[i].CanHandleCommand(command, ref useNextHandler))
					handlers[i].HandleCommand(command, args);
				if(!useNextHandler) return;
			}
		}
		public void OpenReport(XtraReport report) {
			Report = report;
			ReportState = ReportState.Opened;
			if(DesignerHostLoaded != null) DesignerHostLoaded(this, new DesignerLoadedEventArgs());
		}
		/// <summary>Reads a layout file the user picks into the open report.</summary>
		public void OpenReportFile() {
			using(OpenFileDialog dialog = new OpenFileDialog { Filter = FileFilter })
				if(dialog.ShowDialog(FindForm()) == DialogResult.OK) {
					ReportLayout.Load(Report, dialog.FileName);
					OpenReport(Report);
				}
		}
		public void SaveReportAs() {
			using(SaveFileDialog dialog = new SaveFileDialog { Filter = FileFilter })
				if(dialog.ShowDialog(FindForm()) == DialogResult.OK) {
					ReportLayout.Save(Report, dialog.FileName);
					ReportState = ReportState.Saved;
				}
		}
	}

	/// <summary>A report's bands and labels (with their Text bindings) as XML.</summary>
	static class ReportLayout {
		public static void Save(XtraReport report, string path) {
			new XElement("Report", report.Bands.Select(b => new XElement("Band", new XAttribute("Type", b.GetType().Name), new XAttribute("Height", b.HeightF),
				b.Controls.OfType<XRLabel>().Select(c => new XElement("Label", new XAttribute("Name", c.Name ?? ""), new XAttribute("Text", c.Text ?? ""),
					new XAttribute("X", c.LocationF.X), new XAttribute("Y", c.LocationF.Y), new XAttribute("Width", c.SizeF.Width), new XAttribute("Height", c.SizeF.Height),
					c.DataBindings.Select(d => new XElement("Binding", new XAttribute("Property", d.PropertyName), new XAttribute("Member", d.DataMember ?? "")))))))).Save(path);
		}
		public static void Load(XtraReport report, string path) {
			report.Bands.Clear();
			foreach(XElement b in XElement.Load(path).Elements("Band")) {
				Band band = (Band)Activator.CreateInstance(typeof(Band).Assembly.GetType(typeof(Band).Namespace + "." + (string)b.Attribute("Type"), true));
				band.HeightF = (float)b.Attribute("Height");
				foreach(XElement l in b.Elements("Label")) {
					XRLabel label = new XRLabel { Name = (string)l.Attribute("Name"), Text = (string)l.Attribute("Text"),
						LocationF = new PointF((float)l.Attribute("X"), (float)l.Attribute("Y")), SizeF = new SizeF((float)l.Attribute("Width"), (float)l.Attribute("Height")) };
					foreach(XElement d in l.Elements("Binding"))
						label.DataBindings.Add((string)d.Attribute("Property"), null, (string)d.Attribute("Member"));
					band.Controls.Add(label);
				}
				report.Bands.Add(band);
			}
		}
	}

	/// <summary>The designer's bar of report commands; its layout (each bar's dock) goes to a registry key given by its full name.</summary>
	public class XRDesignBarManager : BarManager {
		static readonly string[] captions = { "Mở...", "Lưu", "Lưu thành...", "Báo cáo mới", "Trình hướng dẫn báo cáo mới" };
		public XRDesignBarManager(XRDesignPanel panel) {
			Bar bar = new Bar { BarName = "Report", Text = "Báo cáo" };
			Bars.Add(bar);
			Dictionary<ReportCommand, BarItem> items = new Dictionary<ReportCommand, BarItem>();
			foreach(ReportCommand command in Enum.GetValues(typeof(ReportCommand))) {
				BarButtonItem item = new BarButtonItem { Name = command.ToString(), Caption = captions[(int)command] };
				item.ItemClick += (s, e) => panel.ExecCommand(command);
				bar.AddItem(items[command] = item);
			}
			panel.CommandVisibilityChanged += c => items[c].Visibility = panel.GetCommandVisibility(c) == CommandVisibility.None ? BarItemVisibility.Never : BarItemVisibility.Always;
		}
		static RegistryKey OpenKey(string name, bool write) {
			int slash = name.IndexOf('\\');
			string hive = slash < 0 ? name : name.Remove(slash);
			RegistryKey root = new[] { Registry.CurrentUser, Registry.LocalMachine }.FirstOrDefault(k => k.Name == hive);
			if(root == null) throw new ArgumentException("Not a registry hive: " + hive, "name");
			return write ? root.CreateSubKey(name.Substring(slash + 1)) : root.OpenSubKey(name.Substring(slash + 1));
		}
		public void SaveLayoutToRegistry(string keyName) {
			using(RegistryKey key = OpenKey(keyName, true))
				foreach(Bar bar in Bars) key.SetValue(bar.BarName + ".Dock", bar.DockStyle.ToString());
		}
		public void RestoreLayoutFromRegistry(string keyName) {
			using(RegistryKey key = OpenKey(keyName, false)) {
				if(key == null) return;
				BarDockStyle dock;
				foreach(Bar bar in Bars)
					if(Enum.TryParse(key.GetValue(bar.BarName + ".Dock") as string, out dock)) bar.DockStyle = dock;
			}
		}
	}

	/// <summary>The report designer window: the panel, its command bar, and its size kept in the application's registry key.</summary>
	public class XRDesignFormEx : XtraForm {
		public XRDesignFormEx() {
			Text = "Thiết kế báo cáo";
			DesignPanel = new XRDesignPanel { Dock = DockStyle.Fill };
			Controls.Add(DesignPanel);
			DesignBarManager = new XRDesignBarManager(DesignPanel) { Form = this };
		}
		public XRDesignPanel DesignPanel { get; private set; }
		public XRDesignBarManager DesignBarManager { get; private set; }
		public void OpenReport(XtraReport report) { DesignPanel.OpenReport(report); }
		protected override void OnLoad(EventArgs e) {
			base.OnLoad(e);
			RestoreLayout();
		}
		protected override void OnFormClosed(FormClosedEventArgs e) {
			SaveLayout();
			base.OnFormClosed(e);
		}
		protected virtual void SaveLayout() {
			using(RegistryKey key = Application.UserAppDataRegistry.CreateSubKey(GetType().Name))
				key.SetValue("Size", Width + "," + Height);
		}
		protected virtual void RestoreLayout() {
			using(RegistryKey key = Application.UserAppDataRegistry.OpenSubKey(GetType().Name)) {
				string[] size = key == null ? null : (key.GetValue("Size") as string ?? "").Split(',');
				int w, h;
				if(size != null && size.Length == 2 && int.TryParse(size[0], out w) && int.TryParse(size[1], out h)) Size = new Size(w, h);
			}
		}
	}
}
namespace DevExpress.XtraReports.Design {
	public class ReportDesigner : ComponentDesigner { }

	/// <summary>
	/// The new-report wizard with its defaults: a title, a header row of property names and a
	/// detail row of labels bound to the properties of the report's data type (or data source).
	/// </summary>
	public class XtraReportWizardRunner {
		readonly XtraReport report;
		public XtraReportWizardRunner(XtraReport report) { this.report = report; }
		public void Run() {
			XafReport xafReport = report as XafReport;
			PropertyDescriptorCollection properties = xafReport != null && xafReport.DataType != null ? TypeDescriptor.GetProperties(xafReport.DataType)
				: ListBindingHelper.GetListItemProperties(report.DataSource, report.DataMember ?? "", null);
			string title = xafReport != null ? xafReport.ReportName ?? (xafReport.DataType != null ? xafReport.DataType.Name : null) : null;
			float width = 650f / Math.Max(1, properties.Count);
			ReportHeaderBand header = new ReportHeaderBand { HeightF = 40 };
			header.Controls.Add(new XRLabel { Text = title ?? "", SizeF = new SizeF(650, 30) });
			PageHeaderBand pageHeader = new PageHeaderBand { HeightF = 25 };
			DetailBand detail = new DetailBand { HeightF = 25 };
			for(int i = 0; i < properties.Count; i++) {
				PointF at = new PointF(i * width, 0);
				pageHeader.Controls.Add(new XRLabel { Text = properties[i].DisplayName, LocationF = at, SizeF = new SizeF(width, 23) });
				XRLabel value = new XRLabel { Name = properties[i].Name, LocationF = at, SizeF = new SizeF(width, 23) };
				value.DataBindings.Add("Text", null, properties[i].Name);
				detail.Controls.Add(value);
			}
			report.Bands.Clear();
			report.Bands.AddRange(new Band[] { header, pageHeader, detail });
		}
	}
}
