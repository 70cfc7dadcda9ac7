/*
 * Declares the delegate types and event-argument classes that the imaging control wrapper's events
 * use. Each class is a plain holder: public writable fields and a constructor that copies its
 * arguments into them in the same order, with no checks and no derived values. A RaiseOn method in
 * AxImageKit receives one of these objects and passes it unchanged to every handler of the
 * matching event, so all handlers share one instance.
 */
namespace AxIMAGEKIT7Lib
{
	// Event handlers: each takes the control as sender and the event object that the multicaster builds.
	public delegate void _IImageKitEvents_EditToolBarEventHandler(object sender, _IImageKitEvents_EditToolBarEvent e);
	public delegate void _IImageKitEvents_PanWindowEventHandler(object sender, _IImageKitEvents_PanWindowEvent e);
	public delegate void _IImageKitEvents_ClickOnPanWindowEventHandler(object sender, _IImageKitEvents_ClickOnPanWindowEvent e);
	/// <summary>
	/// The three magnifier delegates mirror the plain mouse ones but are distinct types.
	/// </summary>
	public delegate void _IImageKitEvents_MagnifierMouseDownEventHandler(object sender, _IImageKitEvents_MagnifierMouseDownEvent e);
	public delegate void _IImageKitEvents_MagnifierMouseMoveEventHandler(object sender, _IImageKitEvents_MagnifierMouseMoveEvent e);
	public delegate void _IImageKitEvents_MagnifierMouseUpEventHandler(object sender, _IImageKitEvents_MagnifierMouseUpEvent e);
	public delegate void _IImageKitEvents_KeyDownEventHandler(object sender, _IImageKitEvents_KeyDownEvent e);
	public delegate void _IImageKitEvents_KeyPressEventHandler(object sender, _IImageKitEvents_KeyPressEvent e);
	public delegate void _IImageKitEvents_KeyUpEventHandler(object sender, _IImageKitEvents_KeyUpEvent e);
	public delegate void _IImageKitEvents_MouseDownEventHandler(object sender, _IImageKitEvents_MouseDownEvent e);
	public delegate void _IImageKitEvents_MouseMoveEventHandler(object sender, _IImageKitEvents_MouseMoveEvent e);
	public delegate void _IImageKitEvents_MouseUpEventHandler(object sender, _IImageKitEvents_MouseUpEvent e);
	public delegate void _IImageKitEvents_StartDispImageEventHandler(object sender, _IImageKitEvents_StartDispImageEvent e);
	public delegate void _IImageKitEvents_EndDispImageEventHandler(object sender, _IImageKitEvents_EndDispImageEvent e);
	public delegate void _IImageKitEvents_GetDragDropFileNameEventHandler(object sender, _IImageKitEvents_GetDragDropFileNameEvent e);
	public delegate void _IImageKitEvents_ScrollDispImageEventHandler(object sender, _IImageKitEvents_ScrollDispImageEvent e);
	public delegate void _IImageKitEvents_MouseWheelUpImageEventHandler(object sender, _IImageKitEvents_MouseWheelUpImageEvent e);
	public delegate void _IImageKitEvents_MouseWheelDownImageEventHandler(object sender, _IImageKitEvents_MouseWheelDownImageEvent e);
	public delegate void _IImageKitEvents_MouseDownSelectLayerImageEventHandler(object sender, _IImageKitEvents_MouseDownSelectLayerImageEvent e);
	public delegate void _IImageKitEvents_MouseUpSelectLayerImageEventHandler(object sender, _IImageKitEvents_MouseUpSelectLayerImageEvent e);
	public delegate void _IImageKitEvents_MouseDownImageEventHandler(object sender, _IImageKitEvents_MouseDownImageEvent e);
	public delegate void _IImageKitEvents_MouseUpImageEventHandler(object sender, _IImageKitEvents_MouseUpImageEvent e);
	public delegate void _IImageKitEvents_MouseMoveImageEventHandler(object sender, _IImageKitEvents_MouseMoveImageEvent e);
	public delegate void _IImageKitEvents_ProgressEventHandler(object sender, _IImageKitEvents_ProgressEvent e);
	public delegate void _IImageKitEvents_StartLoadEventHandler(object sender, _IImageKitEvents_StartLoadEvent e);
	public delegate void _IImageKitEvents_EndLoadEventHandler(object sender, _IImageKitEvents_EndLoadEvent e);
	public delegate void _IImageKitEvents_StartSaveEventHandler(object sender, _IImageKitEvents_StartSaveEvent e);
	public delegate void _IImageKitEvents_EndSaveEventHandler(object sender, _IImageKitEvents_EndSaveEvent e);
	public delegate void _IImageKitEvents_BeforeScanEventHandler(object sender, _IImageKitEvents_BeforeScanEvent e);
	public delegate void _IImageKitEvents_ScanningEventHandler(object sender, _IImageKitEvents_ScanningEvent e);
	public delegate void _IImageKitEvents_AfterScanEventHandler(object sender, _IImageKitEvents_AfterScanEvent e);
	public delegate void _IImageKitEvents_SelEditFuncEventHandler(object sender, _IImageKitEvents_SelEditFuncEvent e);
	public delegate void _IImageKitEvents_SelEditObjEventHandler(object sender, _IImageKitEvents_SelEditObjEvent e);
	public delegate void _IImageKitEvents_StartPopUpMenuEventHandler(object sender, _IImageKitEvents_StartPopUpMenuEvent e);

