namespace DevExpress.XtraRichTextEdit.Tables {
	#region TableCore
	/// <summary>
	/// An inline table as the document holds it: one placeholder character, sized ColumnCount by
	/// RowCount cells.
	/// </summary>
	public class TableCore {
		int rowCount;
		int columnCount;
		public TableCore(int rowCount, int columnCount) {
			this.rowCount = rowCount;
			this.columnCount = columnCount;
		}
		public int RowCount { get { return rowCount; } }
		public int ColumnCount { get { return columnCount; } }
	}
	#endregion
}

namespace DevExpress.XtraRichTextEdit {
	using System;
	using System.Collections.Generic;
	using System.Drawing;
	using System.Text;
	using DevExpress.XtraRichTextEdit.Tables;
	using DevExpress.XtraRichTextEdit.Utils;

	public enum CharacterFormattingScript { Normal, Subscript, Superscript }

	#region CharacterFormattingOptions
	/// <summary>
	/// The character properties of a range. Equal values share one entry of the document's
	/// formatting table; Color.Empty means the default colour.
	/// </summary>
	public struct CharacterFormattingOptions {
		public string FontName;
		public int FontSize;
		public bool Bold, Italic, AllCaps, UnderlineWordsOnly, StrikeoutWordsOnly;
		public int UnderlineType, StrikeoutType;
		public Color ForeColor, BackColor, UnderlineColor, StrikeoutColor;
		public CharacterFormattingScript Script;
	}
	#endregion

	#region DocumentManager
	/// <summary>
	/// Owns the document: its piece table, history, formatting table, character styles and the
	/// fonts measured for them. Dispose releases the fonts and the measurer.
	/// </summary>
	public class DocumentManager : IDisposable {
		PieceTable pieceTable;
		History history;
		FontInfoMeasurer measurer;
		List<CharacterFormattingOptions> formattings = new List<CharacterFormattingOptions>();
		List<int> characterStyles = new List<int>();
		Dictionary<string, FontInfo> fontInfos = new Dictionary<string, FontInfo>();

		public DocumentManager() {
			CharacterFormattingOptions normal = new CharacterFormattingOptions();
			normal.FontName = "Arial";
			normal.FontSize = 10;
			formattings.Add(normal);
			// Style 0 ("Normal") is the default formatting.
			characterStyles.Add(0);
			pieceTable = new PieceTable(this);
			history = new History(this);
		}
		public PieceTable PieceTable { get { return pieceTable; } }
		public History History { get { return history; } }
		/// <summary>
		/// Each character style is the index of its formatting in the formatting table.
		/// </summary>
		public List<int> CharacterStyles { get { return characterStyles; } }
		public FontInfoMeasurer Measurer {
			get {
				if (measurer == null)
					measurer = ManagedFontInfoMeasurer.IsRequired ? new ManagedFontInfoMeasurer() : new FontInfoMeasurer();
				return measurer;
			}
		}
		public CharacterFormattingOptions GetFormatting(int index) {
			return formattings[index];
		}
		/// <summary>
		/// Returns the index of equal options already in the table, else adds them.
		/// </summary>
		public int GetFormattingIndex(CharacterFormattingOptions options) {
			int index = formattings.IndexOf(options);
			if (index < 0) {
				index = formattings.Count;
				formattings.Add(options);
			}
			return index;
		}
		/// <summary>
		/// Sub- and superscript text is measured at two thirds of its size.
		/// </summary>
		public FontInfo GetFontInfo(int formattingIndex) {
			CharacterFormattingOptions options = formattings[formattingIndex];
			int size = options.Script == CharacterFormattingScript.Normal ? options.FontSize : Math.Max(1, options.FontSize * 2 / 3);
			string key = options.FontName + "|" + size + "|" + options.Bold + "|" + options.Italic;
			FontInfo fontInfo;
			if (!fontInfos.TryGetValue(key, out fontInfo)) {
				if (Measurer is ManagedFontInfoMeasurer)
					fontInfo = new ManagedFontInfo(measurer, options.FontName, size, options.Bold, options.Italic);
				else
					fontInfo = new FontInfo(measurer, options.FontName, size, options.Bold, options.Italic);
				fontInfos.Add(key, fontInfo);
			}
			return fontInfo;
		}
		public void Dispose() {
			foreach (FontInfo fontInfo in fontInfos.Values)
				fontInfo.Dispose();
			fontInfos.Clear();
			if (measurer != null) {
				measurer.Dispose();
				measurer = null;
			}
		}
	}
	#endregion

