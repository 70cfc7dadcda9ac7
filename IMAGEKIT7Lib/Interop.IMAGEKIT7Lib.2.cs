/*
 * Declares the .NET side of a COM type library: enums whose integer values are exchanged with the
 * component, and a class whose methods forward each call to the COM object instead of running
 * managed code. A caller creates EditClass through COM and calls its methods. Enum-typed
 * parameters such as the toolbar mode cross the boundary as their underlying integers, so each
 * member's number must match what the component expects. Most EditClass members are hidden
 * dispatch entries that take window-message style arguments; only the first five are unhidden.
 */
namespace IMAGEKIT7Lib {
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// The GUID links this enum to its type library entry. Values run from 0 to 4 and reach the
    /// component as plain integers, so renumbering a member changes what the component receives. An
    /// uninitialized field of this type holds 0, which is ikAirBrushSize1.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("76D06F6F-2CC6-44A4-AABC-C10221EFD49C")]
    public enum AirBrushSizeConstants {
        
        ikAirBrushSize1 = 0,
        
        ikAirBrushSize2 = 1,
        
        ikAirBrushSize3 = 2,
        
        ikAirBrushSize4 = 3,
        
        ikAirBrushSize5 = 4,
    }
    
    /// <summary>
    /// Three styles numbered 0 to 2. As with every enum here, only the explicit value matters
    /// across COM, not the order in which members are written.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("BF5A6D55-1079-40C3-AC36-A3CD7E0D3B05")]
    public enum AppearanceConstants {
        
        ikFlat = 0,
        
        ikLowered = 1,
        
        ikRaised = 2,
    }
    
    /// <summary>
    /// Chooses the region an effect applies to, with values 0 to 3. The default value 0 is
    /// ikEffectMask, not ikEffectAll, so a zeroed setting limits the effect to the mask.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("72425A34-BBBF-4C50-8AAA-3792B1AB1388")]
    public enum AreaSelectModeConstants {
        
        ikEffectMask = 0,
        
        ikEffectAll = 1,
        
        ikEffectPolygon = 2,
        
        ikEffectEllipse = 3,
    }
    
    /// <summary>
    /// Four reduction methods, numbered 0 to 3. A zeroed value selects
    /// ikBitDepthReductionThreshold.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("2C82689C-6F08-4A97-B74F-80182A96F16B")]
    public enum BitDepthReductionConstants {
        
        ikBitDepthReductionThreshold = 0,
        
        ikBitDepthReductionHalfTone = 1,
        
        ikBitDepthReductionCustomHalfTone = 2,
        
        ikBitDepthReductionDiffusion = 3,
    }
    
    /// <summary>
    /// Three speeds, from ikSlow at 0 up to ikFast at 2, so larger numbers mean faster blinking.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("13D204F7-C1FC-4D96-AA12-F174EAEC22B9")]
    public enum BlinkSpeedConstants {
        
        ikSlow = 0,
        
        ikMedium = 1,
        
        ikFast = 2,
    }
    
    /// <summary>
    /// Value 0 is the null brush and 1 is solid. Values 2 to 7 are the six hatch patterns, so code
    /// that tests for a hatch can check for a value of 2 or more.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("27A780F5-D778-401F-876D-B12B63F9A6FF")]
    public enum BrushStyleConstants {
        
        ikBrushNull = 0,
        
        ikBrushSolid = 1,
        
        ikBrushHatchBdiagonal = 2,
        
        ikBrushHatchCross = 3,
        
        ikBrushHatchDiagcross = 4,
        
        ikBrushHatchFdiagonal = 5,
        
        ikBrushHatchHorizontal = 6,
        
        ikBrushHatchVertical = 7,
    }
    
    /// <summary>
    /// Five output kinds numbered 0 to 4. A zeroed value selects ikCreateWMF.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("08FD1104-E86F-46BE-92BE-4A961451C104")]
    public enum CreateVectImageConstants {
        
        ikCreateWMF = 0,
        
        ikCreateEMF = 1,
        
        ikCreateDXF = 2,
        
        ikCreateSVG = 3,
        
        ikCreateSXF = 4,
    }
    