	// Event objects: the fields keep the values exactly as the control reports them.
	public class _IImageKitEvents_EditToolBarEvent
	{
		/// <summary>
		/// mode stays an EditToolBarModeConstants value; no conversion to int is made.
		/// </summary>
		public IMAGEKIT7Lib.EditToolBarModeConstants mode;
		public _IImageKitEvents_EditToolBarEvent( IMAGEKIT7Lib.EditToolBarModeConstants mode )
		{
			this.mode = mode;
		}
	}

	public class _IImageKitEvents_PanWindowEvent
	{
		/// <summary>
		/// show is passed as reported; it is the only data PanWindow events carry.
		/// </summary>
		public bool show;
		public _IImageKitEvents_PanWindowEvent( bool show )
		{
			this.show = show;
		}
	}

	public class _IImageKitEvents_MagnifierMouseDownEvent
	{
		/// <summary>
		/// button and shift are 16-bit codes from the control and x and y are ints; none of them is
		/// converted to Windows Forms MouseButtons or Keys.
		/// </summary>
		public short button;
		public short shift;
		public int x;
		public int y;
		/// <summary>
		/// Arguments are taken as button, shift, x, y; swapping x and y still compiles, since both
		/// are int.
		/// </summary>
		public _IImageKitEvents_MagnifierMouseDownEvent( short button, short shift, int x, int y )
		{
			this.button = button;
			this.shift = shift;
			this.x = x;
			this.y = y;
		}
	}

	public class _IImageKitEvents_MagnifierMouseMoveEvent
	{
		public short button;
		public short shift;
		public int x;
		public int y;
		public _IImageKitEvents_MagnifierMouseMoveEvent( short button, short shift, int x, int y )
		{
			this.button = button;
			this.shift = shift;
			this.x = x;
			this.y = y;
		}
	}

	public class _IImageKitEvents_MagnifierMouseUpEvent
	{
		public short button;
		public short shift;
		public int x;
		public int y;
		public _IImageKitEvents_MagnifierMouseUpEvent( short button, short shift, int x, int y )
		{
			this.button = button;
			this.shift = shift;
			this.x = x;
			this.y = y;
		}
	}

	public class _IImageKitEvents_KeyDownEvent
	{
		/// <summary>
		/// keyCode and shift are kept as shorts; nothing maps them to the Keys enumeration.
		/// </summary>
		public short keyCode;
		public short shift;
		public _IImageKitEvents_KeyDownEvent( short keyCode, short shift )
		{
			this.keyCode = keyCode;
			this.shift = shift;
		}
	}

