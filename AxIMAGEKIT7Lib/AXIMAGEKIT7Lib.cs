/*
 * Turns callbacks from the image control's COM event interface into .NET events on an AxImageKit
 * host. The COM side calls a method on AxImageKitEventMulticaster. That method packs the
 * callback's arguments into a new event-argument object, or a plain System.EventArgs when the
 * callback has none. It then passes that object to the matching RaiseOn method of the parent it
 * was built with. The small classes at the top hold the arguments for the pan-window click and the
 * file load and save callbacks. A multicaster must be constructed with a non-null parent before
 * any callback arrives, because every callback method dereferences parent without a check.
 */
using System;
using System.Runtime.InteropServices;
using Microsoft.Win32;
using System.Drawing.Imaging;
using System.Windows.Forms;

namespace AxIMAGEKIT7Lib
{
	// Event objects
	public class _IImageKitEvents_ClickOnPanWindowEvent
	{
		/// <summary>
		/// Holds the coordinates exactly as ClickOnPanWindow received them; no conversion or
		/// scaling happens on the way to handlers.
		/// </summary>
		public int x;
		public int y;
		/// <summary>
		/// The parameters have the same names as the fields, so the this qualifier is what makes
		/// each assignment store into the field rather than into the parameter.
		/// </summary>
		public _IImageKitEvents_ClickOnPanWindowEvent( int x, int y )
		{
			this.x = x;
			this.y = y;
		}
	}

	/// <summary>
	/// Carries the file name reported when a load begins; StartLoad builds a fresh instance for
	/// every callback, so handlers never share one.
	/// </summary>
	public class _IImageKitEvents_StartLoadEvent
	{
		/// <summary>
		/// Public and writable, but StartLoad never reads it back after raising the event, so a
		/// value a handler writes here goes nowhere.
		/// </summary>
		public string fileName;
		public _IImageKitEvents_StartLoadEvent( string fileName )
		{
			this.fileName = fileName;
		}
	}

	/// <summary>
	/// Same shape as the start-load holder, but EndLoad is the only method that creates it, so its
	/// type alone tells a handler which phase fired.
	/// </summary>
	public class _IImageKitEvents_EndLoadEvent
	{
		public string fileName;
		public _IImageKitEvents_EndLoadEvent( string fileName )
		{
			this.fileName = fileName;
		}
	}

	/// <summary>
	/// Created only by StartSave, one instance per callback, carrying the name it was given
	/// unchanged.
	/// </summary>
	public class _IImageKitEvents_StartSaveEvent
	{
		public string fileName;
		public _IImageKitEvents_StartSaveEvent( string fileName )
		{
			this.fileName = fileName;
		}
	}

	/// <summary>
	/// Created only by EndSave; like the load holders, nothing reads the field back after the event
	/// is raised.
	/// </summary>
	public class _IImageKitEvents_EndSaveEvent
	{
		public string fileName;
		public _IImageKitEvents_EndSaveEvent( string fileName )
		{
			this.fileName = fileName;
		}
	}

	// Event multicaster
	[ClassInterface(ClassInterfaceType.None)]
	public class AxImageKitEventMulticaster: IMAGEKIT7Lib._IImageKitEvents
	{

		/// <summary>
		/// The host that owns the .NET events; it is assigned once in the constructor and never
		/// replaced, so every callback of one multicaster reaches the same host.
		/// </summary>
		AxImageKit parent;
		/// <summary>
		/// Stores the reference without checking it; a null parent only fails later, as a
		/// NullReferenceException inside the first callback.
		/// </summary>
		public AxImageKitEventMulticaster( AxImageKit parent )
		{
			this.parent = parent;
		}

		// _IImageKitEvents_EndPopUpMenuEvent
		public virtual void EndPopUpMenu()
		{
			System.EventArgs e = new System.EventArgs();
			// Passing parent as the sender means handlers see the AxImageKit host, not this
			// multicaster, as the source of the event.
			parent.RaiseOnEndPopUpMenu( parent, e);
		}

