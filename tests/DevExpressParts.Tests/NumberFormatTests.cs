using System;
using DevExpress.XtraSpreadsheet.Model;
using Xunit;

namespace DevExpressParts.Tests {
	public class NumberFormatTests {
		static readonly WorkbookDataContext context = new WorkbookDataContext();
		static string Format(string code, VariantValue value) { return new NumberFormat(1, code).Format(value, context).Text; }
		static double Date(int y, int m, int d) { return new DateTime(y, m, d).ToOADate(); }

		[Theory]
		[InlineData("0.00", 1234.567, "1234.57")]
		[InlineData("#,##0.00", 1234567.891, "1,234,567.89")]
		[InlineData("0.00%", 0.1234, "12.34%")]
		[InlineData("0.00E+00", 12345, "1.23E+04")]
		[InlineData("#,##0.00;(#,##0.00)", -1234.5, "(1,234.50)")]
		[InlineData("0.00", -1.5, "-1.50")]
		[InlineData("0;-0;\"zero\"", 0, "zero")]
		[InlineData("#,##0_);(#,##0)", 5, "5 ")]
		[InlineData("0.0#", 1.5, "1.5")]
		[InlineData("", 0.333333333333, "0.333333333")]
		[InlineData("General", 123456789012, "1.23457E+11")]
		public void NumbersGiveExcelText(string code, double value, string expected) {
			Assert.Equal(expected, Format(code, value));
		}

		[Fact]
		public void DatesAndTimesGiveExcelText() {
			double day = Date(2024, 3, 5);
			Assert.Equal("2024-03-05", Format("yyyy-mm-dd", day));
			Assert.Equal("5-Mar-24", Format("d-mmm-yy", day));
			Assert.Equal("3/5/2024", Format("m/d/yyyy", day));
			Assert.Equal("6:30 PM", Format("h:mm AM/PM", 0.7708333333));
			Assert.Equal("18:30", Format("h:mm", day + 0.7708333333));
			Assert.Equal("18:00", Format("mm:ss", 0.0125));
			Assert.Equal("1900-01-00", Format("yyyy-mm-dd", 0.5));
			Assert.Equal("#", Format("yyyy-mm-dd", -1));
			// A time with the day's name, where the first of the two days merged has the longer name.
			Assert.Equal("Thứ Hai 12:00", new NumberFormat(1, "dddd h:mm").Format(0.5, new WorkbookDataContext { Culture = new System.Globalization.CultureInfo("vi-VN") }).Text);
		}

		[Fact]
		public void TextSectionsAndValuesOfOtherKinds() {
			Assert.Equal("Name: Lan", Format("0;-0;0;\"Name: \"@", "Lan"));
			Assert.Equal("abc", Format("0.00", "abc"));
			Assert.Equal("TRUE", Format("0.00", true));
			Assert.Equal("#DIV/0!", Format("0.00", VariantValue.FromError(CellErrorType.DivisionByZero)));
			Assert.Equal(string.Empty, Format("0.00", VariantValue.Empty));
		}
	

		class FixedWidth : INumberFormatStringMeasurer {
			public float MaxDigitWidth { get { return 7; } }
			public int MeasureStringWidth(string text) { return text.Length * 7; }
		}
		[Fact]
		public void TextTooWideForTheCellIsAHashFill() {
			var narrow = new NumberFormatParameters { Measurer = new FixedWidth(), AvailableSpaceWidth = 30 };
			Assert.Equal("###", new NumberFormat(1, "0.00").Format(12345.678, context, narrow).Text);
			Assert.Equal("#", new NumberFormat(1, "0.00").Format(1, context, new NumberFormatParameters { Measurer = new FixedWidth(), AvailableSpaceWidth = 10 }).Text);
			Assert.Equal("abcdefghij", new NumberFormat(1, "@").Format("abcdefghij", context, narrow).Text);
		}

		[Fact]
		public void RoundGivesTheShownValueAndDecimalsChangePerSection() {
			Assert.Equal(1.23, new NumberFormat(1, "0.00").Round(1.2345, context).NumericValue);
			Assert.Equal(-1.2, new NumberFormat(1, "0.0;(0.0)").Round(-1.234, context).NumericValue);
			Assert.Equal(45356.7, new NumberFormat(1, "yyyy").Round(45356.7, context).NumericValue);
			Assert.Equal("0.00;(0.00)", NumberFormat.IncreaseDecimal("0.0;(0.0)"));
			Assert.Equal("0", NumberFormat.DecreaseDecimal("0.0"));
			Assert.Equal("0.0", NumberFormat.IncreaseDecimal(""));
			Assert.Equal("yyyy-mm-dd", NumberFormat.IncreaseDecimal("yyyy-mm-dd"));
			Assert.True(new NumberFormat(1, "0;[Red]-0").HasColorForPositiveOrNegativeValuesInConditionalFormat());
			Assert.Equal(System.Drawing.Color.Red, new NumberFormat(1, "0;[Red]-0").Format(-1, context).Color);
			Assert.True(new NumberFormat(1, "(0)").EnclosedInParentheses());
		}
	}
}