	public class _IImageKitEvents_KeyPressEvent
	{
		/// <summary>
		/// keyAscii is a short, not a char, so a handler must cast it; for example, (char)65 gives
		/// 'A'.
		/// </summary>
		public short keyAscii;
		public _IImageKitEvents_KeyPressEvent( short keyAscii )
		{
			this.keyAscii = keyAscii;
		}
	}

	public class _IImageKitEvents_KeyUpEvent
	{
		public short keyCode;
		public short shift;
		public _IImageKitEvents_KeyUpEvent( short keyCode, short shift )
		{
			this.keyCode = keyCode;
			this.shift = shift;
		}
	}

	public class _IImageKitEvents_MouseDownEvent
	{
		/// <summary>
		/// Same four fields as the magnifier mouse events, in the same order, but a separate type.
		/// </summary>
		public short button;
		public short shift;
		public int x;
		public int y;
		public _IImageKitEvents_MouseDownEvent( short button, short shift, int x, int y )
		{
			this.button = button;
			this.shift = shift;
			this.x = x;
			this.y = y;
		}
	}

	public class _IImageKitEvents_MouseMoveEvent
	{
		public short button;
		public short shift;
		public int x;
		public int y;
		public _IImageKitEvents_MouseMoveEvent( short button, short shift, int x, int y )
		{
			this.button = button;
			this.shift = shift;
			this.x = x;
			this.y = y;
		}
	}

	public class _IImageKitEvents_MouseUpEvent
	{
		public short button;
		public short shift;
		public int x;
		public int y;
		public _IImageKitEvents_MouseUpEvent( short button, short shift, int x, int y )
		{
			this.button = button;
			this.shift = shift;
			this.x = x;
			this.y = y;
		}
	}

	public class _IImageKitEvents_StartDispImageEvent
	{
		/// <summary>
		/// The display event objects hold an origin, a left-top-right-bottom rectangle and a width
		/// and height scale; the doubles are kept as given, with no check for zero.
		/// </summary>
		public int originX;
		public int originY;
		public int left;
		public int top;
		public int right;
		public int bottom;
		public double scaleWidth;
		public double scaleHeight;
		/// <summary>
		/// Eight arguments in the order origin x and y, left, top, right, bottom, then the two
		/// scales. Ints and doubles cannot be swapped without a compile error, but left and right
		/// can.
		/// </summary>
		public _IImageKitEvents_StartDispImageEvent( int originX, int originY, int left, int top, int right, int bottom, double scaleWidth, double scaleHeight )
		{
			this.originX = originX;
			this.originY = originY;
			this.left = left;
			this.top = top;
			this.right = right;
			this.bottom = bottom;
			this.scaleWidth = scaleWidth;
			this.scaleHeight = scaleHeight;
		}
	}

	public class _IImageKitEvents_EndDispImageEvent
	{
		/// <summary>
		/// The same layout as StartDispImage's object, kept as its own type for EndDispImage.
		/// </summary>
		public int originX;
		public int originY;
		public int left;
		public int top;
		public int right;
		public int bottom;
		public double scaleWidth;
		public double scaleHeight;
		public _IImageKitEvents_EndDispImageEvent( int originX, int originY, int left, int top, int right, int bottom, double scaleWidth, double scaleHeight )
		{
			this.originX = originX;
			this.originY = originY;
			this.left = left;
			this.top = top;
			this.right = right;
			this.bottom = bottom;
			this.scaleWidth = scaleWidth;
			this.scaleHeight = scaleHeight;
		}
	}

	public class _IImageKitEvents_GetDragDropFileNameEvent
	{
		/// <summary>
		/// fileName comes with a 16-bit page number; neither is checked for null or range here.
		/// </summary>
		public string fileName;
		public short page;
		public _IImageKitEvents_GetDragDropFileNameEvent( string fileName, short page )
		{
			this.fileName = fileName;
			this.page = page;
		}
	}

