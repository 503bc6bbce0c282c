using System;
using System.Collections.Generic;
using System.Drawing;
using System.Globalization;
using System.Linq;
using System.Text;
using System.Text.RegularExpressions;

namespace DevExpress.XtraSpreadsheet.Model {
	public interface INumberFormatProvider {
		NumberFormatResult Format(VariantValue value, WorkbookDataContext context, NumberFormatParameters parameters);
		VariantValue Round(VariantValue value, WorkbookDataContext context);
		bool IsNumeric { get; }
		bool IsFraction { get; }
		bool IsDateTime { get; }
		bool SearchForSpecificProviderType(Type type);
		bool IsEnclosedInParentheses();
	}
	public interface INumberFormatStringMeasurer {
		float MaxDigitWidth { get; }
		int MeasureStringWidth(string text);
	}

	/// <summary>The "General" format: it has no code.</summary>
	public class GenericNumberFormat : NumberFormat {
		public GenericNumberFormat() : base(0, string.Empty) { }
	}

	/// <summary>Splits a format code at the ';' that are outside quotes, escapes and [...] blocks.</summary>
	public static class NumberFormatSplitter {
		public static string[] Split(string formatCode) {
			if(string.IsNullOrEmpty(formatCode))
				return new string[0];
			List<string> result = new List<string>();
			int start = 0;
			for(int i = 0; i < formatCode.Length; i++) {
				char c = formatCode[i];
				if(c == '\\')
					i++;
				else if(c == '"' || c == '[') {
					int end = formatCode.IndexOf(c == '"' ? '"' : ']', i + 1);
					i = end < 0 ? formatCode.Length : end;
				} else if(c == ';') {
					result.Add(formatCode.Substring(start, i - start));
					start = i + 1;
				}
			}
			result.Add(start < formatCode.Length ? formatCode.Substring(start) : string.Empty);
			return result.ToArray();
		}
	}

	/// <summary>
	/// Excel's General: integers as they are, otherwise as many decimals as fit in 11 characters,
	/// and scientific notation from 1E+11 up and below 1E-09.
	/// </summary>
	public class GeneralNumberFormatProvider : INumberFormatProvider {
		static readonly NumberFormatBase plain = new NumberFormatBase(0, string.Empty);
		public NumberFormatResult Format(VariantValue value, WorkbookDataContext context, NumberFormatParameters parameters) {
			if(!value.IsNumeric)
				return plain.FormatSimple(value, context);
			double v = value.NumericValue, a = Math.Abs(v);
			if(a != 0 && (a >= 1e11 || a < 1e-9))
				return new NumberFormatResult { Text = v.ToString("0.#####E+00", context.Culture) };
			int integerDigits = a < 1 ? 1 : (int)Math.Floor(Math.Log10(a)) + 1;
			int decimals = Math.Max(0, 10 - integerDigits - (v < 0 ? 1 : 0));
			return new NumberFormatResult { Text = Math.Round(v, decimals).ToString("0." + new string('#', decimals), context.Culture) };
		}
		public VariantValue Round(VariantValue value, WorkbookDataContext context) { return value; }
		public bool IsNumeric { get { return true; } }
		public bool IsFraction { get { return false; } }
		public bool IsDateTime { get { return false; } }
		public bool SearchForSpecificProviderType(Type type) { return GetType() == type; }
		public bool IsEnclosedInParentheses() { return false; }
	}

	/// <summary>A section that shows fixed text (an empty section, or one with only literals).</summary>
	public class ExplicitTextFormatProvider : INumberFormatProvider {
		readonly string text;
		public ExplicitTextFormatProvider(string text) { this.text = text; }
		public NumberFormatResult Format(VariantValue value, WorkbookDataContext context, NumberFormatParameters parameters) { return new NumberFormatResult { Text = text }; }
		public VariantValue Round(VariantValue value, WorkbookDataContext context) { return value; }
		public bool IsNumeric { get { return false; } }
		public bool IsFraction { get { return false; } }
		public bool IsDateTime { get { return false; } }
		public bool SearchForSpecificProviderType(Type type) { return GetType() == type; }
		public bool IsEnclosedInParentheses() { return NumberFormat.EnclosedInParentheses(text); }
	}

