namespace DevExpress.XtraRichTextEdit {
	using System;
	using System.Drawing;
	using DevExpress.XtraRichTextEdit.Layout;
	using DevExpress.XtraRichTextEdit.Utils;

	#region Enums
	public enum FormattingProcess { Continue, Finish }
	public enum DocumentFormatterStateType { BeginParagraphFormatting, ContinueParagraphFormatting, EndParagraphFormatting, Final }
	public enum FormatterState { RowEmpty, RowText, RowSpaces, Final }
	public enum AddBoxResult { Success, HorizontalIntersect, LeaveColumn, IntersectWithFloatObject }
	/// <summary>
	/// What ParagraphIterator.Next did: moved within the range, into the next range, onto the
	/// paragraph mark, or nothing (already at the mark).
	/// </summary>
	public enum ParagraphIteratorResult { Success, RangeFinished, Finished, Zero }
	public enum UnderlineAnchorType { Left, Right }
	[Flags]
	public enum DocumentChangeConsequences { None = 0, Redraw = 1, Reformat = 2 }
	#endregion

	#region FormatterPosition
	/// <summary>
	/// A character of the document as range index and offset in the range; mutable, so a box's
	/// end can be moved back while it is fitted.
	/// </summary>
	public class FormatterPosition {
		int rangeIndex;
		int offset;
		public FormatterPosition(int rangeIndex, int offset) {
			this.rangeIndex = rangeIndex;
			this.offset = offset;
		}
		public int RangeIndex { get { return rangeIndex; } set { rangeIndex = value; } }
		public int Offset { get { return offset; } set { offset = value; } }
	}
	/// <summary>
	/// The characters StartPos..EndPos, both included.
	/// </summary>
	public class FormatterRangeInfo {
		FormatterPosition startPos;
		FormatterPosition endPos;
		public FormatterPosition StartPos { get { return startPos; } set { startPos = value; } }
		public FormatterPosition EndPos { get { return endPos; } set { endPos = value; } }
	}
	#endregion

	#region ParagraphIterator
	/// <summary>
	/// Walks the characters of one paragraph, from its first range up to its mark.
	/// </summary>
	public class ParagraphIterator {
		Paragraph paragraph;
		PieceTable pieceTable;
		int rangeIndex;
		int offset;
		public ParagraphIterator(Paragraph paragraph, PieceTable pieceTable) {
			this.paragraph = paragraph;
			this.pieceTable = pieceTable;
			rangeIndex = paragraph.FirstRangeIndex;
		}
		public Paragraph Paragraph { get { return paragraph; } }
		public bool IsEnd { get { return rangeIndex >= paragraph.LastRangeIndex; } }
		public char CurrentChar {
			get { return pieceTable.GrowBuffer[pieceTable.Ranges[rangeIndex].StartIndex + offset]; }
		}
		public FormatterPosition GetCurrentPosition() {
			return new FormatterPosition(rangeIndex, offset);
		}
		public FormatterPosition GetPreviousPosition() {
			if (offset > 0)
				return new FormatterPosition(rangeIndex, offset - 1);
			return new FormatterPosition(rangeIndex - 1, pieceTable.Ranges[rangeIndex - 1].Length - 1);
		}
		public ParagraphIteratorResult Next() {
			if (IsEnd)
				return ParagraphIteratorResult.Zero;
			if (++offset < pieceTable.Ranges[rangeIndex].Length)
				return ParagraphIteratorResult.Success;
			rangeIndex++;
			offset = 0;
			return IsEnd ? ParagraphIteratorResult.Finished : ParagraphIteratorResult.RangeFinished;
		}
		public void SetPosition(FormatterPosition position) {
			SetPosition(position.RangeIndex, position.Offset);
		}
		public void SetPosition(int rangeIndex, int offset) {
			this.rangeIndex = rangeIndex;
			this.offset = offset;
			if (!IsEnd && offset >= pieceTable.Ranges[rangeIndex].Length) {
				this.rangeIndex++;
				this.offset = 0;
			}
		}
	}
	#endregion

