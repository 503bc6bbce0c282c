/*
 * Bundles settable rendering, measuring and pass-notification handlers, with the two pass handlers
 * sharing one delegate type; the class only stores them and invokes none itself.
 */
namespace Infragistics.Portable.Components.Data
{
    using Infragistics.Portable.Components.UI;
    using Infragistics.Portable.Components.UI.Controls;
    using Infragistics.Portable.Runtime;

    public class DataTemplate
    {
        [DontObfuscate]
        public DataTemplateRenderHandler Render { get; set; }

        [DontObfuscate]
        public DataTemplateMeasureHandler Measure { get; set; }

        [DontObfuscate]
        public DataTemplatePassHandler PassStarting { get; set; }
        [DontObfuscate]
        public DataTemplatePassHandler PassCompleted { get; set; }
    }
}
