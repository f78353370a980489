/*
 * Declares a COM interface that the runtime binds to an existing COM object by its GUID, so
 * managed code can call that object's selection, clipboard, undo, rotation, ordering, toolbar and
 * point-query members. Each member has a fixed DispId for late-bound calls, and the order of the
 * declarations fixes the vtable slots that early-bound calls use. The DoOn and Do members from
 * DispId 18 onward take raw integer message parameters and all carry the same type-library
 * function flag.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace ImageKit9Lib
{
	/// <summary>
	/// The GUID must match the interface identifier the COM server exposes: casting a COM object to
	/// this type queries for it, and the cast fails if the identifier differs. ComImport means the
	/// interface has no managed implementation.
	/// </summary>
	[ComImport, Guid("061DA7E5-53AE-454C-9541-E4FEF89FFACE"), TypeLibType((short)0x10C0), ComConversionLoss]
	public interface IEdit0
	{
		#region Methods

		/// <summary>
		/// Every DispId must match the type library, since a late-bound caller dispatches by
		/// number, and changing one sends calls to a different member. Members must also stay in
		/// this order, because the order sets each member's vtable slot.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), DispId(2)]
		int GetArrayPointsNum();

		/// <summary>
		/// The coordinates are passed by reference, so the server can write values back into the
		/// caller's variables. In COM interop, the bool result marshals as a VARIANT_BOOL.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), DispId(3)]
		bool GetArrayPointsXY(ref int x, ref int y);

		/// <summary>
		/// The enum argument marshals as its underlying integer value.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), DispId(4)]
		bool ShowToolBar([In] EditToolBarModeConstants Mode);

		[MethodImpl(MethodImplOptions.InternalCall), DispId(5)]
		bool Modify();

		/// <summary>
		/// UnmanagedType.Struct on an object parameter marshals it as a VARIANT, so callers must
		/// check the runtime type of whatever comes back in x and y.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), DispId(6)]
		bool GetArrayPointsXYVariant([MarshalAs(UnmanagedType.Struct)] ref object x, [MarshalAs(UnmanagedType.Struct)] ref object y);

		[MethodImpl(MethodImplOptions.InternalCall), DispId(7)]
		void Undo();

		[MethodImpl(MethodImplOptions.InternalCall), DispId(8)]
		void SelectAll();

		[MethodImpl(MethodImplOptions.InternalCall), DispId(9)]
		void CutAndCopy();

		[MethodImpl(MethodImplOptions.InternalCall), DispId(10)]
		void Copy();

		[MethodImpl(MethodImplOptions.InternalCall), DispId(11)]
		void Paste();

		[MethodImpl(MethodImplOptions.InternalCall), DispId(12)]
		void Rotate();

		[MethodImpl(MethodImplOptions.InternalCall), DispId(13)]
		void ClearSelect();

		[MethodImpl(MethodImplOptions.InternalCall), DispId(14)]
		void Delete();

		[MethodImpl(MethodImplOptions.InternalCall), DispId(15)]
		void Property();

		[MethodImpl(MethodImplOptions.InternalCall), DispId(16)]
		void MoveToFront();

		[MethodImpl(MethodImplOptions.InternalCall), DispId(17)]
		void MoveToBack();

		/// <summary>
		/// C# long is always 64 bits, so each wParam is marshaled as a 64-bit integer whatever its
		/// size on the native side.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), DispId(18), TypeLibFunc((short)0x40)]
		void DoOnCommand_AreaProc([In] long wParam);

		[MethodImpl(MethodImplOptions.InternalCall), DispId(19), TypeLibFunc((short)0x40)]
		void DoOnCommand_AreaClearProc([In] long wParam);

		[MethodImpl(MethodImplOptions.InternalCall), DispId(20), TypeLibFunc((short)0x40)]
		void DoOnCommand_AreaCutProc([In] long wParam);

		[MethodImpl(MethodImplOptions.InternalCall), DispId(21), TypeLibFunc((short)0x40)]
		void DoOnCommand_AreaCopyProc([In] long wParam);

		/// <summary>
		/// Only wParam carries In, but by-value parameters marshal in one direction by default, so
		/// lParam behaves the same way.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), DispId(22), TypeLibFunc((short)0x40)]
		void DoOnCommand_AreaPasteProc([In] long wParam, long lParam);

		[MethodImpl(MethodImplOptions.InternalCall), DispId(23), TypeLibFunc((short)0x40)]
		void DoOnCommand_RotateProc([In] long wParam);

		[MethodImpl(MethodImplOptions.InternalCall), DispId(24), TypeLibFunc((short)0x40)]
		void DoOnCommand_UndoRasProc([In] long wParam);

		[MethodImpl(MethodImplOptions.InternalCall), DispId(25), TypeLibFunc((short)0x40)]
		void DoOnCommand_VectDelProc([In] long wParam);

		[MethodImpl(MethodImplOptions.InternalCall), DispId(26), TypeLibFunc((short)0x40)]
		void DoOnCommand_VectEnableEditProc([In] long wParam);

		[MethodImpl(MethodImplOptions.InternalCall), DispId(27), TypeLibFunc((short)0x40)]
		void DoOnCommand_VectPropProc([In] long wParam);

		[MethodImpl(MethodImplOptions.InternalCall), DispId(28), TypeLibFunc((short)0x40)]
		void DoOnCommand_VectFrontProc([In] long wParam);

		[MethodImpl(MethodImplOptions.InternalCall), DispId(29), TypeLibFunc((short)0x40)]
		void DoOnCommand_VectBackProc([In] long wParam);

		[MethodImpl(MethodImplOptions.InternalCall), DispId(30), TypeLibFunc((short)0x40)]
		void DoOnCommand_VectCopyProc([In] long wParam);

		[MethodImpl(MethodImplOptions.InternalCall), DispId(31), TypeLibFunc((short)0x40)]
		void DoOnCommand_VectPasteProc([In] long wParam);

		[MethodImpl(MethodImplOptions.InternalCall), DispId(32), TypeLibFunc((short)0x40)]
		void DoOnCommand_VectRotateProc([In] long wParam);

		[MethodImpl(MethodImplOptions.InternalCall), DispId(33), TypeLibFunc((short)0x40)]
		void DoOnCommand_UndoVecProc([In] long wParam);

		[MethodImpl(MethodImplOptions.InternalCall), DispId(34), TypeLibFunc((short)0x40)]
		bool DoSelectPopupMenu_Proc([In] long Button, long wParam);

		[MethodImpl(MethodImplOptions.InternalCall), DispId(35), TypeLibFunc((short)0x40)]
		void DoOnLButtonDownProc();

		[MethodImpl(MethodImplOptions.InternalCall), DispId(36), TypeLibFunc((short)0x40)]
		void DoOnKeyDownProc();

		[MethodImpl(MethodImplOptions.InternalCall), DispId(37), TypeLibFunc((short)0x40)]
		void DoOnTimerProc();

		/// <summary>
		/// uMsg is an unsigned 32-bit value, sent along with two 64-bit message parameters.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), DispId(38), TypeLibFunc((short)0x40)]
		void DoOnButtonDown_Proc([In] uint uMsg, long wParam, long lParam);

		[MethodImpl(MethodImplOptions.InternalCall), DispId(39), TypeLibFunc((short)0x40)]
		void DoOnButtonUp_Proc([In] uint uMsg, long wParam, long lParam);

		[MethodImpl(MethodImplOptions.InternalCall), DispId(40), TypeLibFunc((short)0x40)]
		void DoOnButtonMove_Proc([In] uint uMsg, long wParam, long lParam);

		/// <summary>
		/// ComAliasName records that the type library declares hDC as LONG_PTR, a pointer-sized
		/// integer, which is fixed here at 64 bits. bSetROP2 marshals as a VARIANT_BOOL.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), DispId(41), TypeLibFunc((short)0x40)]
		void DoShow_VectSelect([In, ComAliasName("ImageKit9Lib.LONG_PTR")] long hDC, int x, int y, bool bSetROP2);

		/// <summary>
		/// bUpdate marshals as a VARIANT_BOOL, like every other bool on this interface.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), DispId(42), TypeLibFunc((short)0x40)]
		void DoCleanUp([In] bool bUpdate);

		[MethodImpl(MethodImplOptions.InternalCall), DispId(43), TypeLibFunc((short)0x40)]
		void DoSetToolBarCursorType();

		[MethodImpl(MethodImplOptions.InternalCall), DispId(44), TypeLibFunc((short)0x40)]
		void DoHideShowToolBar();

		[MethodImpl(MethodImplOptions.InternalCall), DispId(45), TypeLibFunc((short)0x40)]
		void DoEditInitialize();
		#endregion
	}
}
