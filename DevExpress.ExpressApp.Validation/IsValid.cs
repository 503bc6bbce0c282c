/*
 * Two validity states, each mapped to an image name for display.
 */
using DevExpress.Persistent.Base;namespace DevExpress.ExpressApp.Validation.AllContextsView{
	public enum IsValid{
		[ImageName("State_Validation_Valid")]
		Valid = 0,
		[ImageName("State_Validation_Invalid")]
		Invalid = 1
	}
}