		// _IImageKitEvents_EditToolBarEvent
		public virtual void EditToolBar(IMAGEKIT7Lib.EditToolBarModeConstants mode)
		{
			// The mode enum value from the control is forwarded unchanged; no range check is made
			// on it.
			_IImageKitEvents_EditToolBarEvent e = new _IImageKitEvents_EditToolBarEvent(mode);
			parent.RaiseOnEditToolBar( parent, e);
		}

		// _IImageKitEvents_PanWindowEvent
		public virtual void PanWindow(bool show)
		{
			_IImageKitEvents_PanWindowEvent e = new _IImageKitEvents_PanWindowEvent(show);
			parent.RaiseOnPanWindowEvent( parent, e);
		}

		// _IImageKitEvents_ClickOnPanWindowEvent
		public virtual void ClickOnPanWindow(int x, int y)
		{
			// For example, a click reported at x=120, y=45 becomes an argument object holding
			// x=120 and y=45, raised through RaiseOnClickOnPanWindow.
			_IImageKitEvents_ClickOnPanWindowEvent e = new _IImageKitEvents_ClickOnPanWindowEvent(x, y);
			parent.RaiseOnClickOnPanWindow( parent, e);
		}

		// _IImageKitEvents_MagnifierMouseDownEvent
		public virtual void MagnifierMouseDown(short button, short shift, int x, int y)
		{
			// Button, shift and both coordinates keep the order of the callback's own parameters;
			// the two magnifier handlers below follow the same pattern.
			_IImageKitEvents_MagnifierMouseDownEvent e = new _IImageKitEvents_MagnifierMouseDownEvent(button, shift, x, y);
			parent.RaiseOnMagnifierMouseDown( parent, e);
		}

		// _IImageKitEvents_MagnifierMouseMoveEvent
		public virtual void MagnifierMouseMove(short button, short shift, int x, int y)
		{
			_IImageKitEvents_MagnifierMouseMoveEvent e = new _IImageKitEvents_MagnifierMouseMoveEvent(button, shift, x, y);
			parent.RaiseOnMagnifierMouseMove( parent, e);
		}

		// _IImageKitEvents_MagnifierMouseUpEvent
		public virtual void MagnifierMouseUp(short button, short shift, int x, int y)
		{
			_IImageKitEvents_MagnifierMouseUpEvent e = new _IImageKitEvents_MagnifierMouseUpEvent(button, shift, x, y);
			parent.RaiseOnMagnifierMouseUp( parent, e);
		}

		// _IImageKitEvents_StartVectorToRasterEvent
		public virtual void StartVectorToRaster()
		{
			// Callbacks with no data still get a new EventArgs each time instead of sharing a
			// single instance.
			System.EventArgs e = new System.EventArgs();
			parent.RaiseOnStartVectorToRaster( parent, e);
		}

		// _IImageKitEvents_EndVectorToRasterEvent
		public virtual void EndVectorToRaster()
		{
			System.EventArgs e = new System.EventArgs();
			parent.RaiseOnEndVectorToRaster( parent, e);
		}

		// _IImageKitEvents_ClickEvent
		public virtual void Click()
		{
			System.EventArgs e = new System.EventArgs();
			parent.RaiseOnClickEvent( parent, e);
		}

		// _IImageKitEvents_DblClickEvent
		public virtual void DblClick()
		{
			System.EventArgs e = new System.EventArgs();
			parent.RaiseOnDblClick( parent, e);
		}

		// _IImageKitEvents_KeyDownEvent
		public virtual void KeyDown(short keyCode, short shift)
		{
			_IImageKitEvents_KeyDownEvent e = new _IImageKitEvents_KeyDownEvent(keyCode, shift);
			// Key code and shift state stay as the short values the control sent; nothing here
			// converts them to Windows Forms key types.
			parent.RaiseOnKeyDownEvent( parent, e);
		}

