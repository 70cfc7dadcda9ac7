namespace IMAGEKIT7Lib {
    using System;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Coclass PrintDraw の NET Framework クラスのラップ
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
     [System.Runtime.InteropServices.GuidAttribute("652BA23C-0C98-4879-9C44-F1D37B4088CC")]
     [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public class PrintDrawClass : IPrintDraw, PrintDraw {
        
        /// <summary>
        /// ImageOut
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
         [System.Runtime.InteropServices.DispIdAttribute(2)]
        public virtual extern bool ImageOut([System.Runtime.InteropServices.InAttribute()] int hDC, int Handle, int Left, int Top, int Right, int Bottom, bool Aspect, bool DXFBlack, OutPutDeviceModeConstants DeviceMode);
        /// <summary>
        /// ImageOutToHwnd
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
         [System.Runtime.InteropServices.DispIdAttribute(3)]
        public virtual extern bool ImageOutToHwnd([System.Runtime.InteropServices.InAttribute()] int hWnd, int Handle, int Color, bool Aspect, bool DXFBlack);
        /// <summary>
        /// SetPixel
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
         [System.Runtime.InteropServices.DispIdAttribute(4)]
        public virtual extern bool SetPixel([System.Runtime.InteropServices.InAttribute()] int DeviceValue, int x, int y, int Color, OutPutDeviceModeConstants DeviceMode);
        /// <summary>
        /// GetPixel
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
         [System.Runtime.InteropServices.DispIdAttribute(5)]
        public virtual extern bool GetPixel([System.Runtime.InteropServices.InAttribute()] int DeviceValue, int x, int y, ref short Red, ref short Green, ref short Blue, OutPutDeviceModeConstants DeviceMode);
        /// <summary>
        /// GetImageFromHdc
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
         [System.Runtime.InteropServices.DispIdAttribute(6)]
        public virtual extern int GetImageFromHdc([System.Runtime.InteropServices.InAttribute()] int hDC, int Width, int Height, short BitCount);
        /// <summary>
        /// PreviewInit
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
         [System.Runtime.InteropServices.DispIdAttribute(7)]
        public virtual extern bool PreviewInit([System.Runtime.InteropServices.InAttribute()] int phDC, int dhDC);
        /// <summary>
        /// Paint
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
         [System.Runtime.InteropServices.DispIdAttribute(8)]
        public virtual extern bool Paint([System.Runtime.InteropServices.InAttribute()] int DeviceValue, int x, int y, int FColor, int TColor, PaintModeConstants PaintMode, OutPutDeviceModeConstants DeviceMode);
        /// <summary>
        /// Line
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
         [System.Runtime.InteropServices.DispIdAttribute(9)]
        public virtual extern bool Line([System.Runtime.InteropServices.InAttribute()] int DeviceValue, int Left, int Top, int Right, int Bottom, OutPutDeviceModeConstants DeviceMode);
        /// <summary>
        /// Rectangle
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
         [System.Runtime.InteropServices.DispIdAttribute(10)]
        public virtual extern bool Rectangle([System.Runtime.InteropServices.InAttribute()] int DeviceValue, int Left, int Top, int Right, int Bottom, OutPutDeviceModeConstants DeviceMode);
        /// <summary>
        /// Ellipse
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
         [System.Runtime.InteropServices.DispIdAttribute(11)]
        public virtual extern bool Ellipse([System.Runtime.InteropServices.InAttribute()] int DeviceValue, int Left, int Top, int Right, int Bottom, OutPutDeviceModeConstants DeviceMode);
        /// <summary>
        /// Polygon
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
         [System.Runtime.InteropServices.DispIdAttribute(12)]
        public virtual extern bool Polygon([System.Runtime.InteropServices.InAttribute()] int DeviceValue, ref int x, ref int y, int Points, OutPutDeviceModeConstants DeviceMode);
        /// <summary>
        /// Polyline
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
         [System.Runtime.InteropServices.DispIdAttribute(13)]
        public virtual extern bool Polyline([System.Runtime.InteropServices.InAttribute()] int DeviceValue, ref int x, ref int y, int Points, OutPutDeviceModeConstants DeviceMode);
        /// <summary>
        /// DrawText
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
         [System.Runtime.InteropServices.DispIdAttribute(14)]
        public virtual extern bool DrawText([System.Runtime.InteropServices.InAttribute()] int DeviceValue, int Left, int Top, int Right, int Bottom, bool EnableFontScale, bool Clip, OutPutDeviceModeConstants DeviceMode);
        /// <summary>
        /// TextOut
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
         [System.Runtime.InteropServices.DispIdAttribute(15)]
        public virtual extern bool TextOut([System.Runtime.InteropServices.InAttribute()] int DeviceValue, int x, int y, OutPutDeviceModeConstants DeviceMode);
        /// <summary>
        /// Arc
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
         [System.Runtime.InteropServices.DispIdAttribute(16)]
        public virtual extern bool Arc([System.Runtime.InteropServices.InAttribute()] int DeviceValue, int Left, int Top, int Right, int Bottom, int x1, int y1, int x2, int y2, OutPutDeviceModeConstants DeviceMode);
        /// <summary>
        /// Pie
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
         [System.Runtime.InteropServices.DispIdAttribute(17)]
        public virtual extern bool Pie([System.Runtime.InteropServices.InAttribute()] int DeviceValue, int Left, int Top, int Right, int Bottom, int x1, int y1, int x2, int y2, OutPutDeviceModeConstants DeviceMode);
        /// <summary>
        /// Chord
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
         [System.Runtime.InteropServices.DispIdAttribute(18)]
        public virtual extern bool Chord([System.Runtime.InteropServices.InAttribute()] int DeviceValue, int Left, int Top, int Right, int Bottom, int x1, int y1, int x2, int y2, OutPutDeviceModeConstants DeviceMode);
        /// <summary>
        /// RoundRect
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
         [System.Runtime.InteropServices.DispIdAttribute(19)]
        public virtual extern bool RoundRect([System.Runtime.InteropServices.InAttribute()] int DeviceValue, int Left, int Top, int Right, int Bottom, int x, int y, OutPutDeviceModeConstants DeviceMode);
        /// <summary>
        /// FillRect
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
         [System.Runtime.InteropServices.DispIdAttribute(20)]
        public virtual extern bool FillRect([System.Runtime.InteropServices.InAttribute()] int DeviceValue, int Left, int Top, int Right, int Bottom, OutPutDeviceModeConstants DeviceMode);
        /// <summary>
        /// GetTextExtent
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
         [System.Runtime.InteropServices.DispIdAttribute(21)]
        public virtual extern bool GetTextExtent([System.Runtime.InteropServices.InAttribute()] int hDC, ref int Width, ref int Height, DeviceUnitModeConstants UnitMode);
        /// <summary>
        /// SavePrinterInfo
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
         [System.Runtime.InteropServices.DispIdAttribute(22)]
        public virtual extern bool SavePrinterInfo();
        /// <summary>
        /// PrintStartDoc
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
         [System.Runtime.InteropServices.DispIdAttribute(23)]
        public virtual extern bool PrintStartDoc();
        /// <summary>
        /// PrintStartPage
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
         [System.Runtime.InteropServices.DispIdAttribute(24)]
        public virtual extern bool PrintStartPage();
        /// <summary>
        /// PrintEndPage
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
         [System.Runtime.InteropServices.DispIdAttribute(25)]
        public virtual extern bool PrintEndPage();
        /// <summary>
        /// PrintEndDoc
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
         [System.Runtime.InteropServices.DispIdAttribute(26)]
        public virtual extern bool PrintEndDoc();
        /// <summary>
        /// PrintAbortDoc
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
         [System.Runtime.InteropServices.DispIdAttribute(27)]
        public virtual extern bool PrintAbortDoc();
        /// <summary>
        /// GetPaperSize
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
         [System.Runtime.InteropServices.DispIdAttribute(28)]
        public virtual extern bool GetPaperSize([System.Runtime.InteropServices.InAttribute()] int hDC, ref int Left, ref int Top, ref int Right, ref int Bottom, ref int Width, ref int Height, DeviceUnitModeConstants UnitMode);
        /// <summary>
        /// PrintDialog
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
         [System.Runtime.InteropServices.DispIdAttribute(29)]
        public virtual extern bool PrintDialog();
        /// <summary>
        /// PrintCreateDC
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
         [System.Runtime.InteropServices.DispIdAttribute(30)]
        public virtual extern bool PrintCreateDC([System.Runtime.InteropServices.InAttribute()] PrintModeConstants Mode);
        /// <summary>
        /// PrintDeleteDC
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
         [System.Runtime.InteropServices.DispIdAttribute(31)]
        public virtual extern bool PrintDeleteDC();
        /// <summary>
        /// GetDevModeHandle
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
         [System.Runtime.InteropServices.DispIdAttribute(32)]
        public virtual extern bool GetDevModeHandle();
        /// <summary>
        /// ReleaseDevModeHandle
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
         [System.Runtime.InteropServices.DispIdAttribute(33)]
        public virtual extern bool ReleaseDevModeHandle();
        /// <summary>
        /// EnumPrinters
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
         [System.Runtime.InteropServices.DispIdAttribute(34)]
        public virtual extern int EnumPrinters([System.Runtime.InteropServices.InAttribute()] ref short DefaultPrinterNo);
        /// <summary>
        /// GetPrinterPort
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
         [System.Runtime.InteropServices.DispIdAttribute(35)]
        public virtual extern bool GetPrinterPort();
        /// <summary>
        /// GetDevModeInfo
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
         [System.Runtime.InteropServices.DispIdAttribute(36)]
        public virtual extern bool GetDevModeInfo();
        /// <summary>
        /// SetDevModeInfo
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
         [System.Runtime.InteropServices.DispIdAttribute(37)]
        public virtual extern bool SetDevModeInfo();
        /// <summary>
        /// ClearProperty
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
         [System.Runtime.InteropServices.DispIdAttribute(38)]
        public virtual extern void ClearProperty();
        /// <summary>
        /// EnumPorts
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
         [System.Runtime.InteropServices.DispIdAttribute(39)]
        public virtual extern int EnumPorts([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string PortNames);
        /// <summary>
        /// PolyBezier
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
         [System.Runtime.InteropServices.DispIdAttribute(40)]
        public virtual extern bool PolyBezier([System.Runtime.InteropServices.InAttribute()] int DeviceValue, ref int x, ref int y, int Points, OutPutDeviceModeConstants DeviceMode);
        /// <summary>
        /// FrameRect
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
         [System.Runtime.InteropServices.DispIdAttribute(41)]
        public virtual extern bool FrameRect([System.Runtime.InteropServices.InAttribute()] int DeviceValue, int Left, int Top, int Right, int Bottom, OutPutDeviceModeConstants DeviceMode);
        /// <summary>
        /// DrawFocusRect
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
         [System.Runtime.InteropServices.DispIdAttribute(42)]
        public virtual extern bool DrawFocusRect([System.Runtime.InteropServices.InAttribute()] int hDC, int Left, int Top, int Right, int Bottom, DeviceUnitModeConstants UnitMode);
        /// <summary>
        /// EnumPaperSizes
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
         [System.Runtime.InteropServices.DispIdAttribute(43)]
        public virtual extern int EnumPaperSizes([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string PaperNames, ref short PaperNumbers, ref int Width, ref int Height);
        /// <summary>
        /// EnumPaperBins
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
         [System.Runtime.InteropServices.DispIdAttribute(44)]
        public virtual extern int EnumPaperBins([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string BinNames, ref short BinNumbers);
        /// <summary>
        /// EnumResolutions
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
         [System.Runtime.InteropServices.DispIdAttribute(45)]
        public virtual extern int EnumResolutions([System.Runtime.InteropServices.InAttribute()] ref int XResolutions, ref int YResolutions);
        /// <summary>
        /// GetArrayNum
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
         [System.Runtime.InteropServices.DispIdAttribute(46)]
        public virtual extern int GetArrayNum([System.Runtime.InteropServices.InAttribute()] PrinterCapabilityConstants CapNo);
        /// <summary>
        /// GetDefaultPrinter
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
         [System.Runtime.InteropServices.DispIdAttribute(47)]
        public virtual extern bool GetDefaultPrinter();
        /// <summary>
        /// SetDefaultPrinter
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
         [System.Runtime.InteropServices.DispIdAttribute(48)]
        public virtual extern bool SetDefaultPrinter();
        /// <summary>
        /// DrawString
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
         [System.Runtime.InteropServices.DispIdAttribute(49)]
        public virtual extern bool DrawString([System.Runtime.InteropServices.InAttribute()] int DeviceValue, int Left, int Top, int Right, int Bottom, short BrushType, short Style, int ImageHandle, short TextRenderingHint, StringFormatFlagsConstants FormatFlags, OutPutDeviceModeConstants DeviceMode);
        /// <summary>
        /// MeasureString
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
         [System.Runtime.InteropServices.DispIdAttribute(50)]
        public virtual extern bool MeasureString([System.Runtime.InteropServices.InAttribute()] int hDC, int AreaWidth, int AreaHeight, ref float Width, ref float Height, ref int charactersFitted, ref int linesFilled, StringFormatFlagsConstants FormatFlags, DeviceUnitModeConstants UnitMode);
        /// <summary>
        /// SaveDevModeHandle
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
         [System.Runtime.InteropServices.DispIdAttribute(51)]
        public virtual extern bool SaveDevModeHandle();
        /// <summary>
        /// GetPixelVariant
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
         [System.Runtime.InteropServices.DispIdAttribute(52)]
        public virtual extern bool GetPixelVariant([System.Runtime.InteropServices.InAttribute()] int DeviceValue, int x, int y, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] ref object Red, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] ref object Green, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] ref object Blue, OutPutDeviceModeConstants DeviceMode);
        /// <summary>
        /// PolygonVariant
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
         [System.Runtime.InteropServices.DispIdAttribute(53)]
        public virtual extern bool PolygonVariant([System.Runtime.InteropServices.InAttribute()] int DeviceValue, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] ref object x, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] ref object y, OutPutDeviceModeConstants DeviceMode);
        /// <summary>
        /// PolylineVariant
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
         [System.Runtime.InteropServices.DispIdAttribute(54)]
        public virtual extern bool PolylineVariant([System.Runtime.InteropServices.InAttribute()] int DeviceValue, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] ref object x, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] ref object y, OutPutDeviceModeConstants DeviceMode);
        /// <summary>
        /// PolyBezierVariant
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
         [System.Runtime.InteropServices.DispIdAttribute(55)]
        public virtual extern bool PolyBezierVariant([System.Runtime.InteropServices.InAttribute()] int DeviceValue, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] ref object x, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] ref object y, OutPutDeviceModeConstants DeviceMode);
        /// <summary>
        /// GetTextExtentVariant
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
         [System.Runtime.InteropServices.DispIdAttribute(56)]
        public virtual extern bool GetTextExtentVariant([System.Runtime.InteropServices.InAttribute()] int hDC, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] ref object Width, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] ref object Height, DeviceUnitModeConstants UnitMode);
        /// <summary>
        /// GetPaperSizeVariant
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
         [System.Runtime.InteropServices.DispIdAttribute(57)]
        public virtual extern bool GetPaperSizeVariant([System.Runtime.InteropServices.InAttribute()] int hDC, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] ref object Left, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] ref object Top, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] ref object Right, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] ref object Bottom, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] ref object Width, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] ref object Height, DeviceUnitModeConstants UnitMode);
        /// <summary>
        /// EnumPrintersVariant
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
         [System.Runtime.InteropServices.DispIdAttribute(58)]
        public virtual extern int EnumPrintersVariant([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] ref object DefaultPrinterNo);
        /// <summary>
        /// EnumPaperSizesVariant
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
         [System.Runtime.InteropServices.DispIdAttribute(59)]
        public virtual extern int EnumPaperSizesVariant([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] ref object PaperNames, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] ref object PaperNumbers, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] ref object Width, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] ref object Height);
        /// <summary>
        /// EnumPaperBinsVariant
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
         [System.Runtime.InteropServices.DispIdAttribute(60)]
        public virtual extern int EnumPaperBinsVariant([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] ref object BinNames, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] ref object BinNumbers);
        /// <summary>
        /// EnumResolutionsVariant
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
         [System.Runtime.InteropServices.DispIdAttribute(61)]
        public virtual extern int EnumResolutionsVariant([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] ref object XResolutions, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] ref object YResolutions);
        /// <summary>
        /// EnumPortsVariant
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
         [System.Runtime.InteropServices.DispIdAttribute(62)]
        public virtual extern int EnumPortsVariant([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] ref object PortNames);
        /// <summary>
        /// MeasureStringVariant
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
         [System.Runtime.InteropServices.DispIdAttribute(63)]
        public virtual extern bool MeasureStringVariant([System.Runtime.InteropServices.InAttribute()] int hDC, int AreaWidth, int AreaHeight, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] ref object Width, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] ref object Height, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] ref object charactersFitted, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] ref object linesFilled, StringFormatFlagsConstants FormatFlags, DeviceUnitModeConstants UnitMode);
    }
    
    /// <summary>
    /// Enum PrintModeConstants
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("1E457709-09CC-4EB6-AC18-561A8001E4DD")]
    public enum PrintModeConstants {
        
        /// <summary>
        /// Enum PrinterName (0)
        /// </summary>
        ikPrinterName = 0,
        
        /// <summary>
        /// Enum PrintFileName (1)
        /// </summary>
        ikPrintFileName = 1,
        
        /// <summary>
        /// Enum DevMode (2)
        /// </summary>
        ikDevMode = 2,
    }
    
    /// <summary>
    /// Enum PrinterCapabilityConstants
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("1CA86F80-3C24-49FE-9E54-EAF3B2A46C81")]
    public enum PrinterCapabilityConstants {
        
        /// <summary>
        /// Enum PrinterPaperSize (0)
        /// </summary>
        ikPrinterPaperSize = 0,
        
        /// <summary>
        /// Enum PrinterPaperBin (1)
        /// </summary>
        ikPrinterPaperBin = 1,
        
        /// <summary>
        /// Enum PrinterResolution (2)
        /// </summary>
        ikPrinterResolution = 2,
    }
    
    /// <summary>
    /// Enum SaveFileConstants
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("36D72092-21E0-4762-9541-276E65B26B0A")]
    public enum SaveFileConstants {
        
        /// <summary>
        /// Enum SaveBMP (0)
        /// </summary>
        ikSaveBMP = 0,
        
        /// <summary>
        /// Enum SaveBMPRLE (1)
        /// </summary>
        ikSaveBMPRLE = 1,
        
        /// <summary>
        /// Enum SaveJPEG (2)
        /// </summary>
        ikSaveJPEG = 2,
        
        /// <summary>
        /// Enum SaveJPEGProgress (3)
        /// </summary>
        ikSaveJPEGProgress = 3,
        
        /// <summary>
        /// Enum SaveGIF (4)
        /// </summary>
        ikSaveGIF = 4,
        
        /// <summary>
        /// Enum SaveTIFFNoncompressed (5)
        /// </summary>
        ikSaveTIFFNoncompressed = 5,
        
        /// <summary>
        /// Enum SaveTIFFCCITTRLE (6)
        /// </summary>
        ikSaveTIFFCcittrle = 6,
        
        /// <summary>
        /// Enum SaveTIFFGroup3_1D (7)
        /// </summary>
        ikSaveTIFFGroup3_1D = 7,
        
        /// <summary>
        /// Enum SaveTIFFGroup3_2D (8)
        /// </summary>
        ikSaveTIFFGroup3_2D = 8,
        
        /// <summary>
        /// Enum SaveTIFFGroup4 (9)
        /// </summary>
        ikSaveTIFFGroup4 = 9,
        
        /// <summary>
        /// Enum SaveTIFFPackbits (10)
        /// </summary>
        ikSaveTIFFPackbits = 10,
        
        /// <summary>
        /// Enum SaveTIFFLZW (11)
        /// </summary>
        ikSaveTIFFLZW = 11,
        
        /// <summary>
        /// Enum SavePNG (12)
        /// </summary>
        ikSavePNG = 12,
        
        /// <summary>
        /// Enum SaveFPXNoncompressed (13)
        /// </summary>
        ikSaveFPXNoncompressed = 13,
        
        /// <summary>
        /// Enum SaveFPXSingleColor (14)
        /// </summary>
        ikSaveFPXSingleColor = 14,
        
        /// <summary>
        /// Enum SaveFPXJpeg (15)
        /// </summary>
        ikSaveFPXJpeg = 15,
        
        /// <summary>
        /// Enum SavePCX (16)
        /// </summary>
        ikSavePCX = 16,
        
        /// <summary>
        /// Enum SaveWMF (17)
        /// </summary>
        ikSaveWMF = 17,
        
        /// <summary>
        /// Enum SaveEMF (18)
        /// </summary>
        ikSaveEMF = 18,
        
        /// <summary>
        /// Enum SaveDXF (19)
        /// </summary>
        ikSaveDXF = 19,
        
        /// <summary>
        /// Enum SaveSVG (20)
        /// </summary>
        ikSaveSVG = 20,
        
        /// <summary>
        /// Enum SaveJPEG2000 (21)
        /// </summary>
        ikSaveJPEG2000 = 21,
        
        /// <summary>
        /// Enum SaveJPEG2000Stream (22)
        /// </summary>
        ikSaveJPEG2000Stream = 22,
        
        /// <summary>
        /// Enum SaveSXFP21 (23)
        /// </summary>
        ikSaveSXFP21 = 23,
        
        /// <summary>
        /// Enum SaveSXFSFC (24)
        /// </summary>
        ikSaveSXFSFC = 24,
        
        /// <summary>
        /// Enum SaveTIFFJPEG (25)
        /// </summary>
        ikSaveTIFFJPEG = 25,
    }
    
    /// <summary>
    /// Enum SaveFileDlgFileTypeConstants
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("36EF4833-F586-4BD0-982B-87273FC109E7")]
    public enum SaveFileDlgFileTypeConstants {
        
        /// <summary>
        /// Enum SaveDlgBMP (1)
        /// </summary>
        ikSaveDlgBMP = 1,
        
        /// <summary>
        /// Enum SaveDlgJPEG (2)
        /// </summary>
        ikSaveDlgJPEG = 2,
        
        /// <summary>
        /// Enum SaveDlgGIF (3)
        /// </summary>
        ikSaveDlgGIF = 3,
        
        /// <summary>
        /// Enum SaveDlgTIFF (4)
        /// </summary>
        ikSaveDlgTIFF = 4,
        
        /// <summary>
        /// Enum SaveDlgPNG (5)
        /// </summary>
        ikSaveDlgPNG = 5,
        
        /// <summary>
        /// Enum SaveDlgFPX (6)
        /// </summary>
        ikSaveDlgFPX = 6,
        
        /// <summary>
        /// Enum SaveDlgPCX (7)
        /// </summary>
        ikSaveDlgPCX = 7,
        
        /// <summary>
        /// Enum SaveDlgWMF (8)
        /// </summary>
        ikSaveDlgWMF = 8,
        
        /// <summary>
        /// Enum SaveDlgEMF (9)
        /// </summary>
        ikSaveDlgEMF = 9,
        
        /// <summary>
        /// Enum SaveDlgDXF (10)
        /// </summary>
        ikSaveDlgDXF = 10,
        
        /// <summary>
        /// Enum SaveDlgSVG (11)
        /// </summary>
        ikSaveDlgSVG = 11,
        
        /// <summary>
        /// Enum SaveDlgJPEG2000 (12)
        /// </summary>
        ikSaveDlgJPEG2000 = 12,
        
        /// <summary>
        /// Enum SaveDlgJPEG2000Stream (13)
        /// </summary>
        ikSaveDlgJPEG2000Stream = 13,
        
        /// <summary>
        /// Enum SaveDlgSXFP21 (14)
        /// </summary>
        ikSaveDlgSXFP21 = 14,
        
        /// <summary>
        /// Enum SaveDlgSXFSFC (15)
        /// </summary>
        ikSaveDlgSXFSFC = 15,
    }
    
    /// <summary>
    /// Enum ScanCapabilityConstants
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("37F3073E-4DCD-4345-A52F-8FBC65374611")]
    public enum ScanCapabilityConstants {
        
        /// <summary>
        /// Enum ScanCompression (256)
        /// </summary>
        ikScanCompression = 256,
        
        /// <summary>
        /// Enum ScanPixelType (257)
        /// </summary>
        ikScanPixelType = 257,
        
        /// <summary>
        /// Enum ScanUnits (258)
        /// </summary>
        ikScanUnits = 258,
        
        /// <summary>
        /// Enum ScanTransferMode (259)
        /// </summary>
        ikScanTransferMode = 259,
        
        /// <summary>
        /// Enum ScanFeederEnabled (4098)
        /// </summary>
        ikScanFeederEnabled = 4098,
        
        /// <summary>
        /// Enum ScanFeederLoaded (4099)
        /// </summary>
        ikScanFeederLoaded = 4099,
        
        /// <summary>
        /// Enum ScanIndicator (4107)
        /// </summary>
        ikScanIndicator = 4107,
        
        /// <summary>
        /// Enum ScanUiControllable (4110)
        /// </summary>
        ikScanUiControllable = 4110,
        
        /// <summary>
        /// Enum ScanDeviceonline (4111)
        /// </summary>
        ikScanDeviceonline = 4111,
        
        /// <summary>
        /// Enum ScanThumbnailsEnabled (4113)
        /// </summary>
        ikScanThumbnailsEnabled = 4113,
        
        /// <summary>
        /// Enum ScanDuplex (4114)
        /// </summary>
        ikScanDuplex = 4114,
        
        /// <summary>
        /// Enum ScanBrightness (4353)
        /// </summary>
        ikScanBrightness = 4353,
        
        /// <summary>
        /// Enum ScanContrast (4355)
        /// </summary>
        ikScanContrast = 4355,
        
        /// <summary>
        /// Enum ScanGamma (4360)
        /// </summary>
        ikScanGamma = 4360,
        
        /// <summary>
        /// Enum ScanHalfTone (4361)
        /// </summary>
        ikScanHalfTone = 4361,
        
        /// <summary>
        /// Enum ScanHighlight (4362)
        /// </summary>
        ikScanHighlight = 4362,
        
        /// <summary>
        /// Enum ScanFileFormat (4364)
        /// </summary>
        ikScanFileFormat = 4364,
        
        /// <summary>
        /// Enum ScanDropoutColor (4366)
        /// </summary>
        ikScanDropoutColor = 4366,
        
        /// <summary>
        /// Enum ScanOrientation (4368)
        /// </summary>
        ikScanOrientation = 4368,
        
        /// <summary>
        /// Enum ScanShadow (4371)
        /// </summary>
        ikScanShadow = 4371,
        
        /// <summary>
        /// Enum ScanXResolution (4376)
        /// </summary>
        ikScanXResolution = 4376,
        
        /// <summary>
        /// Enum ScanYResolution (4377)
        /// </summary>
        ikScanYResolution = 4377,
        
        /// <summary>
        /// Enum ScanPaperSize (4386)
        /// </summary>
        ikScanPaperSize = 4386,
        
        /// <summary>
        /// Enum ScanThreshold (4387)
        /// </summary>
        ikScanThreshold = 4387,
        
        /// <summary>
        /// Enum ScanXScaling (4388)
        /// </summary>
        ikScanXScaling = 4388,
        
        /// <summary>
        /// Enum ScanYScaling (4389)
        /// </summary>
        ikScanYScaling = 4389,
        
        /// <summary>
        /// Enum ScanBitDepthReduction (4396)
        /// </summary>
        ikScanBitDepthReduction = 4396,
        
        /// <summary>
        /// Enum ScanUndefinedImagesize (4397)
        /// </summary>
        ikScanUndefinedImagesize = 4397,
        
        /// <summary>
        /// Enum ScanImageDataset (4398)
        /// </summary>
        ikScanImageDataset = 4398,
        
        /// <summary>
        /// Enum ScanImageFilter (4423)
        /// </summary>
        ikScanImageFilter = 4423,
        
        /// <summary>
        /// Enum ScanNoiseFilter (4424)
        /// </summary>
        ikScanNoiseFilter = 4424,
        
        /// <summary>
        /// Enum ScanBorderDetection (4432)
        /// </summary>
        ikScanBorderDetection = 4432,
        
        /// <summary>
        /// Enum ScanDeskew (4433)
        /// </summary>
        ikScanDeskew = 4433,
        
        /// <summary>
        /// Enum ScanJpegQuality (4435)
        /// </summary>
        ikScanJpegQuality = 4435,
        
        /// <summary>
        /// Enum ScanScanningSpeed (61441)
        /// </summary>
        ikScanScanningSpeed = 61441,
        
        /// <summary>
        /// Enum ScanMoirefilter (61442)
        /// </summary>
        ikScanMoirefilter = 61442,
        
        /// <summary>
        /// Enum ScanMoirefilterMaxResolution (61443)
        /// </summary>
        ikScanMoirefilterMaxResolution = 61443,
        
        /// <summary>
        /// Enum ScanSharpness (61444)
        /// </summary>
        ikScanSharpness = 61444,
        
        /// <summary>
        /// Enum ScanRotateBack (61445)
        /// </summary>
        ikScanRotateBack = 61445,
        
        /// <summary>
        /// Enum ScanExtUiMode (61446)
        /// </summary>
        ikScanExtUiMode = 61446,
        
        /// <summary>
        /// Enum ScanDynamicThreshold (61447)
        /// </summary>
        ikScanDynamicThreshold = 61447,
        
        /// <summary>
        /// Enum ScanPixelAutomationCap (61448)
        /// </summary>
        ikScanPixelAutomationCap = 61448,
    }
}
