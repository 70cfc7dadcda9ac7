// Stand-in for the imaging control (see ImageKit.cs): the members of its interfaces that the
// program never calls. Each throws NotSupportedException.
using stdole;
using IMAGEKIT7Lib;

namespace ActiveX
{
    public partial class ImageKitControl
    {
        /// <summary>
        /// Every explicit interface member in the partial classes below throws instead of doing the
        /// interface's work. So, unlike the control they imitate, none of them hands back the bool,
        /// int or object result its signature declares. A caller that reaches one gets an
        /// exception, not a false return it could test.
        /// </summary>
        void IImageKit.let_Picture(IPictureDisp ppPicture) { throw StandIn.NotCalled(); }
        void IImageKit.About() { throw StandIn.NotCalled(); }
        bool IImageKit.Zoom(int Left, int Top, int Right, int Bottom) { throw StandIn.NotCalled(); }
        bool IImageKit.ScrollImage(ScrollDirConstants Dir) { throw StandIn.NotCalled(); }
        int IImageKit.GetMemorySize(int ImageHandle) { throw StandIn.NotCalled(); }
        short IImageKit.GetSystemPalette() { throw StandIn.NotCalled(); }
        bool IImageKit.GetDpi() { throw StandIn.NotCalled(); }
        bool IImageKit.SetDpi() { throw StandIn.NotCalled(); }
        bool IImageKit.GetPalette(ref short Red, ref short Green, ref short Blue, int ImageHandle) { throw StandIn.NotCalled(); }
        bool IImageKit.SetPalette(ref short Red, ref short Green, ref short Blue, int ImageHandle) { throw StandIn.NotCalled(); }
        bool IImageKit.GetOneBitPalCount(ref int Pal0, ref int Pal1, int ImageHandle) { throw StandIn.NotCalled(); }
        bool IImageKit.GetFromClipBrd() { throw StandIn.NotCalled(); }
        bool IImageKit.SetToClipBrd() { throw StandIn.NotCalled(); }
        void IImageKit.ClearClipBrd() { throw StandIn.NotCalled(); }
        bool IImageKit.IsClipBrdData() { throw StandIn.NotCalled(); }
        bool IImageKit.DibFromBitmap(int hBm, int hPal) { throw StandIn.NotCalled(); }
        int IImageKit.BitmapFromDib(int ImageHandle) { throw StandIn.NotCalled(); }
        bool IImageKit.DeleteBitmapObject(int hBitmap) { throw StandIn.NotCalled(); }
        bool IImageKit.BitBlt(int hDCDst, int XDst, int YDst, int Width, int Height, int hDCSrc, int XSrc, int YSrc, int dwRop) { throw StandIn.NotCalled(); }
        bool IImageKit.StretchBlt(int hDCDst, int XDst, int YDst, int WidthDst, int HeightDst, int hDCSrc, int XSrc, int YSrc, int WidthSrc, int HeightSrc, int dwRop) { throw StandIn.NotCalled(); }
        bool IImageKit.GetDpiFromHdc(int hDC, ref int Xdpi, ref int Ydpi) { throw StandIn.NotCalled(); }
        bool IImageKit.GetPaletteVariant(ref object Red, ref object Green, ref object Blue, object ImageHandle) { throw StandIn.NotCalled(); }
        bool IImageKit.SetPaletteVariant(ref object Red, ref object Green, ref object Blue, object ImageHandle) { throw StandIn.NotCalled(); }
        bool IImageKit.GetOneBitPalCountVariant(int hDC, ref object Pal0, ref object Pal1, object ImageHandle) { throw StandIn.NotCalled(); }
        bool IImageKit.GetDpiFromHdcVariant(int hDC, ref object Xdpi, ref object Ydpi) { throw StandIn.NotCalled(); }
        bool IImageKit.GetDpiF(out float Xdpi, ref float Ydpi) { throw StandIn.NotCalled(); }
        bool IImageKit.SetDpiF(float Xdpi, float Ydpi) { throw StandIn.NotCalled(); }
        bool IImageKit.GetDpiVariant(ref object Xdpi, ref object Ydpi) { throw StandIn.NotCalled(); }
    }

