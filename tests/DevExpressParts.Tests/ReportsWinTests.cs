using System;
using System.ComponentModel;
using System.Collections.Generic;
using System.ComponentModel.Design;
using System.Reflection;
using System.Runtime.Remoting.Messaging;
using System.Runtime.Remoting.Proxies;
using System.Linq;
using System.Windows.Forms;
using DevExpress.ExpressApp.Reports;
using DevExpress.ExpressApp.Reports.Win;
using DevExpress.ExpressApp.Win.Core;
using DevExpress.XtraReports.UI;
using DevExpress.XtraReports.UserDesigner;
using Microsoft.Win32;
using Xunit;

namespace DevExpressParts.Tests {
	[Obsolete("XafXRDesignForm is marked obsolete as an error; only obsolete code may name it.")]
	public class ReportsWinTests {
		public class Person { public string Name { get; set; } public int Age { get; set; } }
		class Answer : Messaging {
			public DialogResult Choice; public int Asked;
			public override DialogResult GetUserChoice(string message, string caption, MessageBoxButtons buttons) { Asked++; return Choice; }
		}
		const string LayoutKey = @"Software\Developer Express\XtraReports";
		static XafXRDesignForm Open(out XafReport report) {
			var form = new XafXRDesignForm();
			report = new XafReport { DataType = typeof(Person) };
			form.OpenReport(report);
			return form;
		}

		[Fact]
		public void DesignerFormSavesThroughItsHandlerAndValidatesTheFilter() {
			XafReport report;
			using(XafXRDesignForm form = Open(out report)) {
				Assert.Same(report, form.Report);
				Assert.Equal(CommandVisibility.None, form.DesignPanel.GetCommandVisibility(ReportCommand.NewReportWizard));
				Assert.Throws<InvalidOperationException>(() => form.DesignPanel.ExecCommand(ReportCommand.SaveFile));
				int saved = 0;
				form.ExecuteSave += (s, e) => saved++;
				form.ReportState = ReportState.Changed;
				form.SaveCommand.Execute();
				Assert.Equal(1, saved);
				Assert.Equal(ReportState.Saved, form.ReportState);
				report.FilterString = "[Nope] = 1";
				Assert.Null(report.FilterString);
				report.FilterString = "[Name] = 'Lan'";
				Assert.Equal("[Name] = 'Lan'", report.FilterString);
			}
		}

		[Theory]
		[InlineData(DialogResult.Cancel, false, 0)]
		[InlineData(DialogResult.No, true, 0)]
		[InlineData(DialogResult.Yes, true, 1)]
		public void ClosingAChangedReportAsksAndKeepsTheBarLayout(DialogResult choice, bool closes, int saves) {
			var answer = new Answer { Choice = choice };
			Messaging.DefaultMessaging = answer;
			XafReport report;
			XafXRDesignForm form = Open(out report);
			int saved = 0;
			form.ExecuteSave += (s, e) => saved++;
			try {
				Registry.CurrentUser.DeleteSubKeyTree(LayoutKey, false);
				form.Show();
				form.ReportState = ReportState.Changed;
				form.Close();
				Assert.Equal(1, answer.Asked);
				Assert.Equal(closes, form.IsDisposed);
				Assert.Equal(saves, saved);
				using(RegistryKey key = Registry.CurrentUser.OpenSubKey(LayoutKey))
					Assert.Equal(closes ? "Top" : null, key == null ? null : key.GetValue("Report.Dock"));
			} finally {
				form.Dispose();
				Messaging.DefaultMessaging = new Messaging();
				Registry.CurrentUser.DeleteSubKeyTree(LayoutKey, false);
			}
		}

		[Fact]
		public void WizardLaysOutAColumnPerProperty() {
			XafReport report;
			using(XafXRDesignForm form = Open(out report)) {
				form.StartWizard();
				DetailBand detail = report.Bands.OfType<DetailBand>().Single();
				Assert.Equal(new[] { "Name", "Age" }, detail.Controls.Cast<XRControl>().Select(c => c.DataBindings.Single().DataMember));
				Assert.Equal("Person", report.Bands.OfType<ReportHeaderBand>().Single().Controls[0].Text);
			}
		}

		/// <summary>A designer host and site: services by type, nothing else.</summary>
		class Services : RealProxy {
			readonly Dictionary<Type, object> services;
			public Services(Type type, Dictionary<Type, object> services) : base(type) { this.services = services; }
			public override IMessage Invoke(IMessage msg) {
				var call = (IMethodCallMessage)msg;
				object result = null;
				if(call.MethodName == "GetService") services.TryGetValue((Type)call.Args[0], out result);
				else if(call.MethodName == "AddService") services[(Type)call.Args[0]] = call.Args[1];
				else if(call.MethodName == "RemoveService") services.Remove((Type)call.Args[0]);
				Type type = ((MethodInfo)call.MethodBase).ReturnType;
				return new ReturnMessage(result ?? (type.IsValueType && type != typeof(void) ? Activator.CreateInstance(type) : null), null, 0, call.LogicalCallContext, call);
			}
		}
		[Fact]
		public void ReportDesignerHidesDataSourcePropertiesAndNeedsAHost() {
			var report = new XtraReport();
			Assert.Throws<Exception>(() => new XpoReportDesigner().Initialize(report));
			var services = new Dictionary<Type, object>();
			services[typeof(IDesignerHost)] = new Services(typeof(IDesignerHost), services).GetTransparentProxy();
			report.Site = (ISite)new Services(typeof(ISite), services).GetTransparentProxy();
			new XpoReportDesigner().Initialize(report);
			Assert.IsType<XpoReportDesignerFilterService>(services[typeof(ITypeDescriptorFilterService)]);
			PropertyDescriptorCollection properties = TypeDescriptor.GetProperties(report);
			Assert.Null(properties.Find("DataSource", false));
			Assert.NotNull(properties.Find("Landscape", false));
		}
	}
}
