/*
 * Declares an application model node describing a validation context: an identifier that the
 * Required attribute marks as mandatory, and a caption that Localizable(true) marks for
 * localization.
 */
using System.ComponentModel;
using DevExpress.ExpressApp.Model;
namespace DevExpress.ExpressApp.Validation{
	[DevExpressExpressAppValidationLocalizedDescription("ValidationIModelValidationContext")]
	public interface IModelValidationContext:IModelNode{
		[DevExpressExpressAppValidationLocalizedDescription("IModelValidationContextId")]
		[Required]
		string Id{get;set;}
		[DevExpressExpressAppValidationLocalizedDescription("IModelValidationContextCaption")]
		[Localizable(true)]
		string Caption{get;set;}
	}
}