	#region Paragraph
	/// <summary>
	/// A paragraph spans the ranges FirstRangeIndex..LastRangeIndex; the last is its mark.
	/// </summary>
	public class Paragraph {
		int index;
		int firstRangeIndex;
		int lastRangeIndex;
		public int Index { get { return index; } internal set { index = value; } }
		public int FirstRangeIndex { get { return firstRangeIndex; } set { firstRangeIndex = value; } }
		public int LastRangeIndex { get { return lastRangeIndex; } set { lastRangeIndex = value; } }
	}
	public class ParagraphCollection : System.Collections.CollectionBase {
		public Paragraph this[int index] { get { return (Paragraph)List[index]; } }
		public int Add(Paragraph item) { return List.Add(item); }
		public void Insert(int index, Paragraph item) { List.Insert(index, item); }
		protected override void OnInsertComplete(int index, object value) { Renumber(); }
		protected override void OnRemoveComplete(int index, object value) { Renumber(); }
		void Renumber() {
			for (int i = 0; i < Count; i++)
				this[i].Index = i;
		}
	}
	#endregion

	#region Ranges
	/// <summary>
	/// A run of Length characters of the grow buffer from StartIndex, with one formatting.
	/// </summary>
	public abstract class TextRangeBase {
		int startIndex;
		int length = 1;
		int formattingOptionsIndex;
		public int StartIndex { get { return startIndex; } set { startIndex = value; } }
		public int Length { get { return length; } set { length = value; } }
		public int FormattingOptionsIndex { get { return formattingOptionsIndex; } set { formattingOptionsIndex = value; } }
	}
	public class TextRange : TextRangeBase {
		int styleIndex;
		public int StyleIndex { get { return styleIndex; } set { styleIndex = value; } }
	}
	/// <summary>
	/// The paragraph mark; StyleIndex is the paragraph style.
	/// </summary>
	public class ParagraphRange : TextRangeBase {
		int styleIndex;
		public int StyleIndex { get { return styleIndex; } set { styleIndex = value; } }
	}
	public class InlinePictureRange : TextRangeBase {
		Image image;
		public Image Image { get { return image; } set { image = value; } }
	}
	public class InlineTableRange : TextRangeBase {
		TableCore table;
		public TableCore Table { get { return table; } set { table = value; } }
	}
	#endregion

	#region PieceTable
	/// <summary>
	/// The document text: an append-only grow buffer and the ranges that pick runs out of it, in
	/// document order, grouped into paragraphs. A document always has at least one paragraph.
	/// Every change goes through a history item, so it can be undone.
	/// </summary>
	public class PieceTable {
		public const char ParagraphMark = '\r';
		public const char ObjectMark = '\uFFFC';
		DocumentManager documentManager;
		StringBuilder growBuffer = new StringBuilder();
		List<TextRangeBase> ranges = new List<TextRangeBase>();
		ParagraphCollection paragraphs = new ParagraphCollection();
		int lastInsertedLogPosition = -1;
		TextRange lastInsertedRange;
		TextRangeInsertedHistoryItem lastInsertedHistoryItem;
		int version;

