/*
 * Declares a COM edit object as a managed class with no managed bodies: the runtime binds each
 * extern InternalCall method to the matching COM member, reached through the IEdit0 and Edit0
 * interfaces the class implements. The visible members read an array of points, show a toolbar and
 * run editing commands such as undo, copy, paste, rotate and front or back moves. DispIds 18 to 45
 * are hidden and take window-message style arguments, a device context and flags. The class has no
 * fields and checks no call order, so any state or sequencing belongs to the COM object.
 */
namespace ImageKit9Lib
{
    using System;
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;
    
    
    /// <summary>
    /// With ComImport, new creates the COM object registered under the Guid below rather than a
    /// managed instance. ComConversionLoss records that some type information was lost in
    /// conversion. ClassInterface None means no class interface is generated, so COM clients see
    /// only the implemented interfaces' members.
    /// </summary>
    [ComImport()]
    [ComConversionLoss()]
    [Guid("3E84C20C-7976-4A60-95B3-F9796A4763DE")]
    [ClassInterface(ClassInterfaceType.None)]
    public class Edit0Class : IEdit0, Edit0
    {
        
        /// <summary>
        /// Each DispId must match the type library's member id, because late-bound IDispatch
        /// callers find members by these numbers; renumbering would break them. The int count comes
        /// straight from the COM object.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(2)]
        public virtual extern int GetArrayPointsNum();
        
        /// <summary>
        /// x and y are passed by reference so the COM member can write values back into the
        /// caller's variables.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(3)]
        public virtual extern bool GetArrayPointsXY(ref int x, ref int y);
        
        /// <summary>
        /// Mode takes an EditToolBarModeConstants value: ikHide 0, ikRaster 1 or ikVector 2.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(4)]
        public virtual extern bool ShowToolBar([In] EditToolBarModeConstants Mode);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(5)]
        public virtual extern bool Modify();
        
        /// <summary>
        /// This is the VARIANT form of the coordinate call. UnmanagedType.Struct on an object
        /// parameter marshals it as a VARIANT, and ref lets the COM member replace each value, so
        /// callers should check the returned type before casting.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(6)]
        public virtual extern bool GetArrayPointsXYVariant([MarshalAs(UnmanagedType.Struct)] ref object x, [MarshalAs(UnmanagedType.Struct)] ref object y);
        
        /// <summary>
        /// DispIds 7 to 17 take no arguments and return nothing, so their results show only in the
        /// COM object's state or display.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(7)]
        public virtual extern void Undo();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(8)]
        public virtual extern void SelectAll();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(9)]
        public virtual extern void CutAndCopy();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(10)]
        public virtual extern void Copy();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(11)]
        public virtual extern void Paste();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(12)]
        public virtual extern void Rotate();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(13)]
        public virtual extern void ClearSelect();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(14)]
        public virtual extern void Delete();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(15)]
        public virtual extern void Property();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(16)]
        public virtual extern void MoveToFront();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(17)]
        public virtual extern void MoveToBack();
        
        /// <summary>
        /// FHidden, from here to DispId 45, keeps members out of object browsers, but they stay
        /// callable through the interface and by DispId. Each C# long parameter here is a 64-bit
        /// value.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(18)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        public virtual extern void DoOnCommand_AreaProc([In()] long wParam);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(19)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        public virtual extern void DoOnCommand_AreaClearProc([In()] long wParam);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(20)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        public virtual extern void DoOnCommand_AreaCutProc([In()] long wParam);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(21)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        public virtual extern void DoOnCommand_AreaCopyProc([In()] long wParam);
        
        /// <summary>
        /// This is the only area command that takes lParam as well as wParam.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(22)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        public virtual extern void DoOnCommand_AreaPasteProc([In()] long wParam, long lParam);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(23)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        public virtual extern void DoOnCommand_RotateProc([In()] long wParam);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(24)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        public virtual extern void DoOnCommand_UndoRasProc([In()] long wParam);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(25)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        public virtual extern void DoOnCommand_VectDelProc([In()] long wParam);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(26)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        public virtual extern void DoOnCommand_VectEnableEditProc([In()] long wParam);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(27)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        public virtual extern void DoOnCommand_VectPropProc([In()] long wParam);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(28)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        public virtual extern void DoOnCommand_VectFrontProc([In()] long wParam);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(29)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        public virtual extern void DoOnCommand_VectBackProc([In()] long wParam);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(30)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        public virtual extern void DoOnCommand_VectCopyProc([In()] long wParam);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(31)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        public virtual extern void DoOnCommand_VectPasteProc([In()] long wParam);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(32)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        public virtual extern void DoOnCommand_VectRotateProc([In()] long wParam);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(33)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        public virtual extern void DoOnCommand_UndoVecProc([In()] long wParam);
        
        /// <summary>
        /// Takes Button and wParam and returns a bool from the COM side.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(34)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        public virtual extern bool DoSelectPopupMenu_Proc([In()] long Button, long wParam);
        
        /// <summary>
        /// DispIds 35 to 37 take no arguments, so any input they act on must already be held by the
        /// COM object.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(35)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        public virtual extern void DoOnLButtonDownProc();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(36)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        public virtual extern void DoOnKeyDownProc();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(37)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        public virtual extern void DoOnTimerProc();
        
        /// <summary>
        /// DispIds 38 to 40 share one signature: a uint message number plus wParam and lParam as
        /// 64-bit longs.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(38)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        public virtual extern void DoOnButtonDown_Proc([In()] uint uMsg, long wParam, long lParam);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(39)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        public virtual extern void DoOnButtonUp_Proc([In()] uint uMsg, long wParam, long lParam);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(40)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        public virtual extern void DoOnButtonMove_Proc([In()] uint uMsg, long wParam, long lParam);
        
        /// <summary>
        /// hDC is a managed long tagged with the type library alias LONG_PTR; x and y are ints, and
        /// bSetROP2 is a flag passed through unchanged.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(41)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        public virtual extern void DoShow_VectSelect([In()] [ComAliasName("ImageKit9Lib.LONG_PTR")] long hDC, int x, int y, bool bSetROP2);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(42)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        public virtual extern void DoCleanUp([In()] bool bUpdate);
        
        /// <summary>
        /// DispIds 43 to 45 take no arguments and return nothing, so their effects stay inside the
        /// COM object.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(43)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        public virtual extern void DoSetToolBarCursorType();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(44)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        public virtual extern void DoHideShowToolBar();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(45)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        public virtual extern void DoEditInitialize();
    }
}
