/*
 * Keeps every change to the piece table as an item that can be undone and done again. Structure
 * items split text ranges, insert ranges and split paragraphs, while style and property items
 * point a range at another style or formatting index. Each item finds its range or paragraph by
 * index, not by reference. So an item is only correct when it is replayed against the same state
 * it was made on, and Undo and Redo keep that by moving through the list one step at a time.
 * Transactions nest, and only the outermost EndTransaction records a step.
 */
namespace DevExpress.XtraRichTextEdit {
	using System;
	using System.Collections.Generic;
	using System.Drawing;
	using DevExpress.XtraRichTextEdit.Tables;

	#region History
	/// <summary>
	/// The undo list. Callers add an item and then redo it; items added between BeginTransaction
	/// and EndTransaction form one step. Adding after an undo drops the undone steps.
	/// </summary>
	public class History {
		DocumentManager documentManager;
		List<HistoryItem> items = new List<HistoryItem>();
		/// <summary>
		/// Number of steps now applied; items at this index and above are undone steps that Redo
		/// can apply again.
		/// </summary>
		int current;
		/// <summary>
		/// Nesting depth of BeginTransaction calls; items go into the open transaction while it is
		/// above zero.
		/// </summary>
		int transactionLevel;
		/// <summary>
		/// Collects the items of the outermost open transaction; null outside one.
		/// </summary>
		CompositeHistoryItem transaction;

		public History(DocumentManager documentManager) {
			this.documentManager = documentManager;
		}
		/// <summary>
		/// The number of steps, undone ones included.
		/// </summary>
		public int Count { get { return items.Count; } }
		public bool CanUndo { get { return current > 0; } }
		public bool CanRedo { get { return current < items.Count; } }

		/// <summary>
		/// Only records the item and does not apply it, so the caller must still call its Redo.
		/// Changed runs first, so even an item added inside a transaction ends a typing run and
		/// bumps the piece table version.
		/// </summary>
		public void Add(HistoryItem item) {
			Changed();
			if (transactionLevel > 0)
				transaction.Items.Add(item);
			else
				Push(item);
		}
		/// <summary>
		/// Only the outermost call starts a new composite; inner calls just deepen the nesting, so
		/// a ModifyRange inside another transaction joins the outer step.
		/// </summary>
		public void BeginTransaction() {
			if (transactionLevel++ == 0)
				transaction = new CompositeHistoryItem();
		}
		/// <summary>
		/// An unmatched call at level zero is ignored. At the outermost end, an empty transaction
		/// records nothing, so no empty undo step appears.
		/// </summary>
		public void EndTransaction() {
			if (transactionLevel == 0 || --transactionLevel > 0)
				return;
			CompositeHistoryItem item = transaction;
			transaction = null;
			// A lone item is stored unwrapped, which makes, for example, a ModifyRange that only
			// split one range a plain split step.
			if (item.Items.Count == 1)
				Push(item.Items[0]);
			else if (item.Items.Count > 1)
				Push(item);
		}
		public void Undo() {
			if (!CanUndo)
				return;
			// The index is lowered before undoing, because current counts applied steps and the
			// last applied step sits at current - 1.
			current--;
			items[current].Undo(documentManager);
			Changed();
		}
		public void Redo() {
			if (!CanRedo)
				return;
			// Applies the step at current, the oldest undone one, then counts it as applied again.
			items[current].Redo(documentManager);
			current++;
			Changed();
		}
		void Push(HistoryItem item) {
			// Drops every undone step, since their stored indexes assume a state the new change
			// has replaced. For example, with 5 items and current 3, items 3 and 4 are removed and
			// the new item becomes item 3.
			items.RemoveRange(current, items.Count - current);
			items.Add(item);
			current++;
		}
		/// <summary>
		/// Any recorded change ends a typing run (text inserters set the position again after).
		/// </summary>
		void Changed() {
			documentManager.PieceTable.LastInsertedLogPosition = -1;
			documentManager.PieceTable.Changed();
		}
	}
	#endregion