		// _IImageKitEvents_KeyPressEvent
		public virtual void KeyPress(short keyAscii)
		{
			_IImageKitEvents_KeyPressEvent e = new _IImageKitEvents_KeyPressEvent(keyAscii);
			// Only the key value is forwarded; there is no shift argument for this callback.
			parent.RaiseOnKeyPressEvent( parent, e);
		}

		// _IImageKitEvents_KeyUpEvent
		public virtual void KeyUp(short keyCode, short shift)
		{
			_IImageKitEvents_KeyUpEvent e = new _IImageKitEvents_KeyUpEvent(keyCode, shift);
			parent.RaiseOnKeyUpEvent( parent, e);
		}

		// _IImageKitEvents_MouseDownEvent
		public virtual void MouseDown(short button, short shift, int x, int y)
		{
			_IImageKitEvents_MouseDownEvent e = new _IImageKitEvents_MouseDownEvent(button, shift, x, y);
			// The plain mouse callbacks forward four values; the image-level mouse callbacks
			// further down forward twelve.
			parent.RaiseOnMouseDownEvent( parent, e);
		}

		// _IImageKitEvents_MouseMoveEvent
		public virtual void MouseMove(short button, short shift, int x, int y)
		{
			_IImageKitEvents_MouseMoveEvent e = new _IImageKitEvents_MouseMoveEvent(button, shift, x, y);
			parent.RaiseOnMouseMoveEvent( parent, e);
		}

		// _IImageKitEvents_MouseUpEvent
		public virtual void MouseUp(short button, short shift, int x, int y)
		{
			_IImageKitEvents_MouseUpEvent e = new _IImageKitEvents_MouseUpEvent(button, shift, x, y);
			parent.RaiseOnMouseUpEvent( parent, e);
		}

		// _IImageKitEvents_StartDispImageEvent
		public virtual void StartDispImage(int originX, int originY, int left, int top, int right, int bottom, double scaleWidth, double scaleHeight)
		{
			// Eight values are passed in callback order; the two scale factors are doubles and
			// reach handlers without rounding.
			_IImageKitEvents_StartDispImageEvent e = new _IImageKitEvents_StartDispImageEvent(originX, originY, left, top, right, bottom, scaleWidth, scaleHeight);
			parent.RaiseOnStartDispImage( parent, e);
		}

		// _IImageKitEvents_EndDispImageEvent
		public virtual void EndDispImage(int originX, int originY, int left, int top, int right, int bottom, double scaleWidth, double scaleHeight)
		{
			_IImageKitEvents_EndDispImageEvent e = new _IImageKitEvents_EndDispImageEvent(originX, originY, left, top, right, bottom, scaleWidth, scaleHeight);
			parent.RaiseOnEndDispImage( parent, e);
		}

		// _IImageKitEvents_GetDragDropFileNameEvent
		public virtual void GetDragDropFileName(string fileName, short page)
		{
			// The page number travels as a short next to the dropped file's name.
			_IImageKitEvents_GetDragDropFileNameEvent e = new _IImageKitEvents_GetDragDropFileNameEvent(fileName, page);
			parent.RaiseOnGetDragDropFileName( parent, e);
		}

		// _IImageKitEvents_ScrollDispImageEvent
		public virtual void ScrollDispImage(short scrollCode, short pos, IMAGEKIT7Lib.MouseWheelConstants direction)
		{
			// The scroll code, position and wheel direction are forwarded as received; this method
			// does no scrolling itself.
			_IImageKitEvents_ScrollDispImageEvent e = new _IImageKitEvents_ScrollDispImageEvent(scrollCode, pos, direction);
			parent.RaiseOnScrollDispImage( parent, e);
		}