    public partial class FilePart
    {
        bool IFile.OpenFileDialog() { throw StandIn.NotCalled(); }
        bool IFile.SaveFileDialog() { throw StandIn.NotCalled(); }
        bool IFile.FTPGetFile(string ServerName, string ProxyName, short PortNo, bool PassiveMode, string RemoteFilePath, string UserName, string Password, int TransPercent) { throw StandIn.NotCalled(); }
        bool IFile.FTPPutFile(string ServerName, string ProxyName, short PortNo, bool PassiveMode, string RemoteFilePath, string UserName, string Password, int TransPercent) { throw StandIn.NotCalled(); }
        bool IFile.FTPDeleteFile(string ServerName, string ProxyName, short PortNo, bool PassiveMode, string RemoteFilePath, string UserName, string Password) { throw StandIn.NotCalled(); }
        bool IFile.FTPRenameFile(string ServerName, string ProxyName, short PortNo, bool PassiveMode, string RemoteOldFilePath, string RemoteNewFile, string UserName, string Password) { throw StandIn.NotCalled(); }
        bool IFile.HTTPGetFile(string ServerName, string ProxyName, short PortNo, string RemoteFilePath, string UserName, string Password, int TransPercent) { throw StandIn.NotCalled(); }
        bool IFile.HTTPPutFile(string ServerName, string ProxyName, short PortNo, string RemoteFilePath, string UserName, string Password, int TransPercent) { throw StandIn.NotCalled(); }
        bool IFile.GetImageFileType() { throw StandIn.NotCalled(); }
        bool IFile.GetImageFileTypeMem() { throw StandIn.NotCalled(); }
        bool IFile.LoadFileMem(LoadFileConstants Val) { throw StandIn.NotCalled(); }
        bool IFile.SaveFileMem(SaveFileConstants Val, int ImageHandle) { throw StandIn.NotCalled(); }
        bool IFile.FileLoadAsRawData() { throw StandIn.NotCalled(); }
        bool IFile.FileSaveAsRawData() { throw StandIn.NotCalled(); }
        bool IFile.RGBBmpPlaneFileLoad(string RedFileName, string GreenFileName, string BlueFileName) { throw StandIn.NotCalled(); }
        bool IFile.RGBBmpPlaneFileSave(string RedFileName, string GreenFileName, string BlueFileName, int ImageHandle) { throw StandIn.NotCalled(); }
        bool IFile.CMYKBmpPlaneFileLoad(string CFileName, string MFileName, string YFileName, string KFileName) { throw StandIn.NotCalled(); }
        bool IFile.CMYKBmpPlaneFileSave(string CFileName, string MFileName, string YFileName, string KFileName, int ImageHandle) { throw StandIn.NotCalled(); }
        bool IFile.YCCBmpPlaneFileLoad(string YFileName, string CrFileName, string CbFileName) { throw StandIn.NotCalled(); }
        bool IFile.YCCBmpPlaneFileSave(string YFileName, string CrFileName, string CbFileName, int ImageHandle) { throw StandIn.NotCalled(); }
        object IFile.SaveToStream() { throw StandIn.NotCalled(); }
        void IFile.LoadFromStream(object Data) { throw StandIn.NotCalled(); }
        bool IFile.HTTPSGetFile(string ServerName, string ProxyName, short PortNo, string RemoteFilePath, string UserName, string Password, int TransPercent) { throw StandIn.NotCalled(); }
        bool IFile.HTTPSPutFile(string ServerName, string ProxyName, short PortNo, string RemoteFilePath, string UserName, string Password, int TransPercent) { throw StandIn.NotCalled(); }
        bool IFile.FTPConnect(string ServerName, string ProxyName, short PortNo, bool PassiveMode, string UserName, string Password) { throw StandIn.NotCalled(); }
        bool IFile.FTPDisconnect() { throw StandIn.NotCalled(); }
        bool IFile.FTPGetFileEx(string RemoteFilePath, int TransPercent) { throw StandIn.NotCalled(); }
        bool IFile.FTPPutFileEx(string RemoteFilePath, int TransPercent) { throw StandIn.NotCalled(); }
        bool IFile.FTPDeleteFileEx(string RemoteFilePath) { throw StandIn.NotCalled(); }
        bool IFile.FTPRenameFileEx(string RemoteOldFilePath, string RemoteNewFile) { throw StandIn.NotCalled(); }
        bool IFile.HTTPConnect(string ServerName, string ProxyName, short PortNo, bool HTTPS, string UserName, string Password) { throw StandIn.NotCalled(); }
        bool IFile.HTTPDisconnect() { throw StandIn.NotCalled(); }
        bool IFile.HTTPGetFileEx(string RemoteFilePath, int TransPercent) { throw StandIn.NotCalled(); }
        bool IFile.HTTPPutFileEx(string RemoteFilePath, int TransPercent) { throw StandIn.NotCalled(); }
    }

