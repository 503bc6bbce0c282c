/*
 * Lists identifiers for validation messages: headers and per-object formats for save, delete,
 * action and all-contexts results.
 */
namespace DevExpress.ExpressApp.Validation{
	public enum ValidationExceptionId {
		ActionErrorMessageHeaderFormat,
		DeleteErrorMessageHeader,
		DeleteErrorMessageObjectFormat,
		SaveErrorMessageHeader,
		SaveErrorMessageObjectFormat,
		AllContextsErrorMessageHeader,
		ValidationSucceededMessageHeader,
		ActionErrorMessageObjectFormat
	}
}
