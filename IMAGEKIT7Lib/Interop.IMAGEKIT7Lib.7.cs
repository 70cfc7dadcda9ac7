/*
 * Declares the COM classes ImageKitClass, MagnifierClass and PanWindowClass, the IScan and IVector
 * interfaces, and enums used as argument and return types. Each class method is an extern
 * InternalCall with a DispId, so a call on an instance goes straight to the COM object the runtime
 * created from the class Guid. ClassInterface None stops the runtime from generating a class
 * interface, which leaves the implemented interfaces as the way in. Many calls come as a typed
 * form plus a Variant form that passes VARIANTs. Enum members cross as their underlying int
 * values, so the numbers, not the names, form the contract with the component.
 */
namespace IMAGEKIT7Lib
{

using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

/// <summary>ImageKit</summary>
/// <guid>{77F478DE-EB36-4636-AF7F-1817DCC8177C}</guid>
[ComImport, Guid("77F478DE-EB36-4636-AF7F-1817DCC8177C"), TypeLibType(TypeLibTypeFlags.FCanCreate)]
[ClassInterface(ClassInterfaceType.None), ComSourceInterfaces("IMAGEKIT7Lib._IImageKitEvents\0\0")]
public partial class ImageKitClass : IImageKit, ImageKit, _IImageKitEvents_Event
{
    /// <summary>
    /// The let_ prefix with SpecialName marks a by-value property-put accessor. No property is
    /// declared over it, so C# callers invoke let_Picture as a method and pass an IPictureDisp
    /// interface pointer from the stdole library.
    /// </summary>
    [MethodImpl(MethodImplOptions.InternalCall), SpecialName]
    [DispId(-523)]
    public virtual extern void let_Picture([In, MarshalAs(UnmanagedType.Interface), ComAliasName("stdole.IPictureDisp")] stdole.IPictureDisp ppPicture);
    /// <summary>
    /// Negative DispIds are the stock range reserved by OLE Automation. About and let_Picture
    /// answer to standard ids, while the component's own methods number upward from 20.
    /// </summary>
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(-552)]
    public virtual extern void About();
    /// <summary>
    /// Returns void, so only an exception raised from a failing HRESULT signals trouble. The
    /// bool-returning calls below add their own flag on top of that.
    /// </summary>
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(20)]
    public virtual extern void Refresh();
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(0x15)]
    public virtual extern bool Display([In] DispModeConstants DispMode);
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(0x16)]
    public virtual extern bool Zoom([In] int Left, int Top, int Right, int Bottom);
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(0x17)]
    public virtual extern bool ScrollImage([In] ScrollDirConstants Dir);
    /// <summary>
    /// Image handles cross as plain ints, which the runtime neither tracks nor releases. The
    /// lifetime of any int returned by CopyImage, CreateImage or BitmapFromDib therefore rests
    /// entirely on later calls made on the component.
    /// </summary>
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(0x18)]
    public virtual extern int GetMemorySize([In] int ImageHandle);
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(0x19)]
    public virtual extern bool FreeMemory([In] int ImageHandle);
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(0x1a)]
    public virtual extern short GetSystemPalette();
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(0x1b)]
    public virtual extern bool GetDpi();
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(0x1c)]
    public virtual extern bool SetDpi();
    /// <summary>
    /// Red, Green and Blue are single short refs with no count argument, so only each address
    /// crosses. GetPaletteVariant takes the same data as VARIANTs, which can carry whole arrays.
    /// </summary>
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(0x1d)]
    public virtual extern bool GetPalette([In] ref short Red , ref short Green , ref short Blue , int ImageHandle  );
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(30)]
    public virtual extern bool SetPalette([In] ref short Red , ref short Green , ref short Blue , int ImageHandle  );
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(0x1f)]
    public virtual extern bool GetOneBitPalCount([In] ref int Pal0 , ref int Pal1 , int ImageHandle  );
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(0x20)]
    public virtual extern int CopyImage([In] int ImageHandle);
    /// <summary>
    /// Takes the size, a short BitCount and a short Red, Green and Blue triple, and returns an int,
    /// as CopyImage does.
    /// </summary>
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(0x21)]
    public virtual extern int CreateImage([In] int Width , int Height , short BitCount , short Red , short Green , short Blue  );
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(0x22)]
    public virtual extern bool GetFromClipBrd();
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(0x23)]
    public virtual extern bool SetToClipBrd();
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(0x24)]
    public virtual extern void ClearClipBrd();
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(0x25)]
    public virtual extern bool IsClipBrdData();
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(0x26)]
    public virtual extern bool DibFromBitmap([In] int hBm ,  int hPal );
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(0x27)]
    public virtual extern int BitmapFromDib([In] int ImageHandle);
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(40)]
    public virtual extern bool DeleteBitmapObject([In] int hBitmap);
    /// <summary>
    /// BitBlt and StretchBlt take device contexts as ints and dwRop as a raw int raster-operation
    /// code. StretchBlt differs by taking separate destination and source widths and heights.
    /// </summary>
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(0x29)]
    public virtual extern bool BitBlt([In] int hDCDst , int XDst , int YDst , int Width , int Height , int hDCSrc , int XSrc , int YSrc , int dwRop  );
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(0x2a)]
    public virtual extern bool StretchBlt([In] int hDCDst , int XDst , int YDst , int WidthDst , int HeightDst , int hDCSrc , int XSrc , int YSrc , int WidthSrc , int HeightSrc , int dwRop  );
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(0x2b)]
    public virtual extern bool GetImageType();
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(0x2c)]
    public virtual extern bool GetDpiFromHdc([In] int hDC , ref int Xdpi , ref int Ydpi  );
    /// <summary>
    /// Optional lets a C# caller leave ImageHandle out. The compiler then passes Type.Missing,
    /// which the marshaler sends as a missing-argument VARIANT, and the component decides what that
    /// means.
    /// </summary>
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(0x2d)]
    public virtual extern bool GetPaletteVariant([In, MarshalAs(UnmanagedType.Struct)] ref object Red , [MarshalAs(UnmanagedType.Struct)] ref object Green , [MarshalAs(UnmanagedType.Struct)] ref object Blue , [In, Optional, MarshalAs(UnmanagedType.Struct)] object ImageHandle  );
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(0x2e)]
    public virtual extern bool SetPaletteVariant([In, MarshalAs(UnmanagedType.Struct)] ref object Red , [MarshalAs(UnmanagedType.Struct)] ref object Green , [MarshalAs(UnmanagedType.Struct)] ref object Blue , [In, Optional, MarshalAs(UnmanagedType.Struct)] object ImageHandle  );
    /// <summary>
    /// Unlike GetOneBitPalCount, this form takes an hDC first. The two cannot be swapped just by
    /// changing argument types.
    /// </summary>
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(0x2f)]
    public virtual extern bool GetOneBitPalCountVariant([In] int hDC , [MarshalAs(UnmanagedType.Struct)] ref object Pal0 , [MarshalAs(UnmanagedType.Struct)] ref object Pal1 , [In, Optional, MarshalAs(UnmanagedType.Struct)] object ImageHandle  );
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(0x30)]
    public virtual extern bool GetDpiFromHdcVariant([In] int hDC , [MarshalAs(UnmanagedType.Struct)] ref object Xdpi , [MarshalAs(UnmanagedType.Struct)] ref object Ydpi  );
    /// <summary>
    /// Xdpi is an out parameter and need not be initialised. Ydpi is ref and must be assigned
    /// before the call.
    /// </summary>
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(0x31)]
    public virtual extern bool GetDpiF([Out] out float Xdpi , ref float Ydpi );
    /// <summary>
    /// Both resolutions go in as floats here, while SetDpi takes no arguments, so a value such as
    /// 72.5 can be passed as is.
    /// </summary>
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(50)]
    public virtual extern bool SetDpiF([In] float Xdpi , float Ydpi );
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(0x33)]
    public virtual extern bool GetDpiVariant([In, MarshalAs(UnmanagedType.Struct)] ref object Xdpi , [MarshalAs(UnmanagedType.Struct)] ref object Ydpi  );
}