    public partial class EditPart
    {
        int IEdit.GetArrayPointsNum() { throw StandIn.NotCalled(); }
        bool IEdit.GetArrayPointsXY(ref int x, ref int y) { throw StandIn.NotCalled(); }
        bool IEdit.GetArrayPointsXYVariant(out object x, ref object y) { throw StandIn.NotCalled(); }
        void IEdit.DoOnCommand_AreaProc(int wParam) { throw StandIn.NotCalled(); }
        void IEdit.DoOnCommand_AreaClearProc(int wParam) { throw StandIn.NotCalled(); }
        void IEdit.DoOnCommand_AreaCutProc(int wParam) { throw StandIn.NotCalled(); }
        void IEdit.DoOnCommand_AreaCopyProc(int wParam) { throw StandIn.NotCalled(); }
        void IEdit.DoOnCommand_AreaPasteProc(int wParam, int lParam) { throw StandIn.NotCalled(); }
        void IEdit.DoOnCommand_RotateProc(int wParam) { throw StandIn.NotCalled(); }
        void IEdit.DoOnCommand_UndoRasProc(int wParam) { throw StandIn.NotCalled(); }
        void IEdit.DoOnCommand_VectDelProc(int wParam) { throw StandIn.NotCalled(); }
        void IEdit.DoOnCommand_VectEnableEditProc(int wParam) { throw StandIn.NotCalled(); }
        void IEdit.DoOnCommand_VectPropProc(int wParam) { throw StandIn.NotCalled(); }
        void IEdit.DoOnCommand_VectFrontProc(int wParam) { throw StandIn.NotCalled(); }
        void IEdit.DoOnCommand_VectBackProc(int wParam) { throw StandIn.NotCalled(); }
        void IEdit.DoOnCommand_VectCopyProc(int wParam) { throw StandIn.NotCalled(); }
        void IEdit.DoOnCommand_VectPasteProc(int wParam) { throw StandIn.NotCalled(); }
        void IEdit.DoOnCommand_VectRotateProc(int wParam) { throw StandIn.NotCalled(); }
        void IEdit.DoOnCommand_UndoVecProc(int wParam) { throw StandIn.NotCalled(); }
        bool IEdit.DoSelectPopupMenu_Proc(int Button, int wParam) { throw StandIn.NotCalled(); }
        void IEdit.DoOnLButtonDownProc() { throw StandIn.NotCalled(); }
        void IEdit.DoOnKeyDownProc() { throw StandIn.NotCalled(); }
        void IEdit.DoOnTimerProc() { throw StandIn.NotCalled(); }
        void IEdit.DoOnButtonDown_Proc(uint uMsg, int wParam, int lParam) { throw StandIn.NotCalled(); }
        void IEdit.DoOnButtonUp_Proc(uint uMsg, int wParam, int lParam) { throw StandIn.NotCalled(); }
        void IEdit.DoOnButtonMove_Proc(uint uMsg, int wParam, int lParam) { throw StandIn.NotCalled(); }
        void IEdit.DoShow_VectSelect(int hDC, int x, int y, bool bSetROP2) { throw StandIn.NotCalled(); }
        void IEdit.DoCleanUp(bool bUpdate) { throw StandIn.NotCalled(); }
        void IEdit.DoSetToolBarCursorType() { throw StandIn.NotCalled(); }
        void IEdit.DoHideShowToolBar() { throw StandIn.NotCalled(); }
        void IEdit.DoEditInitialize() { throw StandIn.NotCalled(); }
    }