    /// <summary>
    /// Eighteen cursor kinds numbered 0 to 17. The last three are not standard shapes: 15 is
    /// ikCursorCustom, 16 is ikCursorNoShow and 17 is ikCursorDefault. A zeroed value is
    /// ikCursorARROW, not ikCursorDefault.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("87777FFA-EB39-4B27-B6A4-E217BBCDED25")]
    public enum CursorTypeConstants {
        
        ikCursorARROW = 0,
        
        ikCursorAPPSTARTING = 1,
        
        ikCursorCROSS = 2,
        
        ikCursorHELP = 3,
        
        ikCursorIBEAM = 4,
        
        ikCursorICON = 5,
        
        ikCursorNO = 6,
        
        ikCursorSIZE = 7,
        
        ikCursorSIZEALL = 8,
        
        ikCursorSIZENESW = 9,
        
        ikCursorSIZENS = 10,
        
        ikCursorSIZENWSE = 11,
        
        ikCursorSIZEWE = 12,
        
        ikCursorUPARROW = 13,
        
        ikCursorWAIT = 14,
        
        ikCursorCustom = 15,
        
        ikCursorNoShow = 16,
        
        ikCursorDefault = 17,
    }
    
    /// <summary>
    /// Two unit modes. Pixels are 0 and millimetres are 1, so the default is pixels.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("F67BC674-F259-435F-A826-E90302EF27D0")]
    public enum DeviceUnitModeConstants {
        
        ikPrinterPixel = 0,
        
        ikPrinterMM = 1,
    }
    
    /// <summary>
    /// Six display modes numbered 0 to 5. Because ikClear is 0, a default-valued mode selects
    /// ikClear rather than any scaling mode.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("F9472389-7F80-4466-9B86-695F9EAB6EDD")]
    public enum DispModeConstants {
        
        ikClear = 0,
        
        ikScale = 1,
        
        ikStretch = 2,
        
        ikActualSize = 3,
        
        ikFitToWidth = 4,
        
        ikFitToHeight = 5,
    }
    
    /// <summary>
    /// Dropout colours numbered 0 to 4. ikDropoutColorNone is 3, not 0, so a zero-initialized value
    /// means red, and "no dropout" has to be set explicitly.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("F5D1C716-D77A-4500-87E1-D20E74193826")]
    public enum DropoutColorConstants {
        
        ikDropoutColorRed = 0,
        
        ikDropoutColorGreen = 1,
        
        ikDropoutColorBlue = 2,
        
        ikDropoutColorNone = 3,
        
        ikDropoutColorWhite = 4,
    }
    
    [ComImportAttribute()]
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    [ComConversionLossAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("520B6028-489D-4D30-8A0E-9C159A67F2FC")]
    public partial class EditClass : IEdit, Edit {
        
        /// <summary>
        /// Like every member of this class, it is an extern InternalCall, so the runtime sends the
        /// call to the COM object through the dispatch ID given here. Late-bound callers bind by
        /// that ID, so it must stay in step with the component.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1)]
        public virtual extern int GetArrayPointsNum();
        
        /// <summary>
        /// Returns a success flag and writes coordinates into both ref parameters. Only x carries
        /// InAttribute, so the two parameters are declared with different direction hints even
        /// though both are ref.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(2)]
        public virtual extern bool GetArrayPointsXY([System.Runtime.InteropServices.InAttribute()] ref int x, ref int y);
        
        /// <summary>
        /// The mode uses EditToolBarModeConstants at the end of this file: 0 hides the toolbar, 1
        /// is raster and 2 is vector.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(3)]
        public virtual extern bool ShowToolBar([System.Runtime.InteropServices.InAttribute()] EditToolBarModeConstants Mode);
        
        /// <summary>
        /// Takes no arguments and reports its outcome only as the returned flag.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(4)]
        public virtual extern bool Modify();
        
        /// <summary>
        /// Both coordinates travel as VARIANTs because UnmanagedType.Struct is applied to object,
        /// so the caller gets whatever type the component stores and must check it before casting.
        /// x is out, so no incoming value is sent for it; y is ref and goes both ways.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(5)]
        public virtual extern bool GetArrayPointsXYVariant([System.Runtime.InteropServices.MarshalAsAttribute(UnmanagedType.Struct)] out object x, [System.Runtime.InteropServices.MarshalAsAttribute(UnmanagedType.Struct)] ref object y);
        
