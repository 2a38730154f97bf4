/*
 * Builds fonts in GDI+ document units and derives from them the metrics that layout needs.
 * FontInfoMeasurer owns the shared measuring resources: a Graphics set to document units, a
 * typographic StringFormat, a fallback Arial font and a DPI modifier built over that Graphics. A
 * FontInfo computes all its values once, in its constructor. Ascent, descent and line spacing come
 * from the family's design metrics, and single-character widths come from GDI+ measuring.
 * Underline and strikeout figures come from native GDI outline text metrics. The measurer must not
 * be disposed while a FontInfo is being constructed, but FontInfo keeps no reference to it
 * afterwards.
 */
namespace DevExpress.XtraRichTextEdit {
	using System;
	using System.Drawing;
	using DevExpress.Utils.Text;
	using DevExpress.XtraRichTextEdit.Utils;
	#region FontInfoMeasurer
	public class FontInfoMeasurer : IDisposable {
		bool isDisposed;
		Font defaultFont;
		Graphics measureGraphics;
		StringFormat measureStringFormat;
		HdcDpiModifier hdcDpiModifier;
		public FontInfoMeasurer() {
			defaultFont = CreateDefaultFont();
			measureGraphics = CreateMeasureGraphics();
			measureStringFormat = CreateMeasureStringFormat();
			hdcDpiModifier = CreateHdcDpiModifier(measureGraphics);
		}
		#region Properties
		internal bool IsDisposed { get { return isDisposed; } }
		public Font DefaultFont { get { return defaultFont; } }
		public Graphics MeasureGraphics { get { return measureGraphics; } }
		public StringFormat MeasureStringFormat { get { return measureStringFormat; } }
		internal HdcDpiModifier HdcDpiModifier { get { return hdcDpiModifier; } }
		#endregion
		/// <summary>
		/// Builds the font that FontInfo clones when it cannot create the requested font: 10 points
		/// converted to document units, which gives 41.
		/// </summary>
		protected internal virtual Font CreateDefaultFont() {
			return new Font("Arial", SizeToDocuments(10), FontStyle.Regular, GraphicsUnit.Document);
		}
		protected internal virtual Graphics CreateMeasureGraphics() {
			// Creates a Graphics for a null window handle that is used only for measuring; its
			// page unit is switched so results come back in the same document units as the fonts.
			Graphics graph = Graphics.FromHwnd(IntPtr.Zero);
			graph.PageUnit = GraphicsUnit.Document;
			return graph;
		}
		protected internal virtual HdcDpiToDocuments CreateHdcDpiModifier(Graphics gr) {
			return new HdcDpiToDocuments(gr, new Size(4096, 4096));
		}
		protected internal virtual StringFormat CreateMeasureStringFormat() {
			// Trailing spaces are measured so that measuring a lone space returns its width
			// instead of zero, and NoWrap keeps results on one line; the flags are set on a clone.
			StringFormat format = (StringFormat)StringFormat.GenericTypographic.Clone();
			format.FormatFlags |= StringFormatFlags.MeasureTrailingSpaces | StringFormatFlags.NoWrap;
			return format;
		}
		internal int SizeToDocuments(int pointSize) {
			// Converts points to document units (1/300 inch) by 300/72 = 25/6, multiplying before
			// the integer division: 10 gives 250 / 6 = 41, and 12 gives 50.
			return 25 * pointSize / 6;
		}
		#region IDisposable Members
		/// <summary>
		/// Managed resources are released only on an explicit Dispose, with the modifier going
		/// before the Graphics it was built over; a finalizer call only sets the flag.
		/// </summary>
		protected virtual void Dispose(bool disposing) {
			if (disposing) {
				if (defaultFont != null) {
					defaultFont.Dispose();
					defaultFont = null;
				}
				if (hdcDpiModifier != null) {
					hdcDpiModifier.Dispose();
					hdcDpiModifier = null;
				}
				if (measureStringFormat != null) {
					measureStringFormat.Dispose();
					measureStringFormat = null;
				}
				if (measureGraphics != null) {
					measureGraphics.Dispose();
					measureGraphics = null;
				}
			}
			this.isDisposed = true;
		}
		public void Dispose() {
			Dispose(true);
			GC.SuppressFinalize(this);
		}
		~FontInfoMeasurer() {
			Dispose(false);
		}
		#endregion
	}
	#endregion
	#region FontInfo
	public class FontInfo : IDisposable {
		#region Fields
		bool isDisposed;
		Font font;
		int ascent;
		int descent;
		int free;
		int lineSpacing;
		int spaceWidth;
		int nonBreakingSpaceWidth;
		int underscoreWidth;
		int middleDotWidth;
		int dotWidth;
		int dashWidth;
		int underlineThickness;
		int underlinePosition;
		int strikeoutThickness;
		int strikeoutPosition;
		#endregion
		public FontInfo(FontInfoMeasurer measurer, string fontName, int fontSize, bool fontBold, bool fontItalic) {
			FontStyle style = FontStyle.Regular;
			if (fontBold)
				style |= FontStyle.Bold;
			if (fontItalic)
				style |= FontStyle.Italic;
			// Any exception while creating the requested font falls back to a clone of the
			// measurer's default font, which this object then owns and disposes.
			try {
				this.font = new Font(fontName, measurer.SizeToDocuments(fontSize), style, GraphicsUnit.Document);
			}
			catch {
				this.font = (Font)measurer.DefaultFont.Clone();
			}
			CalculateFontParameters(measurer);
		}
		#region Properties
		internal bool IsDisposed { get { return isDisposed; } }
		public Font Font { get { return font; } }
		public int Ascent { get { return ascent; } }
		public int AscentAndFree { get { return ascent + free; } }
		public int Descent { get { return descent; } }
		public int Free { get { return free; } }
		public int LineSpacing { get { return lineSpacing; } }
		public int SpaceWidth { get { return spaceWidth; } }
		public int NonBreakingSpaceWidth { get { return nonBreakingSpaceWidth; } }
		public int UnderscoreWidth { get { return underscoreWidth; } }
		public int MiddleDotWidth { get { return middleDotWidth; } }
		public int DotWidth { get { return dotWidth; } }
		public int DashWidth { get { return dashWidth; } }
		public int UnderlineThickness { get { return underlineThickness; } }
		public int UnderlinePosition { get { return underlinePosition; } }
		public int StrikeoutThickness { get { return strikeoutThickness; } }
		public int StrikeoutPosition { get { return strikeoutPosition; } }
		#endregion
		/// <summary>
		/// Design-unit metrics are scaled by size / em height and rounded up: with size 41, em
		/// height 2000 and cell ascent 1800, the factor is 0.0205 and ascent is ceil(36.9) = 37.
		/// AdjustFontParameters must run right after these three values because it derives Free
		/// from them. Each character is measured alone with unlimited layout width, and the width
		/// is rounded up.
		/// </summary>
		protected internal virtual void CalculateFontParameters(FontInfoMeasurer measurer) {
			FontFamily fontFamily = font.FontFamily;
			FontStyle fontStyle = font.Style;
			float fontSize = font.Size;
			float em = fontFamily.GetEmHeight(fontStyle);
			float factor = fontSize / em;
			this.ascent = (int)Math.Ceiling(fontFamily.GetCellAscent(fontStyle) * factor);
			this.descent = (int)Math.Ceiling(fontFamily.GetCellDescent(fontStyle) * factor);
			this.lineSpacing = (int)Math.Ceiling(fontFamily.GetLineSpacing(fontStyle) * factor);
			AdjustFontParameters();
			Graphics gr = measurer.MeasureGraphics;
			StringFormat format = measurer.MeasureStringFormat;
			SizeF measureSize = gr.MeasureString(" ", font, int.MaxValue, format);
			this.spaceWidth = (int)Math.Ceiling(measureSize.Width);
			SizeF measureSize1 = gr.MeasureString(new string('\u00A0', 1), font, int.MaxValue, format);
			this.nonBreakingSpaceWidth = (int)Math.Ceiling(measureSize1.Width);
			SizeF measureSize2 = gr.MeasureString(new string('_', 1), font, int.MaxValue, format);
			this.underscoreWidth = (int)Math.Ceiling(measureSize2.Width);
			SizeF measureSize3 = gr.MeasureString(new string('·', 1), font, int.MaxValue, format);
			this.middleDotWidth = (int)Math.Ceiling(measureSize3.Width);
			SizeF measureSize4 = gr.MeasureString(new string('.', 1), font, int.MaxValue, format);
			this.dotWidth = (int)Math.Ceiling(measureSize4.Width);
			SizeF measureSize5 = gr.MeasureString(new string('-', 1), font, int.MaxValue, format);
			this.dashWidth = (int)Math.Ceiling(measureSize5.Width);
			CalculateUnderlineAndStrikeoutParameters(gr);
		}
		#region CalculateUnderlineAndStrikeoutParameters
		protected internal virtual void CalculateUnderlineAndStrikeoutParameters(Graphics gr) {
			// Nested finally blocks undo each step in reverse order: the old font is reselected
			// before the device context is released, and the context is released before the GDI
			// font is deleted, so the font is never deleted while it is selected.
			IntPtr hFont = CreateGdiFont(this.font);
			try {
				IntPtr hdc = gr.GetHdc();
				try {
					IntPtr oldFont = SafeNativeMethods.SelectObject(hdc, hFont);
					try {
						CalculateUnderlineAndStrikeoutParameters(hdc);
					}
					finally {
						SafeNativeMethods.SelectObject(hdc, oldFont);
					}
				}
				finally {
					gr.ReleaseHdc(hdc);
				}
			}
			finally {
				SafeNativeMethods.DeleteObject(hFont);
			}
		}
		private IntPtr CreateGdiFont(Font font) {
			SafeNativeMethods.LOGFONT lf = new SafeNativeMethods.LOGFONT();
			font.ToLogFont(lf);
			// For units other than points, here document units, the LOGFONT height becomes the
			// negated size (41.0 gives -41); a negative height asks GDI to match character height
			// rather than cell height.
			if (font.Unit != GraphicsUnit.Point)
				lf.lfHeight = (int)-font.Size;
			return SafeNativeMethods.CreateFont(lf.lfHeight, lf.lfWidth, lf.lfEscapement, lf.lfOrientation, lf.lfWeight, lf.lfItalic, lf.lfUnderline, lf.lfStrikeOut, lf.lfCharSet, lf.lfOutPrecision, lf.lfClipPrecision, lf.lfQuality, lf.lfPitchAndFamily, lf.lfFaceName);
		}
		protected internal virtual void CalculateUnderlineAndStrikeoutParameters(IntPtr hdc) {
			// The first call, with a null buffer, returns the size needed; 0 means the font has no
			// outline metrics, and then the four underline and strikeout fields stay 0. The buffer
			// is freed in every case.
			uint size = SafeNativeMethods.GetOutlineTextMetrics(hdc, 0, IntPtr.Zero);
			if (size == 0) return;
			IntPtr pOtm = System.Runtime.InteropServices.Marshal.AllocHGlobal((int)size);
			try {
				if (SafeNativeMethods.GetOutlineTextMetrics(hdc, size, pOtm) != 0) {
					SafeNativeMethods.OUTLINETEXTMETRIC otm = new SafeNativeMethods.OUTLINETEXTMETRIC();
					otm = (SafeNativeMethods.OUTLINETEXTMETRIC)System.Runtime.InteropServices.Marshal.PtrToStructure(pOtm, typeof(SafeNativeMethods.OUTLINETEXTMETRIC));
					CalculateUnderlineAndStrikeoutParametersCore(otm);
				}
			}
			finally {
				System.Runtime.InteropServices.Marshal.FreeHGlobal(pOtm);
			}
		}
		#endregion
		internal void CalculateUnderlineAndStrikeoutParametersCore(SafeNativeMethods.OUTLINETEXTMETRIC otm) {
			// The underscore position is negated so that a value below the baseline, which the
			// metric reports as negative, becomes a positive offset; the strikeout position is
			// kept as given.
			this.underlinePosition = -otm.otmsUnderscorePosition;
			this.underlineThickness = otm.otmsUnderscoreSize;
			this.strikeoutPosition = otm.otmsStrikeoutPosition;
			this.strikeoutThickness = (int)otm.otmsStrikeoutSize;
		}
		protected internal virtual void AdjustFontParameters() {
			// Free is the part of the line spacing left over beyond ascent and descent. A negative
			// value is absorbed first by descent, then by ascent, and Free becomes 0, so ascent +
			// descent + free equals line spacing. For example, spacing 45, ascent 38 and descent 9
			// give free -2, then descent 7 and free 0.
			this.free = lineSpacing - ascent - descent;
			if (free < 0) {
				descent += free;
				if (descent < 0) {
					ascent += descent;
					descent = 0;
				}
				free = 0;
			}
		}
		#region IDisposable Members
		protected virtual void Dispose(bool disposing) {
			if (disposing) {
				if (font != null) {
					font.Dispose();
					font = null;
				}
			}
			this.isDisposed = true;
		}
		public void Dispose() {
			Dispose(true);
			GC.SuppressFinalize(this);
		}
		~FontInfo() {
			Dispose(false);
		}
		#endregion
	}
	#endregion
}
