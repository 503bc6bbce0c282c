/*
 * Carries the width budget and measurer that let Format replace overlong output with '#'; Empty is
 * one shared instance.
 */
#region Using Directives


#endregion

namespace DevExpress.XtraSpreadsheet.Model {
	public class NumberFormatParameters {
		static readonly NumberFormatParameters empty = new NumberFormatParameters();
		public static NumberFormatParameters Empty { get { return empty; } }
		public int AvailableSpaceWidth { get; set; }
		public bool NoSpacingSubstitution { get; set; }
		public INumberFormatStringMeasurer Measurer { get; set; }
	}
}
