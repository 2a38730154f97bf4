/*
 * Formats a document row by row through a small state machine. DocumentFormatter holds the current
 * state object, and each state's FormatNextRow does one step and may swap in the next state
 * through ChangeState. For each paragraph the states run Begin, then Continue (repeated), then
 * End, followed by Begin for the next paragraph or Final after the last one. ParagraphIndex is
 * shared by all states and advances only when a Begin state is created. TestColumnsController
 * hands out fixed-size columns stacked vertically and keeps each column it creates so they can be
 * drawn later.
 */
using System;
using DevExpress.XtraRichTextEdit.Layout;
using DevExpress.XtraRichTextEdit.Utils;

namespace DevExpress.XtraRichTextEdit {
	#region TestColumnsController
	public class TestColumnsController : ColumnsController {
		System.Drawing.Size size;
		public System.Drawing.Size Size {
			get { return size; }
			set {
				size = value;
			}
		}
		/// <summary>
		/// Columns take their width and height from Size at call time and always have X = 0.
		/// Example with Size 100x50: null gives (0,0,100,50), passing that column gives
		/// (0,50,100,50), and passing that one gives (0,100,100,50).
		/// </summary>
		public override Column GetNextColumn(Column column) {
			Column newColumn = new Column();

			if (column == null)
				newColumn.Bounds = new System.Drawing.Rectangle(0, 0, size.Width, size.Height);
			else
				newColumn.Bounds = new System.Drawing.Rectangle(0, column.Bounds.Bottom, size.Width, size.Height);

			// Every column created is kept in Columns, which is the collection exported for
			// drawing.
			columns.Add(newColumn);
			return newColumn;
		}
		public ColumnCollection Columns { get { return columns; } }

		ColumnCollection columns = new ColumnCollection();
	}
	#endregion
	#region DocumentFormatter

	public class DocumentFormatter {
	
		#region Fields

		DocumentManager documentManager;
		RowsController rowsController;
		TestColumnsController columnsController;
		ParagraphFormatter paragraphFormatter;
		DocumentFormatterState state;
		/// <summary>
		/// Starts at -1 because the constructor's ChangeState to Begin increments it, so the first
		/// paragraph formatted is index 0.
		/// </summary>
		int paragraphIndex = -1;
		#endregion

		public DocumentFormatter(DocumentManager documentManager) {
			if (documentManager == null)
				Exceptions.ThrowArgumentException("documentManager", documentManager);

			this.documentManager = documentManager;
			// The columns controller must exist before the rows controller is built on it, and the
			// rows controller is initialized before the paragraph formatter receives it.
			columnsController = new TestColumnsController();
			rowsController = new RowsController(columnsController);
			rowsController.Init();
			paragraphFormatter = new ParagraphFormatter(documentManager, rowsController);
			ChangeState(DocumentFormatterStateType.BeginParagraphFormatting);
		}

		#region Properties
		public DocumentManager DocumentManager { get { return documentManager; } }
		public ParagraphFormatter ParagraphFormatter { get { return paragraphFormatter; } }
		public int ParagraphIndex { get { return paragraphIndex; } }
		public TestColumnsController ColumnsController { get { return columnsController; } }
		#endregion

		/// <summary>
		/// Runs states until one reports Finish. One call either formats one row of the current
		/// paragraph or closes the paragraph and moves on. The result is Finish only once the Final
		/// state is reached, and Continue otherwise.
		/// </summary>
		public FormattingProcess FormatNextRow() {
			while (true) {
				if (state.FormatNextRow() == FormattingProcess.Finish) {
					break;
				}
			}
			// The state type, not the loop's last result, separates "paragraph done, more follow"
			// from "document done", since both end the loop with Finish.
			if (state.Type == DocumentFormatterStateType.Final)
				return FormattingProcess.Finish;
			else
				return FormattingProcess.Continue;	
				
		}

		protected internal virtual void ChangeState(DocumentFormatterStateType stateType) {
			switch (stateType) {
				case DocumentFormatterStateType.BeginParagraphFormatting:
					state = new BeginParagraphFormatting(this);
					// The index is incremented here rather than in EndParagraphFormatting, so
					// creating any Begin state moves formatting to the next paragraph.
					paragraphIndex++;
					break;
				case DocumentFormatterStateType.ContinueParagraphFormatting:
					state = new ContinueParagraphFormatting(this);
					break;
				case DocumentFormatterStateType.EndParagraphFormatting:
					state = new EndParagraphFormatting(this);
					break;
				case DocumentFormatterStateType.Final:
					state = new DocumentFormattingFinished(this);
					break;
				default:
					// Any state type not handled above is treated as an internal error.
					Exceptions.ThrowInternalException();
					break;
			}
		}
	}

