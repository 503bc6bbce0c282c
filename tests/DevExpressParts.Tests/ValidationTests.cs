using System.ComponentModel;
using System.Reflection;
using DevExpress.ExpressApp.Model;
using DevExpress.ExpressApp.Validation;
using DevExpress.ExpressApp.Validation.AllContextsView;
using DevExpress.Persistent.Base;
using Xunit;

namespace DevExpressParts.Tests {
	public class ValidationTests {
		[Fact]
		public void DeclarationsCarryTheirValuesImagesAndDescriptions() {
			Assert.Equal(0, (int)IsValid.Valid);
			Assert.Equal(1, (int)IsValid.Invalid);
			Assert.Equal("State_Validation_Invalid", typeof(IsValid).GetField("Invalid").GetCustomAttribute<ImageNameAttribute>().ImageName);
			PropertyInfo id = typeof(IModelValidationContext).GetProperty("Id");
			Assert.NotNull(id.GetCustomAttribute<RequiredAttribute>());
			Assert.Equal("The identifier that rules use to name the context.", id.GetCustomAttribute<DescriptionAttribute>().Description);
			Assert.True(typeof(IModelValidationContext).GetProperty("Caption").GetCustomAttribute<LocalizableAttribute>().IsLocalizable);
			Assert.True(typeof(IModelNode).IsAssignableFrom(typeof(IModelValidationContext)));
			Assert.Equal(7, (int)ValidationExceptionId.ActionErrorMessageObjectFormat);
		}
	}
}
