/*
 * Declares the managed view of a COM type library: sets of enum values, the dual interface
 * IImageKitThumb, the creatable class ImageKitThumbClass, the dispatch-only event interface
 * _IImageKitThumbEvents, and one delegate type per event. Calls run from managed code through
 * IImageKitThumb or ImageKitThumbClass into the COM object, which keeps its own state between
 * calls. Events run the other way: the COM object invokes _IImageKitThumbEvents members by DispId,
 * and the runtime hands them to handlers shaped like the delegates. Every Guid, DispId and
 * signature must match the type library, or calls reach the wrong member or fail at run time.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace IMAGEKIT7THUMBLib
{
	/// <summary>
	/// Members take C# default values counting from 0 in declaration order, so ikFlat is 0 and
	/// ikRaised is 2; COM sees only these integers, so inserting or reordering members shifts every
	/// later value.
	/// </summary>
	[Guid("09644C52-E3B1-4736-95C1-6DA3BE1D2C7E")]
	public enum AppearanceConstants
	{
		ikFlat,
		ikLowered,
		ikRaised
	}

	/// <summary>
	/// Eighteen members are numbered 0 through 17, from ikCursorARROW to ikCursorDefault, so a new
	/// member placed anywhere but the end renumbers all those after it.
	/// </summary>
	[Guid("7DBE35BA-F1E2-4958-A66E-EE0596B3BB78")]
	public enum CursorTypeConstants
	{
		ikCursorARROW,
		ikCursorAPPSTARTING,
		ikCursorCROSS,
		ikCursorHELP,
		ikCursorIBEAM,
		ikCursorICON,
		ikCursorNO,
		ikCursorSIZE,
		ikCursorSIZEALL,
		ikCursorSIZENESW,
		ikCursorSIZENS,
		ikCursorSIZENWSE,
		ikCursorSIZEWE,
		ikCursorUPARROW,
		ikCursorWAIT,
		ikCursorCustom,
		ikCursorNoShow,
		ikCursorDefault
	}

	[ComImport]
	[Guid("8232A287-7D51-4482-8376-DB381C465B64")]
	[TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FDual)]
	public partial interface IImageKitThumb
	{
		/// <summary>
		/// With no InterfaceType attribute the interface is treated as dual, so early-bound calls
		/// use vtable slots in declaration order, and the members must keep this order. SpecialName
		/// marks this member as a property accessor rather than an ordinary method.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[SpecialName]
		[DispId(-512)]
		void let_Font([In] [MarshalAs(UnmanagedType.Interface)] [ComAliasName("stdole.IFontDisp")] stdole.IFontDisp ppFont);

		/// <summary>
		/// InternalCall means the runtime's COM call path supplies the body; no managed code runs
		/// here.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(-552)]
		void About();

		/// <summary>
		/// Late-bound callers reach a member only through its DispId, so the ids 1 to 10 must not
		/// be changed or swapped.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1)]
		bool GetFiles();

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(2)]
		bool Display();

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(3)]
		void Refresh();

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(4)]
		bool Scroll();

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(5)]
		void UpdateThumbnailFile();

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(6)]
		void Clear();

		/// <summary>
		/// ImageNumber is a 16-bit short, so no index above 32767 can be passed; the COM object
		/// decides which indices it accepts.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(7)]
		bool IsSelected([In] short ImageNumber);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(8)]
		bool SelectImage([In] short ImageNumber);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(9)]
		bool DeSelectImage([In] short ImageNumber);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(10)]
		bool Delete([In] short ImageNumber);
	}

	[ComImport]
	[Guid("5FB1F7C1-76D0-4B6F-A898-F62EE25BFD58")]
	[ClassInterface(ClassInterfaceType.None)]
	[ComSourceInterfaces("IMAGEKIT7THUMBLib._IImageKitThumbEvents\0\0")]
	[TypeLibType(TypeLibTypeFlags.FCanCreate)]
	public partial class ImageKitThumbClass : IImageKitThumb, ImageKitThumb, _IImageKitThumbEvents_Event
	{
		/// <summary>
		/// Each extern virtual member has no managed body, and the runtime forwards the call to the
		/// COM object behind this instance. Order and DispIds mirror IImageKitThumb one for one.
		/// FCanCreate lets managed code create the class with new, which activates the COM class by
		/// its Guid.
		/// </summary>
		[DispId(-512)]
		[SpecialName]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void let_Font([In] [MarshalAs(UnmanagedType.Interface)] [ComAliasName("stdole.IFontDisp")] stdole.IFontDisp ppFont);

		[DispId(-552)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void About();

		[DispId(1)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern bool GetFiles();

		[DispId(2)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern bool Display();

		[DispId(3)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void Refresh();

		[DispId(4)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern bool Scroll();

		[DispId(5)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void UpdateThumbnailFile();

		[DispId(6)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void Clear();

		[DispId(7)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern bool IsSelected([In] short ImageNumber);

		[DispId(8)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern bool SelectImage([In] short ImageNumber);

		[DispId(9)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern bool DeSelectImage([In] short ImageNumber);

		[DispId(10)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern bool Delete([In] short ImageNumber);
	}

	/// <summary>
	/// Values run from 0 for ikSortNone to 8 for ikSortDirFileExtDate.
	/// </summary>
	[Guid("D4B67B1B-2CE0-490B-8C3C-7DC2C9672FBC")]
	public enum SortConstants
	{
		ikSortNone,
		ikSortFileName,
		ikSortDate,
		ikSortFileExtName,
		ikSortFileExtDate,
		ikSortDirFileName,
		ikSortDirDate,
		ikSortDirFileExtName,
		ikSortDirFileExtDate
	}

	/// <summary>
	/// Values are 0, 1 and 2 in declaration order.
	/// </summary>
	[Guid("35D0BBCA-3FD8-4CD3-A18D-CB8C21A68EBC")]
	public enum SortDateConstants
	{
		ikSortDateCreationTime,
		ikSortDateLastWriteTime,
		ikSortDateLastAccessTime
	}

	/// <summary>
	/// ikSortOrderInc is 0 and ikSortOrderDec is 1.
	/// </summary>
	[Guid("BDAA6663-C4E2-46A8-A49D-45FDEAA86BB8")]
	public enum SortOrderConstants
	{
		ikSortOrderInc,
		ikSortOrderDec
	}

	/// <summary>
	/// Values run from 0 for ikThumbRd to 4 for ikThumbRdImage.
	/// </summary>
	[Guid("72C9AA08-B15A-463F-A6CD-59B38CBC339E")]
	public enum ThumbnailReadModeConstants
	{
		ikThumbRd,
		ikThumbRdDsp,
		ikThumbRdMultiImg,
		ikThumbRdDspMultiImg,
		ikThumbRdImage
	}

	[Guid("0043C158-DCCA-4E7A-9102-7133514E2448")]
	public enum ThumbnailScrollConstants
	{
		ikThumbVertical,
		ikThumbHorizontal
	}

	/// <summary>
	/// ikButton is 0, ikFilm 1 and ikCustom 2.
	/// </summary>
	[Guid("8343783A-605F-4606-903E-5F2F0FA115CF")]
	public enum ThumbnailStyleConstants
	{
		ikButton,
		ikFilm,
		ikCustom
	}

	/// <summary>
	/// InterfaceIsIDispatch means each event arrives through IDispatch Invoke with its DispId, so
	/// ids, not declaration order, decide which handler runs. ImageKitThumbClass names this
	/// interface in ComSourceInterfaces as a null-separated list ended by a double null.
	/// </summary>
	[ComImport]
	[Guid("D09B3164-F817-4349-8F3D-F999FB294647")]
	[TypeLibType(TypeLibTypeFlags.FDispatchable)]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	public interface _IImageKitThumbEvents
	{
		/// <summary>
		/// PreserveSig keeps each event signature exactly as declared, so the runtime turns no
		/// HRESULT into an exception. The ids -600 to -607 are the standard OLE dispatch ids for
		/// the stock click, key and mouse events.
		/// </summary>
		[DispId(-600)]
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		void Click();

		[DispId(-601)]
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		void DblClick();

		[DispId(-602)]
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		void KeyDown([In] short KeyCode, short Shift);

		[DispId(-603)]
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		void KeyPress([In] short KeyAscii);

		[DispId(-604)]
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		void KeyUp([In] short KeyCode, short Shift);

		/// <summary>
		/// Button and Shift arrive as shorts, while x and y are 32-bit ints, unlike the short
		/// rectangle edges of the later events.
		/// </summary>
		[DispId(-605)]
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		void MouseDown([In] short Button, short Shift, int x, int y);

		[DispId(-606)]
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		void MouseMove([In] short Button, short Shift, int x, int y);

		[DispId(-607)]
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		void MouseUp([In] short Button, short Shift, int x, int y);

		/// <summary>
		/// BStr marshaling turns each incoming COM string into a managed string. ImageNumber and
		/// MaxImage are shorts, which caps both at 32767.
		/// </summary>
		[DispId(1)]
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		void StartLoadFile([In] [MarshalAs(UnmanagedType.BStr)] string PathName, [MarshalAs(UnmanagedType.BStr)] string FileName, short ImageNumber, short MaxImage);

		[DispId(2)]
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		void EndLoadFile([In] [MarshalAs(UnmanagedType.BStr)] string PathName, [MarshalAs(UnmanagedType.BStr)] string FileName, short ImageNumber, short MaxImage);

		/// <summary>
		/// Left, Top, Right and Bottom are shorts, so each edge falls within -32768 to 32767.
		/// </summary>
		[DispId(3)]
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		void SelectFile([In] [MarshalAs(UnmanagedType.BStr)] string PathName, [MarshalAs(UnmanagedType.BStr)] string FileName, short ImageNumber, short MaxImage, short Left, short Top, short Right, short Bottom);

		[DispId(4)]
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		void MouseMoveOnThumb([In] [MarshalAs(UnmanagedType.BStr)] string PathName, [MarshalAs(UnmanagedType.BStr)] string FileName, short ImageNumber, short MaxImage, short Left, short Top, short Right, short Bottom);

		[DispId(5)]
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		void ShowThumbImage([In] [MarshalAs(UnmanagedType.BStr)] string PathName, [MarshalAs(UnmanagedType.BStr)] string FileName, short ImageNumber, short MaxImage, short Left, short Top, short Right, short Bottom);

		[DispId(6)]
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		void DropFileInThumb([In] [MarshalAs(UnmanagedType.BStr)] string PathName, [MarshalAs(UnmanagedType.BStr)] string FileName);
	}

	/// <summary>
	/// ComVisible(false) keeps these delegates out of any type library exported to COM. Each one
	/// mirrors the parameters of one event method so that a handler can be attached to the matching
	/// event.
	/// </summary>
	[ComVisible(false)]
	public delegate void _IImageKitThumbEvents_ClickEventHandler();

	[ComVisible(false)]
	public delegate void _IImageKitThumbEvents_DblClickEventHandler();

	[ComVisible(false)]
	public delegate void _IImageKitThumbEvents_DropFileInThumbEventHandler([In] [MarshalAs(UnmanagedType.BStr)] string PathName, [MarshalAs(UnmanagedType.BStr)] string FileName);

	[ComVisible(false)]
	public delegate void _IImageKitThumbEvents_EndLoadFileEventHandler([In] [MarshalAs(UnmanagedType.BStr)] string PathName, [MarshalAs(UnmanagedType.BStr)] string FileName, short ImageNumber, short MaxImage);

	[ComVisible(false)]
	public delegate void _IImageKitThumbEvents_KeyDownEventHandler([In] short KeyCode, short Shift);

	[ComVisible(false)]
	public delegate void _IImageKitThumbEvents_KeyPressEventHandler([In] short KeyAscii);

	[ComVisible(false)]
	public delegate void _IImageKitThumbEvents_KeyUpEventHandler([In] short KeyCode, short Shift);

	[ComVisible(false)]
	public delegate void _IImageKitThumbEvents_MouseDownEventHandler([In] short Button, short Shift, int x, int y);

	[ComVisible(false)]
	public delegate void _IImageKitThumbEvents_MouseMoveEventHandler([In] short Button, short Shift, int x, int y);

	[ComVisible(false)]
	public delegate void _IImageKitThumbEvents_MouseMoveOnThumbEventHandler([In] [MarshalAs(UnmanagedType.BStr)] string PathName, [MarshalAs(UnmanagedType.BStr)] string FileName, short ImageNumber, short MaxImage, short Left, short Top, short Right, short Bottom);

	[ComVisible(false)]
	public delegate void _IImageKitThumbEvents_MouseUpEventHandler([In] short Button, short Shift, int x, int y);

	[ComVisible(false)]
	public delegate void _IImageKitThumbEvents_SelectFileEventHandler([In] [MarshalAs(UnmanagedType.BStr)] string PathName, [MarshalAs(UnmanagedType.BStr)] string FileName, short ImageNumber, short MaxImage, short Left, short Top, short Right, short Bottom);

	[ComVisible(false)]
	public delegate void _IImageKitThumbEvents_ShowThumbImageEventHandler([In] [MarshalAs(UnmanagedType.BStr)] string PathName, [MarshalAs(UnmanagedType.BStr)] string FileName, short ImageNumber, short MaxImage, short Left, short Top, short Right, short Bottom);

	/// <summary>
	/// Delegate parameter lists, BStr marshaling included, must stay identical to the event
	/// interface, or handlers will no longer match the events they are attached to.
	/// </summary>
	[ComVisible(false)]
	public delegate void _IImageKitThumbEvents_StartLoadFileEventHandler([In] [MarshalAs(UnmanagedType.BStr)] string PathName, [MarshalAs(UnmanagedType.BStr)] string FileName, short ImageNumber, short MaxImage);
}