/// <summary>Magnifier</summary>
/// <guid>{43EFCDAA-366C-44F0-9B10-AA053BA220D8}</guid>
[ComImport, Guid("43EFCDAA-366C-44F0-9B10-AA053BA220D8")]
[ClassInterface(ClassInterfaceType.None)]
public partial class MagnifierClass : IMagnifier, Magnifier
{
    /// <summary>
    /// Uses DispId 2 and the same parameters as IMagnifier.Show, so both reach one COM method.
    /// Scale is a double, the only floating-point argument.
    /// </summary>
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(2)]
    public virtual extern bool Show([In] bool Show, int x, int y, double Scale);
}

/// <summary>PanWindow</summary>
/// <guid>{1FE1D1E0-6D27-4243-8914-CFFE3DB72751}</guid>
[ComImport, Guid("1FE1D1E0-6D27-4243-8914-CFFE3DB72751")]
[ClassInterface(ClassInterfaceType.None)]
public partial class PanWindowClass : IPanWindow, PanWindow
{
    /// <summary>
    /// Unlike ImageKitClass, PanWindowClass carries no TypeLibType FCanCreate flag, yet new still
    /// creates it from its ComImport Guid.
    /// </summary>
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(2)]
    public virtual extern bool Show([In] bool Show);
}