	/// <summary>
	/// Picks the section by the value: one section for all; with two, the second for negatives;
	/// with three, the third for zero; the fourth for text.
	/// </summary>
	public class DefaultConditionalNumberFormatProvider : INumberFormatProvider {
		readonly List<INumberFormatProvider> providers = new List<INumberFormatProvider>();
		public IList<INumberFormatProvider> Providers { get { return providers; } }
		INumberFormatProvider Select(VariantValue value) {
			int count = providers.Count;
			if(value.IsText)
				return count >= 4 ? providers[3] : providers[0];
			if(!value.IsNumeric || count == 1)
				return providers[0];
			if(value.NumericValue < 0)
				return providers[1];
			return value.NumericValue == 0 && count >= 3 ? providers[2] : providers[0];
		}
		public NumberFormatResult Format(VariantValue value, WorkbookDataContext context, NumberFormatParameters parameters) { return Select(value).Format(value, context, parameters); }
		public VariantValue Round(VariantValue value, WorkbookDataContext context) { return Select(value).Round(value, context); }
		public bool IsNumeric { get { return providers[0].IsNumeric; } }
		public bool IsFraction { get { return providers.Any(p => p.IsFraction); } }
		public bool IsDateTime { get { return providers[0].IsDateTime; } }
		public bool SearchForSpecificProviderType(Type type) { return GetType() == type || providers.Any(p => p.SearchForSpecificProviderType(type)); }
		public bool IsEnclosedInParentheses() { return providers[0].IsEnclosedInParentheses(); }
	}

	/// <summary>Base of the providers that wrap a section's provider.</summary>
	public abstract class NumberFormatProviderWrapper : INumberFormatProvider {
		protected NumberFormatProviderWrapper(INumberFormatProvider inner) { Inner = inner; }
		public INumberFormatProvider Inner { get; private set; }
		public virtual NumberFormatResult Format(VariantValue value, WorkbookDataContext context, NumberFormatParameters parameters) { return Inner.Format(value, context, parameters); }
		public virtual VariantValue Round(VariantValue value, WorkbookDataContext context) { return Inner.Round(value, context); }
		public bool IsNumeric { get { return Inner.IsNumeric; } }
		public bool IsFraction { get { return Inner.IsFraction; } }
		public bool IsDateTime { get { return Inner.IsDateTime; } }
		public bool SearchForSpecificProviderType(Type type) { return GetType() == type || Inner.SearchForSpecificProviderType(type); }
		public bool IsEnclosedInParentheses() { return Inner.IsEnclosedInParentheses(); }
		protected static bool IsNegative(VariantValue value) { return value.IsNumeric && value.NumericValue < 0; }
		protected static VariantValue Negate(VariantValue value) {
			value.NumericValue = -value.NumericValue;
			return value;
		}
	}

	/// <summary>The negative-number section: it shows the value without its minus sign.</summary>
	public class NegativeNumberFormatProvider : NumberFormatProviderWrapper {
		public NegativeNumberFormatProvider(INumberFormatProvider inner) : base(inner) { }
		public override NumberFormatResult Format(VariantValue value, WorkbookDataContext context, NumberFormatParameters parameters) {
			return base.Format(IsNegative(value) ? Negate(value) : value, context, parameters);
		}
		public override VariantValue Round(VariantValue value, WorkbookDataContext context) {
			return IsNegative(value) ? Negate(base.Round(Negate(value), context)) : base.Round(value, context);
		}
	}

