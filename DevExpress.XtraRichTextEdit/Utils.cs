namespace DevExpress.XtraRichTextEdit.Utils {
	using System;
	using System.Runtime.InteropServices;
	#region Exceptions
	/// <summary>
	/// The library's argument and internal-state failures, thrown in one place.
	/// </summary>
	public static class Exceptions {
		public static void ThrowArgumentException(string propName, object val) {
			throw new ArgumentException(String.Format("The value '{0}' is not valid for {1}.", val ?? "null", propName), propName);
		}
		public static void ThrowInternalException() {
			throw new InvalidOperationException("Internal error of the rich text library.");
		}
	}
	#endregion
	#region SafeNativeMethods
	/// <summary>
	/// The GDI calls FontInfo uses to read the outline text metrics of a font (Windows only).
	/// </summary>
	internal static class SafeNativeMethods {
		[DllImport("gdi32.dll")]
		public static extern IntPtr SelectObject(IntPtr hdc, IntPtr hObject);
		[DllImport("gdi32.dll")]
		public static extern bool DeleteObject(IntPtr hObject);
		[DllImport("gdi32.dll", CharSet = CharSet.Auto)]
		public static extern IntPtr CreateFont(int nHeight, int nWidth, int nEscapement, int nOrientation, int fnWeight, byte fdwItalic, byte fdwUnderline, byte fdwStrikeOut, byte fdwCharSet, byte fdwOutputPrecision, byte fdwClipPrecision, byte fdwQuality, byte fdwPitchAndFamily, string lpszFace);
		[DllImport("gdi32.dll", CharSet = CharSet.Auto)]
		public static extern uint GetOutlineTextMetrics(IntPtr hdc, uint cbData, IntPtr lpOTM);

		[StructLayout(LayoutKind.Sequential, CharSet = CharSet.Auto)]
		public class LOGFONT {
			public int lfHeight, lfWidth, lfEscapement, lfOrientation, lfWeight;
			public byte lfItalic, lfUnderline, lfStrikeOut, lfCharSet, lfOutPrecision, lfClipPrecision, lfQuality, lfPitchAndFamily;
			[MarshalAs(UnmanagedType.ByValTStr, SizeConst = 32)]
			public string lfFaceName;
		}
		[StructLayout(LayoutKind.Sequential, CharSet = CharSet.Auto)]
		public struct OUTLINETEXTMETRIC {
			public uint otmSize;
			// TEXTMETRIC
			public int tmHeight, tmAscent, tmDescent, tmInternalLeading, tmExternalLeading, tmAveCharWidth, tmMaxCharWidth, tmWeight, tmOverhang, tmDigitizedAspectX, tmDigitizedAspectY;
			public char tmFirstChar, tmLastChar, tmDefaultChar, tmBreakChar;
			public byte tmItalic, tmUnderlined, tmStruckOut, tmPitchAndFamily, tmCharSet;
			public byte otmFiller;
			[MarshalAs(UnmanagedType.ByValArray, SizeConst = 10)]
			public byte[] otmPanoseNumber;
			public uint otmfsSelection, otmfsType;
			public int otmsCharSlopeRise, otmsCharSlopeRun, otmItalicAngle;
			public uint otmEMSquare;
			public int otmAscent, otmDescent;
			public uint otmLineGap, otmsCapEmHeight, otmsXHeight;
			public int otmrcFontBoxLeft, otmrcFontBoxTop, otmrcFontBoxRight, otmrcFontBoxBottom;
			public int otmMacAscent, otmMacDescent;
			public uint otmMacLineGap, otmusMinimumPPEM;
			public int otmptSubscriptSizeX, otmptSubscriptSizeY, otmptSubscriptOffsetX, otmptSubscriptOffsetY;
			public int otmptSuperscriptSizeX, otmptSuperscriptSizeY, otmptSuperscriptOffsetX, otmptSuperscriptOffsetY;
			public uint otmsStrikeoutSize;
			public int otmsStrikeoutPosition;
			public int otmsUnderscoreSize;
			public int otmsUnderscorePosition;
			public IntPtr otmpFamilyName, otmpFaceName, otmpStyleName, otmpFullName;
		}
	}
	#endregion
}

