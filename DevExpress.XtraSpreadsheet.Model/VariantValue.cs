using System;
using System.Collections.Generic;
using System.Drawing;
using System.Globalization;

namespace DevExpress.XtraSpreadsheet.Model {
	public enum VariantValueType { None, Numeric, Boolean, InlineText, SharedString, Array, Error }
	public enum CellErrorType { Null, DivisionByZero, Value, Reference, Name, Number, NotAvailable }

	/// <summary>A cell value: empty, number, boolean, text (inline or shared), or error.</summary>
	public struct VariantValue {
		public static readonly VariantValue Empty = new VariantValue();
		VariantValueType type;
		double number;
		string text;
		CellErrorType error;
		public VariantValueType Type { get { return type; } }
		public bool IsEmpty { get { return type == VariantValueType.None; } }
		public bool IsNumeric { get { return type == VariantValueType.Numeric; } }
		public bool IsText { get { return type == VariantValueType.InlineText || type == VariantValueType.SharedString; } }
		public bool IsError { get { return type == VariantValueType.Error; } }
		public double NumericValue { get { return number; } set { number = value; } }
		public string InlineTextValue { get { return text; } }
		public CellErrorType ErrorValue { get { return error; } }
		public string GetTextValue(IList<string> stringTable) {
			return type == VariantValueType.SharedString ? stringTable[(int)number] : text;
		}
		public static VariantValue FromSharedString(int index) { return new VariantValue { type = VariantValueType.SharedString, number = index }; }
		public static VariantValue FromError(CellErrorType error) { return new VariantValue { type = VariantValueType.Error, error = error }; }
		public static implicit operator VariantValue(double value) { return new VariantValue { type = VariantValueType.Numeric, number = value }; }
		public static implicit operator VariantValue(bool value) { return new VariantValue { type = VariantValueType.Boolean, number = value ? 1 : 0 }; }
		public static implicit operator VariantValue(string value) { return new VariantValue { type = VariantValueType.InlineText, text = value }; }

		public VariantValue ToText(WorkbookDataContext context) {
			switch(type) {
				case VariantValueType.Boolean: return number != 0 ? "TRUE" : "FALSE";
				case VariantValueType.Numeric: return number.ToString(context.Culture);
				case VariantValueType.SharedString: return GetTextValue(context.StringTable);
				case VariantValueType.None: return string.Empty;
				default: return this;
			}
		}
		/// <summary>
		/// Reads text as a number the way a cell entry is read: separators, currency, parentheses,
		/// a trailing percent sign and, when allowed, a date or time. Unreadable text gives #VALUE!.
		/// </summary>
		public VariantValue ToNumeric(WorkbookDataContext context, bool allowDateTime) {
			if(type == VariantValueType.Numeric || type == VariantValueType.Error)
				return this;
			if(type == VariantValueType.Boolean || type == VariantValueType.None)
				return number;
			string s = GetTextValue(context.StringTable).Trim();
			double scale = 1, result;
			if(s.EndsWith("%")) {
				scale = 0.01;
				s = s.Remove(s.Length - 1);
			}
			if(double.TryParse(s, NumberStyles.Any, context.Culture, out result))
				return result * scale;
			DateTime date;
			if(allowDateTime && scale == 1 && DateTime.TryParse(s, context.Culture, DateTimeStyles.NoCurrentDateDefault, out date))
				return FromDateTime(date);
			return FromError(CellErrorType.Value);
		}
		static readonly DateTime dayZero = new DateTime(1899, 12, 31), dayAfterLeapBug = new DateTime(1899, 12, 30);
		/// <summary>Serial dates of the 1900 system: 1 is 1900-01-01, 0 is the day before; 60 (the 29th of February 1900 that never was) and up count one day more.</summary>
		public DateTime ToDateTime(WorkbookDataContext context) {
			return number < 61 ? dayZero.AddDays(number) : dayAfterLeapBug.AddDays(number);
		}
		static VariantValue FromDateTime(DateTime date) {
			if(date.Date == DateTime.MinValue)
				return date.TimeOfDay.TotalDays;
			double serial = (date - dayAfterLeapBug).TotalDays;
			return serial < 61 ? serial - 1 : serial;
		}
	}

	public class WorkbookDataContext {
		public WorkbookDataContext() {
			Culture = CultureInfo.InvariantCulture;
			StringTable = new List<string>();
		}
		public CultureInfo Culture { get; set; }
		public IList<string> StringTable { get; set; }
	}

	public static class CellErrorFactory {
		static readonly string[] names = { "#NULL!", "#DIV/0!", "#VALUE!", "#REF!", "#NAME?", "#NUM!", "#N/A" };
		public static string GetErrorName(CellErrorType error, WorkbookDataContext context) { return names[(int)error]; }
	}

	public class NumberFormatResult {
		public string Text { get; set; }
		public bool IsError { get; set; }
		/// <summary>The colour a [Red]-style section gives; Color.Empty otherwise.</summary>
		public Color Color { get; set; }
	}

	public abstract class WorksheetFunctionBase {
		public static double Truncate(double value) { return Math.Truncate(value); }
	}
}