    public partial class EffectPart
    {
        bool IEffect.AntiAlias(ref int x, ref int y, int Points) { throw StandIn.NotCalled(); }
        bool IEffect.CustomFilter(ref int x, ref int y, int Points, ref int Matrix, short Div, short Level, bool Red, bool Green, bool Blue) { throw StandIn.NotCalled(); }
        bool IEffect.Emboss(ref int x, ref int y, int Points, short MskPattern, short Edge, short Level) { throw StandIn.NotCalled(); }
        bool IEffect.Mosaic(ref int x, ref int y, int Points, int Width, int Height) { throw StandIn.NotCalled(); }
        bool IEffect.Outline(ref int x, ref int y, int Points, short Plane, short Operator, short Level) { throw StandIn.NotCalled(); }
        bool IEffect.RemoveNoise(ref int x, ref int y, int Points, short Mode, short Level) { throw StandIn.NotCalled(); }
        bool IEffect.Blur(ref int x, ref int y, int Points, short Level) { throw StandIn.NotCalled(); }
        bool IEffect.Sharp(ref int x, ref int y, int Points, short Level) { throw StandIn.NotCalled(); }
        bool IEffect.Chroma(ref int x, ref int y, int Points, int Level) { throw StandIn.NotCalled(); }
        bool IEffect.RGBGamma(ref int x, ref int y, int Points, double Red, double Green, double Blue) { throw StandIn.NotCalled(); }
        bool IEffect.RGBRev(ref int x, ref int y, int Points, bool Red, bool Green, bool Blue) { throw StandIn.NotCalled(); }
        bool IEffect.YCCLevel(ref int x, ref int y, int Points, int Yb, int Cr, int Cb) { throw StandIn.NotCalled(); }
        bool IEffect.YCCGamma(ref int x, ref int y, int Points, double Yb, double Cr, double Cb) { throw StandIn.NotCalled(); }
        bool IEffect.YCCRev(ref int x, ref int y, int Points, bool Yb, bool Cr, bool Cb) { throw StandIn.NotCalled(); }
        bool IEffect.AutoSelectImage(ref int x, ref int y, int Points, short Red, short Green, short Blue, short Mode, short Level) { throw StandIn.NotCalled(); }
        bool IEffect.LayerImage(int Handle1, int Handle2, short Trans, bool TransColor, short TRed, short TGreen, short TBlue, short BRed, short BGreen, short BBlue, int x, int y, bool Clip) { throw StandIn.NotCalled(); }
        bool IEffect.PasteImage(int Handle, int Angle, bool TurnX, bool TurnY, short Trans, bool TransColor, short TransRed, short TransGreen, short TransBlue, short BackRed, short BackGreen, short BackBlue, int x, int y, bool Clip) { throw StandIn.NotCalled(); }
        bool IEffect.SetSecretImage(int Handle1, int Handle2, string Text, string FName, short FSize, bool Bold, bool Italic, bool Underline, bool StrikeOut, short Direction, int Angle, int Level, int Left, int Top, int Right, int Bottom) { throw StandIn.NotCalled(); }
        bool IEffect.CheckSecretImage(int Handle1, int Handle2, int Level) { throw StandIn.NotCalled(); }
        bool IEffect.Affine(int Px1, int Py1, int Px2, int Py2, int Px3, int Py3, int Px4, int Py4) { throw StandIn.NotCalled(); }
        bool IEffect.Panorama(int Handle1, int Handle2, short CutMode, int Px11, int Py11, int Px12, int Py12, int Px21, int Py21, int Px22, int Py22, short Red, short Green, short Blue) { throw StandIn.NotCalled(); }
        bool IEffect.SetGray() { throw StandIn.NotCalled(); }
        bool IEffect.YCCSpline(ref int x, ref int y, int Points, ref int spx, ref int spy, int spPoints, bool Yb, bool Cr, bool Cb) { throw StandIn.NotCalled(); }
        bool IEffect.Ripple(ref int x, ref int y, int Points, double Amp, double Wavelen, double Phase, bool BackColor, bool Reflect, short Red, short Green, short Blue) { throw StandIn.NotCalled(); }
        bool IEffect.WhirlPinch(ref int x, ref int y, int Points, double Whirl, double Pinch, double Radius, short Red, short Green, short Blue) { throw StandIn.NotCalled(); }
        bool IEffect.Waves(ref int x, ref int y, int Points, short Direction, short WaveType, int Period, int Amp, double Phase, short Edges, short Red, short Green, short Blue) { throw StandIn.NotCalled(); }
        bool IEffect.OilPaint(ref int x, ref int y, int Points, short Mode, short MaskSize) { throw StandIn.NotCalled(); }
        bool IEffect.Canvas(ref int x, ref int y, int Points, short Direction, short Depth) { throw StandIn.NotCalled(); }
        bool IEffect.Lens(ref int x, ref int y, int Points, double Refract, bool BackColor, short Red, short Green, short Blue) { throw StandIn.NotCalled(); }
        bool IEffect.MotionBlur(ref int x, ref int y, int Points, short Mode, short Length, int Angle) { throw StandIn.NotCalled(); }
        bool IEffect.GlassTile(ref int x, ref int y, int Points, int xSize, int ySize) { throw StandIn.NotCalled(); }
        bool IEffect.UnifyColor(ref int x, ref int y, int Points, short Red, short Green, short Blue, short Error) { throw StandIn.NotCalled(); }
        bool IEffect.StartDibAccess(int hDib, ref short DibNo) { throw StandIn.NotCalled(); }
        bool IEffect.EndDibAccess(short DibNo) { throw StandIn.NotCalled(); }
        bool IEffect.GetDibPixel(short DibNo, int x, int y, ref short PalNo, ref short Red, ref short Green, ref short Blue) { throw StandIn.NotCalled(); }
        bool IEffect.SetDibPixel(short DibNo, int x, int y, short PalNo, short Red, short Green, short Blue) { throw StandIn.NotCalled(); }
        bool IEffect.CutRectImage() { throw StandIn.NotCalled(); }
        bool IEffect.MakeRGBAImage() { throw StandIn.NotCalled(); }
        bool IEffect.SplitRGBAImage() { throw StandIn.NotCalled(); }
        bool IEffect.AntiAliasVariant(ref object x, ref object y) { throw StandIn.NotCalled(); }
        bool IEffect.CustomFilterVariant(ref object x, ref object y, ref object Matrix, short Div, short Level, bool Red, bool Green, bool Blue) { throw StandIn.NotCalled(); }
        bool IEffect.EmbossVariant(ref object x, ref object y, short MskPattern, short Edge, short Level) { throw StandIn.NotCalled(); }
        bool IEffect.MosaicVariant(ref object x, ref object y, int Width, int Height) { throw StandIn.NotCalled(); }
        bool IEffect.OutlineVariant(ref object x, ref object y, short Plane, short Operator, short Level) { throw StandIn.NotCalled(); }
        bool IEffect.RemoveNoiseVariant(ref object x, ref object y, short Mode, short Level) { throw StandIn.NotCalled(); }
        bool IEffect.BlurVariant(ref object x, ref object y, short Level) { throw StandIn.NotCalled(); }
        bool IEffect.SharpVariant(ref object x, ref object y, short Level) { throw StandIn.NotCalled(); }
        bool IEffect.ChromaVariant(ref object x, ref object y, int Level) { throw StandIn.NotCalled(); }
        bool IEffect.RGBLevelVariant(ref object x, ref object y, int Red, int Green, int Blue) { throw StandIn.NotCalled(); }
        bool IEffect.RGBGammaVariant(ref object x, ref object y, double Red, double Green, double Blue) { throw StandIn.NotCalled(); }
        bool IEffect.RGBRevVariant(ref object x, ref object y, bool Red, bool Green, bool Blue) { throw StandIn.NotCalled(); }
        bool IEffect.YCCLevelVariant(ref object x, ref object y, int Yb, int Cr, int Cb) { throw StandIn.NotCalled(); }
        bool IEffect.YCCGammaVariant(ref object x, ref object y, double Yb, double Cr, double Cb) { throw StandIn.NotCalled(); }
        bool IEffect.YCCRevVariant(ref object x, ref object y, bool Yb, bool Cr, bool Cb) { throw StandIn.NotCalled(); }
        bool IEffect.AutoSelectImageVariant(ref object x, ref object y, short Red, short Green, short Blue, short Mode, short Level) { throw StandIn.NotCalled(); }
        bool IEffect.SelectImageVariant(ref object x, ref object y, short Red, short Green, short Blue) { throw StandIn.NotCalled(); }
        bool IEffect.RGBSplineVariant(ref object x, ref object y, ref object spx, ref object spy, bool Red, bool Green, bool Blue) { throw StandIn.NotCalled(); }
        bool IEffect.YCCSplineVariant(ref object x, ref object y, ref object spx, ref object spy, bool Yb, bool Cr, bool Cb) { throw StandIn.NotCalled(); }
        bool IEffect.RippleVariant(ref object x, ref object y, double Amp, double Wavelen, double Phase, bool BackColor, bool Reflect, short Red, short Green, short Blue) { throw StandIn.NotCalled(); }
        bool IEffect.WhirlPinchVariant(ref object x, ref object y, double Whirl, double Pinch, double Radius, short Red, short Green, short Blue) { throw StandIn.NotCalled(); }
        bool IEffect.WavesVariant(ref object x, ref object y, short Direction, short WaveType, int Period, int Amp, double Phase, short Edges, short Red, short Green, short Blue) { throw StandIn.NotCalled(); }
        bool IEffect.OilPaintVariant(ref object x, ref object y, short Mode, short MaskSize) { throw StandIn.NotCalled(); }
        bool IEffect.CanvasVariant(ref object x, ref object y, short Direction, short Depth) { throw StandIn.NotCalled(); }
        bool IEffect.LensVariant(ref object x, ref object y, double Refract, bool BackColor, short Red, short Green, short Blue) { throw StandIn.NotCalled(); }
        bool IEffect.MotionBlurVariant(ref object x, ref object y, short Mode, short Length, int Angle) { throw StandIn.NotCalled(); }
        bool IEffect.GlassTileVariant(ref object x, ref object y, int xSize, int ySize) { throw StandIn.NotCalled(); }
        bool IEffect.UnifyColorVariant(ref object x, ref object y, short Red, short Green, short Blue, short Error) { throw StandIn.NotCalled(); }
        bool IEffect.RedEyeRemoval(ref int x, ref int y, int Points, short Red, short Green, short Blue, short Error) { throw StandIn.NotCalled(); }
        bool IEffect.RedEyeRemovalVariant(ref object x, ref object y, short Red, short Green, short Blue, short Error) { throw StandIn.NotCalled(); }
        bool IEffect.StartDibAccessVariant(int hDib, ref object DibNo) { throw StandIn.NotCalled(); }
        bool IEffect.EndDibAccessVariant(short DibNo) { throw StandIn.NotCalled(); }
        bool IEffect.GetDibPixelVariant(short DibNo, int x, int y, ref object PalNo, ref object Red, ref object Green, ref object Blue) { throw StandIn.NotCalled(); }
        bool IEffect.SetDibPixelVariant(short DibNo, int x, int y, short PalNo, short Red, short Green, short Blue) { throw StandIn.NotCalled(); }
    }