namespace DevExpress.Utils.Text {
	using System;
	using System.Drawing;
	#region HdcDpiModifier
	/// <summary>
	/// Holds a graphics together with the logical extent its device context maps to; the managed
	/// measuring path needs no device-context change, so disposing only lets go of the graphics.
	/// </summary>
	public class HdcDpiModifier : IDisposable {
		Graphics graphics;
		Size viewPort;
		public HdcDpiModifier(Graphics graphics, Size viewPort) {
			this.graphics = graphics;
			this.viewPort = viewPort;
		}
		public Graphics Graphics { get { return graphics; } }
		public Size ViewPort { get { return viewPort; } }
		public virtual void Dispose() {
			graphics = null;
		}
	}
	#endregion
	#region HdcDpiToDocuments
	/// <summary>
	/// Maps device pixels to document units (1/300 inch): Scale is 300 / DPI of the graphics.
	/// </summary>
	public class HdcDpiToDocuments : HdcDpiModifier {
		float scale;
		public HdcDpiToDocuments(Graphics graphics, Size viewPort) : base(graphics, viewPort) {
			scale = 300f / graphics.DpiX;
		}
		public float Scale { get { return scale; } }
	}
	#endregion
}

namespace DevExpress.XtraRichTextEdit {
	using System;
	using System.Drawing;
	using DevExpress.XtraRichTextEdit.Utils;
	#region ManagedFontInfoMeasurer
	/// <summary>
	/// Measures on a bitmap graphics in pixels instead of the screen, so it works without a
	/// display and without GDI (Mono); used together with ManagedFontInfo, whose PixelFont is
	/// sized so that one pixel is one document unit.
	/// </summary>
	public class ManagedFontInfoMeasurer : FontInfoMeasurer {
		static readonly Bitmap measureBitmap = new Bitmap(1, 1);
		internal static bool IsRequired {
			get { return Type.GetType("Mono.Runtime") != null || Environment.OSVersion.Platform != PlatformID.Win32NT; }
		}
		protected internal override Graphics CreateMeasureGraphics() {
			return Graphics.FromImage(measureBitmap);
		}
	}
	#endregion
	#region ManagedFontInfo
	/// <summary>
	/// Takes underline and strikeout metrics from the em size instead of GDI outline metrics:
	/// underline 0.1 em below the baseline, strikeout 0.28 em above it, both 0.06 em thick.
	/// Mono measures and draws fonts of document unit as if at 96 DPI, so text is measured with
	/// PixelFont, the same font sized in pixels; the width metrics of the base stay in 96-DPI pixels.
	/// </summary>
	public class ManagedFontInfo : FontInfo {
		Font pixelFont;
		public ManagedFontInfo(FontInfoMeasurer measurer, string fontName, int fontSize, bool fontBold, bool fontItalic)
			: base(measurer, fontName, fontSize, fontBold, fontItalic) {
			pixelFont = CreatePixelFont(Font);
		}
		public Font PixelFont { get { return pixelFont; } }
		public static Font CreatePixelFont(Font font) {
			return new Font(font.FontFamily, font.Size, font.Style, GraphicsUnit.Pixel);
		}
		protected override void Dispose(bool disposing) {
			if (disposing && pixelFont != null) {
				pixelFont.Dispose();
				pixelFont = null;
			}
			base.Dispose(disposing);
		}
		protected internal override void CalculateUnderlineAndStrikeoutParameters(Graphics gr) {
			float em = Font.Size;
			int thickness = Math.Max(1, (int)Math.Round(em * 0.06f));
			SafeNativeMethods.OUTLINETEXTMETRIC otm = new SafeNativeMethods.OUTLINETEXTMETRIC();
			otm.otmsUnderscoreSize = thickness;
			otm.otmsUnderscorePosition = -Math.Max(1, (int)Math.Round(em * 0.1f));
			otm.otmsStrikeoutSize = (uint)thickness;
			otm.otmsStrikeoutPosition = (int)Math.Round(em * 0.28f);
			CalculateUnderlineAndStrikeoutParametersCore(otm);
		}
	}
	#endregion
}
