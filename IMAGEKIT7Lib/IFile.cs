/*
 * Declares the managed view of a dual COM interface for loading and saving images: file dialogs,
 * local files, in-memory loads and saves, per-channel plane files, stream transfer, and FTP, HTTP
 * and HTTPS transfers. Every member is a runtime-implemented stub, so each call is forwarded to
 * the COM object behind the interface reference. No member sets PreserveSig, so a failing HRESULT
 * is raised as an exception and the declared return type is the method's retval. Because the
 * interface is dual, the member order here must match the COM vtable order and each DispId must
 * match the type library, or early-bound or late-bound calls reach the wrong method. Every string
 * parameter crosses as a BSTR.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace IMAGEKIT7Lib
{
    [Guid("180E8D3A-AF68-4FEF-980C-AA3ECE35ADBC")]
    [ComImport]
    [TypeLibType(TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDual)]
    public partial interface IFile
    {
        /// <summary>
        /// The bool result crosses as a VARIANT_BOOL, so false is an ordinary return value, while a
        /// failing HRESULT throws instead.
        /// </summary>
        [DispId(3)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool OpenFileDialog();
        /// <summary>
        /// Neither dialog method takes or returns a path.
        /// </summary>
        [DispId(4)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool SaveFileDialog();
        /// <summary>
        /// LoadFile has no file-name parameter; its only argument is a LoadFileConstants value,
        /// passed as its underlying integer.
        /// </summary>
        [DispId(5)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool LoadFile([In] LoadFileConstants Val);
        /// <summary>
        /// ImageHandle picks which image to write; it is an int of the same type that CreateImage
        /// and CopyImage on IImageKit return.
        /// </summary>
        [DispId(6)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool SaveFile([In] SaveFileConstants Val, int ImageHandle);
        /// <summary>
        /// Each of these one-shot FTP calls carries the full server, proxy, port, passive-mode flag
        /// and credentials. PortNo is a signed 16-bit value, so a port such as 40000 needs an
        /// unchecked cast and is passed as -25536 with the same bits. TransPercent is an input int
        /// passed by value.
        /// </summary>
        [DispId(7)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool FTPGetFile([In, MarshalAs(UnmanagedType.BStr)] string ServerName, [In, MarshalAs(UnmanagedType.BStr)] string ProxyName, short PortNo, bool PassiveMode, [In, MarshalAs(UnmanagedType.BStr)] string RemoteFilePath, [In, MarshalAs(UnmanagedType.BStr)] string UserName, [In, MarshalAs(UnmanagedType.BStr)] string Password, int TransPercent);
        /// <summary>
        /// Same parameters in the same order as FTPGetFile; arguments are positional across COM, so
        /// swapping ServerName and RemoteFilePath still compiles but sends the wrong values.
        /// </summary>
        [DispId(8)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool FTPPutFile([In, MarshalAs(UnmanagedType.BStr)] string ServerName, [In, MarshalAs(UnmanagedType.BStr)] string ProxyName, short PortNo, bool PassiveMode, [In, MarshalAs(UnmanagedType.BStr)] string RemoteFilePath, [In, MarshalAs(UnmanagedType.BStr)] string UserName, [In, MarshalAs(UnmanagedType.BStr)] string Password, int TransPercent);
        /// <summary>
        /// Delete drops TransPercent but keeps every connection argument.
        /// </summary>
        [DispId(9)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool FTPDeleteFile([In, MarshalAs(UnmanagedType.BStr)] string ServerName, [In, MarshalAs(UnmanagedType.BStr)] string ProxyName, short PortNo, bool PassiveMode, [In, MarshalAs(UnmanagedType.BStr)] string RemoteFilePath, [In, MarshalAs(UnmanagedType.BStr)] string UserName, [In, MarshalAs(UnmanagedType.BStr)] string Password);
        /// <summary>
        /// RemoteOldFilePath comes before RemoteNewFile; a null C# string is sent as a null BSTR.
        /// </summary>
        [DispId(10)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool FTPRenameFile([In, MarshalAs(UnmanagedType.BStr)] string ServerName, [In, MarshalAs(UnmanagedType.BStr)] string ProxyName, short PortNo, bool PassiveMode, [In, MarshalAs(UnmanagedType.BStr)] string RemoteOldFilePath, [In, MarshalAs(UnmanagedType.BStr)] string RemoteNewFile, [In, MarshalAs(UnmanagedType.BStr)] string UserName, [In, MarshalAs(UnmanagedType.BStr)] string Password);
        /// <summary>
        /// The HTTP forms have no PassiveMode flag; otherwise the order matches the FTP calls, with
        /// PortNo directly after ProxyName.
        /// </summary>
        [DispId(11)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool HTTPGetFile([In, MarshalAs(UnmanagedType.BStr)] string ServerName, [In, MarshalAs(UnmanagedType.BStr)] string ProxyName, short PortNo, [In, MarshalAs(UnmanagedType.BStr)] string RemoteFilePath, [In, MarshalAs(UnmanagedType.BStr)] string UserName, [In, MarshalAs(UnmanagedType.BStr)] string Password, int TransPercent);
        [DispId(12)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool HTTPPutFile([In, MarshalAs(UnmanagedType.BStr)] string ServerName, [In, MarshalAs(UnmanagedType.BStr)] string ProxyName, short PortNo, [In, MarshalAs(UnmanagedType.BStr)] string RemoteFilePath, [In, MarshalAs(UnmanagedType.BStr)] string UserName, [In, MarshalAs(UnmanagedType.BStr)] string Password, int TransPercent);
        /// <summary>
        /// Takes no input and returns only a bool, so no detected type is part of this signature.
        /// </summary>
        [DispId(13)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool GetImageFileType();
        /// <summary>
        /// The Mem members take the same arguments as GetImageFileType, LoadFile and SaveFile, and
        /// none of them has a buffer parameter.
        /// </summary>
        [DispId(14)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool GetImageFileTypeMem();
        [DispId(15)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool LoadFileMem([In] LoadFileConstants Val);
        [DispId(16)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool SaveFileMem([In] SaveFileConstants Val, int ImageHandle);
        /// <summary>
        /// Raw-data load and save take no arguments; any format or size settings lie outside these
        /// signatures.
        /// </summary>
        [DispId(17)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool FileLoadAsRawData();
        [DispId(18)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool FileSaveAsRawData();
        /// <summary>
        /// One file name per colour plane, in red, green, blue order; the save form adds
        /// ImageHandle last.
        /// </summary>
        [DispId(19)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool RGBBmpPlaneFileLoad([In, MarshalAs(UnmanagedType.BStr)] string RedFileName, [In, MarshalAs(UnmanagedType.BStr)] string GreenFileName, [In, MarshalAs(UnmanagedType.BStr)] string BlueFileName);
        [DispId(20)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool RGBBmpPlaneFileSave([In, MarshalAs(UnmanagedType.BStr)] string RedFileName, [In, MarshalAs(UnmanagedType.BStr)] string GreenFileName, [In, MarshalAs(UnmanagedType.BStr)] string BlueFileName, int ImageHandle);
        /// <summary>
        /// Four plane files in C, M, Y, K order.
        /// </summary>
        [DispId(21)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool CMYKBmpPlaneFileLoad([In, MarshalAs(UnmanagedType.BStr)] string CFileName, [In, MarshalAs(UnmanagedType.BStr)] string MFileName, [In, MarshalAs(UnmanagedType.BStr)] string YFileName, [In, MarshalAs(UnmanagedType.BStr)] string KFileName);
        [DispId(22)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool CMYKBmpPlaneFileSave([In, MarshalAs(UnmanagedType.BStr)] string CFileName, [In, MarshalAs(UnmanagedType.BStr)] string MFileName, [In, MarshalAs(UnmanagedType.BStr)] string YFileName, [In, MarshalAs(UnmanagedType.BStr)] string KFileName, int ImageHandle);
        /// <summary>
        /// The order is Y, Cr, Cb, with Cr before Cb, in both load and save.
        /// </summary>
        [DispId(23)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool YCCBmpPlaneFileLoad([In, MarshalAs(UnmanagedType.BStr)] string YFileName, [In, MarshalAs(UnmanagedType.BStr)] string CrFileName, [In, MarshalAs(UnmanagedType.BStr)] string CbFileName);
        [DispId(24)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool YCCBmpPlaneFileSave([In, MarshalAs(UnmanagedType.BStr)] string YFileName, [In, MarshalAs(UnmanagedType.BStr)] string CrFileName, [In, MarshalAs(UnmanagedType.BStr)] string CbFileName, int ImageHandle);
        /// <summary>
        /// The result is converted from a VARIANT into object, so its runtime type depends on the
        /// VARIANT the COM side returns; for example, a VT_ARRAY|VT_UI1 VARIANT arrives as byte[].
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Struct)]
        [DispId(25)]
        object SaveToStream();
        /// <summary>
        /// Data is converted to a VARIANT on the way in. With a void return, a failure can only
        /// surface as an exception from the HRESULT.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(26)]
        void LoadFromStream([In, MarshalAs(UnmanagedType.Struct)] object Data);
        /// <summary>
        /// The HTTPS get and put share the HTTP parameter list exactly; only their DispIds and
        /// vtable slots differ.
        /// </summary>
        [DispId(97)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool HTTPSGetFile([In, MarshalAs(UnmanagedType.BStr)] string ServerName, [In, MarshalAs(UnmanagedType.BStr)] string ProxyName, short PortNo, [In, MarshalAs(UnmanagedType.BStr)] string RemoteFilePath, [In, MarshalAs(UnmanagedType.BStr)] string UserName, [In, MarshalAs(UnmanagedType.BStr)] string Password, int TransPercent);
        [DispId(98)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool HTTPSPutFile([In, MarshalAs(UnmanagedType.BStr)] string ServerName, [In, MarshalAs(UnmanagedType.BStr)] string ProxyName, short PortNo, [In, MarshalAs(UnmanagedType.BStr)] string RemoteFilePath, [In, MarshalAs(UnmanagedType.BStr)] string UserName, [In, MarshalAs(UnmanagedType.BStr)] string Password, int TransPercent);
        /// <summary>
        /// FTPConnect takes the connection arguments once. The Ex members below take only the
        /// remote path, plus TransPercent for get and put, and have no server or credential
        /// parameters.
        /// </summary>
        [DispId(99)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool FTPConnect([In, MarshalAs(UnmanagedType.BStr)] string ServerName, [In, MarshalAs(UnmanagedType.BStr)] string ProxyName, short PortNo, bool PassiveMode, [In, MarshalAs(UnmanagedType.BStr)] string UserName, [In, MarshalAs(UnmanagedType.BStr)] string Password);
        /// <summary>
        /// Takes no arguments, so the connection it closes is not named in the call.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(100)]
        bool FTPDisconnect();
        [DispId(101)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool FTPGetFileEx([In, MarshalAs(UnmanagedType.BStr)] string RemoteFilePath, int TransPercent);
        [DispId(102)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool FTPPutFileEx([In, MarshalAs(UnmanagedType.BStr)] string RemoteFilePath, int TransPercent);
        /// <summary>
        /// Keeps the old-then-new order of FTPRenameFile.
        /// </summary>
        [DispId(103)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool FTPDeleteFileEx([In, MarshalAs(UnmanagedType.BStr)] string RemoteFilePath);
        [DispId(104)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool FTPRenameFileEx([In, MarshalAs(UnmanagedType.BStr)] string RemoteOldFilePath, [In, MarshalAs(UnmanagedType.BStr)] string RemoteNewFile);
        /// <summary>
        /// A bool HTTPS flag sits where the FTP calls put PassiveMode. The HTTP Ex calls below
        /// likewise take only a path and TransPercent.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(105)]
        bool HTTPConnect([In, MarshalAs(UnmanagedType.BStr)] string ServerName, [In, MarshalAs(UnmanagedType.BStr)] string ProxyName, short PortNo, bool HTTPS, [In, MarshalAs(UnmanagedType.BStr)] string UserName, [In, MarshalAs(UnmanagedType.BStr)] string Password);
        [DispId(106)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool HTTPDisconnect();
        [DispId(107)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool HTTPGetFileEx([In, MarshalAs(UnmanagedType.BStr)] string RemoteFilePath, int TransPercent);
        [DispId(108)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool HTTPPutFileEx([In, MarshalAs(UnmanagedType.BStr)] string RemoteFilePath, int TransPercent);
    }
}
