/*
 * Applies one character or paragraph property change to a range as a history item. Each modifier
 * receives its value up front. ModifyTextRange then builds the matching item, sets the range's
 * piece-table index and the new value, adds the item to the document's History and calls Redo to
 * apply it. The boolean, integer and color modifiers share that flow and choose only the item type
 * through CreateHistoryItem. RangeFontModifier splits a Font into six such items inside one
 * history transaction. Only the style modifier also handles paragraph ranges.
 */
using System.Drawing;
using DevExpress.XtraRichTextEdit.Utils;

namespace DevExpress.XtraRichTextEdit {
	#region RangePropertyModifier
	public abstract class RangePropertyModifier {
		protected RangePropertyModifier() {
		}

		/// <summary>
		/// rangeIndex is the range's position in the piece table; implementations store it in the
		/// history item so Redo can find the range.
		/// </summary>
		public abstract void ModifyTextRange(DocumentManager documentManager, TextRange range, int rangeIndex);
		/// <summary>
		/// Paragraph ranges work only with modifiers that override this; the base version raises an
		/// internal exception.
		/// </summary>
		public virtual void ModifyParagraph(DocumentManager documentManager, ParagraphRange paragraph, int rangeIndex) {
			Exceptions.ThrowInternalException();
		}
	}
	#endregion

	#region RangeCharacterStyleModifier
	public class RangeCharacterStyleModifier : RangePropertyModifier {
		int styleIndex;

		public RangeCharacterStyleModifier(int styleIndex) {
			this.styleIndex = styleIndex;
		}

		public int StyleIndex { get { return styleIndex; } }

		public override void ModifyTextRange(DocumentManager documentManager, TextRange range, int rangeIndex) {
			TextRangeChangeCharacterStyleHistoryItem item = new TextRangeChangeCharacterStyleHistoryItem();
			item.PieceTableIndex = rangeIndex;
			item.NewStyleIndex = styleIndex;
			// The old formatting options index and style index are read from the range before Redo
			// changes it, so the item holds the values from before the change.
			item.OldFormattingOptionsIndex = range.FormattingOptionsIndex;
			item.OldStyleIndex = range.StyleIndex;
			documentManager.History.Add(item);
			item.Redo(documentManager);
		}

		public override void ModifyParagraph(DocumentManager documentManager, ParagraphRange paragraph, int rangeIndex) {
			ChangeParagraphStyleHistoryItem item = new ChangeParagraphStyleHistoryItem();
			item.PieceTableIndex = rangeIndex;
			item.NewStyleIndex = styleIndex;
			// For paragraphs, the previous style index is likewise captured before Redo sets the
			// new one.
			item.OldStyleIndex = paragraph.StyleIndex;
			documentManager.History.Add(item);
			item.Redo(documentManager);			
		}
	}
	#endregion

	#region RangeBooleanPropertyModifier
	public abstract class RangeBooleanPropertyModifier : RangePropertyModifier {
		bool val;

		protected RangeBooleanPropertyModifier(bool val) {
			this.val = val;
		}

		public bool Value { get { return val; } }

		public override void ModifyTextRange(DocumentManager documentManager, TextRange range, int rangeIndex) {
			// The subclass picks the concrete item (bold, italic and so on), and this class fills
			// in the range index and value and applies it, so every boolean property follows the
			// same flow.
			TextRangeChangeBooleanPropertyHistoryItem item = CreateHistoryItem();
			item.PieceTableIndex = rangeIndex;
			item.NewValue = Value;
			documentManager.History.Add(item);
			item.Redo(documentManager);
		}

		/// <summary>
		/// Called once per ModifyTextRange, and the item returned is kept in History; the overrides
		/// here return a new item on each call.
		/// </summary>
		protected abstract TextRangeChangeBooleanPropertyHistoryItem CreateHistoryItem();
	}
	#endregion

	#region RangeIntegerPropertyModifier
	public abstract class RangeIntegerPropertyModifier : RangePropertyModifier {
		int val;

		protected RangeIntegerPropertyModifier(int val) {
			this.val = val;
		}

		public int Value { get { return val; } }