		public PieceTable(DocumentManager documentManager) {
			this.documentManager = documentManager;
			growBuffer.Append(ParagraphMark);
			ranges.Add(new ParagraphRange());
			paragraphs.Add(new Paragraph());
		}
		#region Properties
		public DocumentManager DocumentManager { get { return documentManager; } }
		public StringBuilder GrowBuffer { get { return growBuffer; } }
		public List<TextRangeBase> Ranges { get { return ranges; } }
		public ParagraphCollection Paragraphs { get { return paragraphs; } }
		/// <summary>
		/// Where the last text insert ended, so typing there merges; -1 after any other change.
		/// </summary>
		public int LastInsertedLogPosition { get { return lastInsertedLogPosition; } set { lastInsertedLogPosition = value; } }
		public TextRange LastInsertedRange { get { return lastInsertedRange; } set { lastInsertedRange = value; } }
		public TextRangeInsertedHistoryItem LastInsertedHistoryItem { get { return lastInsertedHistoryItem; } set { lastInsertedHistoryItem = value; } }
		/// <summary>
		/// Grows with every change; the layout compares it to know it is out of date.
		/// </summary>
		public int Version { get { return version; } }
		public int TextLength {
			get {
				int length = 0;
				foreach (TextRangeBase range in ranges)
					length += range.Length;
				return length;
			}
		}
		#endregion
		#region Editing
		public string GetText() {
			StringBuilder text = new StringBuilder();
			foreach (TextRangeBase range in ranges)
				text.Append(growBuffer.ToString(range.StartIndex, range.Length));
			return text.ToString();
		}
		public void InsertText(int logPosition, string text) {
			if (String.IsNullOrEmpty(text))
				return;
			growBuffer.Append(text);
			TextInserter inserter = new TextInserter(this);
			inserter.TextLength = text.Length;
			inserter.Insert(logPosition);
		}
		public void InsertParagraph(int logPosition) {
			growBuffer.Append(ParagraphMark);
			new ParagraphInserter(this).Insert(logPosition);
		}
		public void InsertInlinePicture(int logPosition, Image image) {
			growBuffer.Append(ObjectMark);
			new InlinePictureInserter(this, image).Insert(logPosition);
		}
		public void InsertInlineTable(int logPosition, TableCore table) {
			growBuffer.Append(ObjectMark);
			new InlineTableInserter(this, table).Insert(logPosition);
		}
		/// <summary>
		/// Applies the modifier to the text ranges of [logPosition, logPosition + length), splitting
		/// ranges at both ends first; one undo step.
		/// </summary>
		public void ModifyRange(int logPosition, int length, RangePropertyModifier modifier) {
			if (length <= 0)
				return;
			documentManager.History.BeginTransaction();
			try {
				int first = SplitRange(logPosition);
				int end = logPosition + length < TextLength ? SplitRange(logPosition + length) : ranges.Count;
				for (int i = first; i < end; i++) {
					TextRange range = ranges[i] as TextRange;
					if (range != null)
						modifier.ModifyTextRange(documentManager, range, i);
				}
			}
			finally {
				documentManager.History.EndTransaction();
			}
		}
		public void ModifyParagraph(int paragraphIndex, RangePropertyModifier modifier) {
			int markIndex = paragraphs[paragraphIndex].LastRangeIndex;
			modifier.ModifyParagraph(documentManager, (ParagraphRange)ranges[markIndex], markIndex);
		}
		#endregion
		#region Internal helpers
		internal void Changed() {
			version++;
		}
		/// <summary>
		/// Returns the index of the range that starts at logPosition, splitting a text range (as a
		/// history item) when the position falls inside it.
		/// </summary>
		internal int SplitRange(int logPosition) {
			if (logPosition < 0 || logPosition >= TextLength)
				Exceptions.ThrowArgumentException("logPosition", logPosition);
			int start = 0;
			for (int i = 0; ; i++) {
				int length = ranges[i].Length;
				if (logPosition < start + length) {
					if (logPosition == start)
						return i;
					SplitTextRangeHistoryItem item = new SplitTextRangeHistoryItem();
					item.PieceTableIndex = i;
					item.Offset = logPosition - start;
					documentManager.History.Add(item);
					item.Redo(documentManager);
					return i + 1;
				}
				start += length;
			}
		}
		internal int FindParagraphIndex(int rangeIndex) {
			for (int i = 0; i < paragraphs.Count; i++)
				if (rangeIndex <= paragraphs[i].LastRangeIndex)
					return i;
			Exceptions.ThrowArgumentException("rangeIndex", rangeIndex);
			return -1;
		}
		/// <summary>
		/// A new range takes the formatting of the range before it in its paragraph, or of the one
		/// it is inserted before at the paragraph start.
		/// </summary>
		internal int GetInheritedFormattingIndex(int rangeIndex, int paragraphIndex) {
			int source = rangeIndex > paragraphs[paragraphIndex].FirstRangeIndex ? rangeIndex - 1 : rangeIndex;
			return ranges[source].FormattingOptionsIndex;
		}
		internal void InsertRange(int rangeIndex, int paragraphIndex, TextRangeBase range) {
			ranges.Insert(rangeIndex, range);
			ShiftParagraphs(paragraphIndex, 1);
		}
		internal void RemoveRange(int rangeIndex, int paragraphIndex) {
			ranges.RemoveAt(rangeIndex);
			ShiftParagraphs(paragraphIndex, -1);
		}
		void ShiftParagraphs(int paragraphIndex, int delta) {
			paragraphs[paragraphIndex].LastRangeIndex += delta;
			for (int i = paragraphIndex + 1; i < paragraphs.Count; i++) {
				paragraphs[i].FirstRangeIndex += delta;
				paragraphs[i].LastRangeIndex += delta;
			}
		}
		/// <summary>
		/// The characters from start to end inclusive (one range), upper-cased for all caps.
		/// </summary>
		internal string GetText(FormatterPosition start, FormatterPosition end) {
			TextRangeBase range = ranges[start.RangeIndex];
			string text = growBuffer.ToString(range.StartIndex + start.Offset, end.Offset - start.Offset + 1);
			return documentManager.GetFormatting(range.FormattingOptionsIndex).AllCaps ? text.ToUpperInvariant() : text;
		}
		#endregion
	}
	#endregion

