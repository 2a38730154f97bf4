/*
 * Inserts a table into a paragraph as one inline character. It never merges with an earlier insert
 * and applies the insertion through a history item that carries the table.
 */
using System;
using DevExpress.XtraRichTextEdit.Tables;

namespace DevExpress.XtraRichTextEdit {
	#region InlineTableInserter
	public class InlineTableInserter : ObjectInserter {
		TableCore table;

		public InlineTableInserter(PieceTable pieceTable, TableCore table)
			: base(pieceTable) {
			TextLength = 1;
			this.table = table;
		}
		#region Public methods
		/// <summary>
		/// Returning false keeps callers away from Merge, which raises an internal exception.
		/// </summary>
		public override bool CanMerge(int logPosition) {
			return false;
		}

		public override void Merge(int logPosition) {
			DevExpress.XtraRichTextEdit.Utils.Exceptions.ThrowInternalException();
		}

		#endregion		

		public override void PerformInsert(Paragraph paragraph, int rangeIndex, int logPosition) {
			// The start index is GrowBuffer.Length - 1, the single buffer character that stands
			// for the table; with a buffer length of 12 the range starts at 11.
			int startIndex = PieceTable.GrowBuffer.Length - 1;
			InsertInlineTableRange(paragraph, rangeIndex, startIndex);
		}

		private void InsertInlineTableRange(Paragraph paragraph, int where, int startIndex) {
			InlineTableRangeInsertedHistoryItem item = new InlineTableRangeInsertedHistoryItem();

			item.PieceTableIndex = where;
			item.StartIndex = startIndex;
			item.ParagraphIndex = paragraph.Index;
			item.Table = this.table;
			// The item is recorded in History first, then Redo performs the insertion at
			// PieceTableIndex for this paragraph.
			DocumentManager.History.Add(item);
			item.Redo(DocumentManager);
		}
	}
	#endregion
}