	/// <summary>
	/// Any other section: a negative number is shown as '-' and its absolute value; dates are
	/// left to the section, which shows a negative date as "#".
	/// </summary>
	public class NegativeSignNumberFormatProvider : NumberFormatProviderWrapper {
		public NegativeSignNumberFormatProvider(INumberFormatProvider inner) : base(inner) { }
		bool AddsSign(VariantValue value) { return IsNegative(value) && !Inner.IsDateTime; }
		public override NumberFormatResult Format(VariantValue value, WorkbookDataContext context, NumberFormatParameters parameters) {
			if(!AddsSign(value))
				return base.Format(value, context, parameters);
			NumberFormatResult result = base.Format(Negate(value), context, parameters);
			if(!result.IsError)
				result.Text = "-" + result.Text;
			return result;
		}
		public override VariantValue Round(VariantValue value, WorkbookDataContext context) {
			return AddsSign(value) ? Negate(base.Round(Negate(value), context)) : base.Round(value, context);
		}
	}

	/// <summary>A section that starts with a colour, such as [Red]: the result carries the colour.</summary>
	public class ColorNumberFormatProvider : NumberFormatProviderWrapper {
		static readonly Regex colorPrefix = new Regex(@"^\[(Black|Blue|Cyan|Green|Magenta|Red|White|Yellow)\]", RegexOptions.IgnoreCase);
		public ColorNumberFormatProvider(INumberFormatProvider inner, Color color) : base(inner) { Color = color; }
		public Color Color { get; private set; }
		public override NumberFormatResult Format(VariantValue value, WorkbookDataContext context, NumberFormatParameters parameters) {
			NumberFormatResult result = base.Format(value, context, parameters);
			result.Color = Color;
			return result;
		}
		/// <summary>Builds the provider of one section of a format code.</summary>
		public static INumberFormatProvider CreateNumberProvider(string format, int id) {
			Match match = colorPrefix.Match(format);
			if(!match.Success)
				return ExcelFormatCode.CreateSectionProvider(format, id);
			string name = match.Groups[1].Value;
			Color color = Color.FromName(char.ToUpperInvariant(name[0]) + name.Substring(1).ToLowerInvariant());
			return new ColorNumberFormatProvider(ExcelFormatCode.CreateSectionProvider(format.Substring(match.Length), id), color);
		}
	}