	public class _IImageKitEvents_ScrollDispImageEvent
	{
		/// <summary>
		/// scrollCode and pos are 16-bit values and direction is a MouseWheelConstants value, all
		/// stored as given.
		/// </summary>
		public short scrollCode;
		public short pos;
		public IMAGEKIT7Lib.MouseWheelConstants direction;
		public _IImageKitEvents_ScrollDispImageEvent( short scrollCode, short pos, IMAGEKIT7Lib.MouseWheelConstants direction )
		{
			this.scrollCode = scrollCode;
			this.pos = pos;
			this.direction = direction;
		}
	}

	public class _IImageKitEvents_MouseWheelUpImageEvent
	{
		/// <summary>
		/// Both wheel objects carry shift and direction with the same types.
		/// </summary>
		public short shift;
		public IMAGEKIT7Lib.MouseWheelConstants direction;
		public _IImageKitEvents_MouseWheelUpImageEvent( short shift, IMAGEKIT7Lib.MouseWheelConstants direction )
		{
			this.shift = shift;
			this.direction = direction;
		}
	}

	public class _IImageKitEvents_MouseWheelDownImageEvent
	{
		public short shift;
		public IMAGEKIT7Lib.MouseWheelConstants direction;
		public _IImageKitEvents_MouseWheelDownImageEvent( short shift, IMAGEKIT7Lib.MouseWheelConstants direction )
		{
			this.shift = shift;
			this.direction = direction;
		}
	}

	public class _IImageKitEvents_MouseDownSelectLayerImageEvent
	{
		/// <summary>
		/// index is a short and x and y are ints; the select-layer down and up objects share this
		/// layout.
		/// </summary>
		public short index;
		public int x;
		public int y;
		public _IImageKitEvents_MouseDownSelectLayerImageEvent( short index, int x, int y )
		{
			this.index = index;
			this.x = x;
			this.y = y;
		}
	}

	public class _IImageKitEvents_MouseUpSelectLayerImageEvent
	{
		public short index;
		public int x;
		public int y;
		public _IImageKitEvents_MouseUpSelectLayerImageEvent( short index, int x, int y )
		{
			this.index = index;
			this.x = x;
			this.y = y;
		}
	}

	public class _IImageKitEvents_MouseDownImageEvent
	{
		/// <summary>
		/// Combines the pointer fields (button, shift, x, y) with the display fields of
		/// StartDispImage. The constructor takes button and shift first and x and y last, so
		/// arguments must be passed in that order.
		/// </summary>
		public short button;
		public short shift;
		public int originX;
		public int originY;
		public int left;
		public int top;
		public int right;
		public int bottom;
		public double scaleWidth;
		public double scaleHeight;
		public int x;
		public int y;
		public _IImageKitEvents_MouseDownImageEvent( short button, short shift, int originX, int originY, int left, int top, int right, int bottom, double scaleWidth, double scaleHeight, int x, int y )
		{
			this.button = button;
			this.shift = shift;
			this.originX = originX;
			this.originY = originY;
			this.left = left;
			this.top = top;
			this.right = right;
			this.bottom = bottom;
			this.scaleWidth = scaleWidth;
			this.scaleHeight = scaleHeight;
			this.x = x;
			this.y = y;
		}
	}

	public class _IImageKitEvents_MouseUpImageEvent
	{
		public short button;
		public short shift;
		public int originX;
		public int originY;
		public int left;
		public int top;
		public int right;
		public int bottom;
		public double scaleWidth;
		public double scaleHeight;
		public int x;
		public int y;
		public _IImageKitEvents_MouseUpImageEvent( short button, short shift, int originX, int originY, int left, int top, int right, int bottom, double scaleWidth, double scaleHeight, int x, int y )
		{
			this.button = button;
			this.shift = shift;
			this.originX = originX;
			this.originY = originY;
			this.left = left;
			this.top = top;
			this.right = right;
			this.bottom = bottom;
			this.scaleWidth = scaleWidth;
			this.scaleHeight = scaleHeight;
			this.x = x;
			this.y = y;
		}
	}

