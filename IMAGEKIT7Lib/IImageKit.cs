/*
 * Declares the managed view of a dual COM interface for showing and handling images: setting a
 * picture, display, zoom and scrolling, image memory and copies, palettes, resolution, the
 * clipboard, DIB and bitmap conversion, and GDI-style block transfers. Calls are forwarded to the
 * COM object; failures arrive as exceptions and bool results as VARIANT_BOOL. CreateImage and
 * CopyImage return int handles, and other members take that type as ImageHandle. Bitmap handles,
 * palette handles and device contexts also travel as 32-bit ints. As with any dual interface,
 * member order must match the vtable and each DispId must match the type library.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using stdole;

namespace IMAGEKIT7Lib
{
    [Guid("A17FC2FC-7D54-4BE5-9EE9-034C7980E1D2")]
    [ComImport]
    [TypeLibType(TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDual)]
    public partial interface IImageKit
    {
        /// <summary>
        /// SpecialName with the let_ prefix marks a by-value property put for Picture. The picture
        /// goes across as an IPictureDisp interface pointer, and ComAliasName keeps its type
        /// library name. The negative DispIds here and on About fall in the range COM reserves for
        /// standard dispatch IDs.
        /// </summary>
        [DispId(-523)]
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void let_Picture([In, MarshalAs(UnmanagedType.Interface)][ComAliasName("stdole.IPictureDisp")] IPictureDisp ppPicture);
        [DispId(-552)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void About();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(20)]
        void Refresh();
        /// <summary>
        /// DispMode is an enum passed as its underlying integer.
        /// </summary>
        [DispId(21)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool Display([In] DispModeConstants DispMode);
        /// <summary>
        /// The rectangle is given as four ints in Left, Top, Right, Bottom order, not as a width
        /// and height.
        /// </summary>
        [DispId(22)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool Zoom([In] int Left, int Top, int Right, int Bottom);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(23)]
        bool ScrollImage([In] ScrollDirConstants Dir);
        /// <summary>
        /// ImageHandle is passed by value, so the caller's int is unchanged after FreeMemory and
        /// must not be treated as still pointing at an image.
        /// </summary>
        [DispId(24)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        int GetMemorySize([In] int ImageHandle);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(25)]
        bool FreeMemory([In] int ImageHandle);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(26)]
        short GetSystemPalette();
        /// <summary>
        /// GetDpi and SetDpi take no arguments; the float and Variant forms below carry the actual
        /// values.
        /// </summary>
        [DispId(27)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool GetDpi();
        [DispId(28)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool SetDpi();
        /// <summary>
        /// Red, Green and Blue are each passed by reference as a pointer to one short, with
        /// ImageHandle last.
        /// </summary>
        [DispId(29)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool GetPalette([In] ref short Red, ref short Green, ref short Blue, int ImageHandle);
        [DispId(30)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool SetPalette([In] ref short Red, ref short Green, ref short Blue, int ImageHandle);
        /// <summary>
        /// Pal0 and Pal1 are two int references, followed by the image handle.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(31)]
        bool GetOneBitPalCount([In] ref int Pal0, ref int Pal1, int ImageHandle);
        [DispId(32)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        int CopyImage([In] int ImageHandle);
        /// <summary>
        /// Takes the size, a 16-bit BitCount and one colour as three shorts.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(33)]
        int CreateImage([In] int Width, int Height, short BitCount, short Red, short Green, short Blue);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(34)]
        bool GetFromClipBrd();
        [DispId(35)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool SetToClipBrd();
        [DispId(36)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void ClearClipBrd();
        [DispId(37)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool IsClipBrdData();
        /// <summary>
        /// hBm and hPal travel as 32-bit ints. BitmapFromDib goes the other way and returns an int,
        /// which is the type DeleteBitmapObject takes.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(38)]
        bool DibFromBitmap([In] int hBm, int hPal);
        [DispId(39)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        int BitmapFromDib([In] int ImageHandle);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(40)]
        bool DeleteBitmapObject([In] int hBitmap);
        /// <summary>
        /// The parameters follow the Win32 BitBlt order: destination DC and rectangle, source DC
        /// and origin, then the raster-operation code in dwRop. StretchBlt adds a source width and
        /// height.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(41)]
        bool BitBlt([In] int hDCDst, int XDst, int YDst, int Width, int Height, int hDCSrc, int XSrc, int YSrc, int dwRop);
        [DispId(42)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool StretchBlt([In] int hDCDst, int XDst, int YDst, int WidthDst, int HeightDst, int hDCSrc, int XSrc, int YSrc, int WidthSrc, int HeightSrc, int dwRop);
        [DispId(43)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool GetImageType();
        [DispId(44)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool GetDpiFromHdc([In] int hDC, ref int Xdpi, ref int Ydpi);
        /// <summary>
        /// Each ref object is marshaled as a VARIANT in both directions, so the callee can hand
        /// back a different VARIANT type than was passed. ImageHandle is optional, and when a C#
        /// caller omits it, Type.Missing is sent, which reaches COM as a missing-parameter VARIANT.
        /// </summary>
        [DispId(45)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool GetPaletteVariant([In][MarshalAs(UnmanagedType.Struct)] ref object Red, [MarshalAs(UnmanagedType.Struct)] ref object Green, [MarshalAs(UnmanagedType.Struct)] ref object Blue, [In][Optional][MarshalAs(UnmanagedType.Struct)] object ImageHandle);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(46)]
        bool SetPaletteVariant([In][MarshalAs(UnmanagedType.Struct)] ref object Red, [MarshalAs(UnmanagedType.Struct)] ref object Green, [MarshalAs(UnmanagedType.Struct)] ref object Blue, [In][Optional][MarshalAs(UnmanagedType.Struct)] object ImageHandle);
        /// <summary>
        /// Unlike GetOneBitPalCount, this form takes an hDC first and keeps the image handle
        /// optional at the end.
        /// </summary>
        [DispId(47)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool GetOneBitPalCountVariant([In] int hDC, [MarshalAs(UnmanagedType.Struct)] ref object Pal0, [MarshalAs(UnmanagedType.Struct)] ref object Pal1, [In][Optional][MarshalAs(UnmanagedType.Struct)] object ImageHandle);
        [DispId(48)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool GetDpiFromHdcVariant([In] int hDC, [MarshalAs(UnmanagedType.Struct)] ref object Xdpi, [MarshalAs(UnmanagedType.Struct)] ref object Ydpi);
        /// <summary>
        /// Xdpi is out, so it need not be assigned before the call; Ydpi is ref, and C# requires it
        /// to be assigned first.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(49)]
        bool GetDpiF(out float Xdpi, ref float Ydpi);
        [DispId(50)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool SetDpiF([In] float Xdpi, float Ydpi);
        [DispId(51)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool GetDpiVariant([In][MarshalAs(UnmanagedType.Struct)] ref object Xdpi, [MarshalAs(UnmanagedType.Struct)] ref object Ydpi);
    }
}
