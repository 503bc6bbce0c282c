// Stands in for the DevExpress Office core library (DevExpress.Office, .History, .Utils): the
// copy, clone and size interfaces of its model objects, the object size estimate and the
// internal-error throw.
using System;
using System.Reflection;
namespace DevExpress.Office {
	public interface ICloneable<T> { T Clone(); }
}
namespace DevExpress.Office.History {
	public interface ISupportsCopyFrom<T> { void CopyFrom(T value); }
}
namespace DevExpress.Office.Utils {
	public interface ISupportsSizeOf { int SizeOf(); }
	public static class ObjectSizeHelper {
		/// <summary>
		/// Bytes an object takes in a 32-bit process: an 8-byte header and its instance fields
		/// (references 4 bytes), rounded up to 4; with includeStrings also its strings' text.
		/// </summary>
		public static int CalculateApproxObjectSize32(object obj, bool includeStrings) {
			int size = 8;
			for(Type t = obj.GetType(); t != null; t = t.BaseType)
				foreach(FieldInfo f in t.GetFields(BindingFlags.Instance | BindingFlags.Public | BindingFlags.NonPublic | BindingFlags.DeclaredOnly)) {
					Type ft = f.FieldType;
					size += !ft.IsValueType ? 4 : ft == typeof(bool) || ft == typeof(byte) ? 1 : ft == typeof(long) || ft == typeof(double) || ft == typeof(DateTime) ? 8 : 4;
					string s = includeStrings && ft == typeof(string) ? (string)f.GetValue(obj) : null;
					if(s != null)
						size += 14 + 2 * s.Length;
				}
			return (size + 3) & ~3;
		}
	}
	public static class Exceptions {
		public static void ThrowInternalException() { throw new InvalidOperationException("Internal error"); }
	}
}
