/*
 * Parses a format code once into cached flags (date/time, text, '?' placeholders, decimal point,
 * numeric specifiers). Values are formatted by turning the code into a .NET custom format string
 * and then post-processing the output. Initialize runs from the constructor, and again from
 * EnsureIsReady after InnerFormatCode marks the flags stale; the formatting methods only read the
 * flags and do not refresh them. Numbers go through FormatNumericValue, date codes through
 * FormatDateTime with a merge step for values below 1, and text through a '@' substitution. Round
 * formats a value and parses the displayed text back into a number.
 */
#region Using Directives

using System;
using System.Globalization;
using System.Text.RegularExpressions;
using DevExpress.Office.Utils;

#endregion

namespace DevExpress.XtraSpreadsheet.Model {
	#region NumberFormatBase
	public class NumberFormatBase : INumberFormatProvider {
		#region Static Fields
		/// <summary>
		/// Digit placeholders. Finding any of them outside quotes and escapes makes a code numeric
		/// rather than date/time.
		/// </summary>
		static readonly char[] numericFormatChars = new char[] { '0', '#', '?' };
		/// <summary>
		/// Letters that mark a date/time code once no digit placeholder is present.
		/// </summary>
		static readonly char[] dateTimeFormatChars = new char[] { 'm', 'M', 's', 'S', 'y', 'Y', 'd', 'D', 'h', 'H' };
		/// <summary>
		/// Matches a '.' followed by one to three zeros, the fractional-second part of a time code.
		/// </summary>
		static readonly Regex millisecondsPattern = new Regex(@"\.0{1,3}", RegexOptions.IgnoreCase | RegexOptions.CultureInvariant);
		#endregion
		#region Fields
		int id;
		string formatCode;
		/// <summary>
		/// Code used for integral values. It equals formatCode unless
		/// DetectPossibleDecimalPointProblem returns an escaped variant.
		/// </summary>
		string formatCodeFixedForDecimal;
		bool isDateTimeFormat;
		/// <summary>
		/// Set when '?' appears anywhere in the code; it selects the space-padding path in
		/// FormatNumericValue.
		/// </summary>
		bool isInsignificantZerosPlaceholder;
		/// <summary>
		/// Index of the first '.' in the code, or -1 for date/time codes.
		/// </summary>
		int decimalPointIndex;
		bool hasOptionalDigitsAfterDecimalPoint;
		/// <summary>
		/// Becomes false when InnerFormatCode changes and stays false until Initialize runs again.
		/// </summary>
		bool isReady;
		bool isTextFormat;
		bool is12HourFormat;
		bool containsNumericSpecifiers;
		bool hasMilliseconds;
		#endregion
		protected NumberFormatBase() {
		}
		public NumberFormatBase(int id, string formatCode) {
			this.id = id;
			this.formatCode = formatCode;
			Initialize();
		}
		#region Properties
		public int Id { get { return id; } set { id = value; } }
		public string FormatCode { get { return formatCode; } }
		public bool IsReady { get { return isReady; } }
		/// <summary>
		/// Changing the code only marks the flags stale; EnsureIsReady must run before they
		/// describe the new code.
		/// </summary>
		protected internal virtual string InnerFormatCode {
			get { return formatCode; }
			set {
				if(formatCode == value)
					return;
				formatCode = value;
				isReady = false;
			}
		}
		public bool IsDateTimeFormat { get { return isDateTimeFormat; } }
		/// <summary>
		/// The setter can only turn the flag on; assigning false is ignored.
		/// </summary>
		public bool IsDateTime { get { return isDateTimeFormat; } set { if(value) isDateTimeFormat = value; } }
		public bool Is12HourTime { get { return is12HourFormat; } set { is12HourFormat = value; } }
		public bool IsFraction { get { return false; } set { } }
		public virtual bool IsNumeric { get { return !IsDateTime; } set { } }
		public bool IsNumericNoFraction { get { return IsNumeric; } set { } }
		public bool IsText { get { return isTextFormat; } set { } }
		public bool HasMilliseconds { get { return hasMilliseconds; } set { hasMilliseconds = value; } }
		public virtual bool IsCustom { get { return true; } }
		public bool ContainsNumericSpecifiers { get { return containsNumericSpecifiers; } }
		/// <summary>
		/// Rounding needs a numeric, non-text code with at least one digit placeholder.
		/// </summary>
		public virtual bool SupportsRound { get { return IsNumeric && containsNumericSpecifiers && !IsText && !IsFraction; } }
		#endregion
		/// <summary>
		/// Re-runs Initialize only when InnerFormatCode has marked the cached flags stale.
		/// </summary>
		public void EnsureIsReady() {
			if(isReady)
				return;
			Initialize();
		}
		/// <summary>
		/// Order matters. Date detection runs first, then a '@' in the first section marks a text
		/// format and clears the date flag. For non-date codes, extra decimal points after the
		/// first are escaped and the integral-value code is derived. containsNumericSpecifiers is
		/// recomputed only when IsNumeric holds and otherwise keeps its previous value.
		/// </summary>
		void Initialize() {
			isDateTimeFormat = DetectDateTimeFormat(formatCode);
			string[] split = NumberFormatSplitter.Split(formatCode);
			if(split.Length > 0)
				isTextFormat = split[0].Contains("@");
			else
				isTextFormat = formatCode.Contains("@");
			if(isTextFormat)
				isDateTimeFormat = false;
			isInsignificantZerosPlaceholder = formatCode.Contains("?");
			if(!isDateTimeFormat) {
				decimalPointIndex = formatCode.IndexOf('.');
				if(decimalPointIndex >= 0) {
					formatCode = EscapeTrailingDecimalPoints(formatCode, decimalPointIndex + 1);
					formatCodeFixedForDecimal = DetectPossibleDecimalPointProblem(formatCode);
					hasOptionalDigitsAfterDecimalPoint = formatCode.LastIndexOf('#') > decimalPointIndex;
				} else {
					formatCodeFixedForDecimal = formatCode;
					hasOptionalDigitsAfterDecimalPoint = false;
				}
			} else {
				formatCodeFixedForDecimal = formatCode;
				decimalPointIndex = -1;
				hasOptionalDigitsAfterDecimalPoint = false;
			}
			if(IsNumeric)
				containsNumericSpecifiers = IndexOfAny(formatCode, numericFormatChars) >= 0;
			isReady = true;
		}
		/// <summary>
		/// Works like String.IndexOfAny but skips text inside double quotes and the character after
		/// a backslash. Example: "\"0\"#" returns 3, the '#', not 1.
		/// </summary>
		int IndexOfAny(string where, char[] chars) {
			bool inString = false;
			bool isEscaped = false;
			int len = where.Length;
			for(int i = 0; i < len; i++) {
				if(isEscaped) {
					isEscaped = false;
					continue;
				}
				char ch = where[i];
				if(ch == '"') {
					inString = !inString;
					continue;
				}
				if(ch == '\\') {
					isEscaped = true;
					continue;
				}
				if(inString)
					continue;
				if(IndexOf(chars, ch) >= 0)
					return i;
			}
			return -1;
		}
		int IndexOf(char[] chars, char what) {
			int len = chars.Length;
			for(int i = 0; i < len; i++) {
				if(chars[i] == what)
					return i;
			}
			return -1;
		}
		/// <summary>
		/// Turns every '.' from position from onward into the escaped literal "\.", keeping the
		/// first decimal point. Example: "0.0.0" with from 2 becomes "0.0\.0".
		/// </summary>
		protected virtual string EscapeTrailingDecimalPoints(string formatCode, int from) {
			if(from >= formatCode.Length)
				return formatCode;
			int index = formatCode.IndexOf('.', from);
			if(index < 0)
				return formatCode;
			from = 0;
			System.Text.StringBuilder builder = new System.Text.StringBuilder();
			for(;;) {
				builder.Append(formatCode.Substring(from, index - from));
				builder.Append(@"\.");
				from = index + 1;
				if(from >= formatCode.Length)
					return builder.ToString();
				index = formatCode.IndexOf('.', from);
				if(index < 0)
					break;
			}
			builder.Append(formatCode.Substring(from));
			return builder.ToString();
		}
		/// <summary>
		/// Formats 5.0 with the code and keeps the code if a '.' appears. Otherwise it tries a
		/// variant in which each '.' becomes "\.." and returns that variant only if 5.0 then shows
		/// a '.' and 5.1 shows "..". Any other outcome, or a formatting exception, keeps the
		/// original code.
		/// </summary>
		protected virtual string DetectPossibleDecimalPointProblem(string formatCode) {
			try {
				string result = 5.0.ToString(formatCode, CultureInfo.InvariantCulture);
				if(result.Contains(".")) {
					return formatCode;
				}
				string escaped = formatCode.Replace(".", @"\..");
				result = 5.0.ToString(escaped, CultureInfo.InvariantCulture);
				if(!result.Contains( "." )) {
					return formatCode;
				}
				result = 5.1.ToString(escaped, CultureInfo.InvariantCulture);
				if (result.Contains("..")) {
					return escaped;
				}
				return formatCode;
			} catch {
				return formatCode;
			}
		}
		/// <summary>
		/// Tries three views in turn: the raw code, the code with ".0" to ".000" runs removed
		/// (those zeros would otherwise count as digit placeholders), and that result with a
		/// leading "[$...]" block removed. Example: "ss.000" fails the first check but "ss" passes
		/// the second. The parameter shadows the field, so the stored code is not changed.
		/// </summary>
		bool DetectDateTimeFormat(string formatCode) {
			bool isDateTime = DetectDateTimeFormatCore(formatCode);
			if (!isDateTime)
			{
				formatCode = RemoveMillisecondsSuffixes(formatCode);
				isDateTime = DetectDateTimeFormatCore(formatCode);
				if(!isDateTime)
				{
					formatCode = RemoveLocaleIdPrefix(formatCode);
					isDateTime = DetectDateTimeFormatCore(formatCode);
				}
			}
			return isDateTime;
		}
		string RemoveLocaleIdPrefix(string formatCode) {
			if (formatCode.StartsWith("[$")) {
				int localeIdEnds = formatCode.IndexOf(']');
				if(localeIdEnds != -1)
					formatCode = formatCode.Remove(0, localeIdEnds + 1);
			}
			return formatCode;
		}
		/// <summary>
		/// Matches are removed from last to first so that the indices of earlier matches stay
		/// valid.
		/// </summary>
		string RemoveMillisecondsSuffixes(string formatCode) {
			MatchCollection matches = millisecondsPattern.Matches(formatCode);
			if(matches == null || matches.Count <= 0)
				return formatCode;
			for(int i = matches.Count - 1; i >= 0; i--) {
				Match match = matches[i];
				if(match.Success)
					formatCode = formatCode.Remove(match.Index, match.Length);
			}
			return formatCode;
		}
		/// <summary>
		/// Empty codes, and codes with any digit placeholder outside quotes and escapes, are not
		/// date/time.
		/// </summary>
		bool DetectDateTimeFormatCore(string formatCode) {
			if(string.IsNullOrEmpty(formatCode))
				return false;
			if(IndexOfAny(formatCode, numericFormatChars) >= 0)
				return false;
			return IndexOfAny(formatCode, dateTimeFormatChars) >= 0;
		}
		#region Format
		public virtual NumberFormatResult Format(VariantValue value, WorkbookDataContext context, NumberFormatParameters parameters) {
			return FormatSimple(value, context);
		}
		/// <summary>
		/// Dispatches on the value type. Booleans are converted to text first, errors become their
		/// error name, arrays and None give empty text, and any other type raises an internal
		/// exception.
		/// </summary>
		public NumberFormatResult FormatSimple(VariantValue value, WorkbookDataContext context) {
			NumberFormatResult result = new NumberFormatResult();
			switch(value.Type) {
				case VariantValueType.None: result.Text = string.Empty; break;
				case VariantValueType.Numeric:
					result.Text = FormatNumeric(value, context);
					break;
				case VariantValueType.Boolean:
					VariantValue txtValue = value.ToText(context);
					if(txtValue.IsError)
						result.Text = FormatText(CellErrorFactory.GetErrorName(txtValue.ErrorValue, context), context.Culture);
					else
						result.Text = FormatText(txtValue.InlineTextValue, context.Culture);
					break;
				case VariantValueType.InlineText:
					result.Text = FormatText(value.InlineTextValue, context.Culture);
					break;
				case VariantValueType.SharedString:
					result.Text = FormatText(value.GetTextValue(context.StringTable), context.Culture);
					break;
				case VariantValueType.Array: result.Text = string.Empty; break;
				case VariantValueType.Error:
					result.Text = FormatText(CellErrorFactory.GetErrorName(value.ErrorValue, context), context.Culture);
					break;
				default: Exceptions.ThrowInternalException(); break;
			}
			return result;
		}
		/// <summary>
		/// Non-text formats return the text unchanged. Otherwise each '@' becomes the value; for
		/// example, "@ kg" with "5" gives "5 kg".
		/// </summary>
		public string FormatText(string text, CultureInfo culture) {
			if(!IsText)
				return text;
			string formatted = FormatCode.Replace("@", "{0}");
			return string.Format(formatted, text);
		}
		/// <summary>
		/// Negative date/time values give "#". Date values below 1 are formatted against two dates
		/// one day apart, and the results are merged so that differing day digits show as 0.
		/// Integral numbers use the integral-value code and all other numbers use the stored code.
		/// </summary>
		public string FormatNumeric(VariantValue value, WorkbookDataContext context) {
			CultureInfo culture = context.Culture;
			if(IsDateTime) {
				if(value.NumericValue < 0)
					return "#";
				DateTime valueDateTime = value.ToDateTime(context);
				string formatString = FormatCodeToFormatStringDateTime(FormatCode);
				if(value.NumericValue < 1) {
					string firstResult = FormatDateTime(valueDateTime.AddDays(1), formatString, culture, value.NumericValue);
					string secondResult = FormatDateTime(valueDateTime.AddDays(2), formatString, culture, value.NumericValue);
					return MergeBaseDateTimeResults(firstResult, secondResult);
				}
				return FormatDateTime(valueDateTime, formatString, culture, value.NumericValue);
			}
			if(value.NumericValue == WorksheetFunctionBase.Truncate(value.NumericValue))
				return FormatNumericValue(value.NumericValue, FormatCodeToFormatStringNumeric(formatCodeFixedForDecimal), culture);
			return FormatNumericValue(value.NumericValue, FormatCodeToFormatStringNumeric(FormatCode), culture);
		}
		/// <summary>
		/// Without a milliseconds part, 500 ms is added so that whole-second output is rounded
		/// rather than cut off. One-letter codes that .NET would read as standard format specifiers
		/// get a leading 'A' to force custom parsing, and that character is removed from the
		/// output. On any formatting exception the format string itself is returned.
		/// </summary>
		string FormatDateTime(DateTime value, string formatString, CultureInfo culture, double numericValue) {
			if (!HasMilliseconds)
				value = value + TimeSpan.FromMilliseconds(500);
			bool isDefaultNetFormat = IsDefaultNetDateTimeFormat(formatString);
			try {
				if (isDefaultNetFormat) {
					string result = value.ToString("A" + formatString, culture);
					if (result.Length >= 1)
						result = result.Substring(1);
					return result;
				} else {
					if (IsSimpleHourFormatString(formatString))
						return FormatSimpleHour(value, formatString, culture);
					return value.ToString(formatString, culture);
				}
			} catch {
				return formatString;
			}
		}
		/// <summary>
		/// A lone 'h' or 'H' is doubled and a leading zero is dropped, so an hour of 9 formats as
		/// "09" and returns "9".
		/// </summary>
		string FormatSimpleHour(DateTime value, string formatString, CultureInfo culture) {
			formatString = formatString[0] + formatString;
			string result = value.ToString(formatString, culture);
			if(result.Length > 1 && result[0] == '0')
				return result.Substring(1);
			return result;
		}
		bool IsSimpleHourFormatString(string formatString) {
			if(string.IsNullOrEmpty(formatString))
				return false;
			if(formatString.Length != 1)
				return false;
			char ch = formatString[0];
			return ch == 'h' || ch == 'H';
		}
		bool IsDefaultNetDateTimeFormat(string formatString) {
			if(string.IsNullOrEmpty(formatString))
				return false;
			if(formatString.Length != 1)
				return false;
			char ch = formatString[0];
			return ch == 'd' || ch == 'D' || ch == 'm' || ch == 'M' || ch == 's';
		}
		/// <summary>
		/// A code with no digit placeholders is returned literally. Codes with '?' are formatted
		/// with '0' and the padding zeros are turned into spaces. Codes with '#' after the decimal
		/// point have surplus zeros dropped. Otherwise leading whitespace is trimmed, and a single
		/// space is restored when the code starts with one.
		/// </summary>
		string FormatNumericValue(double value, string formatString, CultureInfo culture) {
			if (!containsNumericSpecifiers && !String.IsNullOrEmpty(formatString))
				return formatString;
			if (isInsignificantZerosPlaceholder) {
				string netFormatString = formatString.Replace('?', '0');
				string result = value.ToString(netFormatString, culture);
				return ReplaceInsignificantZeroesWithSpaces(result, formatString, culture);
			}
			if (hasOptionalDigitsAfterDecimalPoint) {
				string result = value.ToString(formatString, culture);
				return ReplaceOptionalZeroesWithEmptyString(result, formatString, culture);
			} else {
				string result = value.ToString(formatString, culture);
				if(string.IsNullOrEmpty(result))
					return result;
				bool isPositiveWithSpace = !string.IsNullOrEmpty(formatString) && formatString[0] == ' ';
				result = result.TrimStart();
				if(isPositiveWithSpace)
					result = ' ' + result;
				return result;
			}
		}
		/// <summary>
		/// Pads the text and the code so their decimal points line up. It then blanks zeros under
		/// '?' from the left up to the decimal point and from the right back to it, stopping each
		/// side at the first non-zero digit. Example: 1.5 with "??.??" formats as "01.50" and
		/// becomes " 1.5 ". The final slice at gap returns the original length.
		/// </summary>
		string ReplaceInsignificantZeroesWithSpaces(string text, string formatString, CultureInfo culture) {
			string oldText = text;
			string decimalSeparator = culture.NumberFormat.NumberDecimalSeparator;
			int decimalPoint = formatString.IndexOf('.');
			if(decimalPoint < 0)
				decimalPoint = formatString.Length;
			int decimalSeparatorIndex = text.IndexOf(decimalSeparator);
			if(decimalSeparatorIndex < 0)
				decimalSeparatorIndex = text.Length;
			int decimalPlacesInFormat = formatString.Length - decimalPoint - 1;
			int decimalPlacesInText = text.Length - decimalSeparatorIndex - 1;
			int gap = 0;
			int diff = decimalPoint - decimalSeparatorIndex;
			if(diff > 0) {
				text = new string(' ', diff) + text;
				gap = diff;
			} else if(diff < 0) {
				formatString = new string(' ', -diff) + formatString;
			}
			diff = decimalPlacesInFormat - decimalPlacesInText;
			if(diff > 0) {
				text += new string(' ', diff);
			} else if(diff < 0) {
				formatString += new string(' ', -diff);
			}
			System.Text.StringBuilder result = new System.Text.StringBuilder(text);
			int limit = Math.Max(decimalPoint, decimalSeparatorIndex);
			ReplaceInsignificantZeroesWithSpaces(text, formatString, 0, limit, 1, result);
			ReplaceInsignificantZeroesWithSpaces(text, formatString, text.Length - 1, Math.Min(limit, text.Length - 1), -1, result);
			return result.ToString().Substring(gap, oldText.Length);
		}
		/// <summary>
		/// Non-digits are skipped, and the walk stops at the first digit that is not '0'.
		/// </summary>
		void ReplaceInsignificantZeroesWithSpaces(string text, string formatString, int from, int to, int step, System.Text.StringBuilder result) {
			for(int i = from; i != to; i += step) {
				if(!Char.IsDigit(text[i]))
					continue;
				if(result[i] != '0')
					return;
				if(formatString[i] == '?')
					result[i] = ' ';
			}
		}
		/// <summary>
		/// Keeps the text up to the decimal separator, then copies each fractional digit unless it
		/// is a '0' standing under '#'. The text is returned unchanged when the code has no '.',
		/// when the text is too short, or when the separator is not where the code's fractional
		/// width places it. A non-digit ends the walk, and the rest of the text is copied as is.
		/// </summary>
		string ReplaceOptionalZeroesWithEmptyString(string text, string formatString, CultureInfo culture) {
			if(decimalPointIndex < 0)
				return text;
			int afterDecimalMarkCount = formatString.Length - decimalPointIndex - 1;
			if(afterDecimalMarkCount >= text.Length)
				return text;
			string decimalSeparatorString = culture.NumberFormat.NumberDecimalSeparator;
			if(string.IsNullOrEmpty(decimalSeparatorString))
				return text;
			char decimalSeparator = decimalSeparatorString[0];
			if(text[text.Length - afterDecimalMarkCount - 1] != decimalSeparator)
				return text;
			System.Text.StringBuilder result = new System.Text.StringBuilder();
			result.Append(text.Substring(0, text.Length - afterDecimalMarkCount));
			int rf = decimalPointIndex + 1, rt = text.Length - afterDecimalMarkCount;
			int diff = Math.Min(formatString.Length - rf, text.Length - rt);
			int enumTo = rf + diff - 1;
			int enumTo2 = rt + diff - 1;
			for(int i = rf, j = rt; i <= enumTo; i++, j++) {
				char ch = text[j];
				if(!Char.IsDigit(ch)) {
					result.Append(text.Substring(j));
					return result.ToString();
				}
				if(ch != '0' || formatCode[i] != '#')
					result.Append(ch);
			}
			if(enumTo2 + 1 < text.Length)
				result.Append(text.Substring(enumTo2 + 1));
			return result.ToString();
		}
		/// <summary>
		/// Wherever the two outputs differ as '1' against '2', the first output gets '0'. Example:
		/// "1 12:00" and "2 12:00" merge to "0 12:00".
		/// </summary>
		string MergeBaseDateTimeResults(string firstResult, string secondResult) {
			System.Text.StringBuilder primaryResult = new System.Text.StringBuilder(firstResult);
			System.Text.StringBuilder secondaryResult = new System.Text.StringBuilder(secondResult);
			return MergeBaseDateTimeResults(primaryResult, secondaryResult);
		}
		/// <summary>
		/// Equal lengths are compared left to right, stopping at the first other difference. When
		/// the lengths differ, the left scan stops at the shorter length or at the first other
		/// difference, and a right-to-left scan over the remaining tails applies the same rule.
		/// </summary>
		string MergeBaseDateTimeResults(System.Text.StringBuilder primaryResult, System.Text.StringBuilder secondaryResult) {
			if(primaryResult.Length == secondaryResult.Length)
				MergeBaseDateTimeResults(primaryResult, secondaryResult, 0, primaryResult.Length, 1);
			else {
				int minlen = Math.Min(primaryResult.Length, secondaryResult.Length);
				int error = MergeBaseDateTimeResults(primaryResult, secondaryResult, 0, minlen, 1);
				if(error != minlen) {
					for(int i = primaryResult.Length - 1, j = secondaryResult.Length - 1; i > error && j > error; i--, j--) {
						if(primaryResult[i] != secondaryResult[j]) {
							if(primaryResult[i] == '1' && secondaryResult[j] == '2')
								primaryResult[i] = '0';
							else
								break;
						}
					}
				}
			}
			return primaryResult.ToString();
		}
		/// <summary>
		/// Returns to when every difference was resolved, and otherwise the index of the first
		/// unresolved difference.
		/// </summary>
		int MergeBaseDateTimeResults(System.Text.StringBuilder primaryResult, System.Text.StringBuilder secondaryResult, int from, int to, int step) {
			for(int i = from; i != to; i += step) {
				if(primaryResult[i] != secondaryResult[i]) {
					if(primaryResult[i] == '1' && secondaryResult[i] == '2')
						primaryResult[i] = '0';
					else
						return i;
				}
			}
			return to;
		}
		/// <summary>
		/// Removes '@' and lowercases 'D' and 'Y' so that day and year map to .NET custom
		/// specifiers, while 'M' and 'm' stay distinct for month and minute.
		/// </summary>
		protected string FormatCodeToFormatStringDateTime(string formatCode) {
			string formatString = formatCode;
			formatString = formatString.Replace("@", string.Empty);
			formatString = formatString.Replace('D', 'd');
			formatString = formatString.Replace('Y', 'y');
			return formatString;
		}
		protected string FormatCodeToFormatStringNumeric(string formatCode) {
			return formatCode.Replace("@", string.Empty);
		}
		#endregion
		/// <summary>
		/// Copies only the cached flags listed here; decimalPointIndex,
		/// hasOptionalDigitsAfterDecimalPoint and hasMilliseconds are
		/// not copied.
		/// </summary>
		protected void CopyFrom(NumberFormatBase value) {
			id = value.Id;
			formatCode = value.FormatCode;
			formatCodeFixedForDecimal = value.formatCodeFixedForDecimal;
			isDateTimeFormat = value.IsDateTimeFormat;
			isInsignificantZerosPlaceholder = value.isInsignificantZerosPlaceholder;
			isTextFormat = value.isTextFormat;
			is12HourFormat = value.Is12HourTime;
			containsNumericSpecifiers = value.containsNumericSpecifiers;
			isReady = value.isReady;
		}
		/// <summary>
		/// Uses an exact type comparison, so a subclass of type does not match.
		/// </summary>
		public bool SearchForSpecificProviderType(Type type) {
			return this.GetType() == type;
		}
		public bool IsEnclosedInParentheses() {
			return NumberFormat.EnclosedInParentheses(FormatCode);
		}
		/// <summary>
		/// Returns the value as displayed. The value is formatted and the text parsed back; if that
		/// fails, it is parsed again after trimming spaces and parentheses. When the parsed sign
		/// differs from the original sign it is flipped, so "(2.50)" for -2.5 returns -2.5.
		/// Non-numeric values, codes without rounding support, error results and parse failures
		/// return the value unchanged.
		/// </summary>
		public virtual VariantValue Round(VariantValue value, WorkbookDataContext context) {
			if(!value.IsNumeric || !SupportsRound)
				return value;
			NumberFormatResult result = Format(value, context, NumberFormatParameters.Empty);
			if(result.IsError)
				return value;
			VariantValue tryText = result.Text;
			try {
				VariantValue convertedValue = tryText.ToNumeric(context, true);
				if(!convertedValue.IsNumeric) {
					tryText = TryToCorrectTextValue(tryText, context);
					convertedValue = tryText.ToNumeric(context, true);
				}
				if(convertedValue.IsNumeric) {
					if(Math.Sign(value.NumericValue) != Math.Sign(convertedValue.NumericValue))
						convertedValue.NumericValue = -convertedValue.NumericValue;
					return convertedValue;
				}
				return value;
			} catch {
				return value;
			}
		}
		/// <summary>
		/// Trims spaces, then '(', then ')' from both ends of the text form.
		/// </summary>
		VariantValue TryToCorrectTextValue(VariantValue textValue, WorkbookDataContext context) {
			string text = textValue.ToText(context).InlineTextValue;
			text = text.Trim(' ');
			text = text.Trim('(');
			text = text.Trim(')');
			return (VariantValue)text;
		}
	}
	#endregion
}
