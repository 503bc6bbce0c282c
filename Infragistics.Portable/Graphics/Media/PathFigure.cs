using Infragistics.Portable.Runtime;

namespace Infragistics.Portable.Graphics.Media
{
	/// <summary>
	/// Class PathFigure
	/// </summary>
	public class PathFigure
	{
		/// <summary>
		/// The segments
		/// </summary>
		[DontObfuscate]
		private PathSegmentCollection _segments;

		/// <summary>
		/// The start point
		/// </summary>
		[DontObfuscate]
		private Point _startPoint;
		/// <summary>
		/// The is filled
		/// </summary>
		[DontObfuscate]
		private bool _isFilled;

		/// <summary>
		/// The is closed
		/// </summary>
		[DontObfuscate]
		private bool _isClosed;

		/// <summary>
		/// Initializes a new instance of the <see cref="PathFigure"/> class.
		/// </summary>
		public PathFigure()
		{
			// Starts with an empty segment list, open and filled.
			this.Segments = new PathSegmentCollection();
			this.IsClosed = false;
			// Filled by default while open, so an open figure can still be filled.
			this.IsFilled = true;
		}

		/// <summary>
		/// Gets or sets the segments.
		/// </summary>
		/// <value>The segments.</value>
		[InlineProperty]
		public PathSegmentCollection Segments { get { return _segments; } set { _segments = value; } }
		/// <summary>
		/// Gets or sets the start point.
		/// </summary>
		/// <value>The start point.</value>
		[InlineProperty]
		public Point StartPoint { get { return _startPoint; } set { _startPoint = value; } }
		/// <summary>
		/// Gets or sets a value indicating whether this instance is filled.
		/// </summary>
		/// <value><c>true</c> if this instance is filled; otherwise, <c>false</c>.</value>
		[InlineProperty]
		public bool IsFilled { get { return _isFilled; } set { _isFilled = value; } }
		/// <summary>
		/// Gets or sets a value indicating whether this instance is closed.
		/// </summary>
		/// <value><c>true</c> if this instance is closed; otherwise, <c>false</c>.</value>
		[InlineProperty]
		public bool IsClosed { get { return _isClosed; } set { _isClosed = value; } }

	}
}
