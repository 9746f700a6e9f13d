/*
 * Shared Win32 and drawing helpers: mouse message ids used by designer WndProc overrides, native
 * structs and user32/comctl32 imports, a routine that draws an image either normally or greyed
 * out, and an exception formatter for error dialogs. DrawImage chooses its greyed path by the
 * comctl32 major version. Below 6 it draws through a GDI+ colour matrix. Otherwise it passes a
 * temporary image list to ImageList_DrawIndirect with the saturate state.
 */
using System;
using System.Runtime.InteropServices;
using System.Drawing;
using System.Drawing.Imaging;
using System.Windows.Forms;

namespace Boot.UI
{
	internal class StaticPaint
	{
		#region Consts

		/// <summary>
		/// Standard Windows mouse message ids; the designer compares Message.Msg against the
		/// left-button pair.
		/// </summary>
		internal const int WM_MOUSEMOVE = 0x0200;
		internal const int WM_LBUTTONDOWN = 0x0201;
		internal const int WM_LBUTTONUP = 0x0202;
		internal const int WM_LBUTTONDBLCLK = 0x0203;
		internal const int WM_RBUTTONDOWN = 0x0204;
		internal const int WM_RBUTTONUP = 0x0205;
		internal const int WM_RBUTTONDBLCLK = 0x0206;
		internal const int WM_MBUTTONDOWN = 0x0207;
		internal const int WM_MBUTTONUP = 0x0208;
		internal const int WM_MBUTTONDBLCLK = 0x0209;

		#endregion
		#region Structs
		/// <summary>
		/// Field order follows the native layout that ImageList_DrawIndirect reads, and cbSize must
		/// hold the marshalled size before the call.
		/// </summary>
		public struct IMAGELISTDRAWPARAMS
		{
			public int cbSize;
			public IntPtr himl;
			public int i;
			public IntPtr hdcDst;
			public int x;
			public int y;
			public int cx;
			public int cy;
			public int xBitmap;
			public int yBitmap;
			public int rgbBk;
			public int rgbFg;
			public int fStyle;
			public int dwRop;
			public int fState;
			public int Frame;
			public int crEffect;

			/// <summary>
			/// Write-only setters that store the enum's integer value in the raw native fields.
			/// </summary>
			public ImageListDrawStyles FStyle
			{
				set { fStyle = Convert.ToInt32(value); }
			}

			public ImageListDrawStyles FState
			{
				set { fState = Convert.ToInt32(value); }
			}
		}

		[StructLayout(LayoutKind.Sequential, Pack = 1)]
		public class INITCOMMONCONTROLSEX
		{
			/// <summary>
			/// Two 4-byte ints, so 8 equals the marshalled size of this class.
			/// </summary>
			public int Size = 8;
			public int Flags;
		}

		public enum ImageListDrawStyles
		{
			ILD_TRANSPARENT = 0x00000001,
			ILS_SATURATE = 0x00000004
		}

		/// <summary>
		/// Filled by DllGetVersion; the caller sets cbSize first.
		/// </summary>
		public struct DLLVERSIONINFO
		{
			public int cbSize;
			public int dwMajorVersion;
			public int dwMinorVersion;
			public int dwBuildNumber;
			public int dwPlatformID;
		}

		#endregion
		#region DLL Calls

		[DllImport("user32.dll", EntryPoint = "SetLayeredWindowAttributes", CharSet = CharSet.Auto, SetLastError = true, ExactSpelling = true)]
		public static extern int SetLayeredWindowAttributes(System.Runtime.InteropServices.HandleRef hwnd, int crKey, byte bAlpha, int dwFlags);
		
		[DllImport("user32.dll", EntryPoint = "ShowWindow")]
		public static extern int ShowWindow(IntPtr hWnd, int nCmd);
		
		[DllImport("comctl32.dll", EntryPoint = "DllGetVersion")]
		public static extern int DllGetVersion(ref DLLVERSIONINFO dvi);

