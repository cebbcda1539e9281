/*
 * Declares the IDispatch-only event interface through which the COM drawing control reports user
 * input, scrolling, changes, hit tests, file drops and OLE drag-and-drop to a .NET sink. Each
 * event is matched by its DispId rather than by its position, so the numbers must stay as
 * declared. PreserveSig stops any returned HRESULT from being turned into an exception. Parameters
 * marked ref are passed by reference, so a handler can write a value back to the control that
 * raised the event. The delegate types declared alongside repeat each signature so the events can
 * be exposed as .NET handlers.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using stdole;

namespace MetaDrawLib
{
	/// <summary>
	/// ComImport with this Guid ties the interface to an existing COM interface ID. The Guid must
	/// equal the one in the control's type library, or the events will not bind.
	/// </summary>
	[Guid("644D8002-3033-A583-AD61-00403333EC93")]
	[TypeLibType(TypeLibTypeFlags.FDispatchable)]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	[ComImport]
	public interface _DMetaDrawEvents
	{
		/// <summary>
		/// DispIds -600 to -607 are the standard OLE stock-event IDs for the click, double-click,
		/// key and mouse events. The control's own events use IDs from 1 upward.
		/// </summary>
		[DispId(-600)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void Click();

		[DispId(-601)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void DblClick();

		[DispId(-602)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void KeyDown(ref short KeyCode, short Shift);

		[DispId(-603)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void KeyPress(ref short KeyAscii);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(-604)]
		void KeyUp(ref short KeyCode, short Shift);

		/// <summary>
		/// The stdole aliases mark X and Y as pixel coordinates.
		/// </summary>
		[DispId(-605)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void MouseDown(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int X, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int Y);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(-606)]
		void MouseMove(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int X, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int Y);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(-607)]
		void MouseUp(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int X, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int Y);

		[DispId(1)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void Scroll();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(2)]
		void Change(short ChangeType);

		[DispId(3)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void HitObject(int X, int Y);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(4)]
		void OnHotSpot(int X, int Y, ref short State);

		[DispId(5)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void Export(int ObjNum, ref short State);

		/// <summary>
		/// FName arrives as a COM BSTR and is marshalled to a .NET string.
		/// </summary>
		[DispId(6)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void DropFile(int X, int Y, [MarshalAs(UnmanagedType.BStr)] string FName, ref short FIndex);

		[DispId(7)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void MouseWheel(short Button, short Shift, short Delta, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int X, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int Y);

		/// <summary>
		/// The data object is passed by reference as an interface pointer. Effect is also passed by
		/// reference, so a handler can change it.
		/// </summary>
		[DispId(8)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void OLEDragDrop([MarshalAs(UnmanagedType.Interface)] ref MDDataObject data, ref int Effect, short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int X, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int Y);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(9)]
		void OLEDragOver([MarshalAs(UnmanagedType.Interface)] ref MDDataObject data, ref int Effect, short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int X, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int Y, short State);

		[DispId(0xA)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void OLEGiveFeedback(int Effect, ref bool DefaultCursors);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(0xB)]
		void OLEStartDrag([MarshalAs(UnmanagedType.Interface)] ref MDDataObject data, ref int AllowedEffects);

		[DispId(0xC)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void OLESetData([MarshalAs(UnmanagedType.Interface)] MDDataObject data, short DataFormat);

		[DispId(0xD)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void OLECompleteDrag(ref int Effect);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(0xE)]
		void HitObjectDouble(int X, int Y);
	}
}
