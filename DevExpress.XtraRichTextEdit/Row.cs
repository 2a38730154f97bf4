/*
 * A row is a box that holds its content boxes, its underline and strikeout boxes, its paragraph
 * and a baseline offset; RowCollection keeps rows without duplicates and exports them in index
 * order.
 */
namespace DevExpress.XtraRichTextEdit {
	using DevExpress.XtraRichTextEdit.Utils;
	#region Row
	public class Row : Box {
		#region Fields
		BoxCollection boxes;
		UnderlineBoxCollection underlines;
		UnderlineBoxCollection strikekouts;
		Paragraph paragraph;
		int baseLineOffset;
		#endregion
		public Row() {
			this.boxes = new BoxCollection();
			this.underlines = new UnderlineBoxCollection();
			this.strikekouts = new UnderlineBoxCollection();
		}
		public override bool IsVisible { get { return true; } }
		public BoxCollection Boxes { get { return boxes; } }
		public UnderlineBoxCollection Underlines { get { return underlines; } }
		public UnderlineBoxCollection Strikekouts { get { return strikekouts; } }
		public int BaseLineOffset { get { return baseLineOffset; } set { baseLineOffset = value; } }
		public Paragraph Paragraph {
			get { return paragraph; }
			set {
				if (value == null)
					Exceptions.ThrowArgumentException("Paragraph", value);
				paragraph = value;
			}
		}
		public int Height {
			get { return Bounds.Height; }
			// Height is kept in Bounds: negative values go to Exceptions.ThrowArgumentException,
			// and otherwise Bounds is rebuilt with the same location and width and the new height.
			set {
				if (value < 0)
					Exceptions.ThrowArgumentException("Height", value);
				Bounds = new System.Drawing.Rectangle(Bounds.Location, new System.Drawing.Size(Bounds.Width, value));
			}
		}
		#region CreateBox
		public override Box CreateBox() {
			Exceptions.ThrowInternalException();
			return new Row();
		}
		#endregion
		#region ExportTo
		public override void ExportTo(IBoxExporter exporter) {
			exporter.ExportRow(this);
		}
		#endregion
		#region FindLastVisibleBoxIndex
		internal int FindLastVisibleBoxIndex() {
			// Returns -1 when no box is visible, including for an empty row.
			int count = boxes.Count;
			for (int i = count - 1; i >=0; i--)
				if (Boxes[i].IsVisible)
					return i;
			return -1;
		}
		#endregion
		#region IsBoxOutsideOfRow
		internal bool IsBoxOutsideOfRow(int boxIndex) {
			// The box at index 0 is never reported as outside, even when it extends past the row's
			// right edge.
			return boxIndex > 0 && Boxes[boxIndex].Bounds.Right > Bounds.Right;
		}
		#endregion
		public int FindLastNonSpaceBoxIndex() {
			return FindLastNonSpaceBoxIndex(0);
		}
		public int FindLastNonSpaceBoxIndex(int startIndex) {
			return FindLastNonSpaceBoxIndex(boxes, startIndex);
		}
		public static int FindLastNonSpaceBoxIndex(BoxCollection boxes, int startIndex) {
			// Walks back from the last box past space, paragraph mark and line break boxes. With
			// [text, space, mark] and start 0 the result is 0. When only those kinds follow
			// startIndex the result is startIndex - 1, and an empty collection gives -1.
			int index = boxes.Count - 1;
			int i = index;
			for (; i >= startIndex; i--) {
				Box box = boxes[i];
				if (!(box is SpaceBox) && !(box is ParagraphMarkBox) && !(box is LineBreakBox))
					break;
			}
			return i;
		}
	}
	#endregion
	#region RowCollection
	public class RowCollection : System.Collections.CollectionBase {
		public Row this[int index] { get { return (Row)List[index]; } }
		#region Methods
		public void CopyTo(Row[] array, int index) { ((System.Collections.ICollection)this).CopyTo(array, index); }
		public int Add(Row item) {
			int index = IndexOf(item);
			return (index >= 0) ? index : List.Add(item);
		}
		public int IndexOf(Row item) { return List.IndexOf(item); }
		public bool Contains(Row item) { return List.Contains(item); }
		public void Remove(Row item) {
			int index = IndexOf(item);
			if (index >= 0)
				List.RemoveAt(index);
		}
		public void Insert(int index, Row item) {
			// An item already present is not inserted again.
			if (!Contains(item))
				List.Insert(index, item);
		}
		public void ExportTo(IBoxExporter exporter) {
			int count = Count;
			for (int i = 0; i < count; i++)
				this[i].ExportTo(exporter);
		}
		#endregion
	}
	#endregion
}
