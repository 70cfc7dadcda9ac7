/*
 * Gives managed code typed access to a COM image library. The enums carry the library's numeric
 * constants, and FileClass is a ComImport wrapper whose extern methods have no managed body. The
 * runtime forwards each call to the COM object through its interfaces and the member's DispId.
 * Enum values cross as plain integers, so the COM side sees a member's number and never its name.
 * Most FileClass methods return bool, and a failing HRESULT from these members surfaces as a
 * thrown COMException instead, so callers must handle both a false result and an exception.
 */
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace IMAGEKIT7Lib
{


    #region Enums


    /// <summary>
    /// The Guid ties this enum to its type library entry. Numbering is zero-based while the names
    /// count from one: ikEraserSize1 is 0 and ikEraserSize5 is 4, so passing a literal 1 selects
    /// ikEraserSize2.
    /// </summary>
    [Guid("17F49722-127D-4DB0-8B81-AF6B26F08EA4")]
    public enum EraserSizeConstants
    {
        ikEraserSize1 = 0,
        ikEraserSize2 = 1,
        ikEraserSize3 = 2,
        ikEraserSize4 = 3,
        ikEraserSize5 = 4,
    }


    #endregion

    #region Imported ActiveX Classes


    [ClassInterface(ClassInterfaceType.None)]
    [Guid("C57B3F3C-8172-40B1-9586-B50189D95CA9")]
    [ComImport]
    public partial class FileClass : IFile, File
    {

        /// <summary>
        /// FileClass declares ClassInterfaceType.None, so no class interface is generated and these
        /// members are reached through IFile or File. As a ComImport class, constructing it asks
        /// COM to create the object registered under the class Guid. OpenFileDialog and
        /// SaveFileDialog take no arguments and return only a bool.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(3)]
        public virtual extern bool OpenFileDialog();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(4)]
        public virtual extern bool SaveFileDialog();
        /// <summary>
        /// LoadFile and LoadFileMem take only a LoadFileConstants value and no path or buffer
        /// argument. The matching save forms add an int ImageHandle after the SaveFileConstants
        /// value.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(5)]
        public virtual extern bool LoadFile([In] LoadFileConstants Val);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(6)]
        public virtual extern bool SaveFile([In] SaveFileConstants Val, int ImageHandle);
        /// <summary>
        /// The one-shot FTP calls carry server, proxy, port and credentials on every call. PortNo
        /// is a signed short, so ports above 32767 need an unchecked cast: 50000 becomes -15536,
        /// and in a checked context that cast throws OverflowException. TransPercent is passed by
        /// value, so any value the COM side writes to it never reaches the caller. PassiveMode
        /// marshals as a COM VARIANT_BOOL.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(7)]
        public virtual extern bool FTPGetFile([In, MarshalAs(UnmanagedType.BStr)] string ServerName, [In, MarshalAs(UnmanagedType.BStr)] string ProxyName, short PortNo, [In] bool PassiveMode, [In, MarshalAs(UnmanagedType.BStr)] string RemoteFilePath, [In, MarshalAs(UnmanagedType.BStr)] string UserName, [In, MarshalAs(UnmanagedType.BStr)] string Password, int TransPercent);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(8)]
        public virtual extern bool FTPPutFile([In, MarshalAs(UnmanagedType.BStr)] string ServerName, [In, MarshalAs(UnmanagedType.BStr)] string ProxyName, short PortNo, [In] bool PassiveMode, [In, MarshalAs(UnmanagedType.BStr)] string RemoteFilePath, [In, MarshalAs(UnmanagedType.BStr)] string UserName, [In, MarshalAs(UnmanagedType.BStr)] string Password, int TransPercent);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(9)]
        public virtual extern bool FTPDeleteFile([In, MarshalAs(UnmanagedType.BStr)] string ServerName, [In, MarshalAs(UnmanagedType.BStr)] string ProxyName, short PortNo, [In] bool PassiveMode, [In, MarshalAs(UnmanagedType.BStr)] string RemoteFilePath, [In, MarshalAs(UnmanagedType.BStr)] string UserName, [In, MarshalAs(UnmanagedType.BStr)] string Password);
        /// <summary>
        /// Rename takes the old remote path first and the new name second. Both are plain BSTR
        /// strings, so swapping them compiles without complaint and sends each value into the
        /// other's slot.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(10)]
        public virtual extern bool FTPRenameFile([In, MarshalAs(UnmanagedType.BStr)] string ServerName, [In, MarshalAs(UnmanagedType.BStr)] string ProxyName, short PortNo, [In] bool PassiveMode, [In, MarshalAs(UnmanagedType.BStr)] string RemoteOldFilePath, [In, MarshalAs(UnmanagedType.BStr)] string RemoteNewFile, [In, MarshalAs(UnmanagedType.BStr)] string UserName, [In, MarshalAs(UnmanagedType.BStr)] string Password);
        /// <summary>
        /// The HTTP forms follow the FTP shape without PassiveMode, so PortNo is followed directly
        /// by RemoteFilePath. Code moving a call between the two families must drop or add that
        /// argument, or every positional argument after it shifts.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(11)]
        public virtual extern bool HTTPGetFile([In, MarshalAs(UnmanagedType.BStr)] string ServerName, [In, MarshalAs(UnmanagedType.BStr)] string ProxyName, short PortNo, [In, MarshalAs(UnmanagedType.BStr)] string RemoteFilePath, [In, MarshalAs(UnmanagedType.BStr)] string UserName, [In, MarshalAs(UnmanagedType.BStr)] string Password, int TransPercent);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(12)]
        public virtual extern bool HTTPPutFile([In, MarshalAs(UnmanagedType.BStr)] string ServerName, [In, MarshalAs(UnmanagedType.BStr)] string ProxyName, short PortNo, [In, MarshalAs(UnmanagedType.BStr)] string RemoteFilePath, [In, MarshalAs(UnmanagedType.BStr)] string UserName, [In, MarshalAs(UnmanagedType.BStr)] string Password, int TransPercent);
        /// <summary>
        /// GetImageFileType and GetImageFileTypeMem take no arguments, and the only value they
        /// return is the bool.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(13)]
        public virtual extern bool GetImageFileType();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(14)]
        public virtual extern bool GetImageFileTypeMem();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(15)]
        public virtual extern bool LoadFileMem([In] LoadFileConstants Val);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(16)]
        public virtual extern bool SaveFileMem([In] SaveFileConstants Val, int ImageHandle);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(17)]
        public virtual extern bool FileLoadAsRawData();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(18)]
        public virtual extern bool FileSaveAsRawData();
        /// <summary>
        /// Plane loads take one file name per channel, in the order red, green, blue. The CMYK
        /// forms take four names in C, M, Y, K order. The YCC forms take Y, then Cr, then Cb, so Cr
        /// comes before Cb. Each plane save adds an ImageHandle after the names.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(19)]
        public virtual extern bool RGBBmpPlaneFileLoad([In, MarshalAs(UnmanagedType.BStr)] string RedFileName, [In, MarshalAs(UnmanagedType.BStr)] string GreenFileName, [In, MarshalAs(UnmanagedType.BStr)] string BlueFileName);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(20)]
        public virtual extern bool RGBBmpPlaneFileSave([In, MarshalAs(UnmanagedType.BStr)] string RedFileName, [In, MarshalAs(UnmanagedType.BStr)] string GreenFileName, [In, MarshalAs(UnmanagedType.BStr)] string BlueFileName, int ImageHandle);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(21)]
        public virtual extern bool CMYKBmpPlaneFileLoad([In, MarshalAs(UnmanagedType.BStr)] string CFileName, [In, MarshalAs(UnmanagedType.BStr)] string MFileName, [In, MarshalAs(UnmanagedType.BStr)] string YFileName, [In, MarshalAs(UnmanagedType.BStr)] string KFileName);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(22)]
        public virtual extern bool CMYKBmpPlaneFileSave([In, MarshalAs(UnmanagedType.BStr)] string CFileName, [In, MarshalAs(UnmanagedType.BStr)] string MFileName, [In, MarshalAs(UnmanagedType.BStr)] string YFileName, [In, MarshalAs(UnmanagedType.BStr)] string KFileName, int ImageHandle);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(23)]
        public virtual extern bool YCCBmpPlaneFileLoad([In, MarshalAs(UnmanagedType.BStr)] string YFileName, [In, MarshalAs(UnmanagedType.BStr)] string CrFileName, [In, MarshalAs(UnmanagedType.BStr)] string CbFileName);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(24)]
        public virtual extern bool YCCBmpPlaneFileSave([In, MarshalAs(UnmanagedType.BStr)] string YFileName, [In, MarshalAs(UnmanagedType.BStr)] string CrFileName, [In, MarshalAs(UnmanagedType.BStr)] string CbFileName, int ImageHandle);
        /// <summary>
        /// UnmanagedType.Struct marshals the value as a VARIANT. SaveToStream hands back whatever
        /// type the COM side places in it, boxed as object. LoadFromStream accepts an object that
        /// the interop layer must be able to convert into a VARIANT, or the call fails before it
        /// reaches COM.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(25)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object SaveToStream();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(26)]
        public virtual extern void LoadFromStream([In, MarshalAs(UnmanagedType.Struct)] object Data);
        /// <summary>
        /// DispIds jump from 26 to 97 here. Calls made through IDispatch pick members by these
        /// numbers, so each must match the type library. Changing one routes such a call to a
        /// different member or to none.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(97)]
        public virtual extern bool HTTPSGetFile([In, MarshalAs(UnmanagedType.BStr)] string ServerName, [In, MarshalAs(UnmanagedType.BStr)] string ProxyName, short PortNo, [In, MarshalAs(UnmanagedType.BStr)] string RemoteFilePath, [In, MarshalAs(UnmanagedType.BStr)] string UserName, [In, MarshalAs(UnmanagedType.BStr)] string Password, int TransPercent);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(98)]
        public virtual extern bool HTTPSPutFile([In, MarshalAs(UnmanagedType.BStr)] string ServerName, [In, MarshalAs(UnmanagedType.BStr)] string ProxyName, short PortNo, [In, MarshalAs(UnmanagedType.BStr)] string RemoteFilePath, [In, MarshalAs(UnmanagedType.BStr)] string UserName, [In, MarshalAs(UnmanagedType.BStr)] string Password, int TransPercent);
        /// <summary>
        /// FTPConnect and HTTPConnect take the server, proxy, port and credentials once. The Ex
        /// methods that follow take only a remote path, plus TransPercent for transfers, and the
        /// two Disconnect methods take nothing. HTTPConnect chooses HTTPS with a bool, while the
        /// one-shot calls use separate HTTPSGetFile and HTTPSPutFile methods.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(99)]
        public virtual extern bool FTPConnect([In, MarshalAs(UnmanagedType.BStr)] string ServerName, [In, MarshalAs(UnmanagedType.BStr)] string ProxyName, short PortNo, [In] bool PassiveMode, [In, MarshalAs(UnmanagedType.BStr)] string UserName, [In, MarshalAs(UnmanagedType.BStr)] string Password);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(100)]
        public virtual extern bool FTPDisconnect();
        /// <summary>
        /// FTPGetFileEx and FTPPutFileEx keep the same by-value TransPercent as the one-shot forms,
        /// so progress written by the COM side is not visible to the caller through this argument.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(101)]
        public virtual extern bool FTPGetFileEx([In, MarshalAs(UnmanagedType.BStr)] string RemoteFilePath, int TransPercent);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(102)]
        public virtual extern bool FTPPutFileEx([In, MarshalAs(UnmanagedType.BStr)] string RemoteFilePath, int TransPercent);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(103)]
        public virtual extern bool FTPDeleteFileEx([In, MarshalAs(UnmanagedType.BStr)] string RemoteFilePath);
        /// <summary>
        /// FTPRenameFileEx keeps the old-then-new order of FTPRenameFile but drops every connection
        /// argument before it.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(104)]
        public virtual extern bool FTPRenameFileEx([In, MarshalAs(UnmanagedType.BStr)] string RemoteOldFilePath, [In, MarshalAs(UnmanagedType.BStr)] string RemoteNewFile);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(105)]
        public virtual extern bool HTTPConnect([In, MarshalAs(UnmanagedType.BStr)] string ServerName, [In, MarshalAs(UnmanagedType.BStr)] string ProxyName, short PortNo, [In] bool HTTPS, [In, MarshalAs(UnmanagedType.BStr)] string UserName, [In, MarshalAs(UnmanagedType.BStr)] string Password);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(106)]
        public virtual extern bool HTTPDisconnect();
        /// <summary>
        /// HTTPGetFileEx and HTTPPutFileEx take no HTTPS flag of their own, unlike the one-shot
        /// family, which has separate HTTPS methods.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(107)]
        public virtual extern bool HTTPGetFileEx([In, MarshalAs(UnmanagedType.BStr)] string RemoteFilePath, int TransPercent);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(108)]
        public virtual extern bool HTTPPutFileEx([In, MarshalAs(UnmanagedType.BStr)] string RemoteFilePath, int TransPercent);

    }

    #endregion

    #region Enums


    /// <summary>
    /// Numbering starts at 1, so default(FileTypeConstants), which is 0, matches no named member. A
    /// field or variable left unset therefore holds an unnamed value. The named values run from 1
    /// to 29 without gaps.
    /// </summary>
    [Guid("B927815D-0D43-4E0B-958E-0CCDF5B18F73")]
    public enum FileTypeConstants
    {
        ikFileTypeBMP = 1,
        ikFileTypeBMPRLE4 = 2,
        ikFileTypeBMPRLE8 = 3,
        ikFileTypeJPEG = 4,
        ikFileTypeJPEGProgress = 5,
        ikFileTypeGIF87 = 6,
        ikFileTypeGIF89 = 7,
        ikFileTypeTIFFNoncompressed = 8,
        ikFileTypeTIFFCcittrle = 9,
        ikFileTypeTIFFGroup3_1D = 10,
        ikFileTypeTIFFGroup3_2D = 11,
        ikFileTypeTIFFGroup4 = 12,
        ikFileTypeTIFFPackbits = 13,
        ikFileTypeTIFFLZW = 14,
        ikFileTypePNG = 15,
        ikFileTypeFPXNoncompressed = 16,
        ikFileTypeFPXSingleColor = 17,
        ikFileTypeFPXJpeg = 18,
        ikFileTypePCX = 19,
        ikFileTypeWMF = 20,
        ikFileTypeEMF = 21,
        ikFileTypeDXF = 22,
        ikFileTypeEXIF = 23,
        ikFileTypeSVG = 24,
        ikFileTypeJPEG2000 = 25,
        ikFileTypeJPEG2000Stream = 26,
        ikFileTypeSXFP21 = 27,
        ikFileTypeSXFSFC = 28,
        ikFileTypeTIFFJPEG = 29,
    }


    /// <summary>
    /// Values run from 0 to 2, so default(FillPatternConstants) is ikFramePattern. An unset value
    /// selects that member rather than an unnamed one.
    /// </summary>
    [Guid("7C41E9CA-20A0-4BFF-80D0-06B0037DB8C4")]
    public enum FillPatternConstants
    {
        ikFramePattern = 0,
        ikFillPattern = 1,
        ikFillFramePattern = 2,
    }
    #endregion
}
