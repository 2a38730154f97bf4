/*
 * A Windows Forms control that owns a DocumentManager and a BackgroundFormatter built on it.
 * Painting is bracketed by BeginDocumentRendering and EndDocumentRendering and draws the columns
 * held by the formatter's DocumentFormatter. Edits are wrapped in BeginDocumentUpdate,
 * NotifyDocumentChanged and EndDocumentUpdate, and the end call triggers a repaint.
 */
using System.Windows.Forms;
using System.ComponentModel;
using System.Runtime.InteropServices;

namespace DevExpress.XtraRichTextEdit {
	[ComVisible(false), ToolboxItem(false)]
	public class XtraRichTextEdit : Control {
		#region Fields

		bool isDisposed;

		DocumentManager documentManager;
		BackgroundFormatter formatter;
		#endregion

		public XtraRichTextEdit() {
			Initialize();
		}
		#region Properties

		internal bool InnerIsDisposed { get { return isDisposed; } }

		public DocumentManager DocumentManager { get { return documentManager; } }

		internal BackgroundFormatter Formatter { get { return formatter; } }
		#endregion

		#region Methods
		protected internal virtual void Initialize() {
			// The control draws everything itself in OnPaint, so it asks for double buffering,
			// painting only during WM_PAINT, and a repaint on resize.
			SetStyle(ControlStyles.ResizeRedraw | ControlStyles.UserMouse | ControlStyles.AllPaintingInWmPaint | ControlStyles.OptimizedDoubleBuffer, true);

			documentManager = new DocumentManager();
			formatter = new BackgroundFormatter(documentManager);
		}

		protected override void Dispose(bool disposing) {
			// The formatter is disposed before the document manager it was built on; both fields
			// are nulled so a repeated Dispose skips them.
			try {
				if (formatter != null) {
					formatter.Dispose();
					formatter = null;
				}
				if (documentManager != null) {
					documentManager.Dispose();
					documentManager = null;
				}
			}
			finally {
				// Runs in finally so base cleanup and the disposed flag happen even if disposing
				// the formatter or document manager throws.
				base.Dispose(disposing);
				isDisposed = true;
			}
		}

		protected override void OnPaint(PaintEventArgs e) {
			formatter.BeginDocumentRendering();
			// EndDocumentRendering is in finally, so the rendering phase is ended even when
			// drawing fails.
			try {
				using (Drawing.GraphicsBoxExporter boxExporter = new Drawing.GraphicsBoxExporter(documentManager, e.Graphics, ClientRectangle, 1.0f)) {
					formatter.DocumentFormatter.ColumnsController.Columns.ExportTo(boxExporter);
				}
			}
			finally {
				formatter.EndDocumentRendering();
			}
		}
		#endregion

		#region Document model changing - essential

		public void BeginDocumentUpdate() {
			formatter.BeginDocumentUpdate();
		}

		public void NotifyDocumentChanged(DocumentChangeConsequences consequences) {
			// Both positions are new, empty DocumentPosition objects; only the consequences
			// argument carries information here.
			formatter.NotifyDocumentChanged(new DocumentPosition(), new DocumentPosition(), consequences);
		}

		public void EndDocumentUpdate() {
			formatter.EndDocumentUpdate();
			// Invalidate requests a repaint once the update has finished.
			Invalidate();
		}

		#endregion
	}
	public class DocumentPosition { }
}
