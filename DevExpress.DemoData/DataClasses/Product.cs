/*
 * Describes one product read from XML: plain values are set in LoadProperty, localized values in
 * LoadLProperty, and fallbacks are computed in LoadDefaults. The Title element is read twice: as a
 * plain string kept only in titleNL, which defaults Name, and as the localized Title. Group
 * likewise gives GroupNL and a localized Group, and GroupNL also drives the derived Color. Demo
 * and platform lists and main content are not read from XML; other code attaches them through the
 * internal accessors.
 */
using DevExpress.DemoData.Helpers;
using DevExpress.DemoData.Utils;
using System;
using System.Collections.Generic;
using System.Xml;

namespace DevExpress.DemoData.DataClasses {
	public sealed class Product : DataNode {
		/// <summary>
		/// These defaults hold when the XML omits an element: all four Exist flags true, full demo
		/// availability, empty strings and LStrings, LicenseInfo 0 and the "Auto" color. Name,
		/// ExamplesUrl and DescriptionHeader stay null.
		/// </summary>
		public Product() {
			ComponentName = String.Empty;
			Link = String.Empty;
			LearnMoreExist = true;
			WhatsNewExist = true;
			DocumentationExist = true;
			VideoExist = true;
			DemosOfflineAvailability = DemoOfflineAvailability.Full;
			DemosOnlineAvailability = DemoOnlineAvailability.Full;
			DemoStatus = DemoStatus.None;
			Title = LString.Empty;
			Label = LString.Empty;
			Description = LString.Empty;
			ShortDescription = LString.Empty;
			Color = "Auto";
			GroupNL = String.Empty;
			Group = LString.Empty;
			LicenseInfo = 0;
			IsNotPlatformSubscriptionPart = false;
		}
		public long LicenseInfo { get; set; }
		public bool IsNotPlatformSubscriptionPart { get; set; }
		public String Color { get; set; }
		public String GroupNL { get; set; }
		public LString Group { get; set; }
		public String ExamplesUrl { get; set; }
		public String ComponentName { get; set; }
		public String Link { get; set; }
		public String Name { get; set; }
		public LString Title { get; set; }
		public LString Label { get; set; }
		public LString DescriptionHeader { get; set; }
		public LString Description { get; set; }
		public LString ShortDescription { get; set; }
		public DemoOfflineAvailability DemosOfflineAvailability { get; set; }
		public DemoOnlineAvailability DemosOnlineAvailability { get; set; }
		public DemoStatus DemoStatus { get; set; }
		public bool WhatsNewExist { get; set; }
		public bool DocumentationExist { get; set; }
		public bool LearnMoreExist { get; set; }
		public bool VideoExist { get; set; }
		/// <summary>
		/// Null until SetDemos assigns a list; the getter returns that same reference.
		/// </summary>
		List<Demo> demos;
		internal List<Demo> GetDemos() {
			return demos;
		}
		internal void SetDemos(List<Demo> value) {
			demos = value;
		}

		List<Platform> platforms;
		internal List<Platform> GetPlatforms() {
			return platforms;
		}
		internal void SetPlatforms(List<Platform> value) {
			platforms = value;
		}

