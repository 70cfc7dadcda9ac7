/*
 * Declares a COM interface for an editing component, so managed code can call a native object
 * through it. The attributes mark it as imported with a fixed GUID, and no attribute overrides the
 * interface type, so the runtime treats it as dual. That means callers can bind by vtable slot or
 * by DispId. Every method is InternalCall with no managed body, and the runtime forwards each call
 * to the COM object. The methods fall into three groups: point-array queries, toolbar and modify
 * calls, and a long run of handlers that take Windows message-style integers. Reordering, removing
 * or inserting methods shifts the vtable slots and breaks early-bound calls, so declaration order
 * must match the native interface.
 */
#pragma warning disable CS1591

namespace IMAGEKIT7Lib
{
    using System.Runtime.InteropServices;
    
    
    [System.Runtime.InteropServices.ComConversionLossAttribute()]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(4160)))]
    [System.Runtime.InteropServices.GuidAttribute("813B04C4-A19E-47FF-BEB7-F07A90F4E4B9")]
    [System.Runtime.InteropServices.ComImportAttribute()]
    public partial interface IEdit
    {
        /// <summary>
        /// Takes no arguments and returns a plain int from the native object. Its DispId of 1 is
        /// what late-bound callers use, so it must not change even if the method is renamed here.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1)]
        int GetArrayPointsNum();
        
        /// <summary>
        /// Both coordinates are passed by reference, so the native side can write through them, and
        /// the caller must assign both before the call. The bool result crosses COM as a
        /// VARIANT_BOOL by default, not as a four-byte Win32 BOOL.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(2)]
        bool GetArrayPointsXY([System.Runtime.InteropServices.In()] ref int x, ref int y);
        
        /// <summary>
        /// The enum argument is marshaled as its underlying integer. Adding members to the enum on
        /// the managed side does not make the native object accept them.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(3)]
        bool ShowToolBar([System.Runtime.InteropServices.In()] IMAGEKIT7Lib.EditToolBarModeConstants Mode);
        
        /// <summary>
        /// Has no parameters, so any state it acts on lives inside the COM object. Only the bool
        /// return reports the outcome to the caller.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(4)]
        bool Modify();
        
        /// <summary>
        /// Each UnmanagedType.Struct on an object parameter marshals it as a VARIANT. x is out, so
        /// the caller's value is ignored and replaced. y is ref, so C# requires the caller to
        /// initialize it before the call, for example with null, which crosses as an empty VARIANT.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(5)]
        bool GetArrayPointsXYVariant([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] out object x, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] ref object y);
        
        /// <summary>
        /// The first of the command handlers. Each one takes the wParam of a command message as a
        /// 32-bit int and returns nothing, so failures cannot be seen through the return value.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(15)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
        void DoOnCommand_AreaProc([System.Runtime.InteropServices.In()] int wParam);
        
        /// <summary>
        /// Same shape as the other command handlers, and it is bound by DispId 16 for late-bound
        /// callers.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(16)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
        void DoOnCommand_AreaClearProc([System.Runtime.InteropServices.In()] int wParam);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(17)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
        void DoOnCommand_AreaCutProc([System.Runtime.InteropServices.In()] int wParam);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(18)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
        void DoOnCommand_AreaCopyProc([System.Runtime.InteropServices.In()] int wParam);
        
        /// <summary>
        /// Unlike its neighbours, it takes lParam as well as wParam. Both travel as 32-bit ints,
        /// and argument order is fixed by the slot signature.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(19)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
        void DoOnCommand_AreaPasteProc([System.Runtime.InteropServices.In()] int wParam, int lParam);
        
        /// <summary>
        /// Uses the same single-wParam signature as the other command handlers.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(20)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
        void DoOnCommand_RotateProc([System.Runtime.InteropServices.In()] int wParam);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(21)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
        void DoOnCommand_UndoRasProc([System.Runtime.InteropServices.In()] int wParam);
        
        /// <summary>
        /// Starts the group of handlers, DispIds 22 to 30, whose slots sit consecutively in the
        /// vtable. Inserting a method among them would shift every later slot.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(22)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
        void DoOnCommand_VectDelProc([System.Runtime.InteropServices.In()] int wParam);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(23)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
        void DoOnCommand_VectEnableEditProc([System.Runtime.InteropServices.In()] int wParam);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(24)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
        void DoOnCommand_VectPropProc([System.Runtime.InteropServices.In()] int wParam);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(25)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
        void DoOnCommand_VectFrontProc([System.Runtime.InteropServices.In()] int wParam);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(26)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
        void DoOnCommand_VectBackProc([System.Runtime.InteropServices.In()] int wParam);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(27)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
        void DoOnCommand_VectCopyProc([System.Runtime.InteropServices.In()] int wParam);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(28)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
        void DoOnCommand_VectPasteProc([System.Runtime.InteropServices.In()] int wParam);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(29)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
        void DoOnCommand_VectRotateProc([System.Runtime.InteropServices.In()] int wParam);
        
        /// <summary>
        /// Closes the run of single-wParam command handlers at DispId 30.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(30)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
        void DoOnCommand_UndoVecProc([System.Runtime.InteropServices.In()] int wParam);
        
        /// <summary>
        /// Takes a button value and a wParam and returns a bool, which crosses COM as a
        /// VARIANT_BOOL. The caller can read this result, unlike the void handlers around it.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(31)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
        bool DoSelectPopupMenu_Proc([System.Runtime.InteropServices.In()] int Button, int wParam);
        
        /// <summary>
        /// Takes no arguments, so the native object must get any pointer position or key state
        /// itself rather than from the caller.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(32)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
        void DoOnLButtonDownProc();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(33)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
        void DoOnKeyDownProc();
        
        /// <summary>
        /// Parameterless like the button-down and key handlers, so the native side has to keep its
        /// own timer state between calls.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(34)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
        void DoOnTimerProc();
        
        /// <summary>
        /// Receives the full message triple. uMsg is unsigned and the other two are signed 32-bit
        /// values, and the three must be passed in that order to match the slot.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(35)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
        void DoOnButtonDown_Proc([System.Runtime.InteropServices.In()] uint uMsg, int wParam, int lParam);
        
        /// <summary>
        /// Same triple and order as the button-down handler, so one caller can forward any of the
        /// three button messages unchanged.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(36)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
        void DoOnButtonUp_Proc([System.Runtime.InteropServices.In()] uint uMsg, int wParam, int lParam);
        
        /// <summary>
        /// Same triple layout as the down and up handlers. Only the DispId and slot position tell
        /// them apart.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(37)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
        void DoOnButtonMove_Proc([System.Runtime.InteropServices.In()] uint uMsg, int wParam, int lParam);
        
        /// <summary>
        /// The device-context handle is passed as a 32-bit int alongside the x and y coordinates.
        /// The final bool crosses COM as a VARIANT_BOOL.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(40)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
        void DoShow_VectSelect([System.Runtime.InteropServices.In()] int hDC, int x, int y, bool bSetROP2);
        
        /// <summary>
        /// Its single bool argument is marshaled as a VARIANT_BOOL, and the method returns nothing
        /// to confirm the cleanup.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(41)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
        void DoCleanUp([System.Runtime.InteropServices.In()] bool bUpdate);
        
        /// <summary>
        /// Takes no arguments, so the cursor it sets must come from state the native object already
        /// holds.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(42)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
        void DoSetToolBarCursorType();
        
        /// <summary>
        /// Parameterless, so the toolbar's visibility is decided inside the native object and not
        /// by the caller.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(43)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
        void DoHideShowToolBar();
        
        /// <summary>
        /// Last slot of the interface, at DispId 44. Any method added after it must come at the end
        /// of the declaration so that earlier slots stay in place.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(44)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
        void DoEditInitialize();
    }
}
