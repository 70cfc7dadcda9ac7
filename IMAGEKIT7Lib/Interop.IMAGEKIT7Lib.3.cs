/*
 * Exposes a COM image-effects component to .NET as a class whose method bodies are supplied by the
 * runtime, which forwards each call to the COM object created from the class GUID. Most methods
 * come in pairs: a typed form and a Variant form. For the region-style effects, the typed form
 * takes ref int x, ref int y and an int Points count, while the Variant form takes x and y as ref
 * object marshaled as VARIANT and has no count. The DIB access methods form a path in which
 * StartDibAccess can hand back a DibNo through a ref short, and GetDibPixel, SetDibPixel and
 * EndDibAccess then take that DibNo as input. Every method here returns bool.
 */
namespace IMAGEKIT7Lib {
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;
    using System;
    
    
    [ComImport()]
    [ClassInterface(ClassInterfaceType.None)]
    [Guid("08EA405A-AFF5-49F7-9FA5-A9D36ACFFEBC")]
    public partial class EffectClass : IEffect, Effect {
        
        /// <summary>
        /// x and y are passed by reference, so the component receives the addresses of the caller's
        /// ints rather than their values. Passing the first element of an int array by ref hands
        /// over the address where that array's elements begin. Points travels as a separate value
        /// that nothing in this declaration ties to an array length, so the caller keeps it
        /// consistent with the data behind x and y. The same x, y, Points layout recurs in each
        /// typed region method below.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(2)]
        public virtual extern bool AntiAlias([In()] ref int x, ref int y, int Points);
        
        /// <summary>
        /// Matrix is passed by reference like x and y, so it reaches the component as an address.
        /// The bool flags are marshaled by default COM interop as VARIANT_BOOL. DispId values run
        /// without a gap from 2 on this class up to 80, one per method in declaration order. These
        /// are the numbers a late-bound IDispatch caller uses to reach the same member.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(3)]
        public virtual extern bool CustomFilter([In()] ref int x, ref int y, int Points, ref int Matrix, short Div, short Level, bool Red, bool Green, bool Blue);
        