/// <summary>IScan</summary>
/// <guid>{B70B0421-27FC-4BB7-8563-8F95ECBDBBEF}</guid>
[ComImport, Guid("B70B0421-27FC-4BB7-8563-8F95ECBDBBEF")]
[TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
public partial interface IScan
{
    /// <summary>
    /// Takes an int hWnd, two short version numbers and four strings. Each string is marshaled as a
    /// BSTR, the length-prefixed COM string type.
    /// </summary>
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(2)]
    bool Initialize([In] int hWnd, short MajorNum, short MinorNum, [MarshalAs(UnmanagedType.BStr)] string VersionInfo, [MarshalAs(UnmanagedType.BStr)] string Manufacturer, [MarshalAs(UnmanagedType.BStr)] string ProductFamily, [MarshalAs(UnmanagedType.BStr)] string ProductName);
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(3)]
    bool Select();
    /// <summary>
    /// Index is an int passed by reference and marked [In]. ExecVariant is the VARIANT form and
    /// lets Index be omitted.
    /// </summary>
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(4)]
    bool Exec([In] ref int Index);
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(5)]
    bool GetPhysicalSize([In] ref float Width, ref float Height);
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(6)]
    bool List();
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(7)]
    bool GetDSInfo();
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(8)]
    bool OpenDS();
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(9)]
    bool GetMinimumSize([In] ref float Width, ref float Height);
    /// <summary>
    /// List is one short ref and ListNum a short count, so a caller passes ref to the first element
    /// of a short array with at least ListNum slots.
    /// </summary>
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(10)]
    int GetBitDepth([In] ref short List, short ListNum);
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(11)]
    bool GetCapRange([In] ScanCapabilityConstants CapNo , ref short ConType  );
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(12)]
    bool CloseDS();
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(13)]
    bool Terminate();
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(14)]
    bool IsCapSupported([In] ScanCapabilityConstants CapNo , ref int Value  );
    /// <summary>
    /// ListNum counts the float entries behind List, and CurrentIndex and DefaultIndex come back as
    /// int refs next to ConType, a short ref.
    /// </summary>
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(15)]
    int GetCapEnum([In] ScanCapabilityConstants CapNo, ref short ConType, ref float List, ref int CurrentIndex, ref int DefaultIndex, int ListNum);
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(0x10)]
    bool IsOpenDS();
    /// <summary>
    /// This ClearProperty has no link to IPrintDraw.ClearProperty. It is a separate slot on a
    /// separate interface with its own DispId 0x11.
    /// </summary>
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(0x11)]
    void ClearProperty();
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(0x12)]
    bool ExecVariant([In, Optional, MarshalAs(UnmanagedType.Struct)] ref object Index);
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(0x13)]
    bool GetPhysicalSizeVariant([In, MarshalAs(UnmanagedType.Struct)] ref object Width, [MarshalAs(UnmanagedType.Struct)] ref object Height);
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(20)]
    bool GetMinimumSizeVariant([In, MarshalAs(UnmanagedType.Struct)] ref object Width, [MarshalAs(UnmanagedType.Struct)] ref object Height);
    /// <summary>
    /// The Variant form drops ListNum because a VARIANT holding a SAFEARRAY carries its own length.
    /// </summary>
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(0x15)]
    int GetBitDepthVariant([In, MarshalAs(UnmanagedType.Struct)] ref object List);
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(0x16)]
    bool GetCapRangeVariant([In] ScanCapabilityConstants CapNo, [MarshalAs(UnmanagedType.Struct)] ref object ConType);
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(0x17)]
    bool IsCapSupportedVariant([In] ScanCapabilityConstants CapNo, [MarshalAs(UnmanagedType.Struct)] ref object Value);
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(0x18)]
    int GetCapEnumVariant([In] ScanCapabilityConstants CapNo, [MarshalAs(UnmanagedType.Struct)] ref object ConType, [MarshalAs(UnmanagedType.Struct)] ref object List, [MarshalAs(UnmanagedType.Struct)] ref object CurrentIndex, [MarshalAs(UnmanagedType.Struct)] ref object DefaultIndex);
}