		// _IImageKitEvents_MouseWheelUpImageEvent
		public virtual void MouseWheelUpImage(short shift, IMAGEKIT7Lib.MouseWheelConstants direction)
		{
			_IImageKitEvents_MouseWheelUpImageEvent e = new _IImageKitEvents_MouseWheelUpImageEvent(shift, direction);
			parent.RaiseOnMouseWheelUpImage( parent, e);
		}

		// _IImageKitEvents_MouseWheelDownImageEvent
		public virtual void MouseWheelDownImage(short shift, IMAGEKIT7Lib.MouseWheelConstants direction)
		{
			_IImageKitEvents_MouseWheelDownImageEvent e = new _IImageKitEvents_MouseWheelDownImageEvent(shift, direction);
			parent.RaiseOnMouseWheelDownImage( parent, e);
		}

		// _IImageKitEvents_MouseDownSelectLayerImageEvent
		public virtual void MouseDownSelectLayerImage(short index, int x, int y)
		{
			// The layer index arrives as a short together with the point where the press happened.
			_IImageKitEvents_MouseDownSelectLayerImageEvent e = new _IImageKitEvents_MouseDownSelectLayerImageEvent(index, x, y);
			parent.RaiseOnMouseDownSelectLayerImage( parent, e);
		}

		// _IImageKitEvents_MouseUpSelectLayerImageEvent
		public virtual void MouseUpSelectLayerImage(short index, int x, int y)
		{
			_IImageKitEvents_MouseUpSelectLayerImageEvent e = new _IImageKitEvents_MouseUpSelectLayerImageEvent(index, x, y);
			parent.RaiseOnMouseUpSelectLayerImage( parent, e);
		}

		// _IImageKitEvents_MouseDownImageEvent
		public virtual void MouseDownImage(short button, short shift, int originX, int originY, int left, int top, int right, int bottom, double scaleWidth, double scaleHeight, int x, int y)
		{
			// Twelve arguments are forwarded positionally. Several neighbours share a type, such
			// as left and top, so swapping two of them would still compile and quietly deliver
			// wrong values.
			_IImageKitEvents_MouseDownImageEvent e = new _IImageKitEvents_MouseDownImageEvent(button, shift, originX, originY, left, top, right, bottom, scaleWidth, scaleHeight, x, y);
			parent.RaiseOnMouseDownImage( parent, e);
		}

		// _IImageKitEvents_MouseUpImageEvent
		public virtual void MouseUpImage(short button, short shift, int originX, int originY, int left, int top, int right, int bottom, double scaleWidth, double scaleHeight, int x, int y)
		{
			_IImageKitEvents_MouseUpImageEvent e = new _IImageKitEvents_MouseUpImageEvent(button, shift, originX, originY, left, top, right, bottom, scaleWidth, scaleHeight, x, y);
			parent.RaiseOnMouseUpImage( parent, e);
		}

		// _IImageKitEvents_MouseMoveImageEvent
		public virtual void MouseMoveImage(short button, short shift, int originX, int originY, int left, int top, int right, int bottom, double scaleWidth, double scaleHeight, int x, int y)
		{
			_IImageKitEvents_MouseMoveImageEvent e = new _IImageKitEvents_MouseMoveImageEvent(button, shift, originX, originY, left, top, right, bottom, scaleWidth, scaleHeight, x, y);
			parent.RaiseOnMouseMoveImage( parent, e);
		}

		// _IImageKitEvents_ProgressEvent
		public virtual void Progress(short percent)
		{
			// The percentage is passed through as is; nothing here clamps it to 0–100 or skips
			// repeated values.
			_IImageKitEvents_ProgressEvent e = new _IImageKitEvents_ProgressEvent(percent);
			parent.RaiseOnProgress( parent, e);
		}

		// _IImageKitEvents_StartLoadEvent
		public virtual void StartLoad(string fileName)
		{
			_IImageKitEvents_StartLoadEvent e = new _IImageKitEvents_StartLoadEvent(fileName);
			// The file name is forwarded without a check, so a null from the control reaches
			// handlers as null.
			parent.RaiseOnStartLoad( parent, e);
		}