	/// <summary>
	/// The same twelve fields and constructor order as the mouse-down and mouse-up image objects.
	/// </summary>
	public class _IImageKitEvents_MouseMoveImageEvent
	{
		public short button;
		public short shift;
		public int originX;
		public int originY;
		public int left;
		public int top;
		public int right;
		public int bottom;
		public double scaleWidth;
		public double scaleHeight;
		public int x;
		public int y;
		public _IImageKitEvents_MouseMoveImageEvent( short button, short shift, int originX, int originY, int left, int top, int right, int bottom, double scaleWidth, double scaleHeight, int x, int y )
		{
			this.button = button;
			this.shift = shift;
			this.originX = originX;
			this.originY = originY;
			this.left = left;
			this.top = top;
			this.right = right;
			this.bottom = bottom;
			this.scaleWidth = scaleWidth;
			this.scaleHeight = scaleHeight;
			this.x = x;
			this.y = y;
		}
	}

	public class _IImageKitEvents_ProgressEvent
	{
		/// <summary>
		/// percent is a short; nothing here limits it to 0-100.
		/// </summary>
		public short percent;
		public _IImageKitEvents_ProgressEvent( short percent )
		{
			this.percent = percent;
		}
	}

	public class _IImageKitEvents_BeforeScanEvent
	{
		/// <summary>
		/// width, height and imageCount are ints copied as given.
		/// </summary>
		public int width;
		public int height;
		public int imageCount;
		public _IImageKitEvents_BeforeScanEvent( int width, int height, int imageCount )
		{
			this.width = width;
			this.height = height;
			this.imageCount = imageCount;
		}
	}

	public class _IImageKitEvents_ScanningEvent
	{
		/// <summary>
		/// Scanning's percent has the same type as Progress's but lives in its own class.
		/// </summary>
		public short percent;
		public _IImageKitEvents_ScanningEvent( short percent )
		{
			this.percent = percent;
		}
	}

	public class _IImageKitEvents_AfterScanEvent
	{
		/// <summary>
		/// dibHandle and orgHandle are kept as plain ints, not IntPtr, so the values are only 32
		/// bits wide.
		/// </summary>
		public int dibHandle;
		public int orgHandle;
		public int imageCount;
		public short bitOrder;
		public _IImageKitEvents_AfterScanEvent( int dibHandle, int orgHandle, int imageCount, short bitOrder )
		{
			this.dibHandle = dibHandle;
			this.orgHandle = orgHandle;
			this.imageCount = imageCount;
			this.bitOrder = bitOrder;
		}
	}

	public class _IImageKitEvents_SelEditFuncEvent
	{
		public IMAGEKIT7Lib.SelEditFuncConstants selFunction;
		public _IImageKitEvents_SelEditFuncEvent( IMAGEKIT7Lib.SelEditFuncConstants selFunction )
		{
			this.selFunction = selFunction;
		}
	}

	public class _IImageKitEvents_SelEditObjEvent
	{
		public IMAGEKIT7Lib.SelEditObjConstants selObject;
		public _IImageKitEvents_SelEditObjEvent( IMAGEKIT7Lib.SelEditObjConstants selObject )
		{
			this.selObject = selObject;
		}
	}

	public class _IImageKitEvents_StartPopUpMenuEvent
	{
		/// <summary>
		/// menuNum is the only data for StartPopUpMenu; its counterpart EndPopUpMenu carries none.
		/// </summary>
		public short menuNum;
		public _IImageKitEvents_StartPopUpMenuEvent( short menuNum )
		{
			this.menuNum = menuNum;
		}
	}
}