/// <summary>IVector</summary>
/// <guid>{76EB96D7-EDF9-4414-8B6D-B2892D1CA11F}</guid>
[ComImport, Guid("76EB96D7-EDF9-4414-8B6D-B2892D1CA11F")]
[TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
public interface IVector
{
    /// <summary>
    /// Takes a CreateVectImageConstants type, a size and separate X and Y resolutions as ints, and
    /// returns an int. It shares only its name with ImageKitClass.CreateImage.
    /// </summary>
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(2)]
    int CreateImage([In] CreateVectImageConstants Type, int Width, int Height, int Xdpi, int Ydpi);
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(3)]
    bool RasterToVector([In] bool BlackOnWhite, short Tolerance, int TimeOutSeconds);
    /// <summary>
    /// The background color arrives as three separate shorts, one per channel, and BitCount is a
    /// short as well.
    /// </summary>
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(4)]
    bool VectorToRaster([In] short BitCount, bool bDxfBlack, short BackRed, short BackGreen, short BackBlue);
}

/// <summary>ImageFilterConstants</summary>
/// <guid>{FEFFCF33-D4FB-48EA-A214-AD04882923F6}</guid>
[Guid("FEFFCF33-D4FB-48EA-A214-AD04882923F6")]
public enum ImageFilterConstants
{
    /// <summary>
    /// Values run from 0 to 4, and two later names repeat 3 and 4, so the enum has seven names but
    /// only five distinct values.
    /// </summary>
    ikImageFilterNone = 0,
    ikImageFilterAuto = 1,
    ikImageFilterLowPass = 2,
    ikImageFilterBandPass = 3,
    ikImageFilterHiPass = 4,
    /// <summary>
    /// ikImageFilterText reuses the value 3 of ikImageFilterBandPass, so the component cannot tell
    /// the two apart and a switch over this enum cannot have separate cases for both.
    /// </summary>
    ikImageFilterText = 3,
    /// <summary>
    /// ikImageFilterFineLine reuses the value 4 of ikImageFilterHiPass. Converting 4 back to a name
    /// gives whichever name the runtime picks, so compare by value rather than by ToString().
    /// </summary>
    ikImageFilterFineLine = 4
}

/// <summary>ImageKindConstants</summary>
/// <guid>{7EBCD02E-FE6E-409D-BEA9-8DC4ACC79C3E}</guid>
[Guid("7EBCD02E-FE6E-409D-BEA9-8DC4ACC79C3E")]
public enum ImageKindConstants
{
    /// <summary>
    /// The value 0 stands for an error rather than an image type, so a value left at zero reads as
    /// ikErrorImage.
    /// </summary>
    ikErrorImage = 0,
    /// <summary>
    /// Only 1 is a raster kind, and 2 through 6 name vector formats, so a value of 2 or more marks
    /// a vector image.
    /// </summary>
    ikRasterImage = 1,
    ikVectorWMF = 2,
    ikVectorEMF = 3,
    ikVectorDXF = 4,
    ikVectorSVG = 5,
    ikVectorSXF = 6
}

