/*
 * Declares, as partial interop types, the properties that managed code reads and writes on the
 * image control's COM object and on the File, Edit, Effect, Scan, PanWindow and Magnifier objects
 * it hands out. Each interface lists a property, and the matching class repeats it as an extern
 * member with no C# body. A call through either the interface or the class therefore goes straight
 * to the COM object. The two declarations of each property must keep the same type and accessors,
 * and for Scan the same DispId, so the class members keep matching their interface members.
 */
namespace IMAGEKIT7Lib
{
    using System.Runtime.InteropServices;

    /// <summary>
    /// The properties of the control and of its File, Edit, Effect, Scan, PanWindow and Magnifier
    /// objects that the program reads and sets. The DispIds of IScan are those of the program's own
    /// embedded copy of that interface.
    /// </summary>
    public partial interface IImageKit
    {
        int ImageHandle { get; set; }
        /// <summary>
        /// The six sub-object properties have only getters. Code changes a sub-object by setting
        /// properties on the object returned here, never by assigning a new one.
        /// </summary>
        File File { get; }
        Edit Edit { get; }
        Effect Effect { get; }
        Scan Scan { get; }
        PanWindow PanWindow { get; }
        Magnifier Magnifier { get; }
        bool ScrollBar { get; set; }
        UnitConstants Grid { get; set; }
        UnitConstants Grad { get; set; }
        UnitConstants ToolTip { get; set; }
        double GridSpace { get; set; }
        AppearanceConstants Appearance { get; set; }
        bool BorderVisible { get; set; }
        /// <summary>
        /// ErrorStatus has no setter, so managed code can only read it back from the control.
        /// </summary>
        short ErrorStatus { get; }
        /// <summary>
        /// The four Rect sides are separate properties. Setting a whole rectangle therefore takes
        /// four property puts, each its own call into the COM object.
        /// </summary>
        int RectLeft { get; set; }
        int RectTop { get; set; }
        int RectRight { get; set; }
        int RectBottom { get; set; }
        bool RectDraw { get; set; }
        /// <summary>
        /// ImageWidth, ImageHeight, ImageSize and BitCount have getters only, so managed code can
        /// read them but never write them.
        /// </summary>
        int ImageWidth { get; }
        int ImageHeight { get; }
        int ImageSize { get; }
        short BitCount { get; }
    }

    public partial interface IFile
    {
        string FileName { get; set; }
        string FilePath { get; set; }
        short LoadPage { get; set; }
        string Comment { get; set; }
        short JpegQuality { get; set; }
        short JpegSubsamp { get; set; }
    }

    public partial interface IEdit
    {
        int Action { get; set; }
        bool EditEnable { get; set; }
        int ToolBarTop { get; set; }
        int ToolBarLeft { get; set; }
        bool ToolBarCloseBox { get; set; }
        string ToolBarCaption { get; set; }
        short AirBrushSize5 { get; set; }
        int ForeColor { get; set; }
        int BackColor { get; set; }
        string FontName { get; set; }
        short FontSize { get; set; }
        bool FontBold { get; set; }
        bool FontItalic { get; set; }
        bool FontStrikeOut { get; set; }
        bool FontUnderline { get; set; }
        string StampBmpFile { get; set; }
    }

    public partial interface IEffect
    {
        AreaSelectModeConstants SelectMode { get; set; }
        InOutSelectModeConstants InOut { get; set; }
        int MaskImageHandle { get; set; }
    }

    public partial interface IScan
    {
        /// <summary>
        /// Each IScan member carries an explicit DispId, so late-bound calls use these numbers and
        /// not ones taken from declaration order. The numbers skip values, and changing one points
        /// the call at a different member of the COM object.
        /// </summary>
        [DispId(61)] ScanUIModeConstants UiMode { get; set; }
        [DispId(63)] ScanTransferConstants TransferMode { get; set; }
        [DispId(64)] ScanCompressionConstants Compression { get; set; }
        /// <summary>
        /// DsName has a setter only, so code that tries to read it does not compile. DsNameList is
        /// the readable property of the two.
        /// </summary>
        [DispId(72)] string DsName { set; }
        /// <summary>
        /// The getter's return value is marshaled as a BSTR, which the interop layer turns into a
        /// managed string.
        /// </summary>
        [DispId(96)] string DsNameList { [return: MarshalAs(UnmanagedType.BStr)] get; }
        [DispId(98)] int ScanCount { get; }
    }

    public partial interface IPanWindow
    {
        string Caption { get; set; }
        bool CloseBox { get; set; }
        int Left { get; set; }
        int Top { get; set; }
        /// <summary>
        /// Size has only a getter, while Left and Top can also be set.
        /// </summary>
        int Size { get; }
    }