	/// <summary>
	/// Turns one section of an Excel format code into the .NET custom format its NumberFormatBase
	/// formats with. In dates "m" is the minute right after an hour or before seconds, and the
	/// month elsewhere; "h" is 24-hour unless AM/PM or A/P is present.
	/// </summary>
	static class ExcelFormatCode {
		public static INumberFormatProvider CreateSectionProvider(string code, int id) {
			if(string.Equals(code, "General", StringComparison.OrdinalIgnoreCase))
				return new GeneralNumberFormatProvider();
			NumberFormatBase probe = new NumberFormatBase(id, code);
			if(probe.IsDateTimeFormat) {
				bool is12Hour, hasMilliseconds;
				string dateCode = ToDateTime(code, out is12Hour, out hasMilliseconds);
				return new NumberFormatBase(id, dateCode) { IsDateTime = true, Is12HourTime = is12Hour, HasMilliseconds = hasMilliseconds };
			}
			if(probe.IsText)
				return new NumberFormatBase(id, Convert(code, true));
			if(!probe.ContainsNumericSpecifiers)
				return new ExplicitTextFormatProvider(Convert(code, true));
			string numericCode = Convert(code, false);
			return numericCode == code ? probe : new NumberFormatBase(id, numericCode);
		}
		/// <summary>
		/// Copies what is not a placeholder: quoted text and escapes (kept as .NET reads them, or
		/// as plain text for string.Format), "_x" as a space, "*x" as nothing, "[$sym-lcid]" as
		/// its symbol, other [...] dropped. Returns the characters used, 0 for none.
		/// </summary>
		static int CopyLiteral(string code, int i, StringBuilder sb, bool plain) {
			char c = code[i];
			if(c == '"') {
				int end = code.IndexOf('"', i + 1);
				if(end < 0) end = code.Length;
				string text = code.Substring(i + 1, end - i - 1);
				sb.Append(plain ? text.Replace("{", "{{").Replace("}", "}}") : "\"" + text + "\"");
				return end - i + 1;
			}
			if(i + 1 >= code.Length)
				return 0;
			char next = code[i + 1];
			if(c == '\\') {
				sb.Append(plain ? (next == '{' || next == '}' ? new string(next, 2) : next.ToString()) : "\\" + next);
				return 2;
			}
			if(c == '_' || c == '*') {
				if(c == '_') sb.Append(' ');
				return 2;
			}
			if(c == '[') {
				int end = code.IndexOf(']', i);
				if(end < 0) return 0;
				if(next == '$') {
					string symbol = code.Substring(i + 2, end - i - 2).Split('-')[0];
					sb.Append(plain ? symbol : "\"" + symbol + "\"");
				}
				return end - i + 1;
			}
			return 0;
		}
		static string Convert(string code, bool plain) {
			StringBuilder sb = new StringBuilder();
			for(int i = 0; i < code.Length; ) {
				int used = CopyLiteral(code, i, sb, plain);
				if(used > 0) {
					i += used;
					continue;
				}
				char c = code[i++];
				sb.Append(plain && (c == '{' || c == '}') ? new string(c, 2) : c.ToString());
			}
			return sb.ToString();
		}
		static char NextLetter(string code, int i) {
			while(i < code.Length && !char.IsLetter(code[i])) i++;
			return i < code.Length ? char.ToLowerInvariant(code[i]) : '\0';
		}
		static bool At(string code, int i, string what) { return string.Compare(code, i, what, 0, what.Length, StringComparison.OrdinalIgnoreCase) == 0; }
		static string ToDateTime(string code, out bool is12Hour, out bool hasMilliseconds) {
			is12Hour = code.IndexOf("AM/PM", StringComparison.OrdinalIgnoreCase) >= 0 || code.IndexOf("A/P", StringComparison.OrdinalIgnoreCase) >= 0;
			hasMilliseconds = false;
			StringBuilder sb = new StringBuilder();
			char last = '\0';
			for(int i = 0; i < code.Length; ) {
				int used = CopyLiteral(code, i, sb, false);
				if(used > 0) {
					i += used;
					continue;
				}
				if(At(code, i, "AM/PM") || At(code, i, "A/P")) {
					bool full = At(code, i, "AM/PM");
					sb.Append(full ? "tt" : "t");
					i += full ? 5 : 3;
					continue;
				}
				char c = code[i], l = char.ToLowerInvariant(c);
				int n = 1;
				while(i + n < code.Length && char.ToLowerInvariant(code[i + n]) == l) n++;
				switch(l) {
					case 'y': sb.Append(n <= 2 ? "yy" : "yyyy"); break;
					case 'd': sb.Append('d', Math.Min(n, 4)); break;
					case 'h': sb.Append(is12Hour ? 'h' : 'H', Math.Min(n, 2)); break;
					case 'm':
						bool minutes = n <= 2 && (last == 'h' || NextLetter(code, i + n) == 's');
						sb.Append(minutes ? 'm' : 'M', Math.Min(n, 4));
						break;
					case 's':
						sb.Append('s', Math.Min(n, 2));
						int zeros = 0;
						if(i + n < code.Length && code[i + n] == '.')
							while(zeros < 3 && i + n + 1 + zeros < code.Length && code[i + n + 1 + zeros] == '0') zeros++;
						if(zeros > 0) {
							sb.Append('.').Append('f', zeros);
							hasMilliseconds = true;
							n += zeros + 1;
						}
						break;
					default:
						for(int k = 0; k < n; k++)
							sb.Append(char.IsLetter(c) ? "\\" + c : c.ToString());
						break;
				}
				if(char.IsLetter(c))
					last = l;
				i += n;
			}
			return sb.ToString();
		}
	}
}
