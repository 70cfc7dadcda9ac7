' Declares the COM scanning interface IScan and the integer enumerations used with an image kit
' library. Each enum's TypeIdentifier pairs a library GUID with the type's full name, so these
' local definitions are treated as the same type as the library's own and can cross assembly
' boundaries. IScan's UiMode, TransferMode and Compression properties take values of
' ScanUIModeConstants, ScanTransferConstants and ScanCompressionConstants, while the other enums
' are not referenced by IScan in this file. All IScan members are dispatched by DispId, and every
' enum member carries an explicit number.
Imports ZalroLia
Imports System.Runtime.InteropServices

Namespace Global.IMAGEKIT7Lib

	''' <summary>
	''' Only the integer value crosses to COM, so renumbering any member here would silently select
	''' a different option in the library.
	''' </summary>
	<TypeIdentifier("b6d10618-ca85-4ae6-96d7-d92c071bf4e2", "IMAGEKIT7Lib.AppearanceConstants"), _
	 Guid("BF5A6D55-1079-40C3-AC36-A3CD7E0D3B05")> _
	Public Enum AppearanceConstants As Integer
		ikFlat = 0
		ikLowered = 1
		ikRaised = 2
	End Enum

	<TypeIdentifier("b6d10618-ca85-4ae6-96d7-d92c071bf4e2", "IMAGEKIT7Lib.AreaSelectModeConstants"), _
	 Guid("72425A34-BBBF-4C50-8AAA-3792B1AB1388")> _
	Public Enum AreaSelectModeConstants As Integer
		ikEffectMask = 0
		ikEffectAll = 1
		ikEffectPolygon = 2
		ikEffectEllipse = 3
	End Enum

	<TypeIdentifier("b6d10618-ca85-4ae6-96d7-d92c071bf4e2", "IMAGEKIT7Lib.DispModeConstants"), _
	 Guid("F9472389-7F80-4466-9B86-695F9EAB6EDD")> _
	Public Enum DispModeConstants As Integer
		ikClear = 0
		ikScale = 1
		ikStretch = 2
		ikActualSize = 3
		ikFitToWidth = 4
		ikFitToHeight = 5
	End Enum

	<Guid("245555E0-6A45-486A-B122-3E9A24D56664"), _
	 TypeIdentifier("b6d10618-ca85-4ae6-96d7-d92c071bf4e2", "IMAGEKIT7Lib.EditToolBarModeConstants")> _
	Public Enum EditToolBarModeConstants As Integer
		ikHide = 0
		ikRaster = 1
		ikVector = 2
	End Enum

	<ComImport(), _
	 TypeIdentifier(), _
	 Guid("B70B0421-27FC-4BB7-8563-8F95ECBDBBEF")> _
	Public Interface IScan

		''' <summary>
		''' hWnd is a 32-bit Integer, so a window handle must fit in 32 bits to be passed, and the
		''' four text arguments go as BSTR; the Boolean result reports the COM side's outcome.
		''' </summary>
		<DispId(2)> _
		Function Initialize(<[In]()> ByVal hWnd As Integer, _
			ByVal MajorNum As Short, _
			ByVal MinorNum As Short, _
			<MarshalAs(UnmanagedType.BStr)> ByVal VersionInfo As String, _
			<MarshalAs(UnmanagedType.BStr)> ByVal Manufacturer As String, _
			<MarshalAs(UnmanagedType.BStr)> ByVal ProductFamily As String, _
			<MarshalAs(UnmanagedType.BStr)> ByVal ProductName As String) As Boolean

		<DispId(6)> _
		Function List() As Boolean

		<DispId(13)> _
		Function Terminate() As Boolean

		<DispId(17)> _
		Sub ClearProperty()

		''' <summary>
		''' Index is passed ByRef as an optional VARIANT, so the COM side can write a value back
		''' into the caller's variable.
		''' </summary>
		<DispId(18)> _
		Function ExecVariant(<[In](), [Optional](), MarshalAs(UnmanagedType.Struct)> ByRef Index As Object) As Boolean

		''' <summary>
		''' These three properties use the enums below as their types, but .NET does not reject an
		''' integer outside the listed members before sending it.
		''' </summary>
		<DispId(61)> _
		Property UiMode() As ScanUIModeConstants

		<DispId(63)> _
		Property TransferMode() As ScanTransferConstants

		<DispId(64)> _
		Property Compression() As ScanCompressionConstants

		''' <summary>
		''' DsName can only be set, while DsNameList is read back as a single BSTR, so several
		''' names, if present, arrive inside one string.
		''' </summary>
		<DispId(72)> _
		WriteOnly Property DsName() As String

		<DispId(96)> _
		ReadOnly Property DsNameList() As <MarshalAs(UnmanagedType.BStr)> String

		<DispId(98)> _
		ReadOnly Property ScanCount() As Integer

	End Interface

	<TypeIdentifier("b6d10618-ca85-4ae6-96d7-d92c071bf4e2", "IMAGEKIT7Lib.InOutSelectModeConstants"), _
	 Guid("05251298-1AC2-4EE5-BD9E-F2CE068AC229")> _
	Public Enum InOutSelectModeConstants As Integer
		ikOutside = 0
		ikInside = 1
	End Enum

	<TypeIdentifier("b6d10618-ca85-4ae6-96d7-d92c071bf4e2", "IMAGEKIT7Lib.LoadFileConstants"), _
	 Guid("B57E164E-EC02-4AA3-B10A-30ED8F1C553C")> _
	Public Enum LoadFileConstants As Integer
		ikLoad = 0
		ikLoadBMP = 1
		ikLoadJPEG = 2
		ikLoadGIF = 3
		ikLoadTIFF = 4
		ikLoadPNG = 5
		ikLoadFPX = 6
		ikLoadPCX = 7
		ikLoadWMF = 8
		ikLoadEMF = 9
		ikLoadDXF = 10
		ikLoadSVG = 11
		ikLoadJPEG2000 = 12
		ikLoadSXFP21 = 13
		ikLoadSXFSFC = 14
	End Enum

	<TypeIdentifier("b6d10618-ca85-4ae6-96d7-d92c071bf4e2", "IMAGEKIT7Lib.MagnifierTypeConstants"), _
	 Guid("C1C13ECE-692B-48B5-852A-DC8D6AE8B9CC")> _
	Public Enum MagnifierTypeConstants As Integer
		ikRectangleMagnifier = 0
		ikRoundRectMagnifier = 1
		ikEllipseMagnifier = 2
	End Enum

	''' <summary>
	''' Numbering is independent of LoadFileConstants: JPEG is 2 in both, but GIF is 3 for loading
	''' and 4 for saving, so a load value cannot be reused as a save value.
	''' </summary>
	<TypeIdentifier("b6d10618-ca85-4ae6-96d7-d92c071bf4e2", "IMAGEKIT7Lib.SaveFileConstants"), _
	 Guid("36D72092-21E0-4762-9541-276E65B26B0A")> _
	Public Enum SaveFileConstants As Integer
		ikSaveBMP = 0
		ikSaveBMPRLE = 1
		ikSaveJPEG = 2
		ikSaveJPEGProgress = 3
		ikSaveGIF = 4
		ikSaveTIFFNoncompressed = 5
		ikSaveTIFFCcittrle = 6
		ikSaveTIFFGroup3_1D = 7
		ikSaveTIFFGroup3_2D = 8
		ikSaveTIFFGroup4 = 9
		ikSaveTIFFPackbits = 10
		ikSaveTIFFLZW = 11
		ikSavePNG = 12
		ikSaveFPXNoncompressed = 13
		ikSaveFPXSingleColor = 14
		ikSaveFPXJpeg = 15
		ikSavePCX = 16
		ikSaveWMF = 17
		ikSaveEMF = 18
		ikSaveDXF = 19
		ikSaveSVG = 20
		ikSaveJPEG2000 = 21
		ikSaveJPEG2000Stream = 22
		ikSaveSXFP21 = 23
		ikSaveSXFSFC = 24
		ikSaveTIFFJPEG = 25
	End Enum

	''' <summary>
	''' Numbers here do not line up with the save formats either: group 4 is ikSaveTIFFGroup4 = 9
	''' but ikScanGroup4 = 5, so conversions must go by name, not by value.
	''' </summary>
	<Guid("61D84F2A-43D5-4B25-892A-589EB581C559"), _
	 TypeIdentifier("b6d10618-ca85-4ae6-96d7-d92c071bf4e2", "IMAGEKIT7Lib.ScanCompressionConstants")> _
	Public Enum ScanCompressionConstants As Integer
		ikScanNoCompress = 0
		ikScanPackbits = 1
		ikScanGroup3_1D = 2
		ikScanGroup3_1D_EOL = 3
		ikScanGroup3_2D = 4
		ikScanGroup4 = 5
		ikScanJPEG = 6
		ikScanLZW = 7
		ikScanJBIG = 8
		ikScanPNG = 9
		ikScanRLE4 = 10
		ikScanRLE8 = 11
		ikScanBITFIELDS = 12
	End Enum

	''' <summary>
	''' Supplies the values for IScan.TransferMode.
	''' </summary>
	<TypeIdentifier("b6d10618-ca85-4ae6-96d7-d92c071bf4e2", "IMAGEKIT7Lib.ScanTransferConstants"), _
	 Guid("FA9C40E2-E34E-4417-8076-613DB9BF39F6")> _
	Public Enum ScanTransferConstants As Integer
		ikScanNative = 0
		ikScanFile = 1
		ikScanMemory = 2
		ikScanFile2 = 3
	End Enum

	''' <summary>
	''' Supplies the values for IScan.UiMode.
	''' </summary>
	<Guid("461EDF33-EC18-45B2-8A63-FAB6314A7118"), _
	 TypeIdentifier("b6d10618-ca85-4ae6-96d7-d92c071bf4e2", "IMAGEKIT7Lib.ScanUIModeConstants")> _
	Public Enum ScanUIModeConstants As Integer
		ikScanUI = 0
		ikScanUICLOSE = 1
		ikScanNONUI = 2
	End Enum

	<TypeIdentifier("b6d10618-ca85-4ae6-96d7-d92c071bf4e2", "IMAGEKIT7Lib.SelEditFuncConstants"), _
	 Guid("1A28D7CB-9B85-449B-86FE-C730E0FCE08A")> _
	Public Enum SelEditFuncConstants As Integer
		ikArrow = 0
		ikZoom = 1
		ikSelect = 2
		ikFreeSelect = 3
		ikPen = 4
		ikSelectColor = 5
		ikRectangle = 6
		ikEllipse = 7
		ikRoundRect = 8
		ikLine = 9
		ikBezier = 10
		ikFillColor = 11
		ikAirBrush = 12
		ikText = 13
		ikFont = 14
		ikEraser = 15
		ikPolyline = 16
		ikPolygon = 17
		ikStamp = 18
		ikImage = 19
	End Enum

	<Guid("4D0F5258-A10B-4DE2-A644-A4C7183C52CA"), _
	 TypeIdentifier("b6d10618-ca85-4ae6-96d7-d92c071bf4e2", "IMAGEKIT7Lib.UnitConstants")> _
	Public Enum UnitConstants As Integer
		ikNone = 0
		ikPixel = 1
		ikmm = 2
		ikInch = 3
	End Enum
End Namespace
