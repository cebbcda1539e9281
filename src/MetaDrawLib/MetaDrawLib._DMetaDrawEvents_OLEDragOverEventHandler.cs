/*
 * Handler for OLEDragOver; it has the OLEDragDrop signature plus a trailing short State argument
 * after the pixel coordinates.
 */
using System.Runtime.InteropServices;

namespace MetaDrawLib
{
	[ComVisible(false)]
	public delegate void _DMetaDrawEvents_OLEDragOverEventHandler([MarshalAs(UnmanagedType.Interface)] ref MDDataObject data, ref int Effect, short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int X, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int Y, short State);
}