	#region ParagraphFormatter
	/// <summary>
	/// Lays one paragraph out row by row through its states, and measures boxes in document
	/// units. Words wrap at spaces; a word wider than the row is split.
	/// </summary>
	public class ParagraphFormatter {
		internal static readonly Box textBox = new TextBox();
		internal static readonly Box spaceBox = new SpaceBox();
		internal static readonly Box paragraphBox = new ParagraphMarkBox();
		internal static readonly Box lineBreakBox = new LineBreakBox();
		internal static readonly Box inlinePictureBox = new InlinePictureBox();
		DocumentManager documentManager;
		RowsController rowsController;
		ParagraphIterator iterator;
		FormatterStateBase state;

		public ParagraphFormatter(DocumentManager documentManager, RowsController rowsController) {
			this.documentManager = documentManager;
			this.rowsController = rowsController;
		}
		#region Properties
		public DocumentManager DocumentManager { get { return documentManager; } }
		public RowsController RowsController { get { return rowsController; } }
		public ParagraphIterator Iterator { get { return iterator; } }
		public Paragraph Paragraph { get { return iterator.Paragraph; } }
		public Row CurrentRow { get { return rowsController.CurrentRow; } }
		/// <summary>
		/// Hyphenation is not done, so there is no syllable iterator.
		/// </summary>
		public ParagraphIterator SyllableIterator { get { return null; } }
		PieceTable PieceTable { get { return documentManager.PieceTable; } }
		#endregion
		public void BeginParagraphFormatting(ParagraphIterator iterator) {
			this.iterator = iterator;
			rowsController.BeginParagraph(iterator.Paragraph);
			ChangeState(FormatterState.RowEmpty);
		}
		/// <summary>
		/// Runs the states until a row is ended (Continue) or the paragraph is done (Finish).
		/// </summary>
		public FormattingProcess FormatNextRow() {
			int rowCount = rowsController.RowCount;
			while (state != null) {
				state.ContinueFormat();
				if (rowsController.RowCount != rowCount)
					return FormattingProcess.Continue;
			}
			return FormattingProcess.Finish;
		}
		public void EndParagraphFormatting() {
			iterator = null;
		}
		protected internal virtual void ChangeState(FormatterState stateType) {
			switch (stateType) {
				case FormatterState.RowEmpty: state = new StateRowEmpty(this); break;
				case FormatterState.RowText: state = new StateRowText(this); break;
				case FormatterState.RowSpaces: state = new StateRowSpaces(this); break;
				case FormatterState.Final: state = null; break;
				default: Exceptions.ThrowInternalException(); break;
			}
		}
		#region Measuring
		internal FontInfo GetFontInfo(int rangeIndex) {
			return documentManager.GetFontInfo(PieceTable.Ranges[rangeIndex].FormattingOptionsIndex);
		}
		/// <summary>
		/// Text is measured as drawn; a picture by its size; a table placeholder as a space.
		/// </summary>
		public void MeasureText(BoxInfo boxInfo) {
			TextRangeBase range = PieceTable.Ranges[boxInfo.StartPos.RangeIndex];
			InlinePictureRange picture = range as InlinePictureRange;
			if (picture != null) {
				boxInfo.Size = GetPictureSize(picture);
				return;
			}
			FontInfo fontInfo = GetFontInfo(boxInfo.StartPos.RangeIndex);
			int width = fontInfo.SpaceWidth;
			if (range is TextRange) {
				FontInfoMeasurer measurer = documentManager.Measurer;
				ManagedFontInfo managed = fontInfo as ManagedFontInfo;
				Font font = managed != null ? managed.PixelFont : fontInfo.Font;
				SizeF size = measurer.MeasureGraphics.MeasureString(PieceTable.GetText(boxInfo.StartPos, boxInfo.EndPos), font, int.MaxValue, measurer.MeasureStringFormat);
				width = (int)Math.Ceiling(size.Width);
			}
			boxInfo.Size = new Size(width, fontInfo.AscentAndFree + fontInfo.Descent);
		}
		public void MeasureParagraphMark(BoxInfo boxInfo) {
			FontInfo fontInfo = GetFontInfo(boxInfo.StartPos.RangeIndex);
			boxInfo.Size = new Size(0, fontInfo.AscentAndFree + fontInfo.Descent);
		}
		public void MeasureLineBreakMark(BoxInfo boxInfo) {
			MeasureParagraphMark(boxInfo);
		}
		public Size MeasureHyphen(FormatterPosition position, FontInfo fontInfo) {
			if (fontInfo == null)
				fontInfo = GetFontInfo(position.RangeIndex);
			return new Size(fontInfo.DashWidth, fontInfo.AscentAndFree + fontInfo.Descent);
		}
		/// <summary>
		/// An image without a resolution counts as 96 DPI.
		/// </summary>
		public Size GetPictureSize(InlinePictureRange range) {
			Image image = range.Image;
			float dpiX = image.HorizontalResolution > 0 ? image.HorizontalResolution : 96f;
			float dpiY = image.VerticalResolution > 0 ? image.VerticalResolution : 96f;
			return new Size((int)(image.Width * 300f / dpiX), (int)(image.Height * 300f / dpiY));
		}
		/// <summary>
		/// Height above and below the baseline of a laid-out box. Superscript rises by half its
		/// ascent, subscript sinks by a quarter; a picture stands on the baseline. Free is the
		/// line spacing above the glyphs, which the row keeps but the glyph box does not.
		/// </summary>
		internal int GetBoxAscent(Box box, out int descent, out int free) {
			TextRangeBase range = PieceTable.Ranges[box.StartPos.RangeIndex];
			descent = free = 0;
			if (range is InlinePictureRange)
				return box.Bounds.Height;
			FontInfo fontInfo = documentManager.GetFontInfo(range.FormattingOptionsIndex);
			CharacterFormattingScript script = documentManager.GetFormatting(range.FormattingOptionsIndex).Script;
			int raise = script == CharacterFormattingScript.Superscript ? fontInfo.Ascent / 2 : script == CharacterFormattingScript.Subscript ? -fontInfo.Ascent / 4 : 0;
			descent = fontInfo.Descent - raise;
			free = fontInfo.Free;
			return fontInfo.AscentAndFree + raise;
		}
		#endregion
	}
	#endregion

