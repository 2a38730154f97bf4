/*
 * Inserts a paragraph break as two history items, each applied by Redo right after it is added.
 * The first adds a one-character range for the paragraph mark. The second adds an entry to the
 * paragraph table that points at that range. The inserter never merges with an earlier insert.
 */
using System;

namespace DevExpress.XtraRichTextEdit {
	#region ParagraphInserter
	public class ParagraphInserter : ObjectInserter {
		public ParagraphInserter(PieceTable pieceTable)
			: base(pieceTable) {
			TextLength = 1;
		}
		#region Public methods
		public override bool CanMerge(int logPosition) {
			return false;
		}

		/// <summary>
		/// Reached only if CanMerge is ignored, and then always an internal error.
		/// </summary>
		public override void Merge(int logPosition) {
			DevExpress.XtraRichTextEdit.Utils.Exceptions.ThrowInternalException();
		}

		#endregion		

		public override void PerformInsert(Paragraph paragraph, int rangeIndex, int logPosition) {
			int startIndex = PieceTable.GrowBuffer.Length - 1;
			// Order matters: the mark range is inserted at rangeIndex first, and the paragraph
			// table entry then refers to that same rangeIndex as its paragraph mark range.
			InsertParagraphRange(paragraph, rangeIndex, startIndex);
			InsertParagraphIntoParagraphTable(paragraph, rangeIndex, logPosition);
		}

		private void InsertParagraphRange(Paragraph paragraph, int where, int startIndex) {
			ParagraphRangeInsertedHistoryItem item = new ParagraphRangeInsertedHistoryItem();

			item.PieceTableIndex = where;
			item.StartIndex = startIndex;
			item.ParagraphIndex = paragraph.Index;

			DocumentManager.History.Add(item);
			item.Redo(DocumentManager);
		}

		/// <summary>
		/// The item carries the paragraph index, the log position and the mark range index; Redo
		/// applies it after it is added to History.
		/// </summary>
		private void InsertParagraphIntoParagraphTable(Paragraph paragraph, int paragraphMarkRangeIndex, int logPosition) {
			ParagraphInsertedBaseHistoryItem item = new ParagraphInsertedBaseHistoryItem();
			item.ParagraphIndex = paragraph.Index;
			item.LogPosition = logPosition;
			item.ParagraphMarkRangeIndex = paragraphMarkRangeIndex;
			DocumentManager.History.Add(item);
			item.Redo(DocumentManager);
		}
	}
	#endregion
}
