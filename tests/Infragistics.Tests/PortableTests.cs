using System.Collections.Generic;
using Infragistics.Portable;
using Infragistics.Portable.Components;
using Infragistics.Portable.Components.UI.Controls;
using Infragistics.Portable.Graphics.Media;
using Xunit;

namespace Infragistics.Tests
{
    public class PortableTests
    {
        class Gauge : DependencyObject { }
        class RoundGauge : Gauge { }

        [Fact]
        public void PropertyChangeRaisesCallbackWithOldAndNewValues()
        {
            var seen = new List<object[]>();
            var dp = DependencyProperty.Register("Level", typeof(int), typeof(Gauge), new PropertyMetadata(0,
                (o, e) => seen.Add(new[] { e.OldValue, e.NewValue, o.GetValue(e.Property) })));
            var g = new RoundGauge();

            g.SetValue(dp, 5);
            g.SetValue(dp, 7);

            Assert.Equal(new object[] { 0, 5, 5 }, seen[0]);
            Assert.Equal(new object[] { 5, 7, 7 }, seen[1]);
            Assert.Same(dp, DependencyProperty.QueryRegisteredProperty("Level", typeof(RoundGauge)));
            Assert.Null(DependencyProperty.QueryRegisteredProperty("Missing", typeof(RoundGauge)));

            g.ClearValue(dp);
            Assert.Equal(0, g.GetValue(dp));
            Assert.Same(DependencyProperty.UnsetValue, g.ReadLocalValue(dp));
            Assert.Equal(2, seen.Count);
        }

        [Fact]
        public void RectUnionAndIntersection()
        {
            var union = new Rect(0, 0, 2, 2);
            union.Union(new Rect(5, 5, 1, 1));
            Assert.Equal(new Rect(0, 0, 6, 6), union);
            Assert.Equal(6, union.Right);
            Assert.True(new HashSet<Rect> { union }.Contains(new Rect(0, 0, 6, 6)));

            var empty = Rect.Empty;
            empty.Union(new Rect(1, 2, 3, 4));
            Assert.Equal(new Rect(1, 2, 3, 4), empty);

            var overlap = new Rect(0, 0, 4, 4);
            overlap.Intersect(new Rect(2, 1, 4, 4));
            Assert.Equal(new Rect(2, 1, 2, 3), overlap);
            Assert.Equal(4, overlap.Bottom);

            var apart = new Rect(0, 0, 2, 2);
            apart.Intersect(new Rect(5, 5, 1, 1));
            Assert.Equal(Rect.Empty, apart);
        }

        [Fact]
        public void BrushesCompareByColourValue()
        {
            var a = new Brush { Color = new Color { ColorString = "rgb(255, 0, 0)" } };
            var b = new Brush { Fill = "#FFFF0000" };
            Assert.Equal("#FFFF0000", a.Fill);
            Assert.True(a.Equals(b));
            Assert.Equal(new Color { ColorString = "Red" }, b.Color);
            Assert.Equal(new Color { ColorString = "#80FF0000" }, new Color { ColorString = "rgba(255,0,0,0.5)" });
            Assert.False(a.Equals(new Brush { Fill = "#FF00FF00" }));

            var g1 = new LinearGradientBrush { GradientStops = new[] { new GradientStop { Fill = "#F00" } } };
            var g2 = g1.Clone();
            Assert.True(g1.Equals(g2));
            g2.GradientStops[0].Offset = 0.5;
            Assert.False(g1.Equals(g2));

            Assert.Throws<System.FormatException>(() => new Brush { Fill = "no colour" }.Color);
        }

        [Fact]
        public void PanelChildrenPointBackToThePanel()
        {
            var panel = new Canvas();
            var a = new TextBlock();
            var b = new TextBlock();
            panel.Children.Add(a);
            panel.Children.Add(b);
            Assert.Same(panel, a.Parent);

            panel.Children.Remove(a);
            Assert.Null(a.Parent);
            panel.Children.Clear();
            Assert.Null(b.Parent);
        }
    }
}