/// <summary>ImeModeConstants</summary>
/// <guid>{416B8AE9-127D-48A1-B84B-DC1E8152983C}</guid>
[Guid("416B8AE9-127D-48A1-B84B-DC1E8152983C")]
public enum ImeModeConstants
{
    /// <summary>
    /// The eleven values from 0 to 10 have no gaps, and ikIMENone at 0 is what a zeroed field reads
    /// as.
    /// </summary>
    ikIMENone = 0,
    ikIMEZenHirakana = 1,
    ikIMEZenKatakana = 2,
    ikIMEHanKatakana = 3,
    ikIMEZenAlphaNumeric = 4,
    ikIMEHanAlphaNumeric = 5,
    ikIMEPhrasepredict = 6,
    ikIMEAutomatic = 7,
    ikIMEPlauralclause = 8,
    ikIMEConversation = 9,
    ikIMECode = 10
}

/// <summary>InOutSelectModeConstants</summary>
/// <guid>{05251298-1AC2-4EE5-BD9E-F2CE068AC229}</guid>
[Guid("05251298-1AC2-4EE5-BD9E-F2CE068AC229")]
public enum InOutSelectModeConstants
{
    /// <summary>
    /// ikOutside is 0, so a default InOutSelectModeConstants value reads as outside.
    /// </summary>
    ikOutside = 0,
    ikInside = 1
}

/// <summary>InvalidHatchConstants</summary>
/// <guid>{2F00EB06-9035-4685-BFD0-451824B0A88E}</guid>
[Guid("2F00EB06-9035-4685-BFD0-451824B0A88E")]
public enum InvalidHatchConstants
{
    /// <summary>
    /// ikNonHatch is 0 and therefore the default, and ikTransparentHatch at 2 is the last value.
    /// </summary>
    ikNonHatch = 0,
    ikShowHatch = 1,
    ikTransparentHatch = 2
}

/// <summary>JpegSubsampConstants</summary>
/// <guid>{C5C92F35-62AB-4632-9AE0-6D3EF8A40A93}</guid>
[Guid("C5C92F35-62AB-4632-9AE0-6D3EF8A40A93")]
public enum JpegSubsampConstants
{
    /// <summary>
    /// The names follow JPEG chroma subsampling ratios, but the values are plain indexes from 0 to
    /// 2.
    /// </summary>
    ik411 = 0,
    ik422 = 1,
    ik444 = 2
}

/// <summary>LoadFileConstants</summary>
/// <guid>{B57E164E-EC02-4AA3-B10A-30ED8F1C553C}</guid>
[Guid("B57E164E-EC02-4AA3-B10A-30ED8F1C553C")]
public enum LoadFileConstants
{
    /// <summary>
    /// ikLoad at 0 is the only member without a format in its name and is the value a default field
    /// holds. The formats follow from 1 to 14 with no gaps.
    /// </summary>
    ikLoad = 0,
    ikLoadBMP = 1,
    ikLoadJPEG = 2,
    ikLoadGIF = 3,
    ikLoadTIFF = 4,
    ikLoadPNG = 5,
    ikLoadFPX = 6,
    ikLoadPCX = 7,
    ikLoadWMF = 8,
    ikLoadEMF = 9,
    ikLoadDXF = 10,
    ikLoadSVG = 11,
    ikLoadJPEG2000 = 12,
    ikLoadSXFP21 = 13,
    ikLoadSXFSFC = 14
}

/// <summary>MagnifierTypeConstants</summary>
/// <guid>{C1C13ECE-692B-48B5-852A-DC8D6AE8B9CC}</guid>
[Guid("C1C13ECE-692B-48B5-852A-DC8D6AE8B9CC")]
public enum MagnifierTypeConstants
{
    ikRectangleMagnifier = 0,
    ikRoundRectMagnifier = 1,
    ikEllipseMagnifier = 2
}

/// <summary>MouseWheelConstants</summary>
/// <guid>{CE5AB46B-A991-4A40-948A-8F5547319685}</guid>
[Guid("CE5AB46B-A991-4A40-948A-8F5547319685")]
public enum MouseWheelConstants
{
    /// <summary>
    /// ikDisable is 0, so a zeroed MouseWheelConstants value reads as ikDisable.
    /// </summary>
    ikDisable = 0,
    ikVertical = 1,
    ikHorizontal = 2
}