	#region HistoryItem
	/// <summary>
	/// Redo and Undo must each restore exactly the state the other expects, because the steps after
	/// it rely on the indexes they leave behind.
	/// </summary>
	public abstract class HistoryItem {
		public abstract void Redo(DocumentManager documentManager);
		public abstract void Undo(DocumentManager documentManager);
	}
	public class CompositeHistoryItem : HistoryItem {
		List<HistoryItem> items = new List<HistoryItem>();
		public List<HistoryItem> Items { get { return items; } }
		public override void Redo(DocumentManager documentManager) {
			foreach (HistoryItem item in items)
				item.Redo(documentManager);
		}
		/// <summary>
		/// Reverse order is needed because later items rely on indexes that earlier ones created.
		/// For example, a split followed by an insert at the next index must take the insert out
		/// before the split is joined again.
		/// </summary>
		public override void Undo(DocumentManager documentManager) {
			for (int i = items.Count - 1; i >= 0; i--)
				items[i].Undo(documentManager);
		}
	}
	/// <summary>
	/// An item about the range at PieceTableIndex.
	/// </summary>
	public abstract class TextRangeBaseHistoryItem : HistoryItem {
		int pieceTableIndex;
		public int PieceTableIndex { get { return pieceTableIndex; } set { pieceTableIndex = value; } }
		/// <summary>
		/// Looks the range up again on every call, so it finds whatever range is at the index now,
		/// including one that an undo and redo rebuilt.
		/// </summary>
		protected TextRangeBase GetRange(DocumentManager documentManager) {
			return documentManager.PieceTable.Ranges[pieceTableIndex];
		}
	}
	#endregion