        /// <summary>
        /// TypeLibFuncAttribute 64 is the FHidden flag, so this and the members after it are marked
        /// hidden in the type library. Its dispatch ID jumps from 5 to 15, and these IDs must keep
        /// their numbers rather than be made contiguous.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(15)]
        [TypeLibFuncAttribute(((short)(64)))]
        public virtual extern void DoOnCommand_AreaProc([System.Runtime.InteropServices.InAttribute()] int wParam);
        
        /// <summary>
        /// Same shape as the area handler above: one wParam and no result.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(16)]
        [TypeLibFuncAttribute(((short)(64)))]
        public virtual extern void DoOnCommand_AreaClearProc([System.Runtime.InteropServices.InAttribute()] int wParam);
        
        /// <summary>
        /// Receives only wParam; any failure inside the component is not reported through a return
        /// value.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(17)]
        [TypeLibFuncAttribute(((short)(64)))]
        public virtual extern void DoOnCommand_AreaCutProc([System.Runtime.InteropServices.InAttribute()] int wParam);
        
        /// <summary>
        /// Hidden like its siblings, with dispatch ID 18 following on from the cut handler's 17.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(18)]
        [TypeLibFuncAttribute(((short)(64)))]
        public virtual extern void DoOnCommand_AreaCopyProc([System.Runtime.InteropServices.InAttribute()] int wParam);
        
        /// <summary>
        /// The only area command handler that takes lParam as well as wParam, so callers must pass
        /// both message values here.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(19)]
        [TypeLibFuncAttribute(((short)(64)))]
        public virtual extern void DoOnCommand_AreaPasteProc([System.Runtime.InteropServices.InAttribute()] int wParam, int lParam);
        
        /// <summary>
        /// A single-wParam command entry, numbered 20.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(20)]
        [TypeLibFuncAttribute(((short)(64)))]
        public virtual extern void DoOnCommand_RotateProc([System.Runtime.InteropServices.InAttribute()] int wParam);
        
        /// <summary>
        /// Takes only wParam, like the other command handlers.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(21)]
        [TypeLibFuncAttribute(((short)(64)))]
        public virtual extern void DoOnCommand_UndoRasProc([System.Runtime.InteropServices.InAttribute()] int wParam);
        
        /// <summary>
        /// Starts the run of vector command handlers, dispatch IDs 22 to 29, all with the same
        /// single-wParam signature.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(22)]
        [TypeLibFuncAttribute(((short)(64)))]
        public virtual extern void DoOnCommand_VectDelProc([System.Runtime.InteropServices.InAttribute()] int wParam);
        
        /// <summary>
        /// Hidden vector command entry with ID 23.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(23)]
        [TypeLibFuncAttribute(((short)(64)))]
        public virtual extern void DoOnCommand_VectEnableEditProc([System.Runtime.InteropServices.InAttribute()] int wParam);
        
        /// <summary>
        /// Returns nothing, so the caller cannot tell from this call whether anything changed.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(24)]
        [TypeLibFuncAttribute(((short)(64)))]
        public virtual extern void DoOnCommand_VectPropProc([System.Runtime.InteropServices.InAttribute()] int wParam);
        
        /// <summary>
        /// Vector handler with dispatch ID 25.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(25)]
        [TypeLibFuncAttribute(((short)(64)))]
        public virtual extern void DoOnCommand_VectFrontProc([System.Runtime.InteropServices.InAttribute()] int wParam);
        
        /// <summary>
        /// Paired by name with the front handler above; both take only wParam.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(26)]
        [TypeLibFuncAttribute(((short)(64)))]
        public virtual extern void DoOnCommand_VectBackProc([System.Runtime.InteropServices.InAttribute()] int wParam);
        
        /// <summary>
        /// Vector command entry with ID 27.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(27)]
        [TypeLibFuncAttribute(((short)(64)))]
        public virtual extern void DoOnCommand_VectCopyProc([System.Runtime.InteropServices.InAttribute()] int wParam);
        
        /// <summary>
        /// Unlike DoOnCommand_AreaPasteProc, this paste entry takes no lParam.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(28)]
        [TypeLibFuncAttribute(((short)(64)))]
        public virtual extern void DoOnCommand_VectPasteProc([System.Runtime.InteropServices.InAttribute()] int wParam);
        
