/*
 * Describes one underline or strikeout run: a starting anchor index and a box count, the line
 * thickness and position, and its bounds and clip bounds. Only the derived end index is computed;
 * every other value is stored as set.
 */
namespace DevExpress.XtraRichTextEdit {
	using System.Drawing;
	#region UnderlineBox
	public class UnderlineBox {
		#region Fields
		int startAnchorIndex;
		int boxCount;
		int underlineThickness;
		int underlinePosition;
		Rectangle underlineBounds;
		Rectangle clipBounds;
		#endregion
		#region Properties
		public int StartAnchorIndex { get { return startAnchorIndex; } set { startAnchorIndex = value; } }
		/// <summary>
		/// Computed rather than stored: start 2 with count 3 gives 5, one past the last of boxes 2
		/// to 4.
		/// </summary>
		public int EndAnchorIndex { get { return startAnchorIndex + boxCount; } }
		public int BoxCount { get { return boxCount; } set { boxCount = value; } }
		public int UnderlineThickness { get { return underlineThickness; } set { underlineThickness = value; } }
		public int UnderlinePosition { get { return underlinePosition; } set { underlinePosition = value; } }
		public Rectangle UnderlineBounds { get { return underlineBounds; } set { underlineBounds = value; } }
		public Rectangle ClipBounds { get { return clipBounds; } set { clipBounds = value; } }
		#endregion
		#region Constructors
		/// <summary>
		/// Arguments left out default to 0.
		/// </summary>
		public UnderlineBox() : this(0, 0) {
		}
		public UnderlineBox(int startAnchorIndex) : this(startAnchorIndex, 0) {
		}
		public UnderlineBox(int startAnchorIndex, int boxCount) {
			this.startAnchorIndex = startAnchorIndex;
			this.boxCount = boxCount;
		}
		#endregion
	}
	#endregion
}