		public override void ModifyTextRange(DocumentManager documentManager, TextRange range, int rangeIndex) {
			// Same flow as the boolean modifier, with an integer code such as an underline or
			// strikeout type chosen by the subclass.
			TextRangeChangeIntegerPropertyHistoryItem item = CreateHistoryItem();
			item.PieceTableIndex = rangeIndex;
			item.NewValue = Value;
			documentManager.History.Add(item);
			item.Redo(documentManager);
		}

		protected abstract TextRangeChangeIntegerPropertyHistoryItem CreateHistoryItem();
	}
	#endregion

	#region RangeColorPropertyModifier
	public abstract class RangeColorPropertyModifier : RangePropertyModifier {
		Color val;

		protected RangeColorPropertyModifier(Color val) {
			this.val = val;
		}

		public Color Value { get { return val; } }

		public override void ModifyTextRange(DocumentManager documentManager, TextRange range, int rangeIndex) {
			// Same flow with a Color value; the subclass decides whether the back, fore, strikeout
			// or underline color changes.
			TextRangeChangeColorPropertyHistoryItem item = CreateHistoryItem();
			item.PieceTableIndex = rangeIndex;
			item.NewValue = Value;
			documentManager.History.Add(item);
			item.Redo(documentManager);
		}

		protected abstract TextRangeChangeColorPropertyHistoryItem CreateHistoryItem();
	}
	#endregion

	#region RangeFontNamePropertyModifier
	public class RangeFontNamePropertyModifier : RangePropertyModifier {
		string val;

		/// <summary>
		/// The constructor is protected, so instances come only from derived classes; the name is
		/// passed to the history item as given.
		/// </summary>
		protected RangeFontNamePropertyModifier(string val) {
			this.val = val;
		}

		public override void ModifyTextRange(DocumentManager documentManager, TextRange range, int rangeIndex) {
			TextRangeChangeFontNameHistoryItem item = new TextRangeChangeFontNameHistoryItem();
			item.PieceTableIndex = rangeIndex;
			item.NewValue = val;
			documentManager.History.Add(item);
			item.Redo(documentManager);
		}
	}
	#endregion

	#region RangeFontSizePropertyModifier

	public class RangeFontSizePropertyModifier : RangePropertyModifier {
		int val;

		/// <summary>
		/// Also protected; the size is passed through unchanged as an int.
		/// </summary>
		protected RangeFontSizePropertyModifier(int val) {
			this.val = val;
		}

		public override void ModifyTextRange(DocumentManager documentManager, TextRange range, int rangeIndex) {
			TextRangeChangeFontSizeHistoryItem item = new TextRangeChangeFontSizeHistoryItem();
			item.PieceTableIndex = rangeIndex;
			item.NewValue = val;
			documentManager.History.Add(item);
			item.Redo(documentManager);
		}
	}
	#endregion

	#region RangeFontBoldModifier
	public class RangeFontBoldModifier : RangeBooleanPropertyModifier {
		public RangeFontBoldModifier(bool bold)
			: base(bold) {
		}

		protected override TextRangeChangeBooleanPropertyHistoryItem CreateHistoryItem() {
			return new TextRangeChangeFontBoldHistoryItem();
		}
	}
	#endregion

	#region RangeFontItalicModifier
	public class RangeFontItalicModifier : RangeBooleanPropertyModifier {
		public RangeFontItalicModifier(bool italic)
			: base(italic) {
		}

		protected override TextRangeChangeBooleanPropertyHistoryItem CreateHistoryItem() {
			return new TextRangeChangeFontItalicHistoryItem();
		}
	}
	#endregion

	#region RangeAllCapsModifier
	public class RangeAllCapsModifier : RangeBooleanPropertyModifier {
		public RangeAllCapsModifier(bool allCaps)
			: base(allCaps) {
		}

		protected override TextRangeChangeBooleanPropertyHistoryItem CreateHistoryItem() {
			return new TextRangeChangeAllCapsHistoryItem();
		}
	}
	#endregion

