using System;
using System.Globalization;

namespace Infragistics.Portable.Graphics.Media
{
	/// <summary>
	/// An ARGB colour. ColorString reads "#AARRGGBB" and takes "#RGB", "#RRGGBB", "#AARRGGBB",
	/// "rgb(r,g,b)", "rgba(r,g,b,a)" (a from 0 to 1) or a colour name; two colours are equal when
	/// their channels are.
	/// </summary>
	public class Color
	{
		public byte A { get; set; }
		public byte R { get; set; }
		public byte G { get; set; }
		public byte B { get; set; }

		public string ColorString
		{
			get { return string.Format("#{0:X2}{1:X2}{2:X2}{3:X2}", A, R, G, B); }
			set
			{
				string s = (value ?? "").Trim();
				uint argb;
				if (s.StartsWith("#") && (s.Length == 4 || s.Length == 7 || s.Length == 9) &&
					uint.TryParse(s.Substring(1), NumberStyles.HexNumber, CultureInfo.InvariantCulture, out argb))
				{
					if (s.Length == 4)
						argb = 0xFF000000 | ((argb & 0xF00) * 0x1100) | ((argb & 0xF0) * 0x110) | ((argb & 0xF) * 0x11);
					else if (s.Length == 7)
						argb |= 0xFF000000;
					Set(argb >> 24, argb >> 16, argb >> 8, argb);
					return;
				}
				int open = s.IndexOf('(');
				if (open > 0 && s.EndsWith(")"))
				{
					string fn = s.Substring(0, open).Trim().ToLowerInvariant();
					string[] parts = s.Substring(open + 1, s.Length - open - 2).Split(',');
					double[] v = new double[parts.Length];
					bool ok = (fn == "rgb" && v.Length == 3) || (fn == "rgba" && v.Length == 4);
					for (int i = 0; ok && i < v.Length; i++)
						ok = double.TryParse(parts[i], NumberStyles.Float, CultureInfo.InvariantCulture, out v[i]);
					if (ok)
					{
						Set(v.Length == 4 ? (uint)Math.Round(v[3] * 255) : 255, (uint)v[0], (uint)v[1], (uint)v[2]);
						return;
					}
				}
				System.Drawing.Color named = System.Drawing.Color.FromName(s);
				if (!named.IsKnownColor)
					throw new FormatException("Not a colour: '" + value + "'.");
				Set(named.A, named.R, named.G, named.B);
			}
		}

		void Set(uint a, uint r, uint g, uint b)
		{
			A = (byte)a;
			R = (byte)r;
			G = (byte)g;
			B = (byte)b;
		}

		public override bool Equals(object obj)
		{
			Color other = obj as Color;
			return other != null && other.A == A && other.R == R && other.G == G && other.B == B;
		}

		public override int GetHashCode()
		{
			return (A << 24) | (R << 16) | (G << 8) | B;
		}
	}
}
