namespace Infragistics.Portable.Components.Data
{
	public delegate void DataTemplateRenderHandler(DataTemplateRenderInfo renderInfo);

	public delegate void DataTemplateMeasureHandler(DataTemplateMeasureInfo measureInfo);

	public delegate void DataTemplatePassHandler(DataTemplatePassInfo passInfo);
}
