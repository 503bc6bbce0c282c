using System;
using System.Collections.Generic;
using System.ComponentModel;
namespace DevExpress.ExpressApp.Validation{
	/// <summary>
	/// A description named by key, as the model editor shows it; an unknown key is its own text.
	/// </summary>
	[AttributeUsage(AttributeTargets.All)]
	public sealed class DevExpressExpressAppValidationLocalizedDescriptionAttribute:DescriptionAttribute{
		static readonly Dictionary<string,string> texts=new Dictionary<string,string>{
			{"ValidationIModelValidationContext","A validation context: the occasion, such as Save or Delete, on which rules are checked."},
			{"IModelValidationContextId","The identifier that rules use to name the context."},
			{"IModelValidationContextCaption","The caption shown for the context."}
		};
		public DevExpressExpressAppValidationLocalizedDescriptionAttribute(string key):base(key){Key=key;}
		public string Key{get;private set;}
		public override string Description{get{string text;return texts.TryGetValue(Key,out text)?text:Key;}}
	}
}