    public partial interface IMagnifier
    {
        MagnifierTypeConstants Type { get; set; }
        int Width { get; set; }
        int Height { get; set; }
        bool Edge { get; set; }
        bool ShowCursor { get; set; }
    }

    public partial class ImageKitClass
    {
        /// <summary>
        /// Each member below is extern with no C# body, so every get and set is carried out by the
        /// COM object behind this class.
        /// </summary>
        public virtual extern int ImageHandle { get; set; }
        public virtual extern File File { get; }
        public virtual extern Edit Edit { get; }
        public virtual extern Effect Effect { get; }
        public virtual extern Scan Scan { get; }
        /// <summary>
        /// Unlike the members around it, PanWindow is an explicit implementation of IImageKit and
        /// is not virtual. It can be reached only through a reference typed as the interface, not
        /// through an ImageKitClass variable.
        /// </summary>
        extern PanWindow IImageKit.PanWindow { get; }
        public virtual extern Magnifier Magnifier { get; }
        public virtual extern bool ScrollBar { get; set; }
        public virtual extern UnitConstants Grid { get; set; }
        public virtual extern UnitConstants Grad { get; set; }
        public virtual extern UnitConstants ToolTip { get; set; }
        public virtual extern double GridSpace { get; set; }
        public virtual extern AppearanceConstants Appearance { get; set; }
        public virtual extern bool BorderVisible { get; set; }
        public virtual extern short ErrorStatus { get; }
        public virtual extern int RectLeft { get; set; }
        public virtual extern int RectTop { get; set; }
        public virtual extern int RectRight { get; set; }
        public virtual extern int RectBottom { get; set; }
        public virtual extern bool RectDraw { get; set; }
        public virtual extern int ImageWidth { get; }
        public virtual extern int ImageHeight { get; }
        public virtual extern int ImageSize { get; }
        public virtual extern short BitCount { get; }
    }

    public partial class FileClass
    {
        public virtual extern string FileName { get; set; }
        public virtual extern string FilePath { get; set; }
        public virtual extern short LoadPage { get; set; }
        public virtual extern string Comment { get; set; }
        public virtual extern short JpegQuality { get; set; }
        public virtual extern short JpegSubsamp { get; set; }
    }

    public partial class EditClass
    {
        public virtual extern int Action { get; set; }
        public virtual extern bool EditEnable { get; set; }
        public virtual extern int ToolBarTop { get; set; }
        public virtual extern int ToolBarLeft { get; set; }
        public virtual extern bool ToolBarCloseBox { get; set; }
        public virtual extern string ToolBarCaption { get; set; }
        public virtual extern short AirBrushSize5 { get; set; }
        public virtual extern int ForeColor { get; set; }
        public virtual extern int BackColor { get; set; }
        public virtual extern string FontName { get; set; }
        public virtual extern short FontSize { get; set; }
        public virtual extern bool FontBold { get; set; }
        public virtual extern bool FontItalic { get; set; }
        public virtual extern bool FontStrikeOut { get; set; }
        public virtual extern bool FontUnderline { get; set; }
        public virtual extern string StampBmpFile { get; set; }
    }

    public partial class EffectClass
    {
        public virtual extern AreaSelectModeConstants SelectMode { get; set; }
        public virtual extern InOutSelectModeConstants InOut { get; set; }
        public virtual extern int MaskImageHandle { get; set; }
    }

    public partial class ScanClass
    {
        /// <summary>
        /// These DispIds repeat the ones on IScan. The two sets must stay equal so that the class
        /// member and the interface member name the same dispatch member.
        /// </summary>
        [DispId(61)] public virtual extern ScanUIModeConstants UiMode { get; set; }
        [DispId(63)] public virtual extern ScanTransferConstants TransferMode { get; set; }
        [DispId(64)] public virtual extern ScanCompressionConstants Compression { get; set; }
        [DispId(72)] public virtual extern string DsName { set; }
        [DispId(96)] public virtual extern string DsNameList { [return: MarshalAs(UnmanagedType.BStr)] get; }
        [DispId(98)] public virtual extern int ScanCount { get; }
    }

    public partial class PanWindowClass
    {
        public virtual extern string Caption { get; set; }
        public virtual extern bool CloseBox { get; set; }
        public virtual extern int Left { get; set; }
        public virtual extern int Top { get; set; }
        public virtual extern int Size { get; }
    }

    public partial class MagnifierClass
    {
        public virtual extern MagnifierTypeConstants Type { get; set; }
        public virtual extern int Width { get; set; }
        public virtual extern int Height { get; set; }
        public virtual extern bool Edge { get; set; }
        public virtual extern bool ShowCursor { get; set; }
    }
}