	#region Word wrap states
	/// <summary>
	/// Shared by the text and spaces states: at the mark the paragraph finishes, at a character
	/// the state does not collect it hands over to the other state.
	/// </summary>
	public abstract class WordWrapStateBase : FormatterStateBase {
		protected WordWrapStateBase(ParagraphFormatter formatter) : base(formatter) {
		}
		protected abstract FormatterState OtherState { get; }
		public override void ContinueFormat() {
			if (Iterator.IsEnd)
				FinishParagraph();
			else if (IsTerminatorChar(Iterator.CurrentChar))
				ChangeState(OtherState);
			else
				base.ContinueFormat();
		}
		protected override AddBoxResult CanAddBox(BoxInfo boxInfo) {
			return CanAddBoxCore(boxInfo);
		}
		protected override void ColumnOverfull(BoxInfo boxInfo) {
			RowsController.MoveCurrentRowToNextColumn();
			AppendBox(boxInfo);
		}
		protected override void ApplyParagraphMarkSize(BoxInfo boxInfo) {
			RowsController.UpdateCurrentRowHeight(boxInfo);
		}
	}
	/// <summary>
	/// Collects a word. A word that does not fit goes to the next row; on an empty row it is
	/// split, keeping at least one character.
	/// </summary>
	public class StateRowText : WordWrapStateBase {
		public StateRowText(ParagraphFormatter formatter) : base(formatter) {
		}
		public override FormatterState Type { get { return FormatterState.RowText; } }
		protected override FormatterState OtherState { get { return FormatterState.RowSpaces; } }
		protected override bool IsTerminatorChar(char ch) {
			return ch == ' ';
		}
		protected override void AddSuccess(BoxInfo boxInfo) {
			AddTextBox(boxInfo);
		}
		protected override void HorizontalOverfull(BoxInfo boxInfo) {
			if (CurrentRow.Boxes.Count > 0) {
				Iterator.SetPosition(boxInfo.StartPos);
				EndRow();
				return;
			}
			if (SplitBox(boxInfo) == SplitBoxResult.SuccessSuppressedHorizontalOverfull)
				Formatter.MeasureText(boxInfo);
			AddTextBox(boxInfo);
			EndRow();
		}
	}
	public class StateRowEmpty : StateRowText {
		public StateRowEmpty(ParagraphFormatter formatter) : base(formatter) {
		}
		public override FormatterState Type { get { return FormatterState.RowEmpty; } }
	}
	/// <summary>
	/// Collects spaces; spaces that pass the row end are cut at the right edge and end the row.
	/// </summary>
	public class StateRowSpaces : WordWrapStateBase {
		public StateRowSpaces(ParagraphFormatter formatter) : base(formatter) {
		}
		public override FormatterState Type { get { return FormatterState.RowSpaces; } }
		protected override FormatterState OtherState { get { return FormatterState.RowText; } }
		protected override bool IsTerminatorChar(char ch) {
			return ch != ' ';
		}
		protected override void AddSuccess(BoxInfo boxInfo) {
			RowsController.AddBox(ParagraphFormatter.spaceBox, boxInfo);
			RowsController.UpdateCurrentRowHeight(boxInfo);
		}
		protected override void HorizontalOverfull(BoxInfo boxInfo) {
			boxInfo.Size = new Size(Math.Max(0, CurrentRow.Bounds.Right - RowsController.CurrentX), boxInfo.Size.Height);
			AddSuccess(boxInfo);
			EndRow();
		}
	}
	#endregion

