/*
 * Declares VectorClass, a ComImport coclass for converting between raster and vector images; its
 * three methods are InternalCall externs that the runtime forwards to the COM object by DispId.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace IMAGEKIT7Lib
{
	#region Classes
	[ComImport]
	[ClassInterface(ClassInterfaceType.None)]
	[Guid("D11F0313-677C-4BB3-BBA2-49FAC6F471E4")]
	public class VectorClass : IVector, Vector
	{
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(2)]
		public virtual extern int CreateImage([In] CreateVectImageConstants Type, int Width, int Height, int Xdpi, int Ydpi);
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(3)]
		public virtual extern bool RasterToVector([In] bool BlackOnWhite, short Tolerance, int TimeOutSeconds);
		/// <summary>
		/// The background colour goes in as three separate shorts.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(4)]
		public virtual extern bool VectorToRaster([In] short BitCount, bool bDxfBlack, short BackRed, short BackGreen, short BackBlue);
	}

	#endregion
}