	#region RangeStrikeoutWordsOnlyModifier
	public class RangeStrikeoutWordsOnlyModifier : RangeBooleanPropertyModifier {
		public RangeStrikeoutWordsOnlyModifier(bool strikeoutWordsOnly)
			: base(strikeoutWordsOnly) {
		}

		protected override TextRangeChangeBooleanPropertyHistoryItem CreateHistoryItem() {
			return new TextRangeChangeStrikeoutWordsOnlyHistoryItem();
		}
	}
	#endregion

	#region RangeUnderlineWordsOnlyModifier
	public class RangeUnderlineWordsOnlyModifier : RangeBooleanPropertyModifier {
		public RangeUnderlineWordsOnlyModifier(bool underlineWordsOnly)
			: base(underlineWordsOnly) {
		}

		protected override TextRangeChangeBooleanPropertyHistoryItem CreateHistoryItem() {
			return new TextRangeChangeUnderlineWordsOnlyHistoryItem();
		}
	}
	#endregion

	#region RangeFontUnderlineTypeModifier
	/// <summary>
	/// The underline type is an integer code passed straight to the history item; RangeFontModifier
	/// uses 1 for an underlined font and 0 otherwise.
	/// </summary>
	public class RangeFontUnderlineTypeModifier : RangeIntegerPropertyModifier {
		public RangeFontUnderlineTypeModifier(int underlineType)
			: base(underlineType) {
		}
		protected override TextRangeChangeIntegerPropertyHistoryItem CreateHistoryItem() {
			return new TextRangeChangeFontUnderlineTypeHistoryItem();			
		}
	}
	#endregion

	#region RangeFontStrikeoutTypeModifier
	/// <summary>
	/// Strikeout type works the same way; RangeFontModifier sends 1 or 0 from Font.Strikeout.
	/// </summary>
	public class RangeFontStrikeoutTypeModifier : RangeIntegerPropertyModifier {
		public RangeFontStrikeoutTypeModifier(int strikeoutType)
			: base(strikeoutType) {
		}
		protected override TextRangeChangeIntegerPropertyHistoryItem CreateHistoryItem() {
			return new TextRangeChangeFontStrikeoutTypeHistoryItem();
		}
	}
	#endregion

	#region RangeBackColorModifier
	public class RangeBackColorModifier : RangeColorPropertyModifier {
		public RangeBackColorModifier(Color backColor)
			: base(backColor) {
		}
		protected override TextRangeChangeColorPropertyHistoryItem CreateHistoryItem() {
			return new TextRangeChangeBackColorHistoryItem();
		}

	}
	#endregion

	#region RangeForeColorModifier
	public class RangeForeColorModifier : RangeColorPropertyModifier {
		public RangeForeColorModifier(Color foreColor)
			: base(foreColor) {
		}
		protected override TextRangeChangeColorPropertyHistoryItem CreateHistoryItem() {
			return new TextRangeChangeForeColorHistoryItem();
		}
	}
	#endregion

	#region RangeStrikeoutColorModifier
	public class RangeStrikeoutColorModifier : RangeColorPropertyModifier {
		public RangeStrikeoutColorModifier(Color StrikeoutColor)
			: base(StrikeoutColor) {
		}
		protected override TextRangeChangeColorPropertyHistoryItem CreateHistoryItem() {
			return new TextRangeChangeStrikeoutColorHistoryItem();
		}
	}
	#endregion

	#region RangeUnderlineColorModifier
	public class RangeUnderlineColorModifier : RangeColorPropertyModifier {
		public RangeUnderlineColorModifier(Color UnderlineColor)
			: base(UnderlineColor) {
		}
		protected override TextRangeChangeColorPropertyHistoryItem CreateHistoryItem() {
			return new TextRangeChangeUnderlineColorHistoryItem();
		}
	}
	#endregion

	#region RangeScriptModifier
	public class RangeScriptModifier : RangePropertyModifier {
		CharacterFormattingScript val;

		public RangeScriptModifier(CharacterFormattingScript val) {
			this.val = val;
		}

		public CharacterFormattingScript Script { get { return val; } }