	#region RowsController
	/// <summary>
	/// Builds rows left to right inside the current column and stacks them down; a row that does
	/// not fit the column moves to the next one. EndRow sets the baseline and the underlines.
	/// </summary>
	public class RowsController {
		ColumnsController columnsController;
		Column column;
		Row currentRow;
		int currentX;
		int rowCount;
		public RowsController(ColumnsController columnsController) {
			if (columnsController == null)
				Exceptions.ThrowArgumentException("columnsController", columnsController);
			this.columnsController = columnsController;
		}
		public Row CurrentRow { get { return currentRow; } }
		public int CurrentX { get { return currentX; } }
		/// <summary>
		/// The number of rows ended so far.
		/// </summary>
		public int RowCount { get { return rowCount; } }
		/// <summary>
		/// The first column is taken with the first paragraph, once the column size is known.
		/// </summary>
		public void Init() {
			column = null;
			currentRow = null;
			rowCount = 0;
		}
		public void BeginParagraph(Paragraph paragraph) {
			if (currentRow == null) {
				column = columnsController.GetNextColumn(null);
				StartRow(column.Bounds.Top);
			}
			currentRow.Paragraph = paragraph;
		}
		void StartRow(int top) {
			currentRow = new Row();
			currentRow.Bounds = new Rectangle(column.Bounds.Left, top, column.Bounds.Width, 0);
			currentX = column.Bounds.Left;
		}
		public void AddBox(Box prototype, BoxInfo boxInfo) {
			Box box = prototype.CreateBox();
			box.StartPos = boxInfo.StartPos;
			box.EndPos = boxInfo.EndPos;
			box.Bounds = new Rectangle(currentX, currentRow.Bounds.Top, boxInfo.Size.Width, boxInfo.Size.Height);
			currentRow.Boxes.Add(box);
			currentX += boxInfo.Size.Width;
		}
		public void UpdateCurrentRowHeight(BoxInfo boxInfo) {
			if (boxInfo.Size.Height > currentRow.Height)
				currentRow.Height = boxInfo.Size.Height;
		}
		public void UpdateCurrentRowHeightFromPicture(InlinePictureRange range, ParagraphFormatter formatter) {
			int height = formatter.GetPictureSize(range).Height;
			if (height > currentRow.Height)
				currentRow.Height = height;
		}
		/// <summary>
		/// The first row of a column always fits, so a tall box cannot loop through columns.
		/// </summary>
		public bool CanFitCurrentRowToColumn(BoxInfo boxInfo) {
			int top = currentRow.Bounds.Top;
			return top == column.Bounds.Top || top + Math.Max(currentRow.Height, boxInfo.Size.Height) <= column.Bounds.Bottom;
		}
		public bool CanFitBoxToCurrentRow(Size size) {
			return currentX + size.Width <= currentRow.Bounds.Right;
		}
		public void MoveCurrentRowToNextColumn() {
			column = columnsController.GetNextColumn(column);
			int dx = column.Bounds.Left - currentRow.Bounds.Left;
			int dy = column.Bounds.Top - currentRow.Bounds.Top;
			currentRow.Bounds = new Rectangle(column.Bounds.Left, column.Bounds.Top, column.Bounds.Width, currentRow.Height);
			foreach (Box box in currentRow.Boxes) {
				Rectangle bounds = box.Bounds;
				bounds.Offset(dx, dy);
				box.Bounds = bounds;
			}
			currentX += dx;
		}
		/// <summary>
		/// The row gets the height of its tallest ascent plus deepest descent; each box is placed
		/// on the common baseline. The next row starts below, in the same paragraph.
		/// </summary>
		public void EndRow(ParagraphFormatter formatter) {
			Row row = currentRow;
			int ascent = 0, descent = 0;
			foreach (Box box in row.Boxes) {
				int boxDescent, free;
				ascent = Math.Max(ascent, formatter.GetBoxAscent(box, out boxDescent, out free));
				descent = Math.Max(descent, boxDescent);
			}
			row.BaseLineOffset = ascent;
			row.Height = ascent + descent;
			int baseLine = row.Bounds.Top + ascent;
			foreach (Box box in row.Boxes) {
				int boxDescent, free;
				int top = baseLine - formatter.GetBoxAscent(box, out boxDescent, out free) + free;
				box.Bounds = new Rectangle(box.Bounds.X, top, box.Bounds.Width, box.Bounds.Height - free);
			}
			AddLines(row, baseLine, formatter.DocumentManager);
			column.Rows.Add(row);
			rowCount++;
			StartRow(row.Bounds.Bottom);
			currentRow.Paragraph = row.Paragraph;
		}
		/// <summary>
		/// Underlines and strikeouts of neighbouring boxes at the same height join into one line;
		/// words-only lines skip spaces.
		/// </summary>
		void AddLines(Row row, int baseLine, DocumentManager documentManager) {
			for (int i = 0; i < row.Boxes.Count; i++) {
				Box box = row.Boxes[i];
				if (!(box is TextBox))
					continue;
				int formattingIndex = documentManager.PieceTable.Ranges[box.StartPos.RangeIndex].FormattingOptionsIndex;
				CharacterFormattingOptions options = documentManager.GetFormatting(formattingIndex);
				FontInfo fontInfo = documentManager.GetFontInfo(formattingIndex);
				bool space = box is SpaceBox;
				if (options.UnderlineType != 0 && !(space && options.UnderlineWordsOnly))
					AddLine(row.Underlines, i, box, baseLine + fontInfo.UnderlinePosition, fontInfo.UnderlinePosition, fontInfo.UnderlineThickness);
				if (options.StrikeoutType != 0 && !(space && options.StrikeoutWordsOnly))
					AddLine(row.Strikekouts, i, box, baseLine - fontInfo.StrikeoutPosition, fontInfo.StrikeoutPosition, fontInfo.StrikeoutThickness);
			}
		}
		static void AddLine(UnderlineBoxCollection lines, int index, Box box, int top, int position, int thickness) {
			Rectangle bounds = new Rectangle(box.Bounds.X, top, box.Bounds.Width, Math.Max(1, thickness));
			UnderlineBox last = lines.Count > 0 ? lines[lines.Count - 1] : null;
			if (last != null && last.EndAnchorIndex == index && last.UnderlineBounds.Top == top) {
				last.BoxCount++;
				last.UnderlineBounds = Rectangle.Union(last.UnderlineBounds, bounds);
				return;
			}
			UnderlineBox line = new UnderlineBox(index, 1);
			line.UnderlinePosition = position;
			line.UnderlineThickness = bounds.Height;
			line.UnderlineBounds = bounds;
			line.ClipBounds = bounds;
			lines.Add(line);
		}
	}
	#endregion