        /// <summary>
        /// Last of the vector command handlers, ID 29.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(29)]
        [TypeLibFuncAttribute(((short)(64)))]
        public virtual extern void DoOnCommand_VectRotateProc([System.Runtime.InteropServices.InAttribute()] int wParam);
        
        /// <summary>
        /// Dispatch ID 30, with the same signature as the raster undo handler at ID 21.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(30)]
        [TypeLibFuncAttribute(((short)(64)))]
        public virtual extern void DoOnCommand_UndoVecProc([System.Runtime.InteropServices.InAttribute()] int wParam);
        
        /// <summary>
        /// The only hidden member that returns a value. It takes a button value plus wParam, and
        /// the bool tells the caller the outcome.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(31)]
        [TypeLibFuncAttribute(((short)(64)))]
        public virtual extern bool DoSelectPopupMenu_Proc([System.Runtime.InteropServices.InAttribute()] int Button, int wParam);
        
        /// <summary>
        /// Takes no arguments, so any input it uses has to come from state already held by the
        /// component.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(32)]
        [TypeLibFuncAttribute(((short)(64)))]
        public virtual extern void DoOnLButtonDownProc();
        
        /// <summary>
        /// Parameterless hidden entry with ID 33.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(33)]
        [TypeLibFuncAttribute(((short)(64)))]
        public virtual extern void DoOnKeyDownProc();
        
        /// <summary>
        /// Parameterless, like the two handlers before it.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(34)]
        [TypeLibFuncAttribute(((short)(64)))]
        public virtual extern void DoOnTimerProc();
        
        /// <summary>
        /// Takes the message number, wParam and lParam, mirroring a window-procedure call. uMsg is
        /// unsigned while the other two are int.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(35)]
        [TypeLibFuncAttribute(((short)(64)))]
        public virtual extern void DoOnButtonDown_Proc([System.Runtime.InteropServices.InAttribute()] uint uMsg, int wParam, int lParam);
        
        /// <summary>
        /// Same three-value message signature as the button-down handler, ID 36.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(36)]
        [TypeLibFuncAttribute(((short)(64)))]
        public virtual extern void DoOnButtonUp_Proc([System.Runtime.InteropServices.InAttribute()] uint uMsg, int wParam, int lParam);
        
        /// <summary>
        /// Shares the message signature above and closes the first hidden range at ID 37.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(37)]
        [TypeLibFuncAttribute(((short)(64)))]
        public virtual extern void DoOnButtonMove_Proc([System.Runtime.InteropServices.InAttribute()] uint uMsg, int wParam, int lParam);
        
        /// <summary>
        /// Dispatch IDs jump from 37 to 40 here. The device context handle is passed as an int,
        /// along with the x and y position and a flag named bSetROP2.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(40)]
        [TypeLibFuncAttribute(((short)(64)))]
        public virtual extern void DoShow_VectSelect([System.Runtime.InteropServices.InAttribute()] int hDC, int x, int y, bool bSetROP2);
        
        /// <summary>
        /// The bUpdate flag is handed straight to the component, and no result comes back.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(41)]
        [TypeLibFuncAttribute(((short)(64)))]
        public virtual extern void DoCleanUp([System.Runtime.InteropServices.InAttribute()] bool bUpdate);
        
        /// <summary>
        /// Takes no arguments and returns nothing.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(42)]
        [TypeLibFuncAttribute(((short)(64)))]
        public virtual extern void DoSetToolBarCursorType();
        
        /// <summary>
        /// Parameterless hidden entry with ID 43.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(43)]
        [TypeLibFuncAttribute(((short)(64)))]
        public virtual extern void DoHideShowToolBar();
        
        /// <summary>
        /// Highest dispatch ID in the class, 44. It is parameterless and hidden like the rest of
        /// this range.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(44)]
        [TypeLibFuncAttribute(((short)(64)))]
        public virtual extern void DoEditInitialize();
    }
    
    /// <summary>
    /// Used by ShowToolBar. Because ikHide is 0, a default-valued mode asks the component to hide
    /// the toolbar.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("245555E0-6A45-486A-B122-3E9A24D56664")]
    public enum EditToolBarModeConstants {
        
        ikHide = 0,
        
        ikRaster = 1,
        
        ikVector = 2,
    }
}
