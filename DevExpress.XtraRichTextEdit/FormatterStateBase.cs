/*
 * Serves as the base of the formatter states that turn paragraph characters into boxes.
 * ContinueFormat reads characters from the formatter's iterator until it stops, measures the
 * collected range and asks whether it fits. The answer goes to the concrete state's success,
 * horizontal-overflow or column-overflow handler. Paragraph marks and line breaks add a mark box,
 * end the current row and switch the formatter to the Final or RowEmpty state. SplitBox trims a
 * box that is too wide until it fits.
 */
namespace DevExpress.XtraRichTextEdit {
	using System;
	using System.Diagnostics;
	using System.Drawing;
	using DevExpress.XtraRichTextEdit.Utils;
	#region FormatterStateBase
	public abstract class FormatterStateBase {
		#region Fields
		ParagraphFormatter formatter;
		#endregion
		protected FormatterStateBase(ParagraphFormatter formatter) {
			if (formatter == null)
				Exceptions.ThrowArgumentException("formatter", formatter);
			this.formatter = formatter;
		}
		#region Properties
		public virtual ParagraphIterator Iterator { get { return formatter.Iterator; } }
		public Row CurrentRow { get { return formatter.CurrentRow; } }
		protected ParagraphFormatter Formatter { get { return formatter; } }
		protected RowsController RowsController { get { return formatter.RowsController; } }
		public abstract FormatterState Type { get; }
		#endregion
		#region Methods
		/// <summary>
		/// Collects one box per call, starting at the current position. The box ends at the
		/// position before the one where the iterator stopped, so a terminator character is not
		/// part of it. At the iterator's end, the paragraph is finished only if there is no
		/// syllable iterator or that iterator is also at its end.
		/// </summary>
		public virtual void ContinueFormat() {
			ParagraphIterator iterator = Iterator;
			BoxInfo boxInfo = new BoxInfo();
			boxInfo.StartPos = iterator.GetCurrentPosition();
			while (true) {
				boxInfo.IteratorResult = iterator.Next();
				if (boxInfo.IteratorResult != ParagraphIteratorResult.Success) {
					boxInfo.EndPos = iterator.GetPreviousPosition();
					AppendBox(boxInfo);
					if (iterator.IsEnd) {
						if (formatter.SyllableIterator == null || formatter.SyllableIterator.IsEnd)
							FinishParagraph();
					}
					return;
				}
				if (IsTerminatorChar(iterator.CurrentChar)) {
					boxInfo.EndPos = iterator.GetPreviousPosition();
					AppendBox(boxInfo);
					return;
				}
			}
		}
		protected abstract bool IsTerminatorChar(char ch);
		protected virtual void FinishParagraph() {
			BoxInfo boxInfo = CreateParagraphMarkBoxInfo();
			ApplyParagraphMarkSize(boxInfo);
			FinalizeParagraph(boxInfo);
		}
		protected internal virtual void FinishLine(BoxInfo boxInfo) {
			FinalizeLine(boxInfo);
		}
		protected virtual AddBoxResult CanAddBoxWithoutHyphen(BoxInfo boxInfo) {
			return CanAddBox(boxInfo);
		}
		protected virtual void ApplyParagraphMarkSize(BoxInfo boxInfo) {
			System.Diagnostics.Debug.Assert(CurrentRow.Height != 0);
		}
		protected internal virtual void ApplyLineBreakMarkSize(BoxInfo boxInfo) {
			System.Diagnostics.Debug.Assert(CurrentRow.Height != 0);
		}
		/// <summary>
		/// The mark box is added before EndRow so it belongs to the row being closed; the state
		/// then becomes Final here, and RowEmpty in FinalizeLine.
		/// </summary>
		protected void FinalizeParagraph(BoxInfo boxInfo) {
			this.RowsController.AddBox(ParagraphFormatter.paragraphBox, boxInfo);
			this.RowsController.EndRow(Formatter);
			ChangeState(FormatterState.Final);
		}
		protected void FinalizeLine(BoxInfo boxInfo) {
			this.RowsController.AddBox(ParagraphFormatter.lineBreakBox, boxInfo);
			this.RowsController.EndRow(Formatter);
			ChangeState(FormatterState.RowEmpty);
		}
		protected BoxInfo CreateParagraphMarkBoxInfo() {
			BoxInfo boxInfo = new BoxInfo();
			boxInfo.StartPos = Iterator.GetCurrentPosition();
			boxInfo.EndPos = boxInfo.StartPos;
			Formatter.MeasureParagraphMark(boxInfo);
			return boxInfo;
		}
		protected BoxInfo CreateLineBreakBoxInfo() {
			BoxInfo boxInfo = new BoxInfo();
			boxInfo.StartPos = Iterator.GetCurrentPosition();
			boxInfo.EndPos = boxInfo.StartPos;
			Formatter.MeasureLineBreakMark(boxInfo);
			return boxInfo;
		}
		protected virtual void MeasureBoxContent(BoxInfo boxInfo) {
			formatter.MeasureText(boxInfo);
		}
		private AddBoxResult ObtainAddBoxResult(BoxInfo boxInfo) {
			// With '\x1F' as the current character, CanAddBox is used, otherwise
			// CanAddBoxWithoutHyphen; by default the latter calls CanAddBox, so the two differ
			// only in states that override it.
			if (Iterator.CurrentChar == '\x1F')
				return CanAddBox(boxInfo);
			return CanAddBoxWithoutHyphen(boxInfo);
		}
		protected virtual void AppendBox(BoxInfo boxInfo) {
			MeasureBoxContent(boxInfo);
			AddBoxResult result = ObtainAddBoxResult(boxInfo);
			DispatchAddBoxResult(boxInfo, result);
		}
		private void DispatchAddBoxResult(BoxInfo boxInfo, AddBoxResult result) {
			switch (result) {
				case AddBoxResult.Success:
					AddSuccess(boxInfo);
					return;
				case AddBoxResult.HorizontalIntersect:
					HorizontalOverfull(boxInfo);
					return;
				case AddBoxResult.LeaveColumn:
					ColumnOverfull(boxInfo);
					return;
				// A float-object intersection and any unknown result both go to
				// Exceptions.ThrowInternalException.
				case AddBoxResult.IntersectWithFloatObject:
					System.Diagnostics.Debug.Assert(false, "float object not implemented", "float object not implemented");
					Exceptions.ThrowInternalException();
					return;
				default:
					System.Diagnostics.Debug.Assert(false);
					Exceptions.ThrowInternalException();
					return;
			}
		}
		protected void ChangeState(FormatterState stateType) {
			Formatter.ChangeState(stateType);
		}
		protected abstract void AddSuccess(BoxInfo boxInfo);
		protected abstract void HorizontalOverfull(BoxInfo boxInfo);
		protected abstract void ColumnOverfull(BoxInfo boxInfo);
		protected void AddTextBox(BoxInfo boxInfo) {
			// The range at the box's start position decides the box kind; the row height is then
			// updated from the picture or from the measured box.
			TextRangeBase range = Formatter.DocumentManager.PieceTable.Ranges[boxInfo.StartPos.RangeIndex];
			InlinePictureRange inlineRange = range as InlinePictureRange;
			if (inlineRange != null) {
				this.RowsController.AddBox(ParagraphFormatter.inlinePictureBox, boxInfo);
				this.RowsController.UpdateCurrentRowHeightFromPicture(inlineRange, Formatter);
			}
			else {
				this.RowsController.AddBox(ParagraphFormatter.textBox, boxInfo);
				this.RowsController.UpdateCurrentRowHeight(boxInfo);
			}
		}
		protected abstract AddBoxResult CanAddBox(BoxInfo boxInfo);
		protected AddBoxResult CanAddBoxCore(BoxInfo boxInfo) {
			// The column check comes first, so a box that fails both checks reports LeaveColumn.
			if (!this.RowsController.CanFitCurrentRowToColumn(boxInfo))
				return AddBoxResult.LeaveColumn;
			if (!this.RowsController.CanFitBoxToCurrentRow(boxInfo.Size))
				return AddBoxResult.HorizontalIntersect;
			return AddBoxResult.Success;
		}
		private Size CalcBoxSizeWithHyphen(BoxInfo boxInfo) {
			int hyphenWidth = Formatter.MeasureHyphen(boxInfo.EndPos, null).Width;
			Size size = boxInfo.Size;
			size.Width += hyphenWidth;
			return size;
		}
		protected AddBoxResult CanAddBoxWithHyphenCore(BoxInfo boxInfo) {
			if (!this.RowsController.CanFitCurrentRowToColumn(boxInfo))
				return AddBoxResult.LeaveColumn;
			// Runs the same checks as CanAddBoxCore, but the width tested includes a hyphen
			// measured at the box end.
			Size size = CalcBoxSizeWithHyphen(boxInfo);
			if(!this.RowsController.CanFitBoxToCurrentRow(size))
				return AddBoxResult.HorizontalIntersect;
			return AddBoxResult.Success;
		}
		private bool IsCurrentRowEmpty() {
			return this.RowsController.CurrentRow.Boxes.Count <= 0;
		}
		/// <summary>
		/// Only a box within one range may be split. On success the iterator resumes one past the
		/// trimmed end. Otherwise it returns to the box start: on an empty row it moves one step on
		/// and the overflow is reported as suppressed, while on a row that already has boxes the
		/// split fails.
		/// </summary>
		protected SplitBoxResult SplitBox(BoxInfo boxInfo) {
			FormatterPosition startPos = boxInfo.StartPos;
			FormatterPosition endPos = boxInfo.EndPos;
			System.Diagnostics.Debug.Assert(startPos.RangeIndex == endPos.RangeIndex);
			AdjustEndPositionResult result = AdjustEndPositionToFit(boxInfo);
			if (result == AdjustEndPositionResult.Success) {
				Iterator.SetPosition(endPos.RangeIndex, endPos.Offset + 1);
				return SplitBoxResult.Success;
			}
			ParagraphIterator iterator = Iterator;
			iterator.SetPosition(startPos);
			if (IsCurrentRowEmpty()) {
				iterator.Next();
				return SplitBoxResult.SuccessSuppressedHorizontalOverfull;
			}
			return SplitBoxResult.FailedHorizontalOverfull;
		}
		private AdjustEndPositionResult AdjustEndPositionToFit(BoxInfo boxInfo) {
			FormatterPosition endPosition = boxInfo.EndPos;
			// Measures and tests the box, then shortens it by one character, until it fits or its
			// end offset reaches the start offset. With start 3 and end 6, ends 6, 5 and 4 are
			// tried, so a box ending at its start offset is never tested.
			for (int end = boxInfo.StartPos.Offset; endPosition.Offset > end; endPosition.Offset--) {
				Formatter.MeasureText(boxInfo);
				if (CanAddBoxWithoutHyphen(boxInfo) == AddBoxResult.Success)
					return AdjustEndPositionResult.Success;
			}
			return AdjustEndPositionResult.Failure;
		}
		protected void SetCurrentRowHeightToLastBoxHeight() {
			// Expects a row whose height is not set yet and at least one box, and copies the last
			// box's height.
			Row currentRow = CurrentRow;
			System.Diagnostics.Debug.Assert(currentRow.Height <= 0);
			int boxCount = currentRow.Boxes.Count;
			System.Diagnostics.Debug.Assert(boxCount > 0);
			currentRow.Height = currentRow.Boxes[boxCount - 1].Bounds.Height;
		}
		protected void EndRow() {
			Formatter.RowsController.EndRow(Formatter);
		}
		protected bool ShouldChangeStateManually(ParagraphIteratorResult iteratorResult, char currentCharacter) {
			// Returns true when the iterator returned Zero, or when it is not at the end and the
			// character is a terminator; && binds tighter than ||.
			return iteratorResult == ParagraphIteratorResult.Zero ||
				!Iterator.IsEnd && IsTerminatorChar(currentCharacter);
		}
		#endregion
		#region SplitBoxResult enum
		protected enum SplitBoxResult {
			Success,
			SuccessSuppressedHorizontalOverfull,
			FailedHorizontalOverfull
		}
		#endregion
		#region AdjustEndPositionResult enum
		enum AdjustEndPositionResult {
			Success,
			Failure
		}
		#endregion
	}
	#endregion
}
