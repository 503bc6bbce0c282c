/*
 * Adds launch details and a list of required software to a demo, read from XML on top of the base
 * demo fields.
 */
using System;
using System.Collections.Generic;
using System.Xml;
using DevExpress.DemoData.Utils;

namespace DevExpress.DemoData.DataClasses {
	public abstract class SimpleDemo : Demo {
		/// <summary>
		/// Every string defaults to empty and the software list to an empty list, so these do not
		/// start out as null.
		/// </summary>
		public SimpleDemo() {
			LaunchPath = String.Empty;
			OnlineLink = String.Empty;
			RequiredSoftware = new List<string>();
			AssemblyName = String.Empty;
		}
		public String AssemblyName { get; set; }
		public String LaunchPath { get; set; }
		public String OnlineLink { get; set; }
		public List<string> RequiredSoftware { get; set; }
		protected override bool IsValidXml(XmlNode xml) {
			if(base.IsValidXml(xml)) return true;
			return XmlData.GetName(xml) == "SimpleDemo";
		}
		protected override void LoadProperty(XmlNode node) {
			base.LoadProperty(node);
			if(XmlData.GetName(node) == "LaunchPath") {
				LaunchPath = XmlData.LoadString(node);
				return;
			}
			if(XmlData.GetName(node) == "OnlineLink") {
				OnlineLink = XmlData.LoadString(node);
				return;
			}
			// Replaces the whole list with the one LoadList builds from the node's string items,
			// rather than adding to it.
			if(XmlData.GetName(node) == "RequiredSoftware") {
				RequiredSoftware = XmlData.LoadList<string>(node, XmlData.LoadString);
				return;
			}
			if(XmlData.GetName(node) == "AssemblyName") {
				AssemblyName = XmlData.LoadString(node);
				return;
			}
		}
	}
}