	#region Structure items
	/// <summary>
	/// Cuts the text range at PieceTableIndex after Offset characters into two ranges.
	/// </summary>
	public class SplitTextRangeHistoryItem : TextRangeBaseHistoryItem {
		int offset;
		public int Offset { get { return offset; } set { offset = value; } }
		/// <summary>
		/// Only a TextRange can be split; the cast throws for a mark, picture or table range. For
		/// example, a range starting at 10 with length 5 and Offset 2 keeps start 10 and length 2,
		/// and the new tail starts at 12 with length 3 and the same formatting and style.
		/// </summary>
		public override void Redo(DocumentManager documentManager) {
			PieceTable pieceTable = documentManager.PieceTable;
			TextRange range = (TextRange)GetRange(documentManager);
			TextRange tail = new TextRange();
			tail.StartIndex = range.StartIndex + offset;
			tail.Length = range.Length - offset;
			tail.FormattingOptionsIndex = range.FormattingOptionsIndex;
			tail.StyleIndex = range.StyleIndex;
			range.Length = offset;
			// The tail goes into the same paragraph as the head, whose last range index grows by
			// one, and all later paragraphs shift by one.
			pieceTable.InsertRange(PieceTableIndex + 1, pieceTable.FindParagraphIndex(PieceTableIndex), tail);
		}
		public override void Undo(DocumentManager documentManager) {
			PieceTable pieceTable = documentManager.PieceTable;
			// The tail's length is read before it is removed. Adding it back to the head gives the
			// original length even if typing has grown the tail since.
			int tailLength = pieceTable.Ranges[PieceTableIndex + 1].Length;
			pieceTable.RemoveRange(PieceTableIndex + 1, pieceTable.FindParagraphIndex(PieceTableIndex));
			GetRange(documentManager).Length += tailLength;
		}
	}
	/// <summary>
	/// Puts a new range over the grow buffer from StartIndex at PieceTableIndex, inside paragraph
	/// ParagraphIndex; undo takes it out again.
	/// </summary>
	public abstract class RangeInsertedHistoryItem : TextRangeBaseHistoryItem {
		int startIndex;
		int paragraphIndex;
		public int StartIndex { get { return startIndex; } set { startIndex = value; } }
		public int ParagraphIndex { get { return paragraphIndex; } set { paragraphIndex = value; } }
		protected abstract TextRangeBase CreateRange(DocumentManager documentManager);
		public override void Redo(DocumentManager documentManager) {
			PieceTable pieceTable = documentManager.PieceTable;
			TextRangeBase range = CreateRange(documentManager);
			range.StartIndex = startIndex;
			// The formatting is taken before the range is inserted. Afterwards PieceTableIndex
			// would point at the new range itself, not at the neighbour it should inherit from.
			range.FormattingOptionsIndex = pieceTable.GetInheritedFormattingIndex(PieceTableIndex, paragraphIndex);
			pieceTable.InsertRange(PieceTableIndex, paragraphIndex, range);
		}
		public override void Undo(DocumentManager documentManager) {
			documentManager.PieceTable.RemoveRange(PieceTableIndex, paragraphIndex);
		}
	}
	public class TextRangeInsertedHistoryItem : RangeInsertedHistoryItem {
		int newLength;
		/// <summary>
		/// Grows when later typing is merged into this insert.
		/// </summary>
		public int NewLength { get { return newLength; } set { newLength = value; } }
		/// <summary>
		/// Uses NewLength, not the length when the item was made, so a redo after an undo brings
		/// back every merged character in one range.
		/// </summary>
		protected override TextRangeBase CreateRange(DocumentManager documentManager) {
			TextRange range = new TextRange();
			range.Length = newLength;
			return range;
		}
		/// <summary>
		/// Makes the recreated range the target of later merges again, so typing right after a redo
		/// can extend it.
		/// </summary>
		public override void Redo(DocumentManager documentManager) {
			base.Redo(documentManager);
			documentManager.PieceTable.LastInsertedRange = (TextRange)GetRange(documentManager);
			documentManager.PieceTable.LastInsertedHistoryItem = this;
		}
	}
	/// <summary>
	/// The new mark takes the paragraph style of the paragraph it is inserted in.
	/// </summary>
	public class ParagraphRangeInsertedHistoryItem : RangeInsertedHistoryItem {
		protected override TextRangeBase CreateRange(DocumentManager documentManager) {
			PieceTable pieceTable = documentManager.PieceTable;
			ParagraphRange range = new ParagraphRange();
			// This runs before the base Redo inserts the new range, so LastRangeIndex still points
			// at the old mark of that paragraph.
			range.StyleIndex = ((ParagraphRange)pieceTable.Ranges[pieceTable.Paragraphs[ParagraphIndex].LastRangeIndex]).StyleIndex;
			return range;
		}
	}
	/// <summary>
	/// The picture or table object is held here, so a redo rebuilds the range with the same object.
	/// </summary>
	public class InlinePictureRangeInsertedHistoryItem : RangeInsertedHistoryItem {
		Image image;
		public Image Image { get { return image; } set { image = value; } }
		protected override TextRangeBase CreateRange(DocumentManager documentManager) {
			InlinePictureRange range = new InlinePictureRange();
			range.Image = image;
			return range;
		}
	}
	public class InlineTableRangeInsertedHistoryItem : RangeInsertedHistoryItem {
		TableCore table;
		public TableCore Table { get { return table; } set { table = value; } }
		protected override TextRangeBase CreateRange(DocumentManager documentManager) {
			InlineTableRange range = new InlineTableRange();
			range.Table = table;
			return range;
		}
	}
	/// <summary>
	/// Splits paragraph ParagraphIndex after the mark at ParagraphMarkRangeIndex: the ranges up to
	/// the mark become a new paragraph at ParagraphIndex, the rest stay in the old one.
	/// </summary>
	public class ParagraphInsertedBaseHistoryItem : HistoryItem {
		int paragraphIndex;
		int logPosition;
		int paragraphMarkRangeIndex;
		public int ParagraphIndex { get { return paragraphIndex; } set { paragraphIndex = value; } }
		public int LogPosition { get { return logPosition; } set { logPosition = value; } }
		public int ParagraphMarkRangeIndex { get { return paragraphMarkRangeIndex; } set { paragraphMarkRangeIndex = value; } }
		/// <summary>
		/// The caller inserts the new mark range first, so ParagraphMarkRangeIndex already sits
		/// inside paragraph ParagraphIndex.
		/// </summary>
		public override void Redo(DocumentManager documentManager) {
			ParagraphCollection paragraphs = documentManager.PieceTable.Paragraphs;
			Paragraph old = paragraphs[paragraphIndex];
			Paragraph paragraph = new Paragraph();
			paragraph.FirstRangeIndex = old.FirstRangeIndex;
			paragraph.LastRangeIndex = paragraphMarkRangeIndex;
			old.FirstRangeIndex = paragraphMarkRangeIndex + 1;
			// Inserting renumbers every paragraph, so the old paragraph's Index becomes
			// ParagraphIndex + 1.
			paragraphs.Insert(paragraphIndex, paragraph);
		}
		public override void Undo(DocumentManager documentManager) {
			ParagraphCollection paragraphs = documentManager.PieceTable.Paragraphs;
			// The first range index is copied back before the new paragraph is removed, because
			// after RemoveAt that index names the old paragraph.
			paragraphs[paragraphIndex + 1].FirstRangeIndex = paragraphs[paragraphIndex].FirstRangeIndex;
			paragraphs.RemoveAt(paragraphIndex);
		}
	}
	#endregion