	#region Boxes
	/// <summary>
	/// A laid-out piece of a row covering the characters StartPos..EndPos. Rows copy prototypes
	/// through CreateBox.
	/// </summary>
	public abstract class Box {
		Rectangle bounds;
		FormatterPosition startPos;
		FormatterPosition endPos;
		public Rectangle Bounds { get { return bounds; } set { bounds = value; } }
		public FormatterPosition StartPos { get { return startPos; } set { startPos = value; } }
		public FormatterPosition EndPos { get { return endPos; } set { endPos = value; } }
		public virtual bool IsVisible { get { return true; } }
		public abstract Box CreateBox();
		public abstract void ExportTo(IBoxExporter exporter);
	}
	public class TextBox : Box {
		public override Box CreateBox() { return new TextBox(); }
		public override void ExportTo(IBoxExporter exporter) { exporter.ExportTextBox(this); }
	}
	public class SpaceBox : TextBox {
		public override bool IsVisible { get { return false; } }
		public override Box CreateBox() { return new SpaceBox(); }
		public override void ExportTo(IBoxExporter exporter) { exporter.ExportSpaceBox(this); }
	}
	public class InlinePictureBox : Box {
		public override Box CreateBox() { return new InlinePictureBox(); }
		public override void ExportTo(IBoxExporter exporter) { exporter.ExportInlinePictureBox(this); }
	}
	/// <summary>
	/// Marks are not drawn.
	/// </summary>
	public class ParagraphMarkBox : Box {
		public override bool IsVisible { get { return false; } }
		public override Box CreateBox() { return new ParagraphMarkBox(); }
		public override void ExportTo(IBoxExporter exporter) { }
	}
	public class LineBreakBox : Box {
		public override bool IsVisible { get { return false; } }
		public override Box CreateBox() { return new LineBreakBox(); }
		public override void ExportTo(IBoxExporter exporter) { }
	}
	public class BoxCollection : System.Collections.CollectionBase {
		public Box this[int index] { get { return (Box)List[index]; } }
		public int Add(Box item) { return List.Add(item); }
	}
	public interface IBoxExporter {
		void ExportRow(Row row);
		void ExportTextBox(TextBox box);
		void ExportSpaceBox(SpaceBox box);
		void ExportInlinePictureBox(InlinePictureBox box);
	}
	#endregion

