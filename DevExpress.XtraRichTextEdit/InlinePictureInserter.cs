/*
 * Inserts a single image into a paragraph as a one-character inline object, recording the
 * insertion as a history item and then applying it through that item. This inserter never merges
 * with a previous insert.
 */
using System;
using System.Drawing;

namespace DevExpress.XtraRichTextEdit {
	#region InlinePictureInserter
	public class InlinePictureInserter : ObjectInserter {
		Image image;

		public InlinePictureInserter(PieceTable pieceTable, Image image)
			: base(pieceTable) {
			TextLength = 1;
			this.image = image;
		}
		#region Public methods
		/// <summary>
		/// Always false, so callers go to PerformInsert and never reach Merge, which throws.
		/// </summary>
		public override bool CanMerge(int logPosition) {
			return false;
		}

		public override void Merge(int logPosition) {
			DevExpress.XtraRichTextEdit.Utils.Exceptions.ThrowInternalException();
		}

		#endregion		

		public override void PerformInsert(Paragraph paragraph, int rangeIndex, int logPosition) {
			// The picture occupies one character (TextLength 1), the last one in GrowBuffer; for
			// example, a buffer of length 40 gives start index 39.
			int startIndex = PieceTable.GrowBuffer.Length - 1;
			InsertInlinePictureRange(paragraph, rangeIndex, startIndex);
		}

		private void InsertInlinePictureRange(Paragraph paragraph, int where, int startIndex) {
			InlinePictureRangeInsertedHistoryItem item = new InlinePictureRangeInsertedHistoryItem();

			item.PieceTableIndex = where;
			item.StartIndex = startIndex;
			item.ParagraphIndex = paragraph.Index;
			item.Image = image;

			// The item is added to History before Redo applies it, so the document change is made
			// only through the recorded item.
			DocumentManager.History.Add(item);
			item.Redo(DocumentManager);
		}
	}
	#endregion
}