        /// <summary>
        /// As in each method that has parameters, [In] decorates only the first one. y carries no
        /// direction attribute, so the marshaler's default for a ref parameter, in and out, applies
        /// to it.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(4)]
        public virtual extern bool Emboss([In()] ref int x, ref int y, int Points, short MskPattern, short Edge, short Level);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(5)]
        public virtual extern bool Mosaic([In()] ref int x, ref int y, int Points, int Width, int Height);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(6)]
        public virtual extern bool Outline([In()] ref int x, ref int y, int Points, short Plane, short Operator, short Level);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(7)]
        public virtual extern bool RemoveNoise([In()] ref int x, ref int y, int Points, short Mode, short Level);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(8)]
        public virtual extern bool Blur([In()] ref int x, ref int y, int Points, short Level);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(9)]
        public virtual extern bool Sharp([In()] ref int x, ref int y, int Points, short Level);
        
        /// <summary>
        /// Chroma takes an int Level, unlike the short Level of Blur and Sharp. A value outside the
        /// short range of -32768 to 32767 can only be passed where int is declared.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(10)]
        public virtual extern bool Chroma([In()] ref int x, ref int y, int Points, int Level);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(11)]
        public virtual extern bool RGBLevel([In()] ref int x, ref int y, int Points, int Red, int Green, int Blue);
        
        /// <summary>
        /// RGBGamma takes double per-channel amounts, while RGBLevel above takes ints. A fractional
        /// value such as 1.5 survives only here; in RGBLevel it would have to be converted to a
        /// whole number before the call.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(12)]
        public virtual extern bool RGBGamma([In()] ref int x, ref int y, int Points, double Red, double Green, double Blue);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(13)]
        public virtual extern bool RGBRev([In()] ref int x, ref int y, int Points, bool Red, bool Green, bool Blue);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(14)]
        public virtual extern bool YCCLevel([In()] ref int x, ref int y, int Points, int Yb, int Cr, int Cb);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(15)]
        public virtual extern bool YCCGamma([In()] ref int x, ref int y, int Points, double Yb, double Cr, double Cb);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(16)]
        public virtual extern bool YCCRev([In()] ref int x, ref int y, int Points, bool Yb, bool Cr, bool Cb);
        
        /// <summary>
        /// ConvertColor takes no x, y, Points region. It has no Variant form here and acts only
        /// through its four by-value parameters.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(17)]
        public virtual extern bool ConvertColor([In()] short PixelType, bool FixedPal, bool Dither, short Level);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(18)]
        public virtual extern bool AutoSelectImage([In()] ref int x, ref int y, int Points, short Red, short Green, short Blue, short Mode, short Level);
        
        /// <summary>
        /// Handle1 and Handle2 are plain 32-bit ints. The T-prefixed and B-prefixed shorts are
        /// separate per-channel values. x and y here are by-value ints, unlike the by-reference x
        /// and y of the region methods, so nothing is written back through them.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(19)]
        public virtual extern bool LayerImage([In()] int Handle1, int Handle2, short Trans, bool TransColor, short TRed, short TGreen, short TBlue, short BRed, short BGreen, short BBlue, int x, int y, bool Clip);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(20)]
        public virtual extern bool PasteImage([In()] int Handle, int Angle, bool TurnX, bool TurnY, short Trans, bool TransColor, short TransRed, short TransGreen, short TransBlue, short BackRed, short BackGreen, short BackBlue, int x, int y, bool Clip);
        
        /// <summary>
        /// SelectImage takes the same region and Red, Green, Blue triple as AutoSelectImage, but
        /// without its Mode and Level.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(21)]
        public virtual extern bool SelectImage([In()] ref int x, ref int y, int Points, short Red, short Green, short Blue);
        
        /// <summary>
        /// Text and FName are declared as BSTR, the COM length-prefixed string type, so the
        /// marshaler builds a BSTR from each .NET string for the call. A null string goes across as
        /// a null BSTR. The four bools are marshaled like the other flags.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(22)]
        public virtual extern bool SetSecretImage([In()] int Handle1, int Handle2, [MarshalAs(UnmanagedType.BStr)] string Text, [MarshalAs(UnmanagedType.BStr)] string FName, short FSize, bool Bold, bool Italic, bool Underline, bool StrikeOut, short Direction, int Angle, int Level, int Left, int Top, int Right, int Bottom);
        
        /// <summary>
        /// CheckSecretImage takes the same Handle1, Handle2 pair as SetSecretImage plus a Level,
        /// but no text or rectangle, so its bool is the only result this declaration returns.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(23)]
        public virtual extern bool CheckSecretImage([In()] int Handle1, int Handle2, int Level);
        
        /// <summary>
        /// Affine takes four coordinate pairs as eight separate by-value ints rather than arrays,
        /// so none of them can be changed for the caller by the call.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(24)]
        public virtual extern bool Affine([In()] int Px1, int Py1, int Px2, int Py2, int Px3, int Py3, int Px4, int Py4);
        
        /// <summary>
        /// Panorama's eight point coordinates are by-value ints, as in Affine, so none are returned
        /// to the caller. CutMode and the Red, Green, Blue shorts follow as separate values.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(25)]
        public virtual extern bool Panorama([In()] int Handle1, int Handle2, short CutMode, int Px11, int Py11, int Px12, int Py12, int Px21, int Py21, int Px22, int Py22, short Red, short Green, short Blue);
        
        /// <summary>
        /// Width and Height are by-value ints, and Mode here is a bool, unlike the short Mode of
        /// RemoveNoise and OilPaint.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(26)]
        public virtual extern bool Resize([In()] int Width, int Height, bool Mode);
        
        /// <summary>
        /// Angle is an int, as in PasteImage and MotionBlur, while TurnX, TurnY, Mode and Clip are
        /// bools marshaled like the other flags.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(27)]
        public virtual extern bool Rotation([In()] int Angle, bool TurnX, bool TurnY, bool Mode, short Red, short Green, short Blue, bool Clip);
        
        /// <summary>
        /// SetGray, CutRectImage, MakeRGBAImage and SplitRGBAImage take no arguments, so any input
        /// they work on is not supplied through the call itself.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(28)]
        public virtual extern bool SetGray();
        
        /// <summary>
        /// Two coordinate sets travel by reference: x and y with their Points count, and spx and
        /// spy with spPoints. Each count is passed by value beside its own pair, and the two counts
        /// need not match.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(29)]
        public virtual extern bool RGBSpline([In()] ref int x, ref int y, int Points, ref int spx, ref int spy, int spPoints, bool Red, bool Green, bool Blue);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(30)]
        public virtual extern bool YCCSpline([In()] ref int x, ref int y, int Points, ref int spx, ref int spy, int spPoints, bool Yb, bool Cr, bool Cb);
        
        /// <summary>
        /// Amp, Wavelen and Phase are doubles here, whereas Waves takes Period and Amp as ints and
        /// only Phase as a double.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(31)]
        public virtual extern bool Ripple([In()] ref int x, ref int y, int Points, double Amp, double Wavelen, double Phase, bool BackColor, bool Reflect, short Red, short Green, short Blue);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(32)]
        public virtual extern bool WhirlPinch([In()] ref int x, ref int y, int Points, double Whirl, double Pinch, double Radius, short Red, short Green, short Blue);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(33)]
        public virtual extern bool Waves([In()] ref int x, ref int y, int Points, short Direction, short WaveType, int Period, int Amp, double Phase, short Edges, short Red, short Green, short Blue);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(34)]
        public virtual extern bool OilPaint([In()] ref int x, ref int y, int Points, short Mode, short MaskSize);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(35)]
        public virtual extern bool Canvas([In()] ref int x, ref int y, int Points, short Direction, short Depth);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(36)]
        public virtual extern bool Lens([In()] ref int x, ref int y, int Points, double Refract, bool BackColor, short Red, short Green, short Blue);
        
        /// <summary>
        /// Length is a short while Angle is an int, so their ranges differ: at most 32767 for
        /// Length, against the full 32-bit range for Angle.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(37)]
        public virtual extern bool MotionBlur([In()] ref int x, ref int y, int Points, short Mode, short Length, int Angle);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(38)]
        public virtual extern bool GlassTile([In()] ref int x, ref int y, int Points, int xSize, int ySize);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(39)]
        public virtual extern bool UnifyColor([In()] ref int x, ref int y, int Points, short Red, short Green, short Blue, short Error);
        
        /// <summary>
        /// DibNo is passed by reference, so the component can return a number in it. That short is
        /// the type GetDibPixel, SetDibPixel and EndDibAccess take by value, so a caller keeps the
        /// value from this call for those later ones.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(40)]
        public virtual extern bool StartDibAccess([In()] int hDib, ref short DibNo);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(41)]
        public virtual extern bool EndDibAccess([In()] short DibNo);
        
        /// <summary>
        /// PalNo and the three channel values come back through ref shorts, while SetDibPixel takes
        /// the same four values by value. x and y here are single by-value ints, not the
        /// by-reference coordinates of the region methods.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(42)]
        public virtual extern bool GetDibPixel([In()] short DibNo, int x, int y, ref short PalNo, ref short Red, ref short Green, ref short Blue);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(43)]
        public virtual extern bool SetDibPixel([In()] short DibNo, int x, int y, short PalNo, short Red, short Green, short Blue);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(44)]
        public virtual extern bool CutRectImage();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(45)]
        public virtual extern bool MakeRGBAImage();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(46)]
        public virtual extern bool SplitRGBAImage();
        
        /// <summary>
        /// Object parameters marshaled as UnmanagedType.Struct travel as COM VARIANTs, and ref
        /// makes each one a VARIANT pointer. The component can therefore replace the contents, and
        /// the marshaler converts the result back into x and y after the call. There is no Points
        /// count; when the object holds an array, the VARIANT carries it as a SAFEARRAY with its
        /// own bounds.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(47)]
        public virtual extern bool AntiAliasVariant([In()] [MarshalAs(UnmanagedType.Struct)] ref object x, [MarshalAs(UnmanagedType.Struct)] ref object y);
        
        /// <summary>
        /// Matrix joins x and y as a ref VARIANT here, replacing the ref int of CustomFilter. Div,
        /// Level and the channel flags keep the same types as in the typed form.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(48)]
        public virtual extern bool CustomFilterVariant([In()] [MarshalAs(UnmanagedType.Struct)] ref object x, [MarshalAs(UnmanagedType.Struct)] ref object y, [MarshalAs(UnmanagedType.Struct)] ref object Matrix, short Div, short Level, bool Red, bool Green, bool Blue);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(49)]
        public virtual extern bool EmbossVariant([In()] [MarshalAs(UnmanagedType.Struct)] ref object x, [MarshalAs(UnmanagedType.Struct)] ref object y, short MskPattern, short Edge, short Level);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(50)]
        public virtual extern bool MosaicVariant([In()] [MarshalAs(UnmanagedType.Struct)] ref object x, [MarshalAs(UnmanagedType.Struct)] ref object y, int Width, int Height);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(51)]
        public virtual extern bool OutlineVariant([In()] [MarshalAs(UnmanagedType.Struct)] ref object x, [MarshalAs(UnmanagedType.Struct)] ref object y, short Plane, short Operator, short Level);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(52)]
        public virtual extern bool RemoveNoiseVariant([In()] [MarshalAs(UnmanagedType.Struct)] ref object x, [MarshalAs(UnmanagedType.Struct)] ref object y, short Mode, short Level);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(53)]
        public virtual extern bool BlurVariant([In()] [MarshalAs(UnmanagedType.Struct)] ref object x, [MarshalAs(UnmanagedType.Struct)] ref object y, short Level);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(54)]
        public virtual extern bool SharpVariant([In()] [MarshalAs(UnmanagedType.Struct)] ref object x, [MarshalAs(UnmanagedType.Struct)] ref object y, short Level);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(55)]
        public virtual extern bool ChromaVariant([In()] [MarshalAs(UnmanagedType.Struct)] ref object x, [MarshalAs(UnmanagedType.Struct)] ref object y, int Level);
        
        /// <summary>
        /// Only x and y change form in the Variant methods. The effect parameters, such as these
        /// int channel amounts, keep exactly the types of their typed partners.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(56)]
        public virtual extern bool RGBLevelVariant([In()] [MarshalAs(UnmanagedType.Struct)] ref object x, [MarshalAs(UnmanagedType.Struct)] ref object y, int Red, int Green, int Blue);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(57)]
        public virtual extern bool RGBGammaVariant([In()] [MarshalAs(UnmanagedType.Struct)] ref object x, [MarshalAs(UnmanagedType.Struct)] ref object y, double Red, double Green, double Blue);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(58)]
        public virtual extern bool RGBRevVariant([In()] [MarshalAs(UnmanagedType.Struct)] ref object x, [MarshalAs(UnmanagedType.Struct)] ref object y, bool Red, bool Green, bool Blue);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(59)]
        public virtual extern bool YCCLevelVariant([In()] [MarshalAs(UnmanagedType.Struct)] ref object x, [MarshalAs(UnmanagedType.Struct)] ref object y, int Yb, int Cr, int Cb);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(60)]
        public virtual extern bool YCCGammaVariant([In()] [MarshalAs(UnmanagedType.Struct)] ref object x, [MarshalAs(UnmanagedType.Struct)] ref object y, double Yb, double Cr, double Cb);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(61)]
        public virtual extern bool YCCRevVariant([In()] [MarshalAs(UnmanagedType.Struct)] ref object x, [MarshalAs(UnmanagedType.Struct)] ref object y, bool Yb, bool Cr, bool Cb);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(62)]
        public virtual extern bool AutoSelectImageVariant([In()] [MarshalAs(UnmanagedType.Struct)] ref object x, [MarshalAs(UnmanagedType.Struct)] ref object y, short Red, short Green, short Blue, short Mode, short Level);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(63)]
        public virtual extern bool SelectImageVariant([In()] [MarshalAs(UnmanagedType.Struct)] ref object x, [MarshalAs(UnmanagedType.Struct)] ref object y, short Red, short Green, short Blue);
        
        /// <summary>
        /// spx and spy lose their spPoints count in the Variant form, just as x and y lose Points,
        /// so each of the four arrays is sized by its own VARIANT.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(64)]
        public virtual extern bool RGBSplineVariant([In()] [MarshalAs(UnmanagedType.Struct)] ref object x, [MarshalAs(UnmanagedType.Struct)] ref object y, [MarshalAs(UnmanagedType.Struct)] ref object spx, [MarshalAs(UnmanagedType.Struct)] ref object spy, bool Red, bool Green, bool Blue);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(65)]
        public virtual extern bool YCCSplineVariant([In()] [MarshalAs(UnmanagedType.Struct)] ref object x, [MarshalAs(UnmanagedType.Struct)] ref object y, [MarshalAs(UnmanagedType.Struct)] ref object spx, [MarshalAs(UnmanagedType.Struct)] ref object spy, bool Yb, bool Cr, bool Cb);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(66)]
        public virtual extern bool RippleVariant([In()] [MarshalAs(UnmanagedType.Struct)] ref object x, [MarshalAs(UnmanagedType.Struct)] ref object y, double Amp, double Wavelen, double Phase, bool BackColor, bool Reflect, short Red, short Green, short Blue);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(67)]
        public virtual extern bool WhirlPinchVariant([In()] [MarshalAs(UnmanagedType.Struct)] ref object x, [MarshalAs(UnmanagedType.Struct)] ref object y, double Whirl, double Pinch, double Radius, short Red, short Green, short Blue);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(68)]
        public virtual extern bool WavesVariant([In()] [MarshalAs(UnmanagedType.Struct)] ref object x, [MarshalAs(UnmanagedType.Struct)] ref object y, short Direction, short WaveType, int Period, int Amp, double Phase, short Edges, short Red, short Green, short Blue);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(69)]
        public virtual extern bool OilPaintVariant([In()] [MarshalAs(UnmanagedType.Struct)] ref object x, [MarshalAs(UnmanagedType.Struct)] ref object y, short Mode, short MaskSize);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(70)]
        public virtual extern bool CanvasVariant([In()] [MarshalAs(UnmanagedType.Struct)] ref object x, [MarshalAs(UnmanagedType.Struct)] ref object y, short Direction, short Depth);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(71)]
        public virtual extern bool LensVariant([In()] [MarshalAs(UnmanagedType.Struct)] ref object x, [MarshalAs(UnmanagedType.Struct)] ref object y, double Refract, bool BackColor, short Red, short Green, short Blue);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(72)]
        public virtual extern bool MotionBlurVariant([In()] [MarshalAs(UnmanagedType.Struct)] ref object x, [MarshalAs(UnmanagedType.Struct)] ref object y, short Mode, short Length, int Angle);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(73)]
        public virtual extern bool GlassTileVariant([In()] [MarshalAs(UnmanagedType.Struct)] ref object x, [MarshalAs(UnmanagedType.Struct)] ref object y, int xSize, int ySize);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(74)]
        public virtual extern bool UnifyColorVariant([In()] [MarshalAs(UnmanagedType.Struct)] ref object x, [MarshalAs(UnmanagedType.Struct)] ref object y, short Red, short Green, short Blue, short Error);
        
        /// <summary>
        /// RedEyeRemoval is a typed region method placed after the Variant block. It uses the same
        /// x, y, Points layout, has its Variant partner directly below, and takes the same four
        /// shorts as UnifyColor.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(75)]
        public virtual extern bool RedEyeRemoval([In()] ref int x, ref int y, int Points, short Red, short Green, short Blue, short Error);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(76)]
        public virtual extern bool RedEyeRemovalVariant([In()] [MarshalAs(UnmanagedType.Struct)] ref object x, [MarshalAs(UnmanagedType.Struct)] ref object y, short Red, short Green, short Blue, short Error);
        
        /// <summary>
        /// DibNo comes back as a ref VARIANT here rather than a ref short, yet EndDibAccessVariant,
        /// GetDibPixelVariant and SetDibPixelVariant still take it as a short. The returned object
        /// therefore needs converting to short first; a direct (short) unboxing cast works only if
        /// the boxed value is already a short.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(77)]
        public virtual extern bool StartDibAccessVariant([In()] int hDib, [MarshalAs(UnmanagedType.Struct)] ref object DibNo);
        
        /// <summary>
        /// The parameter list is identical to EndDibAccess, so only the member name and DispId
        /// separate the two.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(78)]
        public virtual extern bool EndDibAccessVariant([In()] short DibNo);
        
        /// <summary>
        /// PalNo and the channel values return as ref VARIANTs, so each comes back boxed in
        /// whatever VARIANT type the component sets. Reading them with Convert.ToInt16 avoids
        /// depending on that type. x, y and DibNo stay by-value, as in GetDibPixel.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(79)]
        public virtual extern bool GetDibPixelVariant([In()] short DibNo, int x, int y, [MarshalAs(UnmanagedType.Struct)] ref object PalNo, [MarshalAs(UnmanagedType.Struct)] ref object Red, [MarshalAs(UnmanagedType.Struct)] ref object Green, [MarshalAs(UnmanagedType.Struct)] ref object Blue);
        
        /// <summary>
        /// The parameter list matches SetDibPixel exactly, by-value shorts included, so only the
        /// member name and DispId 80 separate the two.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(80)]
        public virtual extern bool SetDibPixelVariant([In()] short DibNo, int x, int y, short PalNo, short Red, short Green, short Blue);
    }
}