	#region BackgroundFormatter
	/// <summary>
	/// Keeps the layout of the document up to date: formats when a change is reported outside
	/// an update batch, once at the end of a batch, and before rendering if the document changed
	/// since. ColumnSize is in document units (1/300 inch), 6.5 x 9 inches by default.
	/// </summary>
	public class BackgroundFormatter : IDisposable {
		DocumentManager documentManager;
		DocumentFormatter documentFormatter;
		Size columnSize = new Size(1950, 2700);
		int updateCount;
		int renderingCount;
		bool changed = true;
		int formattedVersion;
		public BackgroundFormatter(DocumentManager documentManager) {
			if (documentManager == null)
				Exceptions.ThrowArgumentException("documentManager", documentManager);
			this.documentManager = documentManager;
		}
		public DocumentFormatter DocumentFormatter { get { return documentFormatter; } }
		public Size ColumnSize { get { return columnSize; } set { columnSize = value; changed = true; } }
		public void BeginDocumentUpdate() {
			updateCount++;
		}
		public void EndDocumentUpdate() {
			if (updateCount > 0 && --updateCount == 0 && changed)
				Format();
		}
		public void NotifyDocumentChanged(DocumentPosition from, DocumentPosition to, DocumentChangeConsequences consequences) {
			if ((consequences & DocumentChangeConsequences.Reformat) != 0)
				changed = true;
			if (changed && updateCount == 0 && renderingCount == 0)
				Format();
		}
		public void BeginDocumentRendering() {
			if (renderingCount++ == 0 && (changed || documentFormatter == null || formattedVersion != documentManager.PieceTable.Version))
				Format();
		}
		public void EndDocumentRendering() {
			renderingCount--;
		}
		void Format() {
			DocumentFormatter formatter = new DocumentFormatter(documentManager);
			formatter.ColumnsController.Size = columnSize;
			while (formatter.FormatNextRow() != FormattingProcess.Finish) {
			}
			documentFormatter = formatter;
			formattedVersion = documentManager.PieceTable.Version;
			changed = false;
		}
		public void Dispose() {
			documentFormatter = null;
		}
	}
	#endregion
}