    public partial class ScanPart
    {
        bool IScan.Select() { throw StandIn.NotCalled(); }
        bool IScan.Exec(ref int Index) { throw StandIn.NotCalled(); }
        bool IScan.GetPhysicalSize(ref float Width, ref float Height) { throw StandIn.NotCalled(); }
        bool IScan.GetDSInfo() { throw StandIn.NotCalled(); }
        bool IScan.OpenDS() { throw StandIn.NotCalled(); }
        bool IScan.GetMinimumSize(ref float Width, ref float Height) { throw StandIn.NotCalled(); }
        int IScan.GetBitDepth(ref short List, short ListNum) { throw StandIn.NotCalled(); }
        bool IScan.GetCapRange(ScanCapabilityConstants CapNo , ref short ConType) { throw StandIn.NotCalled(); }
        bool IScan.CloseDS() { throw StandIn.NotCalled(); }
        bool IScan.IsCapSupported(ScanCapabilityConstants CapNo , ref int Value) { throw StandIn.NotCalled(); }
        int IScan.GetCapEnum(ScanCapabilityConstants CapNo, ref short ConType, ref float List, ref int CurrentIndex, ref int DefaultIndex, int ListNum) { throw StandIn.NotCalled(); }
        bool IScan.IsOpenDS() { throw StandIn.NotCalled(); }
        bool IScan.GetPhysicalSizeVariant(ref object Width, ref object Height) { throw StandIn.NotCalled(); }
        bool IScan.GetMinimumSizeVariant(ref object Width, ref object Height) { throw StandIn.NotCalled(); }
        int IScan.GetBitDepthVariant(ref object List) { throw StandIn.NotCalled(); }
        bool IScan.GetCapRangeVariant(ScanCapabilityConstants CapNo, ref object ConType) { throw StandIn.NotCalled(); }
        bool IScan.IsCapSupportedVariant(ScanCapabilityConstants CapNo, ref object Value) { throw StandIn.NotCalled(); }
        int IScan.GetCapEnumVariant(ScanCapabilityConstants CapNo, ref object ConType, ref object List, ref object CurrentIndex, ref object DefaultIndex) { throw StandIn.NotCalled(); }
    }
}
