/*
 * Carries, on top of a formatter range, the iterator result that ended the range and the box size
 * checked against the row.
 */
namespace DevExpress.XtraRichTextEdit {
	using System.Drawing;
	#region BoxInfo
	public class BoxInfo : FormatterRangeInfo {
		#region Fields
		ParagraphIteratorResult iteratorResult;
		Size size;
		#endregion
		#region Properties
		public ParagraphIteratorResult IteratorResult { get { return iteratorResult; } set { iteratorResult = value; } }
		public Size Size { get { return size; } set { size = value; } }
		#endregion
	}
	#endregion
}
