// Stands in for XAF's application model (DevExpress.ExpressApp.Model) and DevExpress.Persistent.Base:
// the node interface that model interfaces extend and the attributes they carry.
using System;
namespace DevExpress.ExpressApp.Model {
	public interface IModelNode { }
	/// <summary>Marks a model property that must have a value.</summary>
	[AttributeUsage(AttributeTargets.Property)]
	public sealed class RequiredAttribute : Attribute { }
}
namespace DevExpress.Persistent.Base {
	/// <summary>Names the image shown for a class or enum value.</summary>
	[AttributeUsage(AttributeTargets.All)]
	public sealed class ImageNameAttribute : Attribute {
		public ImageNameAttribute(string imageName) { ImageName = imageName; }
		public string ImageName { get; private set; }
	}
}
