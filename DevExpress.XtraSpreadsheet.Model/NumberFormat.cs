/*
 * Formats cell values through a provider tree built lazily from the format code. Format, Round and
 * the query methods all call EnsureRootFormatProvider, which splits the code into ';'-separated
 * sections and wraps each section in a sign-handling provider under one conditional provider. The
 * cached provider is the only state added to the base class: changing InnerFormatCode drops it so
 * the next call rebuilds it, and CopyFrom shares it with the copy. When the provider fails, or the
 * measured text would not fit the available width, Format replaces the text with a run of '#'. The
 * static IncreaseDecimal and DecreaseDecimal add or remove one decimal place in every section of a
 * format code.
 */
using System;
using System.Collections.Generic;
using System.Text;
using DevExpress.Office;
using DevExpress.Office.History;
using DevExpress.Office.Utils;
namespace DevExpress.XtraSpreadsheet.Model {
	#region NumberFormat
	public class NumberFormat : NumberFormatBase, ICloneable<NumberFormat>, ISupportsCopyFrom<NumberFormat>, ISupportsSizeOf {
		#region Static Fields
		/// <summary>
		/// Single shared instance returned by Generic, so every caller gets the same object.
		/// </summary>
		static readonly NumberFormat generic = new GenericNumberFormat();
		#endregion
		#region Fields
		/// <summary>
		/// Built on first use by EnsureRootFormatProvider from FormatCode, and reset to null
		/// whenever InnerFormatCode changes to a different code.
		/// </summary>
		INumberFormatProvider rootFormatProvider;
		#endregion
		public static NumberFormat Generic { get { return generic; } }
		protected NumberFormat()
			: base() {
		}
		public NumberFormat(int id, string formatCode)
			: base(id, formatCode) {
		}
		protected internal override string InnerFormatCode {
			get { return base.InnerFormatCode; }
			// Equal values are skipped so the cached provider survives redundant assignments.
			// Otherwise the base setter marks the flags stale and the provider is discarded, to be
			// rebuilt from the new code.
			set {
				if(base.InnerFormatCode == value)
					return;
				base.InnerFormatCode = value;
				rootFormatProvider = null;
			}
		}
		public override bool SupportsRound { get { return true; } }
		#region Clone
		/// <summary>
		/// The copy gets this instance's provider object through CopyFrom instead of building its
		/// own.
		/// </summary>
		public NumberFormat Clone() {
			NumberFormat result = CreateEmptyClone();
			result.CopyFrom(this);
			return result;
		}
		protected NumberFormat CreateEmptyClone() {
			return new NumberFormat();
		}
		#endregion
		INumberFormatProvider EnsureRootFormatProvider() {
			if (rootFormatProvider == null)
				rootFormatProvider = CreateRootFormatProvider();
			return rootFormatProvider;
		}
#region NumberFormat members
		public NumberFormatResult Format(VariantValue value, WorkbookDataContext context) {
			return Format(value, context, NumberFormatParameters.Empty);
		}
		/// <summary>
		/// An empty value yields empty text without building a provider. If the provider marks its
		/// result as an error or throws, the text becomes the '#' fill text, and a thrown exception
		/// also sets IsError on a fresh result.
		/// </summary>
		public override NumberFormatResult Format(VariantValue value, WorkbookDataContext context, NumberFormatParameters parameters) {
			if(value.IsEmpty) {
				NumberFormatResult emptyResult = new NumberFormatResult();
				emptyResult.Text = string.Empty;
				return emptyResult;
			}
			NumberFormatResult result;
			EnsureRootFormatProvider();
			try {
				result = rootFormatProvider.Format(value, context, parameters);
				if(result.IsError)
					result.Text = CalculateNotEnoughSpaceText(parameters);
				else if(ShouldShowNotEnoughSpaceText(value, result, parameters)) {
					result.Text = CalculateNotEnoughSpaceText(parameters);
				}
			} catch {
				result = new NumberFormatResult();
				result.IsError = true;
				result.Text = CalculateNotEnoughSpaceText(parameters);
			}
			return result;
		}
		/// <summary>
		/// Measuring is skipped when there is no measurer, for text values and for empty output. A
		/// cheap bound is checked first. For "12345" with a max digit width of 7 and 120 units
		/// available, 5 * 7 * 3 = 105 fits, so the method returns false without measuring. Only
		/// when that bound overflows is the real string width compared.
		/// </summary>
		bool ShouldShowNotEnoughSpaceText(VariantValue value, NumberFormatResult result, NumberFormatParameters parameters) {
			if(parameters.Measurer == null)
				return false;
			if(value.IsText)
				return false;
			if(string.IsNullOrEmpty(result.Text))
				return false;
			if(result.Text.Length * parameters.Measurer.MaxDigitWidth * 3 <= parameters.AvailableSpaceWidth)
				return false;
			return parameters.Measurer.MeasureStringWidth(result.Text) > parameters.AvailableSpaceWidth;
		}
		/// <summary>
		/// Returns the longest run of '#' whose measured width fits. Example: with MaxDigitWidth 7
		/// and 40 available, the correction rounds 3.5 to 4, leaving 36, so maxChars is 5 and
		/// "#####" down to "#" are measured in turn. A single '#' is returned when none fits, when
		/// there is no measurer, or when the width is very large.
		/// </summary>
		string CalculateNotEnoughSpaceText(NumberFormatParameters parameters) {
			INumberFormatStringMeasurer measurer = parameters.Measurer;
			if(measurer == null)
				return "#";
			if(parameters.AvailableSpaceWidth >= int.MaxValue / 2)
				return "#";
			int spacingCorrection = (int)Math.Round(measurer.MaxDigitWidth / 2); 
			int available = parameters.AvailableSpaceWidth - spacingCorrection;
			if(available > 32000)
				return "#";
			int maxChars = Math.Max(1, (int)(available / measurer.MaxDigitWidth));
			for(int i = maxChars; i >= 1; i--) {
				string text = new string('#', i);
				if(measurer.MeasureStringWidth(text) <= available)
					return text;
			}
			return "#";
		}
#endregion
		public override VariantValue Round(VariantValue value, WorkbookDataContext context) {
			EnsureRootFormatProvider();
			return rootFormatProvider.Round(value, context);
		}
		/// <summary>
		/// An empty code gets the general provider. Otherwise each section becomes one provider in
		/// order: empty sections get an explicit-text provider built with empty text, index 1 gets
		/// the negative-number wrapper, and all others get the negative-sign wrapper. Two sections
		/// with an empty second, such as "0;", are collapsed to the single section "0;", so no
		/// explicit-text provider is added for the empty half.
		/// </summary>
		INumberFormatProvider CreateRootFormatProvider() {
			if(string.IsNullOrEmpty(FormatCode))
				return new GeneralNumberFormatProvider();
			DefaultConditionalNumberFormatProvider result = new DefaultConditionalNumberFormatProvider();
			string[] formatProviders = NumberFormatSplitter.Split(FormatCode);
			if(formatProviders.Length == 2 && string.IsNullOrEmpty(formatProviders[1]))
				formatProviders = new string[] { formatProviders[0] + ';' };
			int length = formatProviders.Length;
			for(int i = 0; i < length; i++) {
				if(string.IsNullOrEmpty(formatProviders[i])) {
					result.Providers.Add(new ExplicitTextFormatProvider(string.Empty));
					continue;
				}
				result.Providers.Add(CreateSimpleNumberFormatProvider(formatProviders[i], i == 1));
			}
			return result;
		}
		INumberFormatProvider CreateSimpleNumberFormatProvider(string format, bool isNegativeNumberFormat) {
			INumberFormatProvider providers = CreateSimpleNumberFormatProvider(format);
			if(isNegativeNumberFormat)
				providers = new NegativeNumberFormatProvider(providers);
			else
				providers = new NegativeSignNumberFormatProvider(providers);
			return providers;
		}
		/// <summary>
		/// The section text is passed together with this format's Id.
		/// </summary>
		INumberFormatProvider CreateSimpleNumberFormatProvider(string format) {
			return ColorNumberFormatProvider.CreateNumberProvider(format, Id);
		}
		#region Comparison
		/// <summary>
		/// Equality and hashing use FormatCode only, so formats with different Id values but the
		/// same code compare equal.
		/// </summary>
		public override bool Equals(object obj) {
			NumberFormat other = obj as NumberFormat;
			if(other == null)
				return false;
			return IsEqual(other);
		}
		bool IsEqual(NumberFormat other) {
			return FormatCode == other.FormatCode;
		}
		/// <summary>
		/// Null-aware helper behind == and !=. Two nulls are equal, and exactly one null is not.
		/// </summary>
		static bool IsEqual(NumberFormat left, NumberFormat right) {
			if(object.Equals(left, null) && object.Equals(right, null))
				return true;
			if(object.Equals(left, null) || object.Equals(right, null))
				return false;
			return left.IsEqual(right);
		}
		public override int GetHashCode() {
			if(FormatCode != null)
				return FormatCode.GetHashCode();
			return 0;
		}
		public static bool operator ==(NumberFormat left, NumberFormat right) {
			return IsEqual(left, right);
		}
		public static bool operator !=(NumberFormat left, NumberFormat right) {
			return !IsEqual(left, right);
		}
		#endregion
		/// <summary>
		/// Both overrides return the code unchanged. As a result, the base Initialize neither
		/// escapes extra decimal points nor derives a separate code for integral values in this
		/// class.
		/// </summary>
		protected override string DetectPossibleDecimalPointProblem(string formatCode) {
			return formatCode;
		}
		protected override string EscapeTrailingDecimalPoints(string formatCode, int from) {
			return formatCode;
		}
		int ISupportsSizeOf.SizeOf() {
			return ObjectSizeHelper.CalculateApproxObjectSize32(this, true);
		}
		/// <summary>
		/// Copies the reference to the cached provider, so both objects use the same provider until
		/// one of them changes its code.
		/// </summary>
		public void CopyFrom(NumberFormat value) {
			base.CopyFrom(value);
			rootFormatProvider = value.rootFormatProvider;
		}
		/// <summary>
		/// True only for a multi-section code whose first or second section provider reports the
		/// ColorNumberFormatProvider type. A single-section or non-conditional root gives false.
		/// </summary>
		public bool HasColorForPositiveOrNegativeValuesInConditionalFormat() {
			EnsureRootFormatProvider();
			DefaultConditionalNumberFormatProvider defaultConditionalNumberFormatProvider = rootFormatProvider as DefaultConditionalNumberFormatProvider;
			if(defaultConditionalNumberFormatProvider == null)
				return false;
			IList<INumberFormatProvider> providers = defaultConditionalNumberFormatProvider.Providers;
			if(providers.Count <= 1)
				return false;
			return providers.Count > 1 && (providers[0].SearchForSpecificProviderType(typeof(ColorNumberFormatProvider)) || providers[1].SearchForSpecificProviderType(typeof(ColorNumberFormatProvider)));
		}
		/// <summary>
		/// For a conditional root only the first section is checked, and an empty provider list
		/// gives false. Any other root is asked directly.
		/// </summary>
		public bool EnclosedInParentheses() {
			EnsureRootFormatProvider();
			DefaultConditionalNumberFormatProvider conditionalProvider = rootFormatProvider as DefaultConditionalNumberFormatProvider;
			if(conditionalProvider != null) {
				int count = conditionalProvider.Providers.Count;
				if(count <= 0)
					return false;
				return conditionalProvider.Providers[0].IsEnclosedInParentheses();
			}
			else {
				return rootFormatProvider.IsEnclosedInParentheses();
			}
		}
		internal static bool EnclosedInParentheses(string formatCode) {
			return formatCode.StartsWith("(") && formatCode.EndsWith(")");
		}
		/// <summary>
		/// Builds a throwaway format with Id 1 only to reach the instance helpers. The result is a
		/// new code string.
		/// </summary>
		public static string IncreaseDecimal(string formatCode) {
			NumberFormat format = new NumberFormat(1, formatCode);
			return format.IncreaseDecimalCore();
		}
		public static string DecreaseDecimal(string formatCode) {
			NumberFormat format = new NumberFormat(1, formatCode);
			return format.DecreaseDecimalCore();
		}
		/// <summary>
		/// An empty code becomes "0.0". Codes whose IsNumeric is false, such as date/time codes,
		/// come back unchanged.
		/// </summary>
		string IncreaseDecimalCore() {
			if(string.IsNullOrEmpty(FormatCode))
				return "0.0";
			EnsureRootFormatProvider();
			if(!IsNumeric)
				return FormatCode;
			return ChangeDecimal(true);
		}
		/// <summary>
		/// An empty code stays empty. Codes whose IsNumeric is false come back unchanged.
		/// </summary>
		string DecreaseDecimalCore() {
			if(string.IsNullOrEmpty(FormatCode))
				return string.Empty;
			EnsureRootFormatProvider();
			if(!IsNumeric)
				return FormatCode;
			return ChangeDecimal(false);
		}
		/// <summary>
		/// Applies the change to every ';'-separated section and joins the results with ';'. For
		/// example, with numeric sections "0.0;(0.0)" becomes "0.00;(0.00)" on increase.
		/// </summary>
		string ChangeDecimal(bool increase) {
			string[] formatCodes = NumberFormatSplitter.Split(FormatCode);
			int length = formatCodes.Length;
			StringBuilder result = new StringBuilder();
			for(int i = 0; i < length; i++) {
				if(i > 0)
					result.Append(';');
				result.Append(ChangeDecimalCore(formatCodes[i], increase));
			}
			return result.ToString();
		}
		/// <summary>
		/// Sections whose provider is non-numeric or a fraction are returned unchanged, as are
		/// sections with no '.', '0' or '#'.
		/// </summary>
		string ChangeDecimalCore(string formatCode, bool increase) {
			if(string.IsNullOrEmpty(formatCode))
				return string.Empty;
			INumberFormatProvider rootFormatProvider = CreateSimpleNumberFormatProvider(formatCode);
			if(!rootFormatProvider.IsNumeric || rootFormatProvider.IsFraction)
				return formatCode;
			int decimalStart = CalculateDecimalStart(formatCode);
			if(decimalStart < 0)
				return formatCode;
			int decimalEnd = CalculateDecimalEnd(formatCode, decimalStart);
			if(increase)
				return IncreaseDecimalCore(formatCode, decimalStart, decimalEnd);
			else
				return DecreaseDecimalCore(formatCode, decimalStart, decimalEnd);
		}
		/// <summary>
		/// Scans right to left for the last occurrence outside literals. A '"' starts skipping
		/// until the matching opening quote, and a ']' starts skipping until the matching '[', so
		/// characters inside quoted text or bracketed tokens are ignored. Returns -1 when the
		/// character is not found.
		/// </summary>
		int LastIndexOf(string value, char what) {
			Stack<char> stack = new Stack<char>();
			int len = value.Length;
			for(int i = len - 1; i >= 0; i--) {
				if(stack.Count > 0) {
					if(value[i] == stack.Peek())
						stack.Pop();
				} else {
					char c = value[i];
					if (c == '"')
						stack.Push(c);
					if (c == ']')
						stack.Push('[');
					if (c == what)
						return i;
				}
			}
			return -1;
		}
		/// <summary>
		/// Prefers the last '.'. Without one, it picks the earlier of the last '0' and the last
		/// '#'. Example: "#,##0" has its last '#' at 3 and its last '0' at 4, so 3 is returned.
		/// </summary>
		int CalculateDecimalStart(string formatCode) {
			int decimalStart = LastIndexOf(formatCode, '.');
			if(decimalStart >= 0)
				return decimalStart;
			int minPos = int.MaxValue;
			decimalStart = LastIndexOf(formatCode, '0');
			if(decimalStart >= 0)
				minPos = decimalStart;
			decimalStart = LastIndexOf(formatCode, '#');
			if(decimalStart >= 0)
				minPos = Math.Min(decimalStart, minPos);
			if(minPos == int.MaxValue)
				return -1;
			return minPos;
		}
		/// <summary>
		/// Returns the index of the last placeholder in the run of '0', '#' or '?' after
		/// decimalStart, or decimalStart itself when none follows. Example: "0.00" from 1 ends at
		/// 3.
		/// </summary>
		int CalculateDecimalEnd(string formatCode, int decimalStart) {
			int len = formatCode.Length;
			if(decimalStart >= len)
				return decimalStart;
			for(int i = decimalStart + 1; i < len; i++) {
				char ch = formatCode[i];
				if(ch != '0' && ch != '#' && ch != '?')
					return i - 1;
			}
			return len - 1;
		}
		/// <summary>
		/// With a '.', the last placeholder is repeated: "0.00" gives "0.000". Without one, ".0" is
		/// appended after the integer run: "#,##0" (start 3, end 4) gives "#,##0.0".
		/// </summary>
		string IncreaseDecimalCore(string formatCode, int decimalStart, int decimalEnd) {
			if(formatCode[decimalStart] == '.') {
				char ch = formatCode[decimalEnd];
				return formatCode.Insert(decimalEnd + 1, ch.ToString());
			}
			else
				return formatCode.Insert(decimalEnd + 1, ".0");
		}
		/// <summary>
		/// Removes the last placeholder and, if that leaves the '.' exposed, the '.' as well: "0.0"
		/// becomes "0." and then "0". Codes with no '.' are returned as they are.
		/// </summary>
		string DecreaseDecimalCore(string formatCode, int decimalStart, int decimalEnd) {
			if(formatCode[decimalStart] == '.') {
				formatCode = formatCode.Remove(decimalEnd, 1);
				decimalEnd--;
				if(formatCode[decimalEnd] == '.')
					formatCode = formatCode.Remove(decimalEnd, 1);
				return formatCode;
			}
			else
				return formatCode;
		}
	}
	#endregion
}
