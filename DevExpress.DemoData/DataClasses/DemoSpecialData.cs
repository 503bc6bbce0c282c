/*
 * Abstract base for extra per-demo data read from XML. The factory maps a node's type name to the
 * Win or Xpf loader and returns null for any other type, and subclasses say how to build a path
 * for a subnode.
 */
using System;
using System.Xml;
using DevExpress.DemoData.Utils;

namespace DevExpress.DemoData.DataClasses {
	public abstract class DemoSpecialData : XmlData {
		public abstract String GetSubnodePath(object subnode);


		public static DemoSpecialData LoadDemoSpecialData(XmlNode xml) {
			string className = XmlData.GetType(xml);
			if(className == "WinDemoSpecialData") return WinDemoSpecialData.LoadWinDemoSpecialData(xml);
			if(className == "XpfDemoSpecialData") return XpfDemoSpecialData.LoadXpfDemoSpecialData(xml);
			return null;
		}
		protected override bool IsValidXml(XmlNode xml) {
			if(base.IsValidXml(xml)) return true;
			return XmlData.GetName(xml) == "DemoSpecialData";
		}

		protected DemoSpecialData() { }
	}
}