		string mainContent;
		internal String GetMainContent() {
			return mainContent;
		}
		internal void SetMainContent(string value) {
			mainContent = value;
		}		
		/// <summary>
		/// Returns null when LoadXml reports failure, so callers get either a loaded product or
		/// nothing.
		/// </summary>
		public static Product LoadProduct(XmlNode xml) {
			Product result = new Product();
			if(!result.LoadXml(xml)) return null;
			return result;
		}
		protected override bool IsValidXml(XmlNode xml) {
			if(base.IsValidXml(xml)) return true;
			return XmlData.GetName(xml) == "Product";
		}
		/// <summary>
		/// LicenseInfo is read as a long through LoadLong. Any element not listed here leaves its
		/// constructor default in place.
		/// </summary>
		protected override void LoadProperty(XmlNode node) {
			base.LoadProperty(node);
			if(XmlData.GetName(node) == "LicenseInfo") {
				LicenseInfo = XmlData.LoadLong(node);
				return;
			}
			if (XmlData.GetName(node) == "IsNotPlatformSubscriptionPart") {
				IsNotPlatformSubscriptionPart = XmlData.LoadBool(node);
				return;
			}
			if (XmlData.GetName(node) == "ComponentName") {
				ComponentName = XmlData.LoadString(node);
				return;
			}
			if(XmlData.GetName(node) == "Link") {
				Link = XmlData.LoadString(node);
				return;
			}
			if(XmlData.GetName(node) == "Name") {
				Name = XmlData.LoadString(node);
				return;
			}
			if(XmlData.GetName(node) == "DemosOfflineAvailability") {
				DemosOfflineAvailability = XmlData.LoadEnum<DemoOfflineAvailability>(node);
				return;
			}
			if(XmlData.GetName(node) == "DemosOnlineAvailability") {
				DemosOnlineAvailability = XmlData.LoadEnum<DemoOnlineAvailability>(node);
				return;
			}
			if(XmlData.GetName(node) == "DemoStatus") {
				DemoStatus = XmlData.LoadEnum<DemoStatus>(node);
				return;
			}
			if(XmlData.GetName(node) == "WhatsNewExist") {
				WhatsNewExist = XmlData.LoadBool(node);
				return;
			}
			if(XmlData.GetName(node) == "DocumentationExist") {
				DocumentationExist = XmlData.LoadBool(node);
				return;
			}
			if(XmlData.GetName(node) == "LearnMoreExist") {
				LearnMoreExist = XmlData.LoadBool(node);
				return;
			}
			if(XmlData.GetName(node) == "VideoExist") {
				VideoExist = XmlData.LoadBool(node);
				return;
			}
			if(XmlData.GetName(node) == "Title") {
				titleNL = XmlData.LoadString(node);
				return;
			}
			if(XmlData.GetName(node) == "Group") {
				GroupNL = XmlData.LoadString(node);
				return;
			}
			if(XmlData.GetName(node) == "ExamplesUrl") {
				ExamplesUrl = XmlData.LoadString(node);
				return;
			}
			if(XmlData.GetName(node) == "Color") {
				Color = XmlData.LoadString(node);
				return;
			}
		}
		/// <summary>
		/// Holds the plain Title text, which serves only as the Name fallback.
		/// </summary>
		string titleNL;
		/// <summary>
		/// Name falls back to the plain title only when no Name element set it. For example, Title
		/// "Charts" with no Name gives Name "Charts"; with neither element, Name stays null. Color
		/// follows the same "Auto" rule as demos, so GroupNL "Grid" turns it into "Group: Grid".
		/// </summary>
		protected override void LoadDefaults() {
			base.LoadDefaults();
			if(Name == null) Name = titleNL;
			if(Color == "Auto" && !String.IsNullOrEmpty(GroupNL)) Color = "Group: " + GroupNL;
		}
		/// <summary>
		/// Every localized value here passes GetID() as the second argument except Group, which
		/// passes GroupNL.
		/// </summary>
		protected override void LoadLProperty(XmlNode node) {
			base.LoadLProperty(node);
			if(XmlData.GetName(node) == "Title") {
				Title = LoadLString(node, GetID());
				return;
			}
			if(XmlData.GetName(node) == "DescriptionHeader") {
				DescriptionHeader = LoadLString(node, GetID());
				return;
			}
			if(XmlData.GetName(node) == "Label") {
				Label = LoadLString(node, GetID());
				return;
			}
			if(XmlData.GetName(node) == "Description") {
				Description = LoadLString(node, GetID());
				return;
			}
			if(XmlData.GetName(node) == "ShortDescription") {
				ShortDescription = LoadLString(node, GetID());
				return;
			}
			if(XmlData.GetName(node) == "Group") {
				Group = LoadLString(node, GroupNL);
				return;
			}
		}
	}
}