namespace DevExpress.XtraRichTextEdit.Layout {
	using System.Drawing;
	#region Columns
	public abstract class ColumnsController {
		public abstract Column GetNextColumn(Column column);
	}
	public class Column {
		Rectangle bounds;
		RowCollection rows = new RowCollection();
		public Rectangle Bounds { get { return bounds; } set { bounds = value; } }
		public RowCollection Rows { get { return rows; } }
		public void ExportTo(IBoxExporter exporter) {
			rows.ExportTo(exporter);
		}
	}
	public class ColumnCollection : System.Collections.CollectionBase {
		public Column this[int index] { get { return (Column)List[index]; } }
		public int Add(Column item) { return List.Add(item); }
		public void ExportTo(IBoxExporter exporter) {
			foreach (Column column in List)
				column.ExportTo(exporter);
		}
	}
	#endregion
}

namespace DevExpress.XtraRichTextEdit.Drawing {
	using System;
	using System.Collections.Generic;
	using System.Drawing;
	using System.Drawing.Drawing2D;
	#region GraphicsBoxExporter
	/// <summary>
	/// Paints rows on a graphics in document units times the zoom factor: background colour,
	/// text, pictures, then underlines and strikeouts. A transform maps document units to pixels
	/// and text is drawn with fonts sized in pixels, which renders alike on every platform.
	/// Dispose restores the graphics and frees those fonts.
	/// </summary>
	public class GraphicsBoxExporter : IBoxExporter, IDisposable {
		DocumentManager documentManager;
		Graphics graphics;
		GraphicsState state;
		Dictionary<FontInfo, Font> fonts = new Dictionary<FontInfo, Font>();
		Dictionary<Font, float> drawnAscents = new Dictionary<Font, float>();
		int pixelHeight;
		public GraphicsBoxExporter(DocumentManager documentManager, Graphics graphics, Rectangle bounds, float zoomFactor) {
			this.documentManager = documentManager;
			this.graphics = graphics;
			state = graphics.Save();
			graphics.SetClip(bounds);
			graphics.PageUnit = GraphicsUnit.Pixel;
			graphics.ScaleTransform(graphics.DpiX / 300f * zoomFactor, graphics.DpiY / 300f * zoomFactor);
			pixelHeight = (int)Math.Ceiling(300f / (graphics.DpiY * zoomFactor));
		}
		CharacterFormattingOptions GetFormatting(Box box) {
			return documentManager.GetFormatting(GetRange(box).FormattingOptionsIndex);
		}
		TextRangeBase GetRange(Box box) {
			return documentManager.PieceTable.Ranges[box.StartPos.RangeIndex];
		}
		static Color OrDefault(Color color, Color defaultColor) {
			return color.IsEmpty ? defaultColor : color;
		}
		void Fill(Color color, Rectangle bounds) {
			using (SolidBrush brush = new SolidBrush(color))
				graphics.FillRectangle(brush, bounds);
		}
		void FillBackground(Box box, CharacterFormattingOptions options) {
			if (!options.BackColor.IsEmpty)
				Fill(options.BackColor, box.Bounds);
		}
		public void ExportRow(Row row) {
			for (int i = 0; i < row.Boxes.Count; i++)
				row.Boxes[i].ExportTo(this);
			foreach (UnderlineBox line in row.Underlines)
				FillLine(line, GetFormatting(row.Boxes[line.StartAnchorIndex]).UnderlineColor, row);
			foreach (UnderlineBox line in row.Strikekouts)
				FillLine(line, GetFormatting(row.Boxes[line.StartAnchorIndex]).StrikeoutColor, row);
		}
		/// <summary>
		/// A line is at least one device pixel high; without its own colour it takes the text's.
		/// </summary>
		void FillLine(UnderlineBox line, Color color, Row row) {
			Rectangle bounds = line.UnderlineBounds;
			bounds.Height = Math.Max(bounds.Height, pixelHeight);
			Fill(OrDefault(color, OrDefault(GetFormatting(row.Boxes[line.StartAnchorIndex]).ForeColor, Color.Black)), bounds);
		}
		/// <summary>
		/// A table placeholder is drawn as an outline.
		/// </summary>
		public void ExportTextBox(TextBox box) {
			CharacterFormattingOptions options = GetFormatting(box);
			FillBackground(box, options);
			if (!(GetRange(box) is TextRange)) {
				graphics.DrawRectangle(Pens.Gray, box.Bounds);
				return;
			}
			FontInfo fontInfo = documentManager.GetFontInfo(GetRange(box).FormattingOptionsIndex);
			Font font;
			if (!fonts.TryGetValue(fontInfo, out font)) {
				font = ManagedFontInfo.CreatePixelFont(fontInfo.Font);
				fonts.Add(fontInfo, font);
				drawnAscents.Add(font, GetDrawnAscent(font));
			}
			PointF location = new PointF(box.Bounds.X, box.Bounds.Y + fontInfo.Ascent - drawnAscents[font]);
			using (SolidBrush brush = new SolidBrush(OrDefault(options.ForeColor, Color.Black)))
				graphics.DrawString(documentManager.PieceTable.GetText(box.StartPos, box.EndPos), font, brush, location, documentManager.Measurer.MeasureStringFormat);
		}
		/// <summary>
		/// How far below the drawing origin the baseline lands differs between platforms and fonts,
		/// so it is read from the outline of "H", which stands on the baseline.
		/// </summary>
		static float GetDrawnAscent(Font font) {
			using (GraphicsPath path = new GraphicsPath()) {
				path.AddString("H", font.FontFamily, (int)font.Style, font.Size, PointF.Empty, StringFormat.GenericTypographic);
				return path.GetBounds().Bottom;
			}
		}
		public void ExportSpaceBox(SpaceBox box) {
			FillBackground(box, GetFormatting(box));
		}
		public void ExportInlinePictureBox(InlinePictureBox box) {
			graphics.DrawImage(((InlinePictureRange)GetRange(box)).Image, box.Bounds);
		}
		public void Dispose() {
			foreach (Font font in fonts.Values)
				font.Dispose();
			fonts.Clear();
			if (state != null) {
				graphics.Restore(state);
				state = null;
			}
		}
	}
	#endregion
}
