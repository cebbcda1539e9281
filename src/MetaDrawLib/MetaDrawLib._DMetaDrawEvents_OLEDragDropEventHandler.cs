/*
 * Handler for OLEDragDrop; the data object and Effect are passed by reference, and X and Y are
 * tagged as pixel positions.
 */
using System.Runtime.InteropServices;

namespace MetaDrawLib
{
	[ComVisible(false)]
	public delegate void _DMetaDrawEvents_OLEDragDropEventHandler([MarshalAs(UnmanagedType.Interface)] ref MDDataObject data, ref int Effect, short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int X, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int Y);
}