	#region Style items
	/// <summary>
	/// A character style replaces the direct formatting with the style's; undo restores both.
	/// </summary>
	public class TextRangeChangeCharacterStyleHistoryItem : TextRangeBaseHistoryItem {
		int newStyleIndex;
		int oldStyleIndex;
		int oldFormattingOptionsIndex;
		public int NewStyleIndex { get { return newStyleIndex; } set { newStyleIndex = value; } }
		public int OldStyleIndex { get { return oldStyleIndex; } set { oldStyleIndex = value; } }
		public int OldFormattingOptionsIndex { get { return oldFormattingOptionsIndex; } set { oldFormattingOptionsIndex = value; } }
		/// <summary>
		/// Redo does not record the old values; OldStyleIndex and OldFormattingOptionsIndex must be
		/// set before it first runs.
		/// </summary>
		public override void Redo(DocumentManager documentManager) {
			TextRange range = (TextRange)GetRange(documentManager);
			// CharacterStyles maps a style to a formatting table index. For example, style 0 gives
			// formatting 0, the Arial 10 default made by DocumentManager.
			range.FormattingOptionsIndex = documentManager.CharacterStyles[newStyleIndex];
			range.StyleIndex = newStyleIndex;
		}
		public override void Undo(DocumentManager documentManager) {
			TextRange range = (TextRange)GetRange(documentManager);
			range.FormattingOptionsIndex = oldFormattingOptionsIndex;
			range.StyleIndex = oldStyleIndex;
		}
	}
	/// <summary>
	/// Only the mark's StyleIndex changes. The old value must be supplied by the caller, since Redo
	/// does not record it.
	/// </summary>
	public class ChangeParagraphStyleHistoryItem : TextRangeBaseHistoryItem {
		int newStyleIndex;
		int oldStyleIndex;
		public int NewStyleIndex { get { return newStyleIndex; } set { newStyleIndex = value; } }
		public int OldStyleIndex { get { return oldStyleIndex; } set { oldStyleIndex = value; } }
		public override void Redo(DocumentManager documentManager) {
			((ParagraphRange)GetRange(documentManager)).StyleIndex = newStyleIndex;
		}
		public override void Undo(DocumentManager documentManager) {
			((ParagraphRange)GetRange(documentManager)).StyleIndex = oldStyleIndex;
		}
	}
	#endregion