	#endregion

	#region DocumentFormatterState (abstract class)
	public abstract class DocumentFormatterState {
		DocumentFormatter formatter;

		protected DocumentFormatterState(DocumentFormatter formatter) {
			if (formatter == null)
				Exceptions.ThrowArgumentException("formatter", formatter);
			this.formatter = formatter;
		}

		protected DocumentFormatter Formatter { get { return formatter; } }

		/// <summary>
		/// Read by DocumentFormatter.FormatNextRow to detect the Final state.
		/// </summary>
		public abstract DocumentFormatterStateType Type { get; }
		/// <summary>
		/// Returns Finish to stop the caller's loop for this call, or Continue to have it run the
		/// newly set state at once.
		/// </summary>
		public abstract FormattingProcess FormatNextRow();
	}
	#endregion

	#region BeginParagraphFormatting
	public class BeginParagraphFormatting : DocumentFormatterState {
		 public BeginParagraphFormatting(DocumentFormatter formatter): base(formatter) {
		 }

		 public override DocumentFormatterStateType Type { get { return DocumentFormatterStateType.BeginParagraphFormatting; } }

		 public override FormattingProcess FormatNextRow() {
			 PieceTable pieceTable = Formatter.DocumentManager.PieceTable;
			 // Reads the paragraph at the formatter's current index, so that index must lie within
			 // Paragraphs.
			 ParagraphIterator iterator = new ParagraphIterator(pieceTable.Paragraphs[Formatter.ParagraphIndex], pieceTable);
			 Formatter.ParagraphFormatter.BeginParagraphFormatting(iterator);
			 // Returning Continue makes the caller's loop run the Continue state immediately, so
			 // the paragraph's first row is formatted in the same call.
			 Formatter.ChangeState(DocumentFormatterStateType.ContinueParagraphFormatting);			 
			 return FormattingProcess.Continue;
		 }
		 
	}
	#endregion

	#region ContinueParagraphFormatting
	public class ContinueParagraphFormatting : DocumentFormatterState {
		public ContinueParagraphFormatting(DocumentFormatter formatter) : base(formatter) {
		}

		public override DocumentFormatterStateType Type { get { return DocumentFormatterStateType.ContinueParagraphFormatting; } }

		public override FormattingProcess FormatNextRow() {
			// The meaning flips here. While the paragraph formatter still has rows (it does not
			// return Finish), this state returns Finish to end the call after one row. When the
			// paragraph is done, it switches to End and returns Continue so the paragraph is
			// closed in the same call.
			if (Formatter.ParagraphFormatter.FormatNextRow() == FormattingProcess.Finish) {
				Formatter.ChangeState(DocumentFormatterStateType.EndParagraphFormatting);
				return FormattingProcess.Continue;
			}
			else 
				return FormattingProcess.Finish;
		}		
	}
	#endregion
	
	#region EndParagraphFormatting
	public class EndParagraphFormatting : DocumentFormatterState {
		public EndParagraphFormatting(DocumentFormatter formatter) : base(formatter) {
		}

		public override DocumentFormatterStateType Type { get { return DocumentFormatterStateType.EndParagraphFormatting; } }

		public override FormattingProcess FormatNextRow() {
			Formatter.ParagraphFormatter.EndParagraphFormatting();
			// Example with 3 paragraphs: after index 1 ends, 2 < 3, so paragraph 2 begins; after
			// index 2 ends, 3 < 3 fails and the Final state is set.
			if(Formatter.ParagraphIndex+1 < Formatter.DocumentManager.PieceTable.Paragraphs.Count)
				Formatter.ChangeState(DocumentFormatterStateType.BeginParagraphFormatting);
			else
				Formatter.ChangeState(DocumentFormatterStateType.Final);

			return FormattingProcess.Finish;
		}
	}
	#endregion
	
	#region DocumentFormattingFinished
	public class DocumentFormattingFinished : DocumentFormatterState {

		public DocumentFormattingFinished (DocumentFormatter formatter) : base(formatter) {
		}

		public override DocumentFormatterStateType Type { get { return DocumentFormatterStateType.Final; } }

		/// <summary>
		/// Calls after the last paragraph do nothing and keep reporting Finish.
		/// </summary>
		public override FormattingProcess FormatNextRow() {
			return FormattingProcess.Finish;
		}
	}
	#endregion
}
