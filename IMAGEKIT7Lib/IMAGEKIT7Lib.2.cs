/*
 * Declares COM interop types for a scanning and image-editing component: enums carrying Guids,
 * whose integer values are exchanged with the component, and ScanClass, a ComImport coclass with
 * no managed method bodies. Each ScanClass member is an InternalCall extern tagged with a DispId,
 * so the runtime forwards the call to the COM object through the interfaces the class implements
 * instead of running C# code. Seven scan methods have a Variant twin whose arguments marshal as
 * VARIANTs in place of typed refs.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace IMAGEKIT7Lib
{
	#region Enums
	/// <summary>
	/// The Guid ties the enum to its type library entry, and values cross to COM as plain integers,
	/// so renumbering a member changes what the component receives.
	/// </summary>
	[Guid("61D84F2A-43D5-4B25-892A-589EB581C559")]
	public enum ScanCompressionConstants
	{
		ikScanNoCompress = 0,
		ikScanPackbits = 1,
		ikScanGroup3_1D = 2,
		ikScanGroup3_1D_EOL = 3,
		ikScanGroup3_2D = 4,
		ikScanGroup4 = 5,
		ikScanJPEG = 6,
		ikScanLZW = 7,
		ikScanJBIG = 8,
		ikScanPNG = 9,
		ikScanRLE4 = 10,
		ikScanRLE8 = 11,
		ikScanBITFIELDS = 12,
	}

	[Guid("10BBBB25-E705-4806-8C41-B7FCA41C025C")]
	public enum ScanFileFormatConstants
	{
		ikScanFileTIFF = 0,
		ikScanFilePICT = 1,
		ikScanFileBMP = 2,
		ikScanFileXBM = 3,
		ikScanFileJFIF = 4,
		ikScanFileFPX = 5,
		ikScanFileTIFFMULTI = 6,
		ikScanFilePNG = 7,
		ikScanFileSPIFF = 8,
		ikScanFileEXIF = 9,
	}

	[Guid("AF53698E-D9C0-4EF7-87B7-DB0E8136FC4C")]
	public enum ScanModeConstants
	{
		ikScanDOC = 0,
		ikScanADF1 = 1,
		ikScanADF2 = 2,
		ikScanCAM = 3,
		ikScanCAMArray = 4,
		ikScanCAMThumb = 5,
		ikScanCAMThumbArray = 6,
	}

	[Guid("8CF1ED77-75CF-49D9-96C6-9B4458C9B604")]
	public enum ScanOrientationConstants
	{
		/// <summary>
		/// Each value times 90 gives the rotation in degrees, e.g. ikScanRotate270 is 3, and 3 × 90
		/// = 270.
		/// </summary>
		ikScanRotate0 = 0,
		ikScanRotate90 = 1,
		ikScanRotate180 = 2,
		ikScanRotate270 = 3,
	}

	[Guid("A09FCAFB-83EC-4AA3-BE61-24C7A07E3958")]
	public enum ScanPaperSizeConstants
	{
		ikScanUserSize = 0,
		ikScanA4LETTER = 1,
		ikScanB5LETTER = 2,
		ikScanUSLETTER = 3,
		ikScanUSLEGAL = 4,
		ikScanA5 = 5,
		ikScanB4 = 6,
		ikScanB6 = 7,
		ikScanUSLEDGER = 9,
		ikScanUSEXECUTIVE = 10,
		ikScanA3 = 11,
		ikScanB3 = 12,
		ikScanA6 = 13,
		ikScanC4 = 14,
		ikScanC5 = 15,
		ikScanC6 = 16,
		ikScan4A0 = 17,
		ikScan2A0 = 18,
		ikScanA0 = 19,
		ikScanA1 = 20,
		ikScanA2 = 21,
		/// <summary>
		/// Several members share a value: ikScanA4 and ikScanA4LETTER are both 1, ikScanISOB3,
		/// ikScanISOB4 and ikScanISOB6 equal ikScanB3, ikScanB4 and ikScanB6 (12, 6, 7), and
		/// ikScanJISB5 equals ikScanB5LETTER (2). A switch cannot list two such names as separate
		/// cases, and turning 1 back into a name yields only one of them.
		/// </summary>
		ikScanA4 = 1,
		ikScanA7 = 22,
		ikScanA8 = 23,
		ikScanA9 = 24,
		ikScanA10 = 25,
		ikScanISOB0 = 26,
		ikScanISOB1 = 27,
		ikScanISOB2 = 28,
		ikScanISOB3 = 12,
		ikScanISOB4 = 6,
		ikScanISOB5 = 29,
		ikScanISOB6 = 7,
		ikScanISOB7 = 30,
		ikScanISOB8 = 31,
		ikScanISOB9 = 32,
		ikScanISOB10 = 33,
		ikScanJISB0 = 34,
		ikScanJISB1 = 35,
		ikScanJISB2 = 36,
		ikScanJISB3 = 37,
		ikScanJISB4 = 38,
		ikScanJISB5 = 2,
		ikScanJISB6 = 39,
		ikScanJISB7 = 40,
		ikScanJISB8 = 41,
		ikScanJISB9 = 42,
		ikScanJISB10 = 43,
		ikScanC0 = 44,
		ikScanC1 = 45,
		ikScanC2 = 46,
		ikScanC3 = 47,
		ikScanC7 = 48,
		ikScanC8 = 49,
		ikScanC9 = 50,
		ikScanC10 = 51,
		ikScanUSSTATEMENT = 52,
		ikScanBUSINESSCARD = 53,
		/// <summary>
		/// 1000 lies outside the 0–53 range used by the named sizes, so range checks over those
		/// sizes will not include it.
		/// </summary>
		ikScanUndefinedSize = 1000,
	}

	[Guid("7E032FF0-BFE4-4AF4-BC6F-2E85B2CABA06")]
	public enum ScanPixelTypeConstants
	{
		ikScanPixelBW = 0,
		ikScanPixelGray = 1,
		ikScanPixelRGB = 2,
		ikScanPixelPalette = 3,
		/// <summary>
		/// ikScanPixelAutomation sits at 1000, apart from the 0–3 pixel types, so it cannot serve
		/// as an index over those four.
		/// </summary>
		ikScanPixelAutomation = 1000,
	}

	[Guid("FA9C40E2-E34E-4417-8076-613DB9BF39F6")]
	public enum ScanTransferConstants
	{
		ikScanNative = 0,
		ikScanFile = 1,
		ikScanMemory = 2,
		ikScanFile2 = 3,
	}

	[Guid("461EDF33-EC18-45B2-8A63-FAB6314A7118")]
	public enum ScanUIModeConstants
	{
		ikScanUI = 0,
		ikScanUICLOSE = 1,
		ikScanNONUI = 2,
	}

	[Guid("4D6C53E5-D10B-4B10-8493-554E24670F9A")]
	public enum ScanUnitConstants
	{
		ikScanInch = 0,
		ikScanCM = 1,
		ikScanPica = 2,
		ikScanPoint = 3,
		ikScanTwip = 4,
		ikScanPixel = 5,
	}

	[Guid("B82EFC63-912C-4F8C-84C3-5A4B8007047A")]
	public enum ScrollDirConstants
	{
		/// <summary>
		/// Directions run clockwise from up-left, so adding 4 modulo 8 gives the opposite
		/// direction: ikUp 1 + 4 = 5, ikDown; ikLeft 7 + 4 = 11, and 11 mod 8 = 3, ikRight.
		/// </summary>
		ikUpLeft = 0,
		ikUp = 1,
		ikUpRight = 2,
		ikRight = 3,
		ikDownRight = 4,
		ikDown = 5,
		ikDownLeft = 6,
		ikLeft = 7,
	}

	[Guid("1A28D7CB-9B85-449B-86FE-C730E0FCE08A")]
	public enum SelEditFuncConstants
	{
		ikArrow = 0,
		ikZoom = 1,
		ikSelect = 2,
		ikFreeSelect = 3,
		ikPen = 4,
		ikSelectColor = 5,
		ikRectangle = 6,
		ikEllipse = 7,
		ikRoundRect = 8,
		ikLine = 9,
		ikBezier = 10,
		ikFillColor = 11,
		ikAirBrush = 12,
		ikText = 13,
		ikFont = 14,
		ikEraser = 15,
		ikPolyline = 16,
		ikPolygon = 17,
		ikStamp = 18,
		ikImage = 19,
	}

	[Guid("82F1B4B0-AA09-45AD-B047-D9993DFEECCD")]
	public enum SelEditObjConstants
	{
		ikFrame = 0,
		ikFill = 1,
		ikFillFrame = 2,
		ikPen1 = 3,
		ikPen2 = 4,
		ikPen3 = 5,
		ikPen4 = 6,
		ikPen5 = 7,
		ikForeColor = 8,
		ikBackColor = 9,
		ikTransparent = 10,
		ikOpaque = 11,
		ikSquare = 12,
		ikQuadrangle = 13,
		ikCircle = 14,
		ikOval = 15,
		ikAirBrush1 = 16,
		ikAirBrush2 = 17,
		ikAirBrush3 = 18,
		ikAirBrush4 = 19,
		ikAirBrush5 = 20,
		ikEraser1 = 21,
		ikEraser2 = 22,
		ikEraser3 = 23,
		ikEraser4 = 24,
		ikEraser5 = 25,
		ikBlur = 26,
		ikSharpness = 27,
	}

	[Guid("43D8BDC8-F576-4B3A-BA8B-B6DDD4DD0E4E")]
	public enum StringFormatFlagsConstants
	{
		/// <summary>
		/// Values are distinct powers of two, so they can be OR-ed together: ikNoWrap | ikNoClip =
		/// 4096 + 16384 = 20480. The enum has no [Flags] attribute, so ToString on a combination
		/// prints the number rather than the names.
		/// </summary>
		ikDirectionRightToLeft = 1,
		ikDirectionVertical = 2,
		ikNoFitBlackBox = 4,
		ikDisplayFormatControl = 32,
		ikNoFontFallback = 1024,
		ikMeasureTrailingSpaces = 2048,
		ikNoWrap = 4096,
		ikLineLimit = 8192,
		ikNoClip = 16384,
	}

	[Guid("AF36CC85-7DB7-481F-96C7-AEA9484BDDF9")]
	public enum TiffColorSpaceConstants
	{
		ikRGB = 0,
		ikCMYK = 1,
	}

	[Guid("4D0F5258-A10B-4DE2-A644-A4C7183C52CA")]
	public enum UnitConstants
	{
		ikNone = 0,
		ikPixel = 1,
		ikmm = 2,
		ikInch = 3,
	}

	#endregion

	#region Classes
	[ComImport]
	[ClassInterface(ClassInterfaceType.None)]
	[Guid("B0C3A7D5-7F07-47B5-9C18-826E8CE0C72C")]
	public partial class ScanClass : IScan, Scan
	{
		/// <summary>
		/// InternalCall with extern hands each call to the runtime, which dispatches it to the COM
		/// object, and DispId gives the member's dispatch number. Initialize takes hWnd as a 32-bit
		/// int, then two shorts and four strings marshalled as BSTRs.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(2)]
		public virtual extern bool Initialize([In] int hWnd, short MajorNum, short MinorNum, [MarshalAs(UnmanagedType.BStr)] string VersionInfo, [MarshalAs(UnmanagedType.BStr)] string Manufacturer, [MarshalAs(UnmanagedType.BStr)] string ProductFamily, [MarshalAs(UnmanagedType.BStr)] string ProductName);
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(3)]
		public virtual extern bool Select();
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(4)]
		public virtual extern bool Exec([In] ref int Index);
		/// <summary>
		/// Width and Height are ref floats, so the COM side can write into the caller's variables.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(5)]
		public virtual extern bool GetPhysicalSize([In] ref float Width, ref float Height);
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(6)]
		public virtual extern bool List();
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(7)]
		public virtual extern bool GetDSInfo();
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(8)]
		public virtual extern bool OpenDS();
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(9)]
		public virtual extern bool GetMinimumSize([In] ref float Width, ref float Height);
		/// <summary>
		/// List is passed by reference as a single short alongside ListNum; GetBitDepthVariant
		/// replaces this pair with one VARIANT and passes no count.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(10)]
		public virtual extern int GetBitDepth([In] ref short List, short ListNum);
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(11)]
		public virtual extern bool GetCapRange([In] ScanCapabilityConstants CapNo, ref short ConType);
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(12)]
		public virtual extern bool CloseDS();
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(13)]
		public virtual extern bool Terminate();
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(14)]
		public virtual extern bool IsCapSupported([In] ScanCapabilityConstants CapNo, ref int Value);
		/// <summary>
		/// Five parameters after CapNo are refs, so the COM side can write into ConType, List,
		/// CurrentIndex and DefaultIndex; ListNum goes in by value, and the Variant form drops it.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(15)]
		public virtual extern int GetCapEnum([In] ScanCapabilityConstants CapNo, ref short ConType, ref float List, ref int CurrentIndex, ref int DefaultIndex, int ListNum);
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(16)]
		public virtual extern bool IsOpenDS();
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(17)]
		public virtual extern void ClearProperty();
		/// <summary>
		/// MarshalAs Struct makes each object argument travel as a VARIANT in the Variant methods,
		/// letting the caller pass whatever type the component accepts.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(18)]
		public virtual extern bool ExecVariant([In][Optional][MarshalAs(UnmanagedType.Struct)] ref object Index);
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(19)]
		public virtual extern bool GetPhysicalSizeVariant([In][MarshalAs(UnmanagedType.Struct)] ref object Width, [MarshalAs(UnmanagedType.Struct)] ref object Height);
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(20)]
		public virtual extern bool GetMinimumSizeVariant([In][MarshalAs(UnmanagedType.Struct)] ref object Width, [MarshalAs(UnmanagedType.Struct)] ref object Height);
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(21)]
		public virtual extern int GetBitDepthVariant([In][MarshalAs(UnmanagedType.Struct)] ref object List);
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(22)]
		public virtual extern bool GetCapRangeVariant([In] ScanCapabilityConstants CapNo, [MarshalAs(UnmanagedType.Struct)] ref object ConType);
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(23)]
		public virtual extern bool IsCapSupportedVariant([In] ScanCapabilityConstants CapNo, [MarshalAs(UnmanagedType.Struct)] ref object Value);
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(24)]
		public virtual extern int GetCapEnumVariant([In] ScanCapabilityConstants CapNo, [MarshalAs(UnmanagedType.Struct)] ref object ConType, [MarshalAs(UnmanagedType.Struct)] ref object List, [MarshalAs(UnmanagedType.Struct)] ref object CurrentIndex, [MarshalAs(UnmanagedType.Struct)] ref object DefaultIndex);
	}

	#endregion
}
