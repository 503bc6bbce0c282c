namespace Infragistics.Portable.Components
{
	/// <summary>
	/// Defines the PropertyPath class
	/// </summary>
	public class PropertyPath
	{
		/// <summary>
		/// The path
		/// </summary>
		private string _path;

		/// <summary>
		/// Gets or sets the path.
		/// </summary>
		/// <value>The path.</value>
		public string Path { get { return _path; } set { _path = value; } }

		/// <summary>
		/// Initializes a new instance of the <see cref="PropertyPath"/> class.
		/// </summary>
		/// <param name="path">The path.</param>
		public PropertyPath(string path)
		{
			// The path is stored as given with no parsing or validation.
			this.Path = path;
		}
	}
}
