/*
 * Handler for OLEStartDrag; both the data object and AllowedEffects are passed by reference.
 */
using System.Runtime.InteropServices;

namespace MetaDrawLib
{
	[ComVisible(false)]
	public delegate void _DMetaDrawEvents_OLEStartDragEventHandler([MarshalAs(UnmanagedType.Interface)] ref MDDataObject data, ref int AllowedEffects);
}