	#region Character property items
	/// <summary>
	/// Changes one character property of a range: Redo remembers the range's formatting index and
	/// points it at the changed formatting; Undo restores the remembered index.
	/// </summary>
	public abstract class TextRangeChangePropertyHistoryItem : TextRangeBaseHistoryItem {
		int oldFormattingOptionsIndex;
		public override void Redo(DocumentManager documentManager) {
			TextRangeBase range = GetRange(documentManager);
			// The old index is taken on each Redo, so undoing restores whatever formatting the
			// range had just before this step.
			oldFormattingOptionsIndex = range.FormattingOptionsIndex;
			CharacterFormattingOptions options = documentManager.GetFormatting(oldFormattingOptionsIndex);
			// The options are a struct copy, so Apply changes only this local value and never the
			// shared table entry that other ranges use.
			Apply(ref options);
			// Equal options share one entry. For example, bolding a range on entry 0 adds a new
			// entry 1, and bolding a second plain range later finds entry 1 again. Entries are
			// only added, so every index stored for undo stays valid.
			range.FormattingOptionsIndex = documentManager.GetFormattingIndex(options);
		}
		public override void Undo(DocumentManager documentManager) {
			GetRange(documentManager).FormattingOptionsIndex = oldFormattingOptionsIndex;
		}
		protected abstract void Apply(ref CharacterFormattingOptions options);
	}
	public abstract class TextRangeChangeBooleanPropertyHistoryItem : TextRangeChangePropertyHistoryItem {
		bool newValue;
		public bool NewValue { get { return newValue; } set { newValue = value; } }
	}
	public abstract class TextRangeChangeIntegerPropertyHistoryItem : TextRangeChangePropertyHistoryItem {
		int newValue;
		public int NewValue { get { return newValue; } set { newValue = value; } }
	}
	public abstract class TextRangeChangeColorPropertyHistoryItem : TextRangeChangePropertyHistoryItem {
		Color newValue;
		public Color NewValue { get { return newValue; } set { newValue = value; } }
	}
	public class TextRangeChangeFontBoldHistoryItem : TextRangeChangeBooleanPropertyHistoryItem {
		protected override void Apply(ref CharacterFormattingOptions options) { options.Bold = NewValue; }
	}
	public class TextRangeChangeFontItalicHistoryItem : TextRangeChangeBooleanPropertyHistoryItem {
		protected override void Apply(ref CharacterFormattingOptions options) { options.Italic = NewValue; }
	}
	public class TextRangeChangeAllCapsHistoryItem : TextRangeChangeBooleanPropertyHistoryItem {
		protected override void Apply(ref CharacterFormattingOptions options) { options.AllCaps = NewValue; }
	}
	public class TextRangeChangeStrikeoutWordsOnlyHistoryItem : TextRangeChangeBooleanPropertyHistoryItem {
		protected override void Apply(ref CharacterFormattingOptions options) { options.StrikeoutWordsOnly = NewValue; }
	}
	public class TextRangeChangeUnderlineWordsOnlyHistoryItem : TextRangeChangeBooleanPropertyHistoryItem {
		protected override void Apply(ref CharacterFormattingOptions options) { options.UnderlineWordsOnly = NewValue; }
	}
	/// <summary>
	/// Any nonzero type makes the row layout draw an underline; zero turns it off.
	/// </summary>
	public class TextRangeChangeFontUnderlineTypeHistoryItem : TextRangeChangeIntegerPropertyHistoryItem {
		protected override void Apply(ref CharacterFormattingOptions options) { options.UnderlineType = NewValue; }
	}
	public class TextRangeChangeFontStrikeoutTypeHistoryItem : TextRangeChangeIntegerPropertyHistoryItem {
		protected override void Apply(ref CharacterFormattingOptions options) { options.StrikeoutType = NewValue; }
	}
	/// <summary>
	/// Color.Empty turns the background fill off; any other colour fills the box behind the text.
	/// </summary>
	public class TextRangeChangeBackColorHistoryItem : TextRangeChangeColorPropertyHistoryItem {
		protected override void Apply(ref CharacterFormattingOptions options) { options.BackColor = NewValue; }
	}
	/// <summary>
	/// Color.Empty makes the text draw in black and gives underlines and strikeouts without their
	/// own colour the same default.
	/// </summary>
	public class TextRangeChangeForeColorHistoryItem : TextRangeChangeColorPropertyHistoryItem {
		protected override void Apply(ref CharacterFormattingOptions options) { options.ForeColor = NewValue; }
	}
	public class TextRangeChangeStrikeoutColorHistoryItem : TextRangeChangeColorPropertyHistoryItem {
		protected override void Apply(ref CharacterFormattingOptions options) { options.StrikeoutColor = NewValue; }
	}
	public class TextRangeChangeUnderlineColorHistoryItem : TextRangeChangeColorPropertyHistoryItem {
		protected override void Apply(ref CharacterFormattingOptions options) { options.UnderlineColor = NewValue; }
	}
	public class TextRangeChangeFontNameHistoryItem : TextRangeChangePropertyHistoryItem {
		string newValue;
		public string NewValue { get { return newValue; } set { newValue = value; } }
		protected override void Apply(ref CharacterFormattingOptions options) { options.FontName = newValue; }
	}
	/// <summary>
	/// The size is part of the key of the font cache, so each new size makes and measures a new
	/// font.
	/// </summary>
	public class TextRangeChangeFontSizeHistoryItem : TextRangeChangePropertyHistoryItem {
		int newValue;
		public int NewValue { get { return newValue; } set { newValue = value; } }
		protected override void Apply(ref CharacterFormattingOptions options) { options.FontSize = newValue; }
	}
	/// <summary>
	/// Sub- and superscript are measured at two thirds of FontSize, at least 1, and moved off the
	/// baseline when a row ends.
	/// </summary>
	public class TextRangeChangeScriptHistoryItem : TextRangeChangePropertyHistoryItem {
		CharacterFormattingScript script;
		public CharacterFormattingScript Script { get { return script; } set { script = value; } }
		protected override void Apply(ref CharacterFormattingOptions options) { options.Script = script; }
	}
	#endregion
}
