/*
 * A NumberFormat that marks itself as built-in by returning false for IsCustom.
 */
namespace DevExpress.XtraSpreadsheet.Model {
	#region PredefinedNumberFormat
	public class PredefinedNumberFormat : NumberFormat {
		public PredefinedNumberFormat(int id, string formatCode)
			: base(id, formatCode) {
		}
		public override bool IsCustom { get { return false; } }
	}
	#endregion
}
