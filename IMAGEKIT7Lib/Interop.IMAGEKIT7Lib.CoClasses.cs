/*
 * Declares the managed COM bindings for the IMAGEKIT7Lib type library: a creatable interface type
 * for each coclass, the IEffect interface with its DispIds, and the managed event view of
 * ImageKit's source interface. Writing `new` on a coclass interface makes the runtime create the
 * class named in its CoClass attribute and cast the result back to that interface. Calls then run
 * through members that the runtime implements, so nothing here has a managed body. Event
 * subscriptions made through _IImageKitEvents_Event end in _IImageKitEvents_EventProvider, whose
 * accessors pass each handler to a matching add_ or remove_ method.
 */
namespace IMAGEKIT7Lib
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Coclass interfaces: each has the Guid of its default interface and names the class that
    /// `new` creates.
    /// </summary>
    [ComImport, Guid("A17FC2FC-7D54-4BE5-9EE9-034C7980E1D2"), CoClass(typeof(ImageKitClass))]
    public interface ImageKit : IImageKit, _IImageKitEvents_Event { }

    /// <summary>
    /// A cast to File queries the COM object for this Guid, which is why it repeats IFile's Guid;
    /// if the two drifted apart, `new File()` would create the object and then fail the cast with
    /// an InvalidCastException.
    /// </summary>
    [ComImport, Guid("180E8D3A-AF68-4FEF-980C-AA3ECE35ADBC"), CoClass(typeof(FileClass))]
    public interface File : IFile { }

    /// <summary>
    /// Edit declares no members of its own, so `new Edit()` returns a reference that exposes
    /// exactly IEdit; reaching anything else on the object needs a cast to EditClass or to another
    /// interface the object supports.
    /// </summary>
    [ComImport, Guid("813B04C4-A19E-47FF-BEB7-F07A90F4E4B9"), CoClass(typeof(EditClass))]
    public interface Edit : IEdit { }

    /// <summary>
    /// Effect derives from the IEffect declared below and has the same Guid, so an object from `new
    /// Effect()` can be passed wherever IEffect is expected with no further cast or query.
    /// </summary>
    [ComImport, Guid("1872E17E-E339-4F1C-B4A2-DEB6AE00EF76"), CoClass(typeof(EffectClass))]
    public interface Effect : IEffect { }

    /// <summary>
    /// When the class named here is not registered, `new Scan()` throws a COMException at creation,
    /// before any IScan member is called, so a missing registration shows up at construction rather
    /// than at first use.
    /// </summary>
    [ComImport, Guid("B70B0421-27FC-4BB7-8563-8F95ECBDBBEF"), CoClass(typeof(ScanClass))]
    public interface Scan : IScan { }

    /// <summary>
    /// The CoClass attribute is what lets C# compile `new PrintDraw()` on an interface type;
    /// without it the expression is rejected, because an interface cannot be instantiated
    /// otherwise.
    /// </summary>
    [ComImport, Guid("56B57A3C-E9C9-486D-A14F-E85F5BA3B925"), CoClass(typeof(PrintDrawClass))]
    public interface PrintDraw : IPrintDraw { }

    /// <summary>
    /// COM binds to the Guid rather than to the C# name, so renaming Magnifier or MagnifierClass
    /// keeps calls working as long as this Guid and the CoClass target stay as they are.
    /// </summary>
    [ComImport, Guid("D7509C27-4DEC-4CAA-AE6A-3E156DDEB438"), CoClass(typeof(MagnifierClass))]
    public interface Magnifier : IMagnifier { }

    /// <summary>
    /// Each object created through a coclass interface such as PanWindow is a runtime callable
    /// wrapper that holds a COM reference until it is collected; Marshal.ReleaseComObject or
    /// Marshal.FinalReleaseComObject ends that reference earlier.
    /// </summary>
    [ComImport, Guid("49233717-13F8-448E-A964-C3FD8D4F0563"), CoClass(typeof(PanWindowClass))]
    public interface PanWindow : IPanWindow { }

    /// <summary>
    /// The object that `new Vector()` returns is a VectorClass cast to Vector, so a test such as `v
    /// is VectorClass` holds, and the same reference can be cast back to IVector or to VectorClass.
    /// </summary>
    [ComImport, Guid("76EB96D7-EDF9-4414-8B6D-B2892D1CA11F"), CoClass(typeof(VectorClass))]
    public interface Vector : IVector { }

    /// <summary>
    /// Default interface of EffectClass: the same methods with the same DispIds, in DispId order.
    /// </summary>
    [ComImport]
    [Guid("1872E17E-E339-4F1C-B4A2-DEB6AE00EF76")]
    [TypeLibType((short)0x1040)]
    public partial interface IEffect
    {
        /// <summary>
        /// The interface is declared without InterfaceType, which makes it dual: early-bound calls
        /// use the vtable slot given by declaration order, and late-bound calls use the DispId.
        /// Inserting or moving a member shifts the slot of every later method, so additions belong
        /// after SetDibPixelVariant. AntiAlias passes x and y by reference with Points as a
        /// separate count, and its [In()] attribute covers x only.
        /// </summary>
        [DispId(2)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool AntiAlias([In()] ref int x, ref int y, int Points);
        /// <summary>
        /// CustomFilter adds a third by-reference int, Matrix, but Points is still the only count.
        /// Div and Level go out as 16-bit shorts. The Red, Green and Blue flags go out as
        /// VARIANT_BOOL, which is how COM interop marshals bool by default.
        /// </summary>
        [DispId(3)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool CustomFilter([In()] ref int x, ref int y, int Points, ref int Matrix, short Div, short Level, bool Red, bool Green, bool Blue);
        /// <summary>
        /// Every result here is a bool marshaled from VARIANT_BOOL. Because no member uses
        /// PreserveSig, a failing HRESULT from Emboss or any other method surfaces as a
        /// COMException rather than as a false return.
        /// </summary>
        [DispId(4)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool Emboss([In()] ref int x, ref int y, int Points, short MskPattern, short Edge, short Level);
        /// <summary>
        /// Mosaic takes Width and Height as 32-bit ints by value after the coordinates and count,
        /// unlike Emboss and Outline, whose settings are shorts.
        /// </summary>
        [DispId(5)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool Mosaic([In()] ref int x, ref int y, int Points, int Width, int Height);
        /// <summary>
        /// Outline takes three shorts after the coordinates: Plane, Operator and Level. A constant
        /// outside the short range fails to compile there, and an int variable needs an explicit
        /// cast.
        /// </summary>
        [DispId(6)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool Outline([In()] ref int x, ref int y, int Points, short Plane, short Operator, short Level);
        /// <summary>
        /// RemoveNoise has the shape of Emboss with one short fewer: the coordinates, Points, then
        /// Mode and Level.
        /// </summary>
        [DispId(7)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool RemoveNoise([In()] ref int x, ref int y, int Points, short Mode, short Level);
        /// <summary>
        /// Blur and Sharp share one signature: the coordinates, Points and a single short Level.
        /// Swapping their DispIds or their order would therefore call the other effect with
        /// arguments that still look valid, and nothing would flag it.
        /// </summary>
        [DispId(8)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool Blur([In()] ref int x, ref int y, int Points, short Level);
        [DispId(9)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool Sharp([In()] ref int x, ref int y, int Points, short Level);
        /// <summary>
        /// Chroma's Level is an int, not the short that Blur and Sharp take, so a call site cannot
        /// be switched between them without changing the argument type.
        /// </summary>
        [DispId(10)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool Chroma([In()] ref int x, ref int y, int Points, int Level);
        /// <summary>
        /// RGBLevel and YCCLevel each take three ints by value, RGBGamma and YCCGamma three
        /// doubles, and RGBRev and YCCRev three bools. Each RGB method pairs with a YCC method of
        /// the same shape that differs only in the names Yb, Cr and Cb.
        /// </summary>
        [DispId(11)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool RGBLevel([In()] ref int x, ref int y, int Points, int Red, int Green, int Blue);
        /// <summary>
        /// The doubles go out as 64-bit floating-point values. An int argument converts implicitly,
        /// so RGBGamma(ref x, ref y, n, 1, 1, 1) compiles and sends 1.0 for each channel.
        /// </summary>
        [DispId(12)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool RGBGamma([In()] ref int x, ref int y, int Points, double Red, double Green, double Blue);
        /// <summary>
        /// The three flags are marshaled as VARIANT_BOOL, so true reaches the callee as -1 and
        /// false as 0.
        /// </summary>
        [DispId(13)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool RGBRev([In()] ref int x, ref int y, int Points, bool Red, bool Green, bool Blue);
        /// <summary>
        /// YCCLevel has DispId 14, three above RGBLevel's 11, with the three RGB methods declared
        /// in between. The YCC block repeats the RGB block in the same order.
        /// </summary>
        [DispId(14)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool YCCLevel([In()] ref int x, ref int y, int Points, int Yb, int Cr, int Cb);
        [DispId(15)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool YCCGamma([In()] ref int x, ref int y, int Points, double Yb, double Cr, double Cb);
        [DispId(16)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool YCCRev([In()] ref int x, ref int y, int Points, bool Yb, bool Cr, bool Cb);
        /// <summary>
        /// ConvertColor is the first method here with no coordinates and no count: it takes only
        /// PixelType, two flags and a Level, and its [In()] attribute sits on PixelType.
        /// </summary>
        [DispId(17)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool ConvertColor([In()] short PixelType, bool FixedPal, bool Dither, short Level);
        /// <summary>
        /// AutoSelectImage and SelectImage both take the coordinates plus a Red, Green and Blue
        /// triple of shorts; AutoSelectImage adds Mode and Level after the triple.
        /// </summary>
        [DispId(18)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool AutoSelectImage([In()] ref int x, ref int y, int Points, short Red, short Green, short Blue, short Mode, short Level);
        /// <summary>
        /// LayerImage names its two images by the int handles Handle1 and Handle2. It takes x and y
        /// by value as plain ints, unlike the methods above, where x and y are references. Two
        /// colour triples of shorts follow Trans and TransColor.
        /// </summary>
        [DispId(19)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool LayerImage([In()] int Handle1, int Handle2, short Trans, bool TransColor, short TRed, short TGreen, short TBlue, short BRed, short BGreen, short BBlue, int x, int y, bool Clip);
        /// <summary>
        /// PasteImage takes one handle, then Angle and two turn flags, then the same kind of colour
        /// and position arguments that LayerImage takes. All fifteen parameters are positional, so
        /// a swapped TransRed and BackRed still compiles; named arguments such as TransRed: 0 guard
        /// against that.
        /// </summary>
        [DispId(20)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool PasteImage([In()] int Handle, int Angle, bool TurnX, bool TurnY, short Trans, bool TransColor, short TransRed, short TransGreen, short TransBlue, short BackRed, short BackGreen, short BackBlue, int x, int y, bool Clip);
        [DispId(21)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool SelectImage([In()] ref int x, ref int y, int Points, short Red, short Green, short Blue);
        /// <summary>
        /// Text and FName are marshaled as BSTRs, and a null string goes out as a null BSTR rather
        /// than an empty one. The twelve arguments after FName are all passed by value and end with
        /// Left, Top, Right and Bottom.
        /// </summary>
        [DispId(22)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool SetSecretImage([In()] int Handle1, int Handle2, [MarshalAs(UnmanagedType.BStr)] string Text, [MarshalAs(UnmanagedType.BStr)] string FName, short FSize, bool Bold, bool Italic, bool Underline, bool StrikeOut, short Direction, int Angle, int Level, int Left, int Top, int Right, int Bottom);
        /// <summary>
        /// CheckSecretImage takes the same two handles as SetSecretImage plus an int Level, and
        /// none of its text or font arguments.
        /// </summary>
        [DispId(23)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool CheckSecretImage([In()] int Handle1, int Handle2, int Level);
        /// <summary>
        /// Affine takes four points as eight ints by value in x, y order, Px1 and Py1 through Px4
        /// and Py4, with no handle and no Points count.
        /// </summary>
        [DispId(24)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool Affine([In()] int Px1, int Py1, int Px2, int Py2, int Px3, int Py3, int Px4, int Py4);
        /// <summary>
        /// Panorama takes fourteen positional parameters: two handles, CutMode, eight coordinates
        /// in the order Px11, Py11, Px12, Py12, Px21, Py21, Px22, Py22, and then a colour triple.
        /// Named arguments help keep the eight coordinates in order.
        /// </summary>
        [DispId(25)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool Panorama([In()] int Handle1, int Handle2, short CutMode, int Px11, int Py11, int Px12, int Py12, int Px21, int Py21, int Px22, int Py22, short Red, short Green, short Blue);
        /// <summary>
        /// Resize takes Width and Height as ints and a single bool Mode, with no colour or clip
        /// arguments, unlike Rotation just after it.
        /// </summary>
        [DispId(26)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool Resize([In()] int Width, int Height, bool Mode);
        /// <summary>
        /// Rotation is the only method here with optional parameters. The C# compiler fills omitted
        /// ones at the call site, so Rotation(90, false, false, true) sends Red, Green and Blue as
        /// 255 and Clip as false. Changing a default here affects only callers compiled afterwards.
        /// </summary>
        [DispId(27)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool Rotation([In()] int Angle, bool TurnX, bool TurnY, bool Mode, short Red = 255, short Green = 255, short Blue = 255, bool Clip = false);
        /// <summary>
        /// SetGray, CutRectImage, MakeRGBAImage and SplitRGBAImage take no arguments and return
        /// only their bool, so any image they change is held inside the COM object.
        /// </summary>
        [DispId(28)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool SetGray();
        /// <summary>
        /// RGBSpline takes two coordinate sets by reference, each with its own count: Points for x
        /// and y, and spPoints for spx and spy.
        /// </summary>
        [DispId(29)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool RGBSpline([In()] ref int x, ref int y, int Points, ref int spx, ref int spy, int spPoints, bool Red, bool Green, bool Blue);
        /// <summary>
        /// YCCSpline has the same shape as RGBSpline, with the Yb, Cr and Cb flags in place of Red,
        /// Green and Blue.
        /// </summary>
        [DispId(30)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool YCCSpline([In()] ref int x, ref int y, int Points, ref int spx, ref int spy, int spPoints, bool Yb, bool Cr, bool Cb);
        /// <summary>
        /// Ripple mixes three doubles, Amp, Wavelen and Phase, with two flags and a colour triple
        /// of shorts. A value such as 0.5 can go only to a double slot, because C# will not narrow
        /// it to short implicitly.
        /// </summary>
        [DispId(31)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool Ripple([In()] ref int x, ref int y, int Points, double Amp, double Wavelen, double Phase, bool BackColor, bool Reflect, short Red, short Green, short Blue);
        [DispId(32)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool WhirlPinch([In()] ref int x, ref int y, int Points, double Whirl, double Pinch, double Radius, short Red, short Green, short Blue);
        /// <summary>
        /// Waves mixes its types: two shorts, then two ints (Period and Amp), a double Phase, a
        /// short Edges and three colour shorts. Amp is an int here but a double in Ripple.
        /// </summary>
        [DispId(33)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool Waves([In()] ref int x, ref int y, int Points, short Direction, short WaveType, int Period, int Amp, double Phase, short Edges, short Red, short Green, short Blue);
        [DispId(34)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool OilPaint([In()] ref int x, ref int y, int Points, short Mode, short MaskSize);
        [DispId(35)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool Canvas([In()] ref int x, ref int y, int Points, short Direction, short Depth);
        [DispId(36)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool Lens([In()] ref int x, ref int y, int Points, double Refract, bool BackColor, short Red, short Green, short Blue);
        /// <summary>
        /// MotionBlur's Length is a short, while its Angle is an int, the same type that Rotation
        /// and PasteImage use for Angle.
        /// </summary>
        [DispId(37)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool MotionBlur([In()] ref int x, ref int y, int Points, short Mode, short Length, int Angle);
        /// <summary>
        /// GlassTile's xSize and ySize are ints by value, in the same position where Mosaic has
        /// Width and Height.
        /// </summary>
        [DispId(38)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool GlassTile([In()] ref int x, ref int y, int Points, int xSize, int ySize);
        /// <summary>
        /// UnifyColor and RedEyeRemoval share one signature: the coordinates, Points, a colour
        /// triple and a short Error. Their Variant forms also match, so only the DispId (late
        /// bound) or the declaration position (early bound) tells each pair apart.
        /// </summary>
        [DispId(39)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool UnifyColor([In()] ref int x, ref int y, int Points, short Red, short Green, short Blue, short Error);
        /// <summary>
        /// StartDibAccess takes hDib by value and writes DibNo back through the reference. That
        /// short is the first argument that GetDibPixel, SetDibPixel and EndDibAccess take.
        /// </summary>
        [DispId(40)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool StartDibAccess([In()] int hDib, ref short DibNo);
        [DispId(41)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool EndDibAccess([In()] short DibNo);
        /// <summary>
        /// GetDibPixel returns PalNo, Red, Green and Blue through four short references, so the
        /// caller must supply variables for them. SetDibPixel takes the same four values by value
        /// in the same order.
        /// </summary>
        [DispId(42)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool GetDibPixel([In()] short DibNo, int x, int y, ref short PalNo, ref short Red, ref short Green, ref short Blue);
        [DispId(43)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool SetDibPixel([In()] short DibNo, int x, int y, short PalNo, short Red, short Green, short Blue);
        [DispId(44)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool CutRectImage();
        [DispId(45)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool MakeRGBAImage();
        [DispId(46)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool SplitRGBAImage();
        /// <summary>
        /// AntiAliasVariant repeats AntiAlias with x and y as ref object, marshaled as VARIANT
        /// through UnmanagedType.Struct, and with no Points count. An int[] boxed in an object goes
        /// out as a VARIANT holding a SAFEARRAY of 32-bit ints. Because the VARIANT is passed by
        /// reference, the callee may replace it, so x and y can hold a different object after the
        /// call.
        /// </summary>
        [DispId(47)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool AntiAliasVariant([In()] [MarshalAs(UnmanagedType.Struct)] ref object x, [MarshalAs(UnmanagedType.Struct)] ref object y);
        /// <summary>
        /// Matrix becomes a VARIANT as well, while Div, Level and the flags stay by value, as in
        /// CustomFilter.
        /// </summary>
        [DispId(48)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool CustomFilterVariant([In()] [MarshalAs(UnmanagedType.Struct)] ref object x, [MarshalAs(UnmanagedType.Struct)] ref object y, [MarshalAs(UnmanagedType.Struct)] ref object Matrix, short Div, short Level, bool Red, bool Green, bool Blue);
        [DispId(49)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool EmbossVariant([In()] [MarshalAs(UnmanagedType.Struct)] ref object x, [MarshalAs(UnmanagedType.Struct)] ref object y, short MskPattern, short Edge, short Level);
        [DispId(50)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool MosaicVariant([In()] [MarshalAs(UnmanagedType.Struct)] ref object x, [MarshalAs(UnmanagedType.Struct)] ref object y, int Width, int Height);
        [DispId(51)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool OutlineVariant([In()] [MarshalAs(UnmanagedType.Struct)] ref object x, [MarshalAs(UnmanagedType.Struct)] ref object y, short Plane, short Operator, short Level);
        [DispId(52)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool RemoveNoiseVariant([In()] [MarshalAs(UnmanagedType.Struct)] ref object x, [MarshalAs(UnmanagedType.Struct)] ref object y, short Mode, short Level);
        [DispId(53)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool BlurVariant([In()] [MarshalAs(UnmanagedType.Struct)] ref object x, [MarshalAs(UnmanagedType.Struct)] ref object y, short Level);
        [DispId(54)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool SharpVariant([In()] [MarshalAs(UnmanagedType.Struct)] ref object x, [MarshalAs(UnmanagedType.Struct)] ref object y, short Level);
        [DispId(55)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool ChromaVariant([In()] [MarshalAs(UnmanagedType.Struct)] ref object x, [MarshalAs(UnmanagedType.Struct)] ref object y, int Level);
        /// <summary>
        /// RGBLevelVariant keeps the by-value tail of RGBLevel unchanged, so its three ints line up
        /// with the original's; only the coordinate arguments and the missing count differ.
        /// </summary>
        [DispId(56)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool RGBLevelVariant([In()] [MarshalAs(UnmanagedType.Struct)] ref object x, [MarshalAs(UnmanagedType.Struct)] ref object y, int Red, int Green, int Blue);
        [DispId(57)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool RGBGammaVariant([In()] [MarshalAs(UnmanagedType.Struct)] ref object x, [MarshalAs(UnmanagedType.Struct)] ref object y, double Red, double Green, double Blue);
        [DispId(58)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool RGBRevVariant([In()] [MarshalAs(UnmanagedType.Struct)] ref object x, [MarshalAs(UnmanagedType.Struct)] ref object y, bool Red, bool Green, bool Blue);
        [DispId(59)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool YCCLevelVariant([In()] [MarshalAs(UnmanagedType.Struct)] ref object x, [MarshalAs(UnmanagedType.Struct)] ref object y, int Yb, int Cr, int Cb);
        [DispId(60)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool YCCGammaVariant([In()] [MarshalAs(UnmanagedType.Struct)] ref object x, [MarshalAs(UnmanagedType.Struct)] ref object y, double Yb, double Cr, double Cb);
        [DispId(61)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool YCCRevVariant([In()] [MarshalAs(UnmanagedType.Struct)] ref object x, [MarshalAs(UnmanagedType.Struct)] ref object y, bool Yb, bool Cr, bool Cb);
        [DispId(62)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool AutoSelectImageVariant([In()] [MarshalAs(UnmanagedType.Struct)] ref object x, [MarshalAs(UnmanagedType.Struct)] ref object y, short Red, short Green, short Blue, short Mode, short Level);
        [DispId(63)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool SelectImageVariant([In()] [MarshalAs(UnmanagedType.Struct)] ref object x, [MarshalAs(UnmanagedType.Struct)] ref object y, short Red, short Green, short Blue);
        /// <summary>
        /// Both coordinate sets are VARIANTs here, and both counts, Points and spPoints, are gone.
        /// </summary>
        [DispId(64)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool RGBSplineVariant([In()] [MarshalAs(UnmanagedType.Struct)] ref object x, [MarshalAs(UnmanagedType.Struct)] ref object y, [MarshalAs(UnmanagedType.Struct)] ref object spx, [MarshalAs(UnmanagedType.Struct)] ref object spy, bool Red, bool Green, bool Blue);
        [DispId(65)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool YCCSplineVariant([In()] [MarshalAs(UnmanagedType.Struct)] ref object x, [MarshalAs(UnmanagedType.Struct)] ref object y, [MarshalAs(UnmanagedType.Struct)] ref object spx, [MarshalAs(UnmanagedType.Struct)] ref object spy, bool Yb, bool Cr, bool Cb);
        [DispId(66)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool RippleVariant([In()] [MarshalAs(UnmanagedType.Struct)] ref object x, [MarshalAs(UnmanagedType.Struct)] ref object y, double Amp, double Wavelen, double Phase, bool BackColor, bool Reflect, short Red, short Green, short Blue);
        [DispId(67)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool WhirlPinchVariant([In()] [MarshalAs(UnmanagedType.Struct)] ref object x, [MarshalAs(UnmanagedType.Struct)] ref object y, double Whirl, double Pinch, double Radius, short Red, short Green, short Blue);
        [DispId(68)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool WavesVariant([In()] [MarshalAs(UnmanagedType.Struct)] ref object x, [MarshalAs(UnmanagedType.Struct)] ref object y, short Direction, short WaveType, int Period, int Amp, double Phase, short Edges, short Red, short Green, short Blue);
        [DispId(69)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool OilPaintVariant([In()] [MarshalAs(UnmanagedType.Struct)] ref object x, [MarshalAs(UnmanagedType.Struct)] ref object y, short Mode, short MaskSize);
        [DispId(70)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool CanvasVariant([In()] [MarshalAs(UnmanagedType.Struct)] ref object x, [MarshalAs(UnmanagedType.Struct)] ref object y, short Direction, short Depth);
        [DispId(71)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool LensVariant([In()] [MarshalAs(UnmanagedType.Struct)] ref object x, [MarshalAs(UnmanagedType.Struct)] ref object y, double Refract, bool BackColor, short Red, short Green, short Blue);
        [DispId(72)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool MotionBlurVariant([In()] [MarshalAs(UnmanagedType.Struct)] ref object x, [MarshalAs(UnmanagedType.Struct)] ref object y, short Mode, short Length, int Angle);
        [DispId(73)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool GlassTileVariant([In()] [MarshalAs(UnmanagedType.Struct)] ref object x, [MarshalAs(UnmanagedType.Struct)] ref object y, int xSize, int ySize);
        [DispId(74)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool UnifyColorVariant([In()] [MarshalAs(UnmanagedType.Struct)] ref object x, [MarshalAs(UnmanagedType.Struct)] ref object y, short Red, short Green, short Blue, short Error);
        /// <summary>
        /// RedEyeRemoval is a by-reference int method with a count, yet it is declared among the
        /// Variant methods, with its own Variant form right after it at DispId 76.
        /// </summary>
        [DispId(75)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool RedEyeRemoval([In()] ref int x, ref int y, int Points, short Red, short Green, short Blue, short Error);
        [DispId(76)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool RedEyeRemovalVariant([In()] [MarshalAs(UnmanagedType.Struct)] ref object x, [MarshalAs(UnmanagedType.Struct)] ref object y, short Red, short Green, short Blue, short Error);
        /// <summary>
        /// DibNo comes back as an object rather than a short, but EndDibAccessVariant and
        /// GetDibPixelVariant take a plain short DibNo, so the caller converts it first, for
        /// example with Convert.ToInt16(dibNo).
        /// </summary>
        [DispId(77)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool StartDibAccessVariant([In()] int hDib, [MarshalAs(UnmanagedType.Struct)] ref object DibNo);
        /// <summary>
        /// EndDibAccessVariant has exactly EndDibAccess's parameter list, a single short; only its
        /// DispId differs.
        /// </summary>
        [DispId(78)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool EndDibAccessVariant([In()] short DibNo);
        /// <summary>
        /// The four colour outputs are VARIANTs passed by reference. A caller can pass objects set
        /// to null, read the boxed values the callee leaves, and convert each with Convert.ToInt16
        /// before handing them to SetDibPixelVariant.
        /// </summary>
        [DispId(79)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool GetDibPixelVariant([In()] short DibNo, int x, int y, [MarshalAs(UnmanagedType.Struct)] ref object PalNo, [MarshalAs(UnmanagedType.Struct)] ref object Red, [MarshalAs(UnmanagedType.Struct)] ref object Green, [MarshalAs(UnmanagedType.Struct)] ref object Blue);
        /// <summary>
        /// SetDibPixelVariant has exactly SetDibPixel's by-value parameters. As the last member it
        /// holds the final slot, so appending after it leaves every earlier slot where it is.
        /// </summary>
        [DispId(80)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool SetDibPixelVariant([In()] short DibNo, int x, int y, short PalNo, short Red, short Green, short Blue);
    }

    /// <summary>
    /// The managed event view of _IImageKitEvents, one event per handler delegate. Adding a handler on
    /// the COM object goes through _IImageKitEvents_EventProvider, which advises a sink for it.
    /// </summary>
    [ComEventInterface(typeof(_IImageKitEvents), typeof(_IImageKitEvents_EventProvider))]
    [ComVisible(false)]
    [TypeLibType((short)16)]
    public interface _IImageKitEvents_Event
    {
        /// <summary>
        /// The interface is managed only, not ComImport, so member order sets no vtable slot. The
        /// events are listed alphabetically, and ImageKitClass and the provider repeat the same
        /// events in the same order, which keeps the three lists easy to check against each other.
        /// </summary>
        event _IImageKitEvents_AfterScanEventHandler AfterScan;
        event _IImageKitEvents_BeforeScanEventHandler BeforeScan;
        event _IImageKitEvents_ClickEventHandler Click;
        event _IImageKitEvents_ClickOnPanWindowEventHandler ClickOnPanWindow;
        event _IImageKitEvents_DblClickEventHandler DblClick;
        event _IImageKitEvents_EditToolBarEventHandler EditToolBar;
        /// <summary>
        /// Start and End events come as separately named pairs, such as StartLoad and EndLoad. Each
        /// is subscribed on its own, and alphabetical order places the End events before the Start
        /// events.
        /// </summary>
        event _IImageKitEvents_EndDispImageEventHandler EndDispImage;
        event _IImageKitEvents_EndLoadEventHandler EndLoad;
        event _IImageKitEvents_EndPopUpMenuEventHandler EndPopUpMenu;
        event _IImageKitEvents_EndRasterToVectorEventHandler EndRasterToVector;
        event _IImageKitEvents_EndSaveEventHandler EndSave;
        event _IImageKitEvents_EndVectorToRasterEventHandler EndVectorToRaster;
        event _IImageKitEvents_GetDragDropFileNameEventHandler GetDragDropFileName;
        event _IImageKitEvents_KeyDownEventHandler KeyDown;
        event _IImageKitEvents_KeyPressEventHandler KeyPress;
        event _IImageKitEvents_KeyUpEventHandler KeyUp;
        event _IImageKitEvents_MagnifierMouseDownEventHandler MagnifierMouseDown;
        event _IImageKitEvents_MagnifierMouseMoveEventHandler MagnifierMouseMove;
        event _IImageKitEvents_MagnifierMouseUpEventHandler MagnifierMouseUp;
        /// <summary>
        /// MouseDown, MouseMove and MouseUp sit beside forms ending in Image and SelectLayerImage.
        /// Each is its own event with its own delegate type, so subscribing to one does not deliver
        /// the others.
        /// </summary>
        event _IImageKitEvents_MouseDownEventHandler MouseDown;
        event _IImageKitEvents_MouseDownImageEventHandler MouseDownImage;
        event _IImageKitEvents_MouseDownSelectLayerImageEventHandler MouseDownSelectLayerImage;
        event _IImageKitEvents_MouseMoveEventHandler MouseMove;
        event _IImageKitEvents_MouseMoveImageEventHandler MouseMoveImage;
        event _IImageKitEvents_MouseUpEventHandler MouseUp;
        event _IImageKitEvents_MouseUpImageEventHandler MouseUpImage;
        event _IImageKitEvents_MouseUpSelectLayerImageEventHandler MouseUpSelectLayerImage;
        event _IImageKitEvents_MouseWheelDownImageEventHandler MouseWheelDownImage;
        event _IImageKitEvents_MouseWheelUpImageEventHandler MouseWheelUpImage;
        event _IImageKitEvents_PanWindowEventHandler PanWindow;
        event _IImageKitEvents_ProgressEventHandler Progress;
        event _IImageKitEvents_ScanningEventHandler Scanning;
        event _IImageKitEvents_ScrollDispImageEventHandler ScrollDispImage;
        event _IImageKitEvents_SelEditFuncEventHandler SelEditFunc;
        event _IImageKitEvents_SelEditObjEventHandler SelEditObj;
        event _IImageKitEvents_StartDispImageEventHandler StartDispImage;
        event _IImageKitEvents_StartLoadEventHandler StartLoad;
        event _IImageKitEvents_StartPopUpMenuEventHandler StartPopUpMenu;
        event _IImageKitEvents_StartRasterToVectorEventHandler StartRasterToVector;
        event _IImageKitEvents_StartSaveEventHandler StartSave;
        event _IImageKitEvents_StartVectorToRasterEventHandler StartVectorToRaster;
    }

    public partial class ImageKitClass
    {
        /// <summary>
        /// These events are extern with an InternalCall, Runtime implementation, so they have no
        /// managed accessor bodies and the runtime supplies add and remove. The method: target puts
        /// MethodImpl on those generated accessors. Because the events are virtual, a managed
        /// subclass of ImageKitClass can override them.
        /// </summary>
        [method: MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] public virtual extern event _IImageKitEvents_AfterScanEventHandler AfterScan;
        [method: MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] public virtual extern event _IImageKitEvents_BeforeScanEventHandler BeforeScan;
        [method: MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] public virtual extern event _IImageKitEvents_ClickEventHandler Click;
        [method: MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] public virtual extern event _IImageKitEvents_ClickOnPanWindowEventHandler ClickOnPanWindow;
        [method: MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] public virtual extern event _IImageKitEvents_DblClickEventHandler DblClick;
        [method: MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] public virtual extern event _IImageKitEvents_EditToolBarEventHandler EditToolBar;
        [method: MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] public virtual extern event _IImageKitEvents_EndDispImageEventHandler EndDispImage;
        [method: MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] public virtual extern event _IImageKitEvents_EndLoadEventHandler EndLoad;
        [method: MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] public virtual extern event _IImageKitEvents_EndPopUpMenuEventHandler EndPopUpMenu;
        [method: MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] public virtual extern event _IImageKitEvents_EndRasterToVectorEventHandler EndRasterToVector;
        [method: MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] public virtual extern event _IImageKitEvents_EndSaveEventHandler EndSave;
        [method: MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] public virtual extern event _IImageKitEvents_EndVectorToRasterEventHandler EndVectorToRaster;
        [method: MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] public virtual extern event _IImageKitEvents_GetDragDropFileNameEventHandler GetDragDropFileName;
        [method: MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] public virtual extern event _IImageKitEvents_KeyDownEventHandler KeyDown;
        [method: MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] public virtual extern event _IImageKitEvents_KeyPressEventHandler KeyPress;
        [method: MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] public virtual extern event _IImageKitEvents_KeyUpEventHandler KeyUp;
        [method: MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] public virtual extern event _IImageKitEvents_MagnifierMouseDownEventHandler MagnifierMouseDown;
        [method: MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] public virtual extern event _IImageKitEvents_MagnifierMouseMoveEventHandler MagnifierMouseMove;
        [method: MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] public virtual extern event _IImageKitEvents_MagnifierMouseUpEventHandler MagnifierMouseUp;
        [method: MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] public virtual extern event _IImageKitEvents_MouseDownEventHandler MouseDown;
        [method: MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] public virtual extern event _IImageKitEvents_MouseDownImageEventHandler MouseDownImage;
        [method: MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] public virtual extern event _IImageKitEvents_MouseDownSelectLayerImageEventHandler MouseDownSelectLayerImage;
        [method: MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] public virtual extern event _IImageKitEvents_MouseMoveEventHandler MouseMove;
        [method: MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] public virtual extern event _IImageKitEvents_MouseMoveImageEventHandler MouseMoveImage;
        [method: MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] public virtual extern event _IImageKitEvents_MouseUpEventHandler MouseUp;
        [method: MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] public virtual extern event _IImageKitEvents_MouseUpImageEventHandler MouseUpImage;
        [method: MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] public virtual extern event _IImageKitEvents_MouseUpSelectLayerImageEventHandler MouseUpSelectLayerImage;
        [method: MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] public virtual extern event _IImageKitEvents_MouseWheelDownImageEventHandler MouseWheelDownImage;
        [method: MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] public virtual extern event _IImageKitEvents_MouseWheelUpImageEventHandler MouseWheelUpImage;
        [method: MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] public virtual extern event _IImageKitEvents_PanWindowEventHandler PanWindow;
        [method: MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] public virtual extern event _IImageKitEvents_ProgressEventHandler Progress;
        [method: MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] public virtual extern event _IImageKitEvents_ScanningEventHandler Scanning;
        [method: MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] public virtual extern event _IImageKitEvents_ScrollDispImageEventHandler ScrollDispImage;
        [method: MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] public virtual extern event _IImageKitEvents_SelEditFuncEventHandler SelEditFunc;
        [method: MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] public virtual extern event _IImageKitEvents_SelEditObjEventHandler SelEditObj;
        [method: MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] public virtual extern event _IImageKitEvents_StartDispImageEventHandler StartDispImage;
        [method: MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] public virtual extern event _IImageKitEvents_StartLoadEventHandler StartLoad;
        [method: MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] public virtual extern event _IImageKitEvents_StartPopUpMenuEventHandler StartPopUpMenu;
        [method: MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] public virtual extern event _IImageKitEvents_StartRasterToVectorEventHandler StartRasterToVector;
        [method: MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] public virtual extern event _IImageKitEvents_StartSaveEventHandler StartSave;
        [method: MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] public virtual extern event _IImageKitEvents_StartVectorToRasterEventHandler StartVectorToRaster;
    }

    /// <summary>
    /// The interface events hand on to the add_ and remove_ methods of the provider.
    /// </summary>
    internal sealed partial class _IImageKitEvents_EventProvider
    {
        /// <summary>
        /// These are explicit implementations, reachable only through an _IImageKitEvents_Event
        /// reference. Renaming an interface event means renaming it here as well, or this class no
        /// longer implements the interface.
        /// </summary>
        event _IImageKitEvents_AfterScanEventHandler _IImageKitEvents_Event.AfterScan { add { add_AfterScan(value); } remove { remove_AfterScan(value); } }
        event _IImageKitEvents_BeforeScanEventHandler _IImageKitEvents_Event.BeforeScan { add { add_BeforeScan(value); } remove { remove_BeforeScan(value); } }
        event _IImageKitEvents_ClickEventHandler _IImageKitEvents_Event.Click { add { add_Click(value); } remove { remove_Click(value); } }
        event _IImageKitEvents_ClickOnPanWindowEventHandler _IImageKitEvents_Event.ClickOnPanWindow { add { add_ClickOnPanWindow(value); } remove { remove_ClickOnPanWindow(value); } }
        event _IImageKitEvents_DblClickEventHandler _IImageKitEvents_Event.DblClick { add { add_DblClick(value); } remove { remove_DblClick(value); } }
        event _IImageKitEvents_EditToolBarEventHandler _IImageKitEvents_Event.EditToolBar { add { add_EditToolBar(value); } remove { remove_EditToolBar(value); } }
        event _IImageKitEvents_EndDispImageEventHandler _IImageKitEvents_Event.EndDispImage { add { add_EndDispImage(value); } remove { remove_EndDispImage(value); } }
        event _IImageKitEvents_EndLoadEventHandler _IImageKitEvents_Event.EndLoad { add { add_EndLoad(value); } remove { remove_EndLoad(value); } }
        event _IImageKitEvents_EndPopUpMenuEventHandler _IImageKitEvents_Event.EndPopUpMenu { add { add_EndPopUpMenu(value); } remove { remove_EndPopUpMenu(value); } }
        event _IImageKitEvents_EndRasterToVectorEventHandler _IImageKitEvents_Event.EndRasterToVector { add { add_EndRasterToVector(value); } remove { remove_EndRasterToVector(value); } }
        event _IImageKitEvents_EndSaveEventHandler _IImageKitEvents_Event.EndSave { add { add_EndSave(value); } remove { remove_EndSave(value); } }
        event _IImageKitEvents_EndVectorToRasterEventHandler _IImageKitEvents_Event.EndVectorToRaster { add { add_EndVectorToRaster(value); } remove { remove_EndVectorToRaster(value); } }
        event _IImageKitEvents_GetDragDropFileNameEventHandler _IImageKitEvents_Event.GetDragDropFileName { add { add_GetDragDropFileName(value); } remove { remove_GetDragDropFileName(value); } }
        event _IImageKitEvents_KeyDownEventHandler _IImageKitEvents_Event.KeyDown { add { add_KeyDown(value); } remove { remove_KeyDown(value); } }
        event _IImageKitEvents_KeyPressEventHandler _IImageKitEvents_Event.KeyPress { add { add_KeyPress(value); } remove { remove_KeyPress(value); } }
        event _IImageKitEvents_KeyUpEventHandler _IImageKitEvents_Event.KeyUp { add { add_KeyUp(value); } remove { remove_KeyUp(value); } }
        event _IImageKitEvents_MagnifierMouseDownEventHandler _IImageKitEvents_Event.MagnifierMouseDown { add { add_MagnifierMouseDown(value); } remove { remove_MagnifierMouseDown(value); } }
        event _IImageKitEvents_MagnifierMouseMoveEventHandler _IImageKitEvents_Event.MagnifierMouseMove { add { add_MagnifierMouseMove(value); } remove { remove_MagnifierMouseMove(value); } }
        event _IImageKitEvents_MagnifierMouseUpEventHandler _IImageKitEvents_Event.MagnifierMouseUp { add { add_MagnifierMouseUp(value); } remove { remove_MagnifierMouseUp(value); } }
        event _IImageKitEvents_MouseDownEventHandler _IImageKitEvents_Event.MouseDown { add { add_MouseDown(value); } remove { remove_MouseDown(value); } }
        event _IImageKitEvents_MouseDownImageEventHandler _IImageKitEvents_Event.MouseDownImage { add { add_MouseDownImage(value); } remove { remove_MouseDownImage(value); } }
        event _IImageKitEvents_MouseDownSelectLayerImageEventHandler _IImageKitEvents_Event.MouseDownSelectLayerImage { add { add_MouseDownSelectLayerImage(value); } remove { remove_MouseDownSelectLayerImage(value); } }
        event _IImageKitEvents_MouseMoveEventHandler _IImageKitEvents_Event.MouseMove { add { add_MouseMove(value); } remove { remove_MouseMove(value); } }
        event _IImageKitEvents_MouseMoveImageEventHandler _IImageKitEvents_Event.MouseMoveImage { add { add_MouseMoveImage(value); } remove { remove_MouseMoveImage(value); } }
        event _IImageKitEvents_MouseUpEventHandler _IImageKitEvents_Event.MouseUp { add { add_MouseUp(value); } remove { remove_MouseUp(value); } }
        event _IImageKitEvents_MouseUpImageEventHandler _IImageKitEvents_Event.MouseUpImage { add { add_MouseUpImage(value); } remove { remove_MouseUpImage(value); } }
        event _IImageKitEvents_MouseUpSelectLayerImageEventHandler _IImageKitEvents_Event.MouseUpSelectLayerImage { add { add_MouseUpSelectLayerImage(value); } remove { remove_MouseUpSelectLayerImage(value); } }
        event _IImageKitEvents_MouseWheelDownImageEventHandler _IImageKitEvents_Event.MouseWheelDownImage { add { add_MouseWheelDownImage(value); } remove { remove_MouseWheelDownImage(value); } }
        event _IImageKitEvents_MouseWheelUpImageEventHandler _IImageKitEvents_Event.MouseWheelUpImage { add { add_MouseWheelUpImage(value); } remove { remove_MouseWheelUpImage(value); } }
        event _IImageKitEvents_PanWindowEventHandler _IImageKitEvents_Event.PanWindow { add { add_PanWindow(value); } remove { remove_PanWindow(value); } }
        event _IImageKitEvents_ProgressEventHandler _IImageKitEvents_Event.Progress { add { add_Progress(value); } remove { remove_Progress(value); } }
        event _IImageKitEvents_ScanningEventHandler _IImageKitEvents_Event.Scanning { add { add_Scanning(value); } remove { remove_Scanning(value); } }
        event _IImageKitEvents_ScrollDispImageEventHandler _IImageKitEvents_Event.ScrollDispImage { add { add_ScrollDispImage(value); } remove { remove_ScrollDispImage(value); } }
        event _IImageKitEvents_SelEditFuncEventHandler _IImageKitEvents_Event.SelEditFunc { add { add_SelEditFunc(value); } remove { remove_SelEditFunc(value); } }
        event _IImageKitEvents_SelEditObjEventHandler _IImageKitEvents_Event.SelEditObj { add { add_SelEditObj(value); } remove { remove_SelEditObj(value); } }
        event _IImageKitEvents_StartDispImageEventHandler _IImageKitEvents_Event.StartDispImage { add { add_StartDispImage(value); } remove { remove_StartDispImage(value); } }
        event _IImageKitEvents_StartLoadEventHandler _IImageKitEvents_Event.StartLoad { add { add_StartLoad(value); } remove { remove_StartLoad(value); } }
        event _IImageKitEvents_StartPopUpMenuEventHandler _IImageKitEvents_Event.StartPopUpMenu { add { add_StartPopUpMenu(value); } remove { remove_StartPopUpMenu(value); } }
        event _IImageKitEvents_StartRasterToVectorEventHandler _IImageKitEvents_Event.StartRasterToVector { add { add_StartRasterToVector(value); } remove { remove_StartRasterToVector(value); } }
        event _IImageKitEvents_StartSaveEventHandler _IImageKitEvents_Event.StartSave { add { add_StartSave(value); } remove { remove_StartSave(value); } }
        event _IImageKitEvents_StartVectorToRasterEventHandler _IImageKitEvents_Event.StartVectorToRaster { add { add_StartVectorToRaster(value); } remove { remove_StartVectorToRaster(value); } }
    }

    /// <summary>
    /// Page selector for FreeMemory. The forms pass ikCurrentPage where the others pass 0 to free
    /// the image shown, so it has that value.
    /// </summary>
    public enum AllPagesConstants
    {
        /// <summary>
        /// Only ikCurrentPage is defined, but a caller can still cast any other int to
        /// AllPagesConstants, since C# does not limit enum values to declared members. Changing the
        /// 0 would make the forms free a different page from callers that pass 0 directly.
        /// </summary>
        ikCurrentPage = 0
    }
}
