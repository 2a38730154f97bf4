/*
 * Inserts typed text into a paragraph. Consecutive inserts are merged into one range and one
 * history item when each starts exactly where the previous one ended.
 */
using System;

namespace DevExpress.XtraRichTextEdit {
	#region TextInserter
	public class TextInserter : ObjectInserter {
		public TextInserter(PieceTable pieceTable)
			: base(pieceTable) {
		}

		#region Public methods
		/// <summary>
		/// Merging applies only when text is inserted at the position right after the previous
		/// insert.
		/// </summary>
		public override bool CanMerge(int logPosition) {
			return logPosition == PieceTable.LastInsertedLogPosition;
		}

		public override void Merge(int logPosition) {
			// Grows both the last range and its history item by TextLength, then moves the merge
			// position forward. Example: 2 characters inserted at 5 leave the position at 7;
			// inserting 1 more at 7 adds 1 to both lengths and moves the position to 8.
			PieceTable.LastInsertedRange.Length += TextLength;
			PieceTable.LastInsertedHistoryItem.NewLength += TextLength;
			PieceTable.LastInsertedLogPosition = logPosition + TextLength;
		}

		#endregion		

		public override void PerformInsert(Paragraph paragraph, int rangeIndex, int logPosition) {
			// The new text is taken to be the last TextLength characters of GrowBuffer; with a
			// buffer length of 20 and TextLength 3, it starts at 17.
			int startIndex = PieceTable.GrowBuffer.Length - TextLength;
			InsertTextRange(paragraph, rangeIndex, startIndex, TextLength);
			// Recording the end position lets the next insert at that spot pass CanMerge.
			PieceTable.LastInsertedLogPosition = logPosition + TextLength;
		}

		private void InsertTextRange(Paragraph paragraph, int where, int startIndex, int length) {
			TextRangeInsertedHistoryItem item = new TextRangeInsertedHistoryItem();

			item.PieceTableIndex = where;
			item.StartIndex = startIndex;
			item.NewLength = length;
			item.ParagraphIndex = paragraph.Index;

			DocumentManager.History.Add(item);
			item.Redo(DocumentManager);
		}
	}
	#endregion
}