/// <summary>NoiseFilterConstants</summary>
/// <guid>{26F2C98B-67DB-438F-B8DD-260C4A04E859}</guid>
[Guid("26F2C98B-67DB-438F-B8DD-260C4A04E859")]
public enum NoiseFilterConstants
{
    /// <summary>
    /// None and Auto take 0 and 1, the same pair that opens ImageFilterConstants.
    /// </summary>
    ikNoiseFilterNone = 0,
    ikNoiseFilterAuto = 1,
    ikNoiseFilterLonePixel = 2,
    ikNoiseFilterMajorityRule = 3
}

/// <summary>OutPutDeviceModeConstants</summary>
/// <guid>{A2D161EB-6197-4256-8808-5E947F278EDC}</guid>
[Guid("A2D161EB-6197-4256-8808-5E947F278EDC")]
public enum OutPutDeviceModeConstants
{
    /// <summary>
    /// These three values are the DeviceMode argument of the IPrintDraw drawing calls, and ikScreen
    /// at 0 is what a default value picks.
    /// </summary>
    ikScreen = 0,
    ikPrinter = 1,
    ikMemoryHandle = 2
}

/// <summary>PaintModeConstants</summary>
/// <guid>{5D76E02F-3044-4E1D-BFD5-EEAD3122F248}</guid>
[Guid("5D76E02F-3044-4E1D-BFD5-EEAD3122F248")]
public enum PaintModeConstants
{
    /// <summary>
    /// Paint takes this enum as PaintMode, and ikBorder at 0 is the default.
    /// </summary>
    ikBorder = 0,
    ikSurface = 1
}

/// <summary>PenModeConstants</summary>
/// <guid>{DB487FC5-27DE-4FDE-BC87-1A4550EB0D3D}</guid>
[Guid("DB487FC5-27DE-4FDE-BC87-1A4550EB0D3D")]
public enum PenModeConstants
{
    /// <summary>
    /// The values 1 to 16 follow the GDI R2_* binary raster operations one for one, so each value
    /// can be passed straight to SetROP2.
    /// </summary>
    ikPenModeBlack = 1,
    ikPenModeNotMergePen = 2,
    ikPenModeMaskNotPen = 3,
    ikPenModeNotCopyPen = 4,
    ikPenModeMaskPenNot = 5,
    ikPenModeNot = 6,
    ikPenModeXorPen = 7,
    ikPenModeNotMaskPen = 8,
    ikPenModeMaskPen = 9,
    ikPenModeNotXorPen = 10,
    ikPenModeNop = 11,
    ikPenModeMergeNotPen = 12,
    ikPenModeCopyPen = 13,
    ikPenModeMergePenNot = 14,
    ikPenModeMergePen = 15,
    /// <summary>
    /// ikPenModeWhite is 0x10, that is 16, the top of the range. No member is 0, so a default
    /// PenModeConstants value falls outside the named set.
    /// </summary>
    ikPenModeWhite = 0x10
}

/// <summary>PenSizeConstants</summary>
/// <guid>{94548188-ED99-400E-A158-D10984F5B736}</guid>
[Guid("94548188-ED99-400E-A158-D10984F5B736")]
public enum PenSizeConstants
{
    /// <summary>
    /// The enum starts at zero, so the stored value is the pen width minus one. For example,
    /// ikPenSize3 is 2.
    /// </summary>
    ikPenSize1 = 0,
    ikPenSize2 = 1,
    ikPenSize3 = 2,
    ikPenSize4 = 3,
    ikPenSize5 = 4
}

/// <summary>PenStyleConstants</summary>
/// <guid>{B696E4D8-A635-4EB7-A27E-B5780F8F0733}</guid>
[Guid("B696E4D8-A635-4EB7-A27E-B5780F8F0733")]
public enum PenStyleConstants
{
    /// <summary>
    /// These values follow the GDI PS_* pen styles, starting with PS_NULL at 0. That ordering
    /// differs from the numbering of the Win32 constants.
    /// </summary>
    ikPenNull = 0,
    ikPenSolid = 1,
    ikPenDash = 2,
    ikPenDot = 3,
    ikPenDashDot = 4,
    ikPenDashDotDot = 5,
    /// <summary>
    /// ikPenInsideFrame at 6 is the last value, and the styles run from 0 to 6 with no gaps.
    /// </summary>
    ikPenInsideFrame = 6
}
}
