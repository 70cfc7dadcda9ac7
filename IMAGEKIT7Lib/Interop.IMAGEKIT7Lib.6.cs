/*
 * Declares three COM interfaces through which managed code calls an imaging component. IMagnifier
 * and IPanWindow each expose one Show call, and IPrintDraw carries drawing, printer-query and
 * print-job calls. No member has a managed body: the runtime routes each call to the COM object
 * behind the interface, so member order, parameter types and marshaling attributes together form
 * the binary contract. The methods are not marked PreserveSig, so a failing HRESULT from the
 * component surfaces as an exception and the declared return type is the method's retval. Most
 * drawing calls pair an int DeviceValue with an OutPutDeviceModeConstants value, and many calls
 * come twice, once with typed refs and once with VARIANT-marshaled object refs.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace IMAGEKIT7Lib
{
    /// <summary>
    /// TypeLibType 0x1040 marks this interface as dual and dispatchable. Because it is dual,
    /// callers bind through the vtable, so the order of members must match the type library's slot
    /// order. DispId only matters for late-bound IDispatch calls.
    /// </summary>
    [TypeLibType((short)0x1040)]
    [Guid("D7509C27-4DEC-4CAA-AE6A-3E156DDEB438")]
    [ComImport]
    public partial interface IMagnifier
    {
        /// <summary>
        /// InternalCall with MethodCodeType.Runtime means there is no managed body. The runtime
        /// forwards the call through the COM interface, so the signature must stay exactly as the
        /// type library declares it.
        /// </summary>
        [DispId(2)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool Show([In] bool Show, int x, int y, double Scale);
    }

    /// <summary>
    /// This interface has a single slot. Adding a member in front of Show would shift its vtable
    /// position and make early-bound calls invoke the wrong native method.
    /// </summary>
    [TypeLibType((short)0x1040)]
    [ComImport]
    [Guid("49233717-13F8-448E-A964-C3FD8D4F0563")]
    public partial interface IPanWindow
    {
        /// <summary>
        /// The parameter can share the name Show with its method because C# keeps parameter names
        /// and member names in separate scopes. On a COM interface a bool marshals as VARIANT_BOOL
        /// by default, so the component sees -1 for true and 0 for false.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(2)]
        bool Show([In] bool Show);
    }

    /// <summary>
    /// Members are declared in ascending DispId order from 2, and this order is also the vtable
    /// order. Insert, remove or reorder members only together with the type library, or every later
    /// slot calls the wrong native function.
    /// </summary>
    [Guid("56B57A3C-E9C9-486D-A14F-E85F5BA3B925")]
    [ComImport]
    [TypeLibType((short)0x1040)]
    public interface IPrintDraw
    {
        /// <summary>
        /// hDC and Handle travel as 32-bit ints, not IntPtr, so the signature must keep int for the
        /// marshaled layout to match.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(2)]
        bool ImageOut([In] int hDC, int Handle, int Left, int Top, int Right, int Bottom, bool Aspect, bool DXFBlack, OutPutDeviceModeConstants DeviceMode);
        /// <summary>
        /// hWnd travels as an int, like hDC in ImageOut, and Color is a plain int. Unlike ImageOut,
        /// this call takes no rectangle and no DeviceMode, only the target window.
        /// </summary>
        [DispId(3)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool ImageOutToHwnd([In] int hWnd, int Handle, int Color, bool Aspect, bool DXFBlack);
        /// <summary>
        /// The OutPutDeviceModeConstants members are ikScreen 0, ikPrinter 1 and ikMemoryHandle 2.
        /// The declaration does not check that DeviceValue and DeviceMode agree, so the component
        /// receives whatever pair is passed.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(4)]
        bool SetPixel([In] int DeviceValue, int x, int y, int Color, OutPutDeviceModeConstants DeviceMode);
        /// <summary>
        /// The three channel values travel through the short refs, not the return value, which is
        /// only a flag. [In, Out] has the marshaler copy each value into the call and back out
        /// after it.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(5)]
        bool GetPixel([In] int DeviceValue, int x, int y, [In, Out] ref short Red, [In, Out] ref short Green, [In, Out] ref short Blue, OutPutDeviceModeConstants DeviceMode);
        /// <summary>
        /// Returns an int rather than a bool, so the result is a value to keep, not a success flag.
        /// Width, Height and the short BitCount are passed by value.
        /// </summary>
        [DispId(6)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int GetImageFromHdc([In] int hDC, int Width, int Height, short BitCount);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(7)]
        bool PreviewInit([In] int phDC, int dhDC);
        /// <summary>
        /// FColor and TColor are two int colors, and PaintMode chooses between ikBorder 0 and
        /// ikSurface 1.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(8)]
        bool Paint([In] int DeviceValue, int x, int y, int FColor, int TColor, PaintModeConstants PaintMode, OutPutDeviceModeConstants DeviceMode);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(9)]
        bool Line([In] int DeviceValue, int Left, int Top, int Right, int Bottom, OutPutDeviceModeConstants DeviceMode);
        [DispId(10)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool Rectangle([In] int DeviceValue, int Left, int Top, int Right, int Bottom, OutPutDeviceModeConstants DeviceMode);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(11)]
        bool Ellipse([In] int DeviceValue, int Left, int Top, int Right, int Bottom, OutPutDeviceModeConstants DeviceMode);
        /// <summary>
        /// Only the addresses of x and y cross the boundary, not arrays. A caller sending several
        /// points passes ref to the first element of each coordinate array, and Points is the count
        /// the component is told. For a triangle that means ref xs[0], ref ys[0] and 3, with each
        /// array holding at least three ints.
        /// </summary>
        [DispId(12)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool Polygon([In] int DeviceValue, ref int x, ref int y, int Points, OutPutDeviceModeConstants DeviceMode);
        /// <summary>
        /// Same calling pattern as Polygon: x and y point at the first element of each coordinate
        /// array, and Points gives the number of pairs.
        /// </summary>
        [DispId(13)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool Polyline([In] int DeviceValue, ref int x, ref int y, int Points, OutPutDeviceModeConstants DeviceMode);
        [DispId(14)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool DrawText([In] int DeviceValue, int Left, int Top, int Right, int Bottom, bool EnableFontScale, bool Clip, OutPutDeviceModeConstants DeviceMode);
        [DispId(15)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool TextOut([In] int DeviceValue, int x, int y, OutPutDeviceModeConstants DeviceMode);
        /// <summary>
        /// Arc, Pie and Chord share one layout: a Left, Top, Right, Bottom rectangle followed by
        /// the points x1, y1 and x2, y2. A change to one signature needs checking against the other
        /// two.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(0x10)]
        bool Arc([In] int DeviceValue, int Left, int Top, int Right, int Bottom, int x1, int y1, int x2, int y2, OutPutDeviceModeConstants DeviceMode);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(0x11)]
        bool Pie([In] int DeviceValue, int Left, int Top, int Right, int Bottom, int x1, int y1, int x2, int y2, OutPutDeviceModeConstants DeviceMode);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(0x12)]
        bool Chord([In] int DeviceValue, int Left, int Top, int Right, int Bottom, int x1, int y1, int x2, int y2, OutPutDeviceModeConstants DeviceMode);
        /// <summary>
        /// RoundRect has one x, y pair after the rectangle, where Arc has two points.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(0x13)]
        bool RoundRect([In] int DeviceValue, int Left, int Top, int Right, int Bottom, int x, int y, OutPutDeviceModeConstants DeviceMode);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(20)]
        bool FillRect([In] int DeviceValue, int Left, int Top, int Right, int Bottom, OutPutDeviceModeConstants DeviceMode);
        /// <summary>
        /// Width and Height are plain ref ints. UnitMode picks the DeviceUnitModeConstants unit
        /// used for them.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(0x15)]
        bool GetTextExtent([In] int hDC, ref int Width, ref int Height, DeviceUnitModeConstants UnitMode);
        /// <summary>
        /// This call and the other parameterless print calls pass no data in or out besides a flag.
        /// Whatever printer or job they act on is held inside the COM object between calls, because
        /// the interface stores nothing.
        /// </summary>
        [DispId(0x16)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool SavePrinterInfo();
        [DispId(0x17)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool PrintStartDoc();
        [DispId(0x18)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool PrintStartPage();
        [DispId(0x19)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool PrintEndPage();
        [DispId(0x1a)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool PrintEndDoc();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(0x1b)]
        bool PrintAbortDoc();
        /// <summary>
        /// All six size values are by-reference ints, so the call needs six assignable int
        /// variables, never constants or properties.
        /// </summary>
        [DispId(0x1c)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool GetPaperSize([In] int hDC, ref int Left, ref int Top, ref int Right, ref int Bottom, ref int Width, ref int Height, DeviceUnitModeConstants UnitMode);
        [DispId(0x1d)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool PrintDialog();
        /// <summary>
        /// Neither PrintCreateDC nor PrintDeleteDC takes or returns a handle, so managed code never
        /// sees the device context they work with.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(30)]
        bool PrintCreateDC([In] PrintModeConstants Mode);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(0x1f)]
        bool PrintDeleteDC();
        [DispId(0x20)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool GetDevModeHandle();
        [DispId(0x21)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool ReleaseDevModeHandle();
        /// <summary>
        /// Returns an int, while DefaultPrinterNo is passed by reference but marked only [In].
        /// EnumPrintersVariant takes the same argument as a VARIANT.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(0x22)]
        int EnumPrinters([In] ref short DefaultPrinterNo);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(0x23)]
        bool GetPrinterPort();
        [DispId(0x24)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool GetDevModeInfo();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(0x25)]
        bool SetDevModeInfo();
        /// <summary>
        /// Declared void, so there is no flag to check. Only a failing HRESULT, raised as an
        /// exception, reports a problem.
        /// </summary>
        [DispId(0x26)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void ClearProperty();
        /// <summary>
        /// PortNames crosses as a pointer to a COM BSTR rather than as a .NET string object, and
        /// the call returns an int.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(0x27)]
        int EnumPorts([In, MarshalAs(UnmanagedType.BStr)] ref string PortNames);
        [DispId(40)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool PolyBezier([In] int DeviceValue, ref int x, ref int y, int Points, OutPutDeviceModeConstants DeviceMode);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(0x29)]
        bool FrameRect([In] int DeviceValue, int Left, int Top, int Right, int Bottom, OutPutDeviceModeConstants DeviceMode);
        /// <summary>
        /// Unlike the DeviceValue drawing calls, DrawFocusRect takes an hDC and a
        /// DeviceUnitModeConstants unit, the same pair that GetTextExtent and GetPaperSize use.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(0x2a)]
        bool DrawFocusRect([In] int hDC, int Left, int Top, int Right, int Bottom, DeviceUnitModeConstants UnitMode);
        /// <summary>
        /// Four parallel refs cross here: the BSTR names, the short numbers, and the int widths and
        /// heights. Each of the last three is a single [In, Out] by-reference slot.
        /// </summary>
        [DispId(0x2b)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int EnumPaperSizes([In, MarshalAs(UnmanagedType.BStr)] ref string PaperNames, [In, Out] ref short PaperNumbers, [In, Out] ref int Width, [In, Out] ref int Height);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(0x2c)]
        int EnumPaperBins([In, MarshalAs(UnmanagedType.BStr)] ref string BinNames, [In, Out] ref short BinNumbers);
        [DispId(0x2d)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int EnumResolutions([In] ref int XResolutions, [In, Out] ref int YResolutions);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(0x2e)]
        int GetArrayNum([In] PrinterCapabilityConstants CapNo);
        [DispId(0x2f)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool GetDefaultPrinter();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(0x30)]
        bool SetDefaultPrinter();
        /// <summary>
        /// DrawString has the longest parameter list here: a rectangle, the shorts BrushType, Style
        /// and TextRenderingHint, an int ImageHandle and StringFormatFlagsConstants. DeviceMode
        /// still comes last, as in the other drawing calls.
        /// </summary>
        [DispId(0x31)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool DrawString([In] int DeviceValue, int Left, int Top, int Right, int Bottom, short BrushType, short Style, int ImageHandle, short TextRenderingHint, StringFormatFlagsConstants FormatFlags, OutPutDeviceModeConstants DeviceMode);
        /// <summary>
        /// Width and Height are float refs, while charactersFitted and linesFilled are int refs.
        /// AreaWidth and AreaHeight go in by value.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(50)]
        bool MeasureString([In] int hDC, int AreaWidth, int AreaHeight, ref float Width, ref float Height, ref int charactersFitted, ref int linesFilled, StringFormatFlagsConstants FormatFlags, DeviceUnitModeConstants UnitMode);
        [DispId(0x33)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool SaveDevModeHandle();
        /// <summary>
        /// MarshalAs Struct turns each object into a VARIANT, so the component chooses the stored
        /// type of Red, Green and Blue. Convert the boxed results, for example with
        /// Convert.ToInt16, rather than casting them to one assumed type.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(0x34)]
        bool GetPixelVariant([In] int DeviceValue, int x, int y, [MarshalAs(UnmanagedType.Struct), In, Out] ref object Red, [MarshalAs(UnmanagedType.Struct), In, Out] ref object Green, [MarshalAs(UnmanagedType.Struct), In, Out] ref object Blue, OutPutDeviceModeConstants DeviceMode);
        /// <summary>
        /// With no Points argument, the count has to travel inside the VARIANTs. A VARIANT can hold
        /// a SAFEARRAY, which carries its own length, so boxed int arrays fit here.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(0x35)]
        bool PolygonVariant([In] int DeviceValue, [MarshalAs(UnmanagedType.Struct), In, Out] ref object x, [MarshalAs(UnmanagedType.Struct), In, Out] ref object y, OutPutDeviceModeConstants DeviceMode);
        [DispId(0x36)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool PolylineVariant([In] int DeviceValue, [MarshalAs(UnmanagedType.Struct), In, Out] ref object x, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object y, OutPutDeviceModeConstants DeviceMode);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(0x37)]
        bool PolyBezierVariant([In] int DeviceValue, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object x, [MarshalAs(UnmanagedType.Struct), In, Out] ref object y, OutPutDeviceModeConstants DeviceMode);
        [DispId(0x38)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool GetTextExtentVariant([In] int hDC, [MarshalAs(UnmanagedType.Struct), In, Out] ref object Width, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object Height, DeviceUnitModeConstants UnitMode);
        /// <summary>
        /// The Variant twin of GetPaperSize keeps the same six values in the same order, each as a
        /// VARIANT-marshaled object ref.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(0x39)]
        bool GetPaperSizeVariant([In] int hDC, [MarshalAs(UnmanagedType.Struct), In, Out] ref object Left, [MarshalAs(UnmanagedType.Struct), In, Out] ref object Top, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object Right, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object Bottom, [MarshalAs(UnmanagedType.Struct), In, Out] ref object Width, [MarshalAs(UnmanagedType.Struct), In, Out] ref object Height, DeviceUnitModeConstants UnitMode);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(0x3a)]
        int EnumPrintersVariant([In, MarshalAs(UnmanagedType.Struct)] ref object DefaultPrinterNo);
        [DispId(0x3b)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int EnumPaperSizesVariant([In, MarshalAs(UnmanagedType.Struct)] ref object PaperNames, [In, MarshalAs(UnmanagedType.Struct), Out] ref object PaperNumbers, [In, MarshalAs(UnmanagedType.Struct), Out] ref object Width, [In, MarshalAs(UnmanagedType.Struct), Out] ref object Height);
        [DispId(60)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int EnumPaperBinsVariant([In, MarshalAs(UnmanagedType.Struct)] ref object BinNames, [In, MarshalAs(UnmanagedType.Struct), Out] ref object BinNumbers);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(0x3d)]
        int EnumResolutionsVariant([In, MarshalAs(UnmanagedType.Struct)] ref object XResolutions, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object YResolutions);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(0x3e)]
        int EnumPortsVariant([In, MarshalAs(UnmanagedType.Struct)] ref object PortNames);
        /// <summary>
        /// Writing [Out, In] on Height means the same as [In, Out]. The order of attributes inside
        /// the brackets has no effect on marshaling.
        /// </summary>
        [DispId(0x3f)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool MeasureStringVariant([In] int hDC, int AreaWidth, int AreaHeight, [MarshalAs(UnmanagedType.Struct), In, Out] ref object Width, [MarshalAs(UnmanagedType.Struct), Out, In] ref object Height, [MarshalAs(UnmanagedType.Struct), In, Out] ref object charactersFitted, [MarshalAs(UnmanagedType.Struct), In, Out] ref object linesFilled, StringFormatFlagsConstants FormatFlags, DeviceUnitModeConstants UnitMode);
    }
}
