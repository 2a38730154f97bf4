/*
 * Pairs the box an underline is anchored to with an anchor type, Left unless set; both properties
 * are stored without checks.
 */
namespace DevExpress.XtraRichTextEdit {
	#region UnderlineAnchor
	public class UnderlineAnchor {
		#region Fields
		Box anchorBox;
		UnderlineAnchorType anchorType = UnderlineAnchorType.Left;
		#endregion
		#region Properties
		public Box AnchorBox { get { return anchorBox; } set { anchorBox = value; } }
		public UnderlineAnchorType AnchorType { get { return anchorType; } set { anchorType = value; } }
		#endregion
	}
	#endregion
}
