using System;
using System.ComponentModel;
using System.Globalization;
using System.Linq;
using Infragistics.Olap.FlatData;
using Xunit;

namespace Infragistics.Tests
{
    public class FlatDataTests
    {
        public class Sale
        {
            public DateTime Date { get; set; }
            public int Quantity { get; set; }
            public decimal? Amount { get; set; }
            public string Region { get; set; }
        }

        static PropertyDescriptor Prop(string name)
        {
            return TypeDescriptor.GetProperties(typeof(Sale))[name];
        }

        [Fact]
        public void DateColumnGetsYearSemesterQuarterMonthAndDateLevels()
        {
            var ds = new FlatDataSource(typeof(Sale));
            var h = ds.AddHierarchy(Prop("Date"), new LevelCreationParameters { DateTimeLevelCreation = (DateTimeLevelCreationFlags)0x1F });
            var sale = new Sale { Date = new DateTime(2020, 8, 15) };

            Assert.Equal(new[] { "all", "year", "semester", "quarter", "month", "date" }, h.Levels.Select(l => l.Name));
            Assert.Equal(new[] { "All (Date)", "2020", "Semester 2 2020", "Quarter 3 2020",
                    CultureInfo.CurrentCulture.DateTimeFormat.MonthNames[7], sale.Date.ToShortDateString() },
                h.Levels.Select(l => l.MemberProvider(sale)));
            Assert.Equal("All (Date)", h.Levels["all"].Caption);
        }

        [Fact]
        public void ColumnThatIsNoDateGetsOneLevelOfItsValues()
        {
            var ds = new FlatDataSource(typeof(Sale));
            var h = ds.AddHierarchy(Prop("Quantity"), new LevelCreationParameters { DateTimeLevelCreation = DateTimeLevelCreationFlags.Year });
            Assert.Equal(new[] { "all", "default" }, h.Levels.Select(l => l.Name));
            Assert.Null(h.Levels["default"].MemberProvider);
        }

        [Fact]
        public void MeasuresAggregateTheirValues()
        {
            var ds = new FlatDataSource(typeof(Sale));
            var qty = ds.Measures.Add(Prop("Quantity"));
            var amount = ds.Measures.Add(Prop("Amount"));
            var sales = new[] { new Sale { Quantity = 3, Amount = 1.5m }, new Sale { Quantity = 5 }, new Sale { Quantity = 10, Amount = 2m } };
            Func<MeasureDescriptor, MeasureAggregation, object> agg = (m, a) => ds.MeasureAggregator.Aggregate(ds, m, sales, null, a);

            Assert.Equal(MeasureAggregation.Sum, qty.Aggregation);
            Assert.Equal(18, agg(qty, qty.Aggregation));
            Assert.Equal(6.0, agg(qty, MeasureAggregation.Average));
            Assert.Equal(3, agg(qty, MeasureAggregation.Min));
            Assert.Equal(10, agg(qty, MeasureAggregation.Max));
            Assert.Equal(3.5m, agg(amount, MeasureAggregation.Sum));
            Assert.Equal(2, agg(amount, MeasureAggregation.Count));
            Assert.Null(agg(qty, MeasureAggregation.None));
            Assert.Null(ds.MeasureAggregator.Aggregate(ds, qty, new Sale[0], null, MeasureAggregation.Max));

            Assert.Equal("d", qty.DisplayFormat);
            Assert.Equal("c", amount.DisplayFormat);
            amount.DisplayFormat = "n2";
            Assert.Equal("n2", amount.DisplayFormat);
        }

        [Fact]
        public void WrongAggregationsAndNamesAreRefused()
        {
            var ds = new FlatDataSource(typeof(Sale));
            var region = ds.Measures.Add(Prop("Region"));
            Assert.False(region.IsNumeric);
            Assert.Equal(MeasureAggregation.None, region.Aggregation);
            Assert.Throws<Exception>(() => region.Aggregation = MeasureAggregation.Sum);
            Assert.Equal("", region.DisplayFormat);

            Assert.Throws<ArgumentException>(() => ds.Measures.Add(Prop("Region")));
            ds.Measures.Remove("Region");
            Assert.Equal(0, ds.Measures.Count);
            Assert.Throws<ArgumentException>(() => ds.Measures.Remove("Region"));

            var h = ds.AddHierarchy(Prop("Region"));
            Assert.Throws<ArgumentNullException>(() => h.Levels.Add(null));
            Assert.Throws<ArgumentException>(() => h.Levels.Add("all"));
        }
    }
}