		/// <summary>
		/// The script value is neither boolean, integer nor color, so this modifier sets its own
		/// item's Script property instead of going through CreateHistoryItem.
		/// </summary>
		public override void ModifyTextRange(DocumentManager documentManager, TextRange range, int rangeIndex) {
			TextRangeChangeScriptHistoryItem item = new TextRangeChangeScriptHistoryItem();
			item.PieceTableIndex = rangeIndex;
			item.Script = Script;
			documentManager.History.Add(item);
			item.Redo(documentManager);
		}
	}
	#endregion


	#region RangeFontModifier
	public class RangeFontModifier : RangePropertyModifier {
		/// <summary>
		/// documentManager and rangeIndex are overwritten at the start of each ModifyTextRange call
		/// and read by AddHistoryItem, so one instance serves one call at a time.
		/// </summary>
		Font font;
		DocumentManager documentManager;
		int rangeIndex;

		public RangeFontModifier(Font font) {
			// A null font is rejected here because every Create method reads its properties.
			if (font == null)
				Exceptions.ThrowArgumentException("font", font);
			this.font = font;
		}

		public override void ModifyTextRange(DocumentManager documentManager, TextRange range, int rangeIndex) {
			this.documentManager = documentManager;
			this.rangeIndex = rangeIndex;
			// The six items are grouped in one History transaction. EndTransaction runs in
			// finally, so the transaction is closed even if creating or applying an item throws.
			documentManager.History.BeginTransaction();
			try {
				AddHistoryItem(CreateFontNameHistoryItem());
				AddHistoryItem(CreateFontSizeHistoryItem());
				AddHistoryItem(CreateFontBoldHistoryItem());
				AddHistoryItem(CreateFontItalicHistoryItem());
				AddHistoryItem(CreateFontUnderlineHistoryItem());
				AddHistoryItem(CreateFontStrikeoutHistoryItem());
			}
			finally {
				documentManager.History.EndTransaction();
			}
		}

		/// <summary>
		/// Each item gets the current range index and is added to History before Redo applies it,
		/// as in the single-property modifiers.
		/// </summary>
		private void AddHistoryItem(TextRangeBaseHistoryItem item) {
			item.PieceTableIndex = rangeIndex;
			documentManager.History.Add(item);
			item.Redo(documentManager);
		}

		private TextRangeBaseHistoryItem CreateFontNameHistoryItem() {
			TextRangeChangeFontNameHistoryItem item = new TextRangeChangeFontNameHistoryItem();
			item.NewValue = font.Name;
			return item;
		}

		private TextRangeBaseHistoryItem CreateFontSizeHistoryItem() {
			TextRangeChangeFontSizeHistoryItem item = new TextRangeChangeFontSizeHistoryItem();
			// The cast truncates: a 10.5-point font is stored as size 10.
			item.NewValue = (int)font.SizeInPoints;
			return item;
		}

		private TextRangeBaseHistoryItem CreateFontBoldHistoryItem() {
			TextRangeChangeFontBoldHistoryItem item = new TextRangeChangeFontBoldHistoryItem();
			item.NewValue = font.Bold;
			return item;
		}

		private TextRangeBaseHistoryItem CreateFontItalicHistoryItem() {
			TextRangeChangeFontItalicHistoryItem item = new TextRangeChangeFontItalicHistoryItem();
			item.NewValue = font.Italic;
			return item;
		}

		private TextRangeBaseHistoryItem CreateFontUnderlineHistoryItem() {
			TextRangeChangeFontUnderlineTypeHistoryItem item = new TextRangeChangeFontUnderlineTypeHistoryItem();
			// Font only has on/off underline, so it maps to type 1 when set and 0 when not.
			item.NewValue = font.Underline ? 1 : 0;
			return item;
		}

		private TextRangeBaseHistoryItem CreateFontStrikeoutHistoryItem() {
			TextRangeChangeFontStrikeoutTypeHistoryItem item = new TextRangeChangeFontStrikeoutTypeHistoryItem();
			// Strikeout maps the same way, to 1 or 0.
			item.NewValue = font.Strikeout ? 1 : 0;
			return item;
		}

	}
	#endregion
}