	#region ObjectInserter
	/// <summary>
	/// Inserts TextLength characters, already appended to the grow buffer, at a log position:
	/// merges with the previous insert when the inserter allows it, otherwise splits the range
	/// there and lets the inserter add its range, all as one undo step.
	/// </summary>
	public abstract class ObjectInserter {
		PieceTable pieceTable;
		int textLength;
		protected ObjectInserter(PieceTable pieceTable) {
			if (pieceTable == null)
				Exceptions.ThrowArgumentException("pieceTable", pieceTable);
			this.pieceTable = pieceTable;
		}
		public PieceTable PieceTable { get { return pieceTable; } }
		public DocumentManager DocumentManager { get { return pieceTable.DocumentManager; } }
		public int TextLength { get { return textLength; } set { textLength = value; } }

		public abstract bool CanMerge(int logPosition);
		public abstract void Merge(int logPosition);
		public abstract void PerformInsert(Paragraph paragraph, int rangeIndex, int logPosition);

		public virtual void Insert(int logPosition) {
			if (CanMerge(logPosition)) {
				Merge(logPosition);
				pieceTable.Changed();
				return;
			}
			History history = DocumentManager.History;
			history.BeginTransaction();
			try {
				int rangeIndex = pieceTable.SplitRange(logPosition);
				Paragraph paragraph = pieceTable.Paragraphs[pieceTable.FindParagraphIndex(rangeIndex)];
				PerformInsert(paragraph, rangeIndex, logPosition);
			}
			finally {
				history.EndTransaction();
			}
		}
	}
	#endregion
}
