using System.Collections.Generic;
using System.Linq;
using System.Xml;
using DevExpress.DemoData;
using DevExpress.DemoData.DataClasses;
using DevExpress.DemoData.Helpers;
using Microsoft.Win32;
using Xunit;

namespace DevExpressParts.Tests {
	public class DemoDataTests {
		class TestRegistry : RegistryViewerBase {
			public readonly HashSet<string> Keys = new HashSet<string>();
			public readonly List<string> Asked = new List<string>();
			public override bool IsKeyExists(RegistryHive hive, string key) { Asked.Add(key); return Keys.Contains(key); }
			public override string[] GetMultiSzValue(RegistryHive hive, string key, string name) { return null; }
			public override string[] GetSubKeyNames(RegistryHive hive, string key) { return null; }
		}
		public DemoDataTests() {
			Loader.DemoDataAssembly = typeof(Loader).Assembly;
			Loader.ClearAndSetDataRoot(string.Empty);
		}

		[Fact]
		public void ShippedDemoIsFoundWithItsProductAndPlatform() {
			Demo demo = Linker.FindDemo("GridMainDemo");
			Product product = Linker.GetProduct(demo);
			Assert.IsType<WinDemo>(demo);
			Assert.Equal("GridMainDemo.exe", ((WinDemo)demo).LaunchPath);
			Assert.Equal("XtraGrid", product.Path);
			Assert.Contains(demo, product.GetDemos());
			Assert.Equal("Windows Forms", product.GetPlatforms().Single().Name);
			Assert.Equal(new[] { "XtraGrid", "XtraReports" }, Loader.Platforms.Single().GetProducts().Select(p => p.Path));
			Assert.Equal("Group: Data", demo.Color);
			Assert.Equal("Blue", Loader.Products[1].Color);
			var module = ((WinDemoSpecialData)demo.GetSpecialData()).Modules.Single();
			Assert.Equal("Rows & columns", module.Description[Language.English]);
			Assert.Equal("Grid View", module.Name);
		}

		[Fact]
		public void TitlesAreTranslatedWhereATranslationShips() {
			Assert.Equal("English Japan", string.Join(" ", Loader.SupportedLanguages));
			Product grid = Loader.Products[0], reports = Loader.Products[1];
			Assert.Equal("Data Grid", grid.Title[Language.English]);
			Assert.Equal("データグリッド", grid.Title[Language.Japan]);
			Assert.Equal("Reports", reports.Title[Language.Japan]);
			Assert.Equal("Data Grid", grid.Title[Language.Unknown]);
			Assert.Equal("Demos & data of the Enterprise program", Loader.Settings.Copyright[Language.English]);
		}

		[Fact]
		public void PrerequisiteRuleReportsAMissingRegistryKey() {
			var registry = new TestRegistry();
			SoftwareCheckRule.SetRegistry(registry);
			try {
				ErrorMessageInfo info = Loader.Settings.GetFlag("SqlServer").Check("Grid");
				Assert.Equal("Grid needs SQL Server.", info.Text[Language.English]);
				Assert.Equal(ErrorMessageInfoKind.Warning, info.Kind);
				Assert.Equal(@"Software\Microsoft\Microsoft SQL Server", registry.Asked.Single());
				registry.Keys.Add(registry.Asked[0]);
				Loader.ClearAndSetDataRoot(string.Empty);
				Assert.Null(Loader.Settings.GetFlag("SqlServer").Check("Grid"));
				Assert.Null(Loader.Settings.GetFlag("Nothing"));
			} finally {
				SoftwareCheckRule.SetRegistry(RegistryViewer.Current);
			}
		}

		[Fact]
		public void UnknownNodesAreDroppedAndBadValuesThrow() {
			var doc = new XmlDocument();
			doc.LoadXml("<Demos><WinDemo Path='a' /><Unknown Path='b' /><XafDemo Path='c'><Variants><DemoVariant Path='v' /></Variants></XafDemo></Demos>");
			List<Demo> demos = XmlData.LoadList(doc.DocumentElement, Demo.LoadDemo);
			Assert.Equal(new[] { "a", "c" }, demos.Select(d => d.Path));
			Assert.Equal("v", ((XafDemo)demos[1]).Variants.Single().Path);
			doc.LoadXml("<WinDemo Path='a'><DemoStatus>Gone</DemoStatus></WinDemo>");
			Assert.Throws<System.ArgumentException>(() => Demo.LoadDemo(doc.DocumentElement));
			Assert.Empty(XmlData.GetList<Demo>(l => null, Demo.LoadDemo));
		}

		[Fact]
		public void StartParametersAskForDemoModeOfTheMainDemos() {
			var p = new StartDemoParameters { ParamString = "-x", ModuleName = @"C:\Demos\GridMainDemo.exe" };
			Assert.Equal("-demo", p.ParamString);
			Assert.Null(p.GetSoftwareError());
			Assert.Null(new StartDemoParameters { ModuleName = "Other.exe" }.ParamString);
		}
	}
}