		[DllImport("comctl32.dll", EntryPoint = "ImageList_DrawIndirect", CharSet = CharSet.Auto)]
		public static extern bool ImageList_DrawIndirect(ref IMAGELISTDRAWPARAMS pimldp); 

		[DllImport("comctl32.dll", EntryPoint = "InitCommonControlsEx")]
		public static extern bool InitCommonControlsEx(INITCOMMONCONTROLSEX icc);

		#endregion
		#region API method

		public static void DrawImage(Graphics g, Image image, Rectangle rct, bool disabled)
		{
			// A null image draws nothing, and an enabled image is drawn scaled to rct.
			if (image == null) return;
			
			if (!disabled)
			{
				g.DrawImage(image, rct);
				return;
			}

			// The version is queried on every disabled draw; if the call fails and leaves
			// dwMajorVersion at 0, the colour-matrix path runs.
			DLLVERSIONINFO dvi = new DLLVERSIONINFO();
			dvi.cbSize = Marshal.SizeOf(typeof(DLLVERSIONINFO)); 
			DllGetVersion(ref dvi);

			if (dvi.dwMajorVersion < 6)
			{
				ImageAttributes ia = new ImageAttributes();  
				// Every output colour channel gets the same mix, 0.2222 of each input channel plus
				// 0.3333 of alpha, which gives grey; alpha itself is scaled to 0.75.
				ia.SetColorMatrix(new ColorMatrix(
					new float[][] { 
						new float[]{0.2222F,0.2222F,0.2222f,0f,0f}, 
						new float[]{0.2222F,0.2222F,0.2222f,0f,0f},  
						new float[]{0.2222F,0.2222F,0.2222f,0f,0f},
						new float[]{0.3333F,0.3333F,0.3333f,0.75f,0f},
						new float[]{0,0,0,0,1} }));
				g.DrawImage(image, rct, 0, 0, image.Size.Width, image.Size.Height, GraphicsUnit.Pixel, ia);
				return;
			}

			// A one-image, 32-bit list carries the image to the native call and is disposed after
			// drawing.
			ImageList il = new ImageList();
			il.ImageSize = image.Size;
			il.ColorDepth = ColorDepth.Depth32Bit;
			il.Images.Add(image);

			// The HDC is held only around the native call; GDI+ drawing on g cannot happen until
			// it is released.
			IntPtr hdc = g.GetHdc();

			IMAGELISTDRAWPARAMS ildp = new IMAGELISTDRAWPARAMS();
			ildp.cbSize = Marshal.SizeOf(typeof(IMAGELISTDRAWPARAMS));
			ildp.himl = il.Handle;
			ildp.i = 0;
			ildp.hdcDst = hdc;
			// Only the top-left corner of rct is passed here, whereas the other paths draw into
			// the whole rectangle.
			ildp.x = rct.X;
			ildp.y = rct.Y;
			ildp.cx = 0;
			ildp.cy = 0;
			ildp.xBitmap = 0;
			ildp.yBitmap = 0;
			ildp.FState = ImageListDrawStyles.ILS_SATURATE;
			ildp.FStyle = ImageListDrawStyles.ILD_TRANSPARENT;
			ildp.Frame = -100;

			ImageList_DrawIndirect(ref ildp);

			g.ReleaseHdc(hdc);
			il.Dispose();
		}

		public static string ToErrorString(Exception ex)
		{
			// Return empty string if exception is null
			if (ex == null) return "";
			string strReturn = string.Empty;
			// Walks the inner-exception chain and appends each message and stack trace; an outer A
			// wrapping B gives "A in <trace> with the inner exception B in <trace>".
			while (ex != null)
			{
				strReturn += ex.Message;
				if (ex.StackTrace != null) strReturn += " in " + ex.StackTrace;
				ex = ex.InnerException;
				// The separator is also added after the last exception, so its 26 characters are
				// cut off after the loop.
				strReturn += " with the inner exception ";
			}
			// Remove last " with the inner exception " from the return value
			if (strReturn != string.Empty) strReturn = strReturn.Substring(0, strReturn.Length - 26);
			// Return the full Exception.Message
			return strReturn;
		}

		#endregion

	}
}
