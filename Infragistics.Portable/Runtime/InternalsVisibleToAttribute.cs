/*
 * Assembly-level attribute, repeatable and not inherited, recording an assembly name; the
 * constructor always sets AllInternalsVisible to true.
 */
namespace Infragistics.Portable.Runtime
{
	using System;

	[AttributeUsage(AttributeTargets.Assembly, AllowMultiple = true, Inherited = false)]
	public sealed class InternalsVisibleToAttribute : Attribute
	{
		public InternalsVisibleToAttribute(string assemblyName)
		{
			this.AllInternalsVisible = true; 
			this.AssemblyName = assemblyName;
		}

		public bool AllInternalsVisible { get; set; }

		public string AssemblyName { get; set; }
	}
}