		// _IImageKitEvents_EndLoadEvent
		public virtual void EndLoad(string fileName)
		{
			_IImageKitEvents_EndLoadEvent e = new _IImageKitEvents_EndLoadEvent(fileName);
			parent.RaiseOnEndLoad( parent, e);
		}

		// _IImageKitEvents_StartSaveEvent
		public virtual void StartSave(string fileName)
		{
			_IImageKitEvents_StartSaveEvent e = new _IImageKitEvents_StartSaveEvent(fileName);
			parent.RaiseOnStartSave( parent, e);
		}

		// _IImageKitEvents_EndSaveEvent
		public virtual void EndSave(string fileName)
		{
			_IImageKitEvents_EndSaveEvent e = new _IImageKitEvents_EndSaveEvent(fileName);
			parent.RaiseOnEndSave( parent, e);
		}

		// _IImageKitEvents_BeforeScanEvent
		public virtual void BeforeScan(int width, int height, int imageCount)
		{
			// Width, height and image count describe the scan that is about to start; they are
			// only packed and forwarded.
			_IImageKitEvents_BeforeScanEvent e = new _IImageKitEvents_BeforeScanEvent(width, height, imageCount);
			parent.RaiseOnBeforeScan( parent, e);
		}

		// _IImageKitEvents_ScanningEvent
		public virtual void Scanning(short percent)
		{
			_IImageKitEvents_ScanningEvent e = new _IImageKitEvents_ScanningEvent(percent);
			parent.RaiseOnScanning( parent, e);
		}

		// _IImageKitEvents_AfterScanEvent
		public virtual void AfterScan(int dibHandle, int orgHandle, int imageCount, short bitOrder)
		{
			// The two handles are plain ints passed straight through. The multicaster neither uses
			// nor releases them, so whatever they refer to is left to handlers or the control.
			_IImageKitEvents_AfterScanEvent e = new _IImageKitEvents_AfterScanEvent(dibHandle, orgHandle, imageCount, bitOrder);
			parent.RaiseOnAfterScan( parent, e);
		}

		// _IImageKitEvents_StartRasterToVectorEvent
		public virtual void StartRasterToVector()
		{
			System.EventArgs e = new System.EventArgs();
			parent.RaiseOnStartRasterToVector( parent, e);
		}

		// _IImageKitEvents_EndRasterToVectorEvent
		public virtual void EndRasterToVector()
		{
			System.EventArgs e = new System.EventArgs();
			parent.RaiseOnEndRasterToVector( parent, e);
		}


		// _IImageKitEvents_SelEditFuncEvent
		public virtual void SelEditFunc(IMAGEKIT7Lib.SelEditFuncConstants selFunction)
		{
			// The selected function constant reaches handlers unchanged through
			// RaiseOnSelEditFunc.
			_IImageKitEvents_SelEditFuncEvent e = new _IImageKitEvents_SelEditFuncEvent(selFunction);
			parent.RaiseOnSelEditFunc( parent, e);
		}

		// _IImageKitEvents_SelEditObjEvent
		public virtual void SelEditObj(IMAGEKIT7Lib.SelEditObjConstants selObject)
		{
			// Works like SelEditFunc, but carries the selected object constant instead.
			_IImageKitEvents_SelEditObjEvent e = new _IImageKitEvents_SelEditObjEvent(selObject);
			parent.RaiseOnSelEditObj( parent, e);
		}

		// _IImageKitEvents_StartPopUpMenuEvent
		public virtual void StartPopUpMenu(short menuNum)
		{
			// The menu number is forwarded as a short; this method does not show or build any menu
			// itself.
			_IImageKitEvents_StartPopUpMenuEvent e = new _IImageKitEvents_StartPopUpMenuEvent(menuNum);
			parent.RaiseOnStartPopUpMenu( parent, e);
		}
	}
}
