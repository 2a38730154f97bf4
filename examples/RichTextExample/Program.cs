/*
 * Builds a window around an XtraRichTextEdit and fills its document through the piece table. With
 * no arguments it runs the window interactively; with a path argument it shows the window once,
 * renders the editor to a PNG at that path and exits. FillDocument groups every edit between
 * BeginDocumentUpdate and EndDocumentUpdate and asks for a reformat before the update closes.
 */
using System;
using System.Drawing;
using System.Drawing.Imaging;
using System.Windows.Forms;
using DevExpress.XtraRichTextEdit;

namespace RichTextExample {
	/// <summary>
	/// Hosts the rich text control: inserts text, a paragraph and a picture, makes a range bold
	/// and red, undoes and redoes the colour, and paints. With a file path argument it saves a
	/// screenshot there and exits.
	/// </summary>
	static class Program {
		[STAThread]
		static void Main(string[] args) {
			Application.EnableVisualStyles();
			using (Form form = new Form()) {
				form.Text = "Rich text example";
				form.ClientSize = new Size(700, 320);
				XtraRichTextEdit edit = new XtraRichTextEdit();
				edit.Dock = DockStyle.Fill;
				edit.BackColor = Color.White;
				form.Controls.Add(edit);
				FillDocument(edit);
				if (args.Length == 0) {
					Application.Run(form);
					return;
				}
				form.Show();
				// Pending window messages are processed so the shown form is laid out before it is
				// captured.
				Application.DoEvents();
				using (Bitmap shot = new Bitmap(form.ClientSize.Width, form.ClientSize.Height)) {
					edit.DrawToBitmap(shot, new Rectangle(Point.Empty, shot.Size));
					shot.Save(args[0], ImageFormat.Png);
				}
				Console.WriteLine("Saved " + args[0]);
			}
		}

		static void FillDocument(XtraRichTextEdit edit) {
			PieceTable pieceTable = edit.DocumentManager.PieceTable;
			History history = edit.DocumentManager.History;
			edit.BeginDocumentUpdate();
			const string first = "Bold words open this paragraph, and red words follow them. The rest of the text is long enough to wrap over several rows of the column.";
			pieceTable.InsertText(0, first);
			// The paragraph mark takes one position, so the second paragraph starts at
			// first.Length + 1.
			pieceTable.InsertParagraph(first.Length);
			const string second = "A second paragraph with an inline picture: ";
			pieceTable.InsertText(first.Length + 1, second);
			pieceTable.InsertInlinePicture(first.Length + 1 + second.Length, CreatePicture());
			// The picture takes one position, which is why the offset here is + 2.
			pieceTable.InsertText(first.Length + 2 + second.Length, " and text after it.");
			pieceTable.ModifyRange(0, 10, new RangeFontBoldModifier(true));
			// Offset 36 with length 9 covers "red words".
			pieceTable.ModifyRange(36, 9, new RangeForeColorModifier(Color.Red));
			// Nine positions into the second paragraph, this underlines "paragraph".
			pieceTable.ModifyRange(first.Length + 10, 9, new RangeFontUnderlineTypeModifier(1));
			// The colour is taken back and applied again.
			history.Undo();
			// Two undos are needed because the underline was applied after the colour.
			history.Undo();
			history.Redo();
			history.Redo();
			edit.NotifyDocumentChanged(DocumentChangeConsequences.Reformat);
			edit.EndDocumentUpdate();
		}

		static Image CreatePicture() {
			Bitmap picture = new Bitmap(48, 32);
			using (Graphics graphics = Graphics.FromImage(picture)) {
				graphics.Clear(Color.SteelBlue);
				graphics.FillEllipse(Brushes.Gold, 8, 4, 32, 24);
			}
			return picture;
		}
	}
}
